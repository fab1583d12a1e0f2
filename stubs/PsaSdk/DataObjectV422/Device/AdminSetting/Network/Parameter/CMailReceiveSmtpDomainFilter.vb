' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
    ''' <summary>
    ''' Domains mail is received from.
    ''' </summary>
    Public Class CMailReceiveSmtpDomainFilter
        Public Property AdmissionDomain As CMailReceiveSmtpDomain = New CMailReceiveSmtpDomain
        Public Property RejectionDomain As CMailReceiveSmtpDomain = New CMailReceiveSmtpDomain

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
