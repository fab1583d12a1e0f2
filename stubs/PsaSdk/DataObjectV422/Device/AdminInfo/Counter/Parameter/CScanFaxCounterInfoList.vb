' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Counter.Parameter
    ''' <summary>
    ''' Scan and fax counters.
    ''' </summary>
    Public Class CScanFaxCounterInfoList
        Inherits List(Of CCounterValue)

        ''' <summary>Scan and fax counter types (the names are the resource keys' last parts; the BAK_
        ''' counters are kept, not shown).</summary>
        Public Enum ETotalScanFaxCounterType
            DocumentReadTotal
            DocumentReadLarge
            ScanPrintBwTotal
            ScanPrintBwLarge
            ScanPrintColorTotal
            ScanPrintColorLarge
            FaxPrintTotal
            FaxSend
            FaxReceive
            BAK_ScanCounter
            BAK_FaxCounter
        End Enum

        ''' <summary>The count of a type, -1 when the device has none.</summary>
        Public Function GetByType(ByVal enmType As ETotalScanFaxCounterType) As Long
            Return CCounterValue.Find(Me, enmType.ToString())
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
