' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
    ''' <summary>
    ''' The IPsec SAs.
    ''' </summary>
    Public Class CIpsecSaInfoList
        Inherits List(Of CIpsecSaInfo)

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
