' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' Mail send (SMTP) settings.
    ''' </summary>
    Public Class CMailSend
        Public Property ServerAddress As String = ""
        Public Property PortNo As String = ""
        Public Property SslTslPortNo As String = ""
        Public Property TimeOut As String = ""
        Public Property ServerLimit As Parameter.CServerLimit = New Parameter.CServerLimit
        Public Property Authentication As Parameter.CMailSendAuthentication = New Parameter.CMailSendAuthentication

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
