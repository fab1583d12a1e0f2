' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' LDAP settings.
    ''' </summary>
    Public Class CLdap
        Public Property IsEnable As Boolean
        Public Property DefaultServer As String = ""
        Public Property ServerList As Parameter.CLdapServerList = New Parameter.CLdapServerList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
