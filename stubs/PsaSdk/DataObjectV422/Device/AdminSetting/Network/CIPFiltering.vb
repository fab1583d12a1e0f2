' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' IP address filtering.
    ''' </summary>
    Public Class CIPFiltering
        Public Property Admission As CAdmission = New CAdmission
        Public Property Rejection As CRejection = New CRejection

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
