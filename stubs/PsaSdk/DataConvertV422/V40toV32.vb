' Stand-in for the host program's SDK (see README): converts v4.0 data to the v3.2 format.
Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V40toV32
    ''' <summary>
    ''' Converts a v4.0 device and its settings to the v3.2 format; both hold the v4.22 XML.
    ''' </summary>
    Public Class CConvertDevice

        Public Shared Function DeviceToV32(ByVal objDevice As DRADEVIO.bt.psa.v4.DataObjectV40.CDevice) As DRADEVIO.bt.psa.v3.DataObjectV32.CDevice
            Dim objResult As New DRADEVIO.bt.psa.v3.DataObjectV32.CDevice
            objResult.Data = objDevice.Data
            objResult.DeviceDataB02 = DataDataToV32(objDevice.DeviceDataB02)
            Return objResult
        End Function

        Public Shared Function DataDataToV32(ByVal objDeviceData As DRADEVIO.bt.psa.v4.DataObjectV40.CDeviceData) As DRADEVIO.bt.psa.v3.DataObjectV32.CDeviceData
            If objDeviceData Is Nothing Then
                Return Nothing
            End If
            Return New DRADEVIO.bt.psa.v3.DataObjectV32.CDeviceData With {.Data = objDeviceData.Data}
        End Function

    End Class
End Namespace
