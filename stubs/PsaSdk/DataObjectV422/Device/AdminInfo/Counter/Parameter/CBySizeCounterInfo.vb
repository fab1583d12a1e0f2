' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Counter.Parameter
    ''' <summary>
    ''' Pages counted for one paper size and type.
    ''' </summary>
    Public Class CBySizeCounterInfo
        Public Property SizeCode As String = ""
        Public Property PaperType As String = ""
        Public Property Count As Long

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
