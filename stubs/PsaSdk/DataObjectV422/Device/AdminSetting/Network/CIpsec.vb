' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' IPsec settings.
    ''' </summary>
    Public Class CIpsec
        Public Property IsEnable As Boolean
        Public Property Ike As Parameter.CIke = New Parameter.CIke
        Public Property IpsecSa As Parameter.CIpsecSa = New Parameter.CIpsecSa
        Public Property CorrespondencePartAddress As Parameter.CCorrespondencePartAddress = New Parameter.CCorrespondencePartAddress

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
