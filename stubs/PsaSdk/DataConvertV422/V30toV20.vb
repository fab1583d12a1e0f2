' Stand-in for the host program's SDK (see README): converts v3.0 data to the v2.0 format.
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DataObjectV2 = DRADEVIO.bt.psa.v2.DataObject
Imports DataObjectV30 = DRADEVIO.bt.psa.v3.DataObjectV30

Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V30toV20
    ''' <summary>
    ''' Converts a v3.0 device and its settings to the v2.0 format, through the v4.22 XML they hold.
    ''' </summary>
    Public Class CConvertDevice

        Public Shared Function DeviceToV20(ByVal objDevice As DataObjectV30.CDevice) As DataObjectV2.CDevice
            Dim objResult As DataObjectV2.CDevice = V422toV20.CConvertDevice.DeviceToV20(CConvertXml.FromXml(Of CDevice)(objDevice.Data))
            objResult.DeviceDataB02 = DataDataToV20(objDevice.DeviceDataB02)
            Return objResult
        End Function

        Public Shared Function DataDataToV20(ByVal objDeviceData As DataObjectV30.CDeviceData) As DataObjectV2.Device.CDeviceData
            If objDeviceData Is Nothing Then
                Return Nothing
            End If
            Return V422toV20.CConvertDevice.DataDataToV20(CConvertXml.FromXml(Of Device.CDeviceData)(objDeviceData.Data))
        End Function

    End Class
End Namespace
