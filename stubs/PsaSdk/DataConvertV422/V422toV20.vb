' Stand-in for the host program's SDK (see README): converts v4.22 data to the v2.0 format.
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DataObjectV2 = DRADEVIO.bt.psa.v2.DataObject

Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V422toV20
    ''' <summary>
    ''' Converts a v4.22 device and its settings to the v2.0 format: the speed dials and accounts
    ''' item by item, all the settings as their XML.
    ''' </summary>
    Public Class CConvertDevice

        Public Shared Function DeviceToV20(ByVal objDevice As CDevice) As DataObjectV2.CDevice
            Dim objResult As New DataObjectV2.CDevice
            With objResult
                .SysObjectId = objDevice.SysObjectId
                .SysName = objDevice.SysName
                .HostAddress = objDevice.HostAddress
                .MacAddress = objDevice.MacAddress
                .ModelName = objDevice.ModelName
                .FWVersion = objDevice.FWVersion
                .DeviceData = DataDataToV20(objDevice.DeviceData)
                .DeviceDataB02 = DataDataToV20(objDevice.DeviceDataB02)
            End With
            Return objResult
        End Function

        Public Shared Function DataDataToV20(ByVal objDeviceData As Device.CDeviceData) As DataObjectV2.Device.CDeviceData
            If objDeviceData Is Nothing Then
                Return Nothing
            End If
            Dim objResult As New DataObjectV2.Device.CDeviceData
            objResult.Data = CConvertXml.ToXml(objDeviceData)
            For Each objAbbr As Device.Address.CAbbr In objDeviceData.Address.AbbrCollection
                objResult.Address.AbbrCollection.Add(AbbrToV20(objAbbr))
            Next
            For Each objTrack As Device.UserAuth.CTrackInfo In objDeviceData.Authentication.TrackCollection
                Dim objV20Track As New DataObjectV2.Device.UserAuth.CTrackInfo
                objV20Track.TrackSetting.Data = CConvertXml.ToXml(objTrack.TrackSetting)
                objResult.Authentication.TrackCollection.Add(objV20Track)
            Next
            Return objResult
        End Function

        Private Shared Function AbbrToV20(ByVal objAbbr As Device.Address.CAbbr) As DataObjectV2.Device.Address.CAbbr
            Dim objResult As New DataObjectV2.Device.Address.CAbbr
            With objResult
                .AbbrNo = objAbbr.AbbrNo
                .SearchKey = objAbbr.SearchKey
                .EditFlag = CConvertXml.ConvertEnum(objAbbr.EditFlag, DataObjectV2.Device.Common.CEnumDefine.EEditFlag.None)
                .Data = CConvertXml.ToXml(objAbbr)
            End With
            Return objResult
        End Function

    End Class
End Namespace
