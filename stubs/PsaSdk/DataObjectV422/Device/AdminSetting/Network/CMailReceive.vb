' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' Mail receive (POP) settings.
    ''' </summary>
    Public Class CMailReceive
        Public Property ServerAddress As String = ""
        Public Property PortNo As String = ""
        Public Property SslTslPortNo As String = ""
        Public Property TimeOut As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
