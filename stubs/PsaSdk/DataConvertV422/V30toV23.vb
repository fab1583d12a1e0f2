' Stand-in for the host program's SDK (see README): converts v3.0 data to the v2.3 format.
Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V30toV23
    ''' <summary>
    ''' Converts a v3.0 device and its settings to the v2.3 format; both hold the v4.22 XML.
    ''' </summary>
    Public Class CConvertDevice

        Public Shared Function DeviceToV23(ByVal objDevice As DRADEVIO.bt.psa.v3.DataObjectV30.CDevice) As DRADEVIO.bt.psa.v2.DataObjectV23.CDevice
            Dim objResult As New DRADEVIO.bt.psa.v2.DataObjectV23.CDevice
            objResult.Data = objDevice.Data
            objResult.DeviceDataB02 = DataDataToV23(objDevice.DeviceDataB02)
            Return objResult
        End Function

        Public Shared Function DataDataToV23(ByVal objDeviceData As DRADEVIO.bt.psa.v3.DataObjectV30.CDeviceData) As DRADEVIO.bt.psa.v2.DataObjectV23.CDeviceData
            If objDeviceData Is Nothing Then
                Return Nothing
            End If
            Return New DRADEVIO.bt.psa.v2.DataObjectV23.CDeviceData With {.Data = objDeviceData.Data}
        End Function

    End Class
End Namespace
