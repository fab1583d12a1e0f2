' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
    ''' <summary>
    ''' The SMTP authentication methods in use.
    ''' </summary>
    Public Class CSmtpAuthenticationMethod
        Public Property LoginUse As String = "false"
        Public Property PlainUse As String = "false"
        Public Property CramMd5Use As String = "false"
        Public Property DigestMd5Use As String = "false"

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
