' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
    ''' <summary>
    ''' SMTP authentication of mail received.
    ''' </summary>
    Public Class CMailReceiveSmtpAuthentication
        Public Property AuthenticationType As String = ""
        Public Property SmtpAuthSettingList As CMailReceiveSmtpAuthSettingList = New CMailReceiveSmtpAuthSettingList
        Public Property AuthenticationMethod As CSmtpAuthenticationMethod = New CSmtpAuthenticationMethod

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
