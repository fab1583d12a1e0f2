' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
    ''' <summary>
    ''' How S/MIME certificates are checked.
    ''' </summary>
    Public Class CVerificationStrength
        Public Property ExpirationDate As String = "false"
        Public Property KeyDirections As String = "false"
        Public Property Chain As String = "false"
        Public Property LapseConfirmation As String = "false"

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
