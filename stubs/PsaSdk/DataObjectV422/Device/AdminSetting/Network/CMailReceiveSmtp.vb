' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' Mail receive (SMTP server) settings.
    ''' </summary>
    Public Class CMailReceiveSmtp
        Public Property Enable As String = "false"

        ''' <summary>Enable ("true"/"false") as a Boolean.</summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property IsEnable As Boolean
            Get
                Return Common.CEditFlag.ToBoolean(Enable)
            End Get
            Set(ByVal value As Boolean)
                Enable = Common.CEditFlag.ToText(value)
            End Set
        End Property

        Public Property SslType As String = ""
        Public Property PortNo As String = ""
        Public Property SslPortNo As String = ""
        Public Property TimeOut As String = ""
        Public Property MailReceiveSmtpAuthentication As Parameter.CMailReceiveSmtpAuthentication = New Parameter.CMailReceiveSmtpAuthentication
        Public Property DomainFilter As Parameter.CMailReceiveSmtpDomainFilter = New Parameter.CMailReceiveSmtpDomainFilter
        Public Property DsnResult As String = ""
        Public Property MaxConnectCount As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
