' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' What a fax prints about sender and receiver.
    ''' </summary>
    Public Class CFaxInformation
        Public Property Tti As String = "Off"
        Public Property Rti As String = "Off"
        Public Property IsPrintReceiversName As Boolean

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
