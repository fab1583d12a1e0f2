' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

    ''' <summary>
    ''' A time of day: hour and minute.
    ''' </summary>
    Public Class CCommonTimeAccessValue
        Public Property Hour As String = "0"
        Public Property Minute As String = "0"

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
