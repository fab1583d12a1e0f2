' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' FTP client settings.
    ''' </summary>
    Public Class CFtpClient
        Public Property PortNo As String = ""
        Public Property TimeOut As String = ""
        Public Property Proxy As Parameter.CProxy = New Parameter.CProxy

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
