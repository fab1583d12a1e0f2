' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting
    ''' <summary>
    ''' The device's network settings.
    ''' </summary>
    Public Class CNetworkSetting
        Public Property TcpipGeneral As Network.CTcpipGeneral = New Network.CTcpipGeneral
        Public Property RawPort As Network.CRawPort = New Network.CRawPort
        Public Property IPFiltering As Network.CIPFiltering = New Network.CIPFiltering
        Public Property NetWare As Network.CNetWare = New Network.CNetWare
        Public Property Ipp As Network.CIpp = New Network.CIpp
        Public Property FtpClient As Network.CFtpClient = New Network.CFtpClient
        Public Property Snmp As Network.CSnmp = New Network.CSnmp
        Public Property WindowsNetwork As Network.CWindowsNetwork = New Network.CWindowsNetwork
        Public Property AppleTalk As Network.CAppleTalk = New Network.CAppleTalk
        Public Property Bonjour As Network.CBonjour = New Network.CBonjour
        Public Property Ldap As Network.CLdap = New Network.CLdap
        Public Property MailSend As Network.CMailSend = New Network.CMailSend
        Public Property MailReceive As Network.CMailReceive = New Network.CMailReceive
        Public Property MailReceiveSmtp As Network.CMailReceiveSmtp = New Network.CMailReceiveSmtp
        Public Property TcpSocket As Network.CTcpSocket = New Network.CTcpSocket
        Public Property Ntp As Network.CNtp = New Network.CNtp
        Public Property Smime As Network.CSmimeSetting = New Network.CSmimeSetting
        Public Property Http As Network.CHttp = New Network.CHttp
        Public Property WebDav As Network.CWebDavSetting = New Network.CWebDavSetting
        Public Property WebService As Network.CWebServiceSetting = New Network.CWebServiceSetting

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
