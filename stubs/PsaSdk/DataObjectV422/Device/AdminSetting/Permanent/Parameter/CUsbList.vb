' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' USB functions.
    ''' </summary>
    Public Class CUsbList
        Public Property ScanToUsb As String = "false"
        Public Property UsbToBox As String = "false"
        Public Property UsbPrint As String = "false"

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
