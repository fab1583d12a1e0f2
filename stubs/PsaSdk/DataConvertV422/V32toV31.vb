' Stand-in for the host program's SDK (see README): converts v3.2 data to the v3.1 format.
Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V32toV31
    ''' <summary>
    ''' Converts a v3.2 device and its settings to the v3.1 format; both hold the v4.22 XML.
    ''' </summary>
    Public Class CConvertDevice

        Public Shared Function DeviceToV31(ByVal objDevice As DRADEVIO.bt.psa.v3.DataObjectV32.CDevice) As DRADEVIO.bt.psa.v3.DataObjectV31.CDevice
            Dim objResult As New DRADEVIO.bt.psa.v3.DataObjectV31.CDevice
            objResult.Data = objDevice.Data
            objResult.DeviceDataB02 = DataDataToV31(objDevice.DeviceDataB02)
            Return objResult
        End Function

        Public Shared Function DataDataToV31(ByVal objDeviceData As DRADEVIO.bt.psa.v3.DataObjectV32.CDeviceData) As DRADEVIO.bt.psa.v3.DataObjectV31.CDeviceData
            If objDeviceData Is Nothing Then
                Return Nothing
            End If
            Return New DRADEVIO.bt.psa.v3.DataObjectV31.CDeviceData With {.Data = objDeviceData.Data}
        End Function

    End Class
End Namespace
