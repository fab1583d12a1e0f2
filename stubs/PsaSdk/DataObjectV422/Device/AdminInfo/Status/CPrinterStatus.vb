' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Status
    ''' <summary>
    ''' The printer's status.
    ''' </summary>
    Public Class CPrinterStatus
        Public Property Status As EDevicePrinterStatus

        ''' <summary>Printer states (code and meaning).</summary>
        Public Enum EDevicePrinterStatus
            I00_状態不明 = 0
            I01_初期中 = 1
            I02_左片面印刷可能 = 2
            I03_左両面印刷可能 = 3
            I04_中綴両面印刷可能 = 4
            E90_オフライン = 90
            E91_ビジー = 91
            E93_消費品交換 = 93
        End Enum

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
