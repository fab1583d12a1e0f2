' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' Network fax type and adapter.
    ''' </summary>
    Public Class CNetworkFaxSetting
        Public Property TypeInfo As String = "None"
        Public Property SipFax As CSipFax = New CSipFax
        Public Property CompressMono As String = "Mh"

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
