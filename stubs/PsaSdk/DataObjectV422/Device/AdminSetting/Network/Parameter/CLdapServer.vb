' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
    ''' <summary>
    ''' One LDAP server.
    ''' </summary>
    Public Class CLdapServer
        Public Property Index As String = ""
        Public Property ServerAddress As String = ""
        Public Property PortNo As String = ""
        Public Property SslPortNo As String = ""
        Public Property MaxResult As String = ""
        Public Property TimeOut As String = ""
        Public Property AuthenticationUserList As CAuthenticationUserList = New CAuthenticationUserList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
