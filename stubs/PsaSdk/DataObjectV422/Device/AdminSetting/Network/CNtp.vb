' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' Time server (NTP) settings.
    ''' </summary>
    Public Class CNtp
        Public Property Enable As String = "false"
        Public Property ServerAddress As String = ""
        Public Property PortNo As String = ""
        Public Property AutoTimeSetting As String = "false"
        Public Property PollingTime As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
