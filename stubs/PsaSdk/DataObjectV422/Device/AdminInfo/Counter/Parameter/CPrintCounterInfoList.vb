' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Counter.Parameter
    ''' <summary>
    ''' Print counters.
    ''' </summary>
    Public Class CPrintCounterInfoList
        Inherits List(Of CCounterValue)

        ''' <summary>Print counter types (the names are the resource keys' last parts).</summary>
        Public Enum ETotalPrintCounterType
            Total
            BwTotal
            BwLarge
            FullColorTotal
            FullColorLarge
            BiColorTotal
            BiColorLarge
        End Enum

        ''' <summary>The count of a type, -1 when the device has none.</summary>
        Public Function GetByType(ByVal enmType As ETotalPrintCounterType) As Long
            Return CCounterValue.Find(Me, enmType.ToString())
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
