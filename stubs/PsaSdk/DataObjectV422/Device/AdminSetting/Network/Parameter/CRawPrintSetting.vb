' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
    ''' <summary>
    ''' Print settings of a RAW port.
    ''' </summary>
    Public Class CRawPrintSetting
        Public Property Enable As String = "false"
        Public Property PrintNumber As String = ""
        Public Property Duplex As String = ""
        Public Property Staple As String = ""
        Public Property Punch As String = ""
        Public Property Binding As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
