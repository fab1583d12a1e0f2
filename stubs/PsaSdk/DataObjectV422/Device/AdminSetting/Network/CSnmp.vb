' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' SNMP settings.
    ''' </summary>
    Public Class CSnmp
        Public Property UdpPortNo As String = ""
        Public Property CommunityList As Parameter.CCommunityList = New Parameter.CCommunityList
        Public Property UserList As Parameter.CSnmpUserList = New Parameter.CSnmpUserList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
