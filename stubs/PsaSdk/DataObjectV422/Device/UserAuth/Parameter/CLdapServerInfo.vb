' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' An LDAP server's settings.
    ''' </summary>
    Public Class CLdapServerInfo
        Public Property ServerAddress As String = ""
        Public Property SslOn As String = "false"
        Public Property PortNo As String = ""
        Public Property SslPortNo As String = ""
        Public Property AuthenticationMethod As String = ""
        Public Property TimeOut As String = ""
        Public Property SearchBase As String = ""
        Public Property SearchAttribute As String = ""
    End Class

End Namespace
