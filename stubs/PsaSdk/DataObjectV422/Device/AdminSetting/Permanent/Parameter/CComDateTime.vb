' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' Date and time of the device clock, and its time zone.
    ''' </summary>
    Public Class CComDateTime
        Public Property Year As String = "2000"
        Public Property Month As String = "1"
        Public Property Day As String = "1"
        Public Property Hour As String = "0"
        Public Property Minute As String = "0"
        Public Property TimeZone2 As CTimeZone = New CTimeZone

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
