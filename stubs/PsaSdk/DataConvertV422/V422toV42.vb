' Stand-in for the host program's SDK (see README): converts v4.22 data to the v4.2 format.
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V422toV42
    ''' <summary>
    ''' Converts a v4.22 device and its settings to the v4.2 format.
    ''' </summary>
    Public Class CConvertDevice

        Public Shared Function DeviceToV42(ByVal objDevice As CDevice) As DRADEVIO.bt.psa.v4.DataObjectV42.CDevice
            Dim objResult As New DRADEVIO.bt.psa.v4.DataObjectV42.CDevice
            objResult.Data = CConvertXml.ToXml(objDevice)
            objResult.DeviceDataB02 = DataDataToV42(objDevice.DeviceDataB02)
            Return objResult
        End Function

        Public Shared Function DataDataToV42(ByVal objDeviceData As Device.CDeviceData) As DRADEVIO.bt.psa.v4.DataObjectV42.CDeviceData
            If objDeviceData Is Nothing Then
                Return Nothing
            End If
            Return New DRADEVIO.bt.psa.v4.DataObjectV42.CDeviceData With {.Data = CConvertXml.ToXml(objDeviceData)}
        End Function

    End Class
End Namespace
