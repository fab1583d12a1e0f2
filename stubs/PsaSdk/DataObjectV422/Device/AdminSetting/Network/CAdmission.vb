' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' Addresses admitted.
    ''' </summary>
    Public Class CAdmission
        Public Property AddressRangeList As Parameter.CFilteringAddressRangeList = New Parameter.CFilteringAddressRangeList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
