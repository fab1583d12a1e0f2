' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' DNS settings.
    ''' </summary>
    Public Class CDns
        Public Property HostName As String = ""
        Public Property DnsSearchDomainList As Parameter.CDnsSearchDomainList = New Parameter.CDnsSearchDomainList
        Public Property DNSServerList As Parameter.CDnsServerList = New Parameter.CDnsServerList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
