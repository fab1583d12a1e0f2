' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' Where faxes of one TSI go.
    ''' </summary>
    Public Class CTsiInfo
        Public Property Destination As String = "None"
        Public Property AbbrNo As String = "1"
        Public Property BoxNo As String = "1"
        Public Property GroupAbbrNo As String = "1"
        Public Property TsiInfo As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
