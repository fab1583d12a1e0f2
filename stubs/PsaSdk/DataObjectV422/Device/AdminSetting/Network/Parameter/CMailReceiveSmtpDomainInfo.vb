' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
    ''' <summary>
    ''' One domain.
    ''' </summary>
    Public Class CMailReceiveSmtpDomainInfo
        Public Property Index As String = ""
        Public Property Entry As String = "false"
        Public Property Domain As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
