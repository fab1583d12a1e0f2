' Stand-in for the host program's SDK (see README): converts v4.22 data to the v3.45 format.
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V422toV345
    ''' <summary>
    ''' Converts a v4.22 device and its settings to the v3.45 format.
    ''' </summary>
    Public Class CConvertDevice

        Public Shared Function DeviceToV345(ByVal objDevice As CDevice) As DRADEVIO.bt.psa.v4.DataObjectV345.CDevice
            Dim objResult As New DRADEVIO.bt.psa.v4.DataObjectV345.CDevice
            objResult.Data = CConvertXml.ToXml(objDevice)
            objResult.DeviceDataB02 = DataDataToV345(objDevice.DeviceDataB02)
            Return objResult
        End Function

        Public Shared Function DataDataToV345(ByVal objDeviceData As Device.CDeviceData) As DRADEVIO.bt.psa.v4.DataObjectV345.CDeviceData
            If objDeviceData Is Nothing Then
                Return Nothing
            End If
            Return New DRADEVIO.bt.psa.v4.DataObjectV345.CDeviceData With {.Data = CConvertXml.ToXml(objDeviceData)}
        End Function

    End Class
End Namespace
