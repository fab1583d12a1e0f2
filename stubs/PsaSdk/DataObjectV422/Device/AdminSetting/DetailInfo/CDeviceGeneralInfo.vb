' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.DetailInfo
    ''' <summary>
    ''' General device info.
    ''' </summary>
    Public Class CDeviceGeneralInfo
        Public Property MarketArea As String = ""
        Public Property GeneralContact As CGeneralContact = New CGeneralContact

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
