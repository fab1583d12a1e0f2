' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
    ''' <summary>
    ''' IPsec SA settings.
    ''' </summary>
    Public Class CIpsecSa
        Public Property IpsecSaInfoList As CIpsecSaInfoList = New CIpsecSaInfoList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
