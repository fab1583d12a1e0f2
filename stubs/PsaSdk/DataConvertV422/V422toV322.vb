' Stand-in for the host program's SDK (see README): converts v4.22 data to the v3.22 format.
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V422toV322
    ''' <summary>
    ''' Converts a v4.22 device and its settings to the v3.22 format.
    ''' </summary>
    Public Class CConvertDevice

        Public Shared Function DeviceToV322(ByVal objDevice As CDevice) As DRADEVIO.bt.psa.v4.DataObjectV322.CDevice
            Dim objResult As New DRADEVIO.bt.psa.v4.DataObjectV322.CDevice
            objResult.Data = CConvertXml.ToXml(objDevice)
            objResult.DeviceDataB02 = DataDataToV322(objDevice.DeviceDataB02)
            Return objResult
        End Function

        Public Shared Function DataDataToV322(ByVal objDeviceData As Device.CDeviceData) As DRADEVIO.bt.psa.v4.DataObjectV322.CDeviceData
            If objDeviceData Is Nothing Then
                Return Nothing
            End If
            Return New DRADEVIO.bt.psa.v4.DataObjectV322.CDeviceData With {.Data = CConvertXml.ToXml(objDeviceData)}
        End Function

    End Class
End Namespace
