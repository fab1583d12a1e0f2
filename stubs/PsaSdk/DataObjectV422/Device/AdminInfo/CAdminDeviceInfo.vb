' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo
    ''' <summary>
    ''' What the device reports about itself: counters, enabled functions, status.
    ''' </summary>
    Public Class CAdminDeviceInfo
        Public Property CounterInfo As Counter.CCounterInfo = New Counter.CCounterInfo
        Public Property EnableFunctionInfo2 As CEnableFunctionInfo = New CEnableFunctionInfo
        Public Property PrinterStatus As Status.CPrinterStatus = New Status.CPrinterStatus
        Public Property ScannerStatus As Status.CScannerStatus = New Status.CScannerStatus

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
