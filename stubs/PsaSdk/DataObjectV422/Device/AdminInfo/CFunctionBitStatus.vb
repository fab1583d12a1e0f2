' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo
    ''' <summary>
    ''' The enabled functions as a string of bits.
    ''' </summary>
    Public Class CFunctionBitStatus
        Public Property FunctionCode As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
