' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' TCP/IP settings.
    ''' </summary>
    Public Class CTcpipGeneral
        Public Property Address As CTcpipAddress = New CTcpipAddress
        Public Property Dns As CDns = New CDns
        Public Property Ipsec As CIpsec = New CIpsec

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
