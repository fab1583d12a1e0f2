' Stand-in for the host program's SDK (see README): converts v4.22 data to the v4.1 format.
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V422toV41
    ''' <summary>
    ''' Converts a v4.22 device and its settings to the v4.1 format.
    ''' </summary>
    Public Class CConvertDevice

        Public Shared Function DeviceToV41(ByVal objDevice As CDevice) As DRADEVIO.bt.psa.v4.DataObjectV41.CDevice
            Dim objResult As New DRADEVIO.bt.psa.v4.DataObjectV41.CDevice
            objResult.Data = CConvertXml.ToXml(objDevice)
            objResult.DeviceDataB02 = DataDataToV41(objDevice.DeviceDataB02)
            Return objResult
        End Function

        Public Shared Function DataDataToV41(ByVal objDeviceData As Device.CDeviceData) As DRADEVIO.bt.psa.v4.DataObjectV41.CDeviceData
            If objDeviceData Is Nothing Then
                Return Nothing
            End If
            Return New DRADEVIO.bt.psa.v4.DataObjectV41.CDeviceData With {.Data = CConvertXml.ToXml(objDeviceData)}
        End Function

    End Class
End Namespace
