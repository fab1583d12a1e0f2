' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' Web service settings.
    ''' </summary>
    Public Class CWebServiceSetting
        Public Property WebService As CWebService = New CWebService
        Public Property PrintService As CPrintService = New CPrintService
        Public Property ScanService As CScanService = New CScanService

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
