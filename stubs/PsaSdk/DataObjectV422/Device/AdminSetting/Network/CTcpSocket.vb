' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' TCP socket settings.
    ''' </summary>
    Public Class CTcpSocket
        Public Property PortNo As String = ""
        Public Property SslPortNo As String = ""
        Public Property AsciiModePortNo As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
