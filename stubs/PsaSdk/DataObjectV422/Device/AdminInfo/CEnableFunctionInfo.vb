' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo
    ''' <summary>
    ''' The functions enabled on the device.
    ''' </summary>
    Public Class CEnableFunctionInfo
        Public Property FunctionBitStatus As CFunctionBitStatus = New CFunctionBitStatus

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
