' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' Header and footer stamps.
    ''' </summary>
    Public Class CHeaderFooterInf
        Public Property HeaderFooterStampList As Parameter.CHeaderFooterStampList = New Parameter.CHeaderFooterStampList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
