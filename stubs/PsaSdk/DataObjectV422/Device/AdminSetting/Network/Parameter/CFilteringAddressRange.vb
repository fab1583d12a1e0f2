' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
    ''' <summary>
    ''' One range of IP addresses.
    ''' </summary>
    Public Class CFilteringAddressRange
        Public Property Index As String = ""
        Public Property StartAddress As String = ""
        Public Property EndAddress As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
