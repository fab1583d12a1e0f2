' Stand-in for the host program's SDK (see README): converts v3.4 data to the v4.0 format.
Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V34toV40
    ''' <summary>
    ''' Converts a v3.4 device and its settings to the v4.0 format; both hold the v4.22 XML.
    ''' </summary>
    Public Class CConvertDevice

        Public Shared Function DeviceToV40(ByVal objDevice As DRADEVIO.bt.psa.v4.DataObjectV34.CDevice) As DRADEVIO.bt.psa.v4.DataObjectV40.CDevice
            Dim objResult As New DRADEVIO.bt.psa.v4.DataObjectV40.CDevice
            objResult.Data = objDevice.Data
            objResult.DeviceDataB02 = DataDataToV40(objDevice.DeviceDataB02)
            Return objResult
        End Function

        Public Shared Function DataDataToV40(ByVal objDeviceData As DRADEVIO.bt.psa.v4.DataObjectV34.CDeviceData) As DRADEVIO.bt.psa.v4.DataObjectV40.CDeviceData
            If objDeviceData Is Nothing Then
                Return Nothing
            End If
            Return New DRADEVIO.bt.psa.v4.DataObjectV40.CDeviceData With {.Data = objDeviceData.Data}
        End Function

    End Class
End Namespace
