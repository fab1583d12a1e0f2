' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' Network (SIP / IP address) fax settings.
    ''' </summary>
    Public Class CNetworkFaxPermanentInf
        Public Property Report As Parameter.CNetworkFaxReport = New Parameter.CNetworkFaxReport
        Public Property NetworkFaxSetting As Parameter.CNetworkFaxSetting = New Parameter.CNetworkFaxSetting

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
