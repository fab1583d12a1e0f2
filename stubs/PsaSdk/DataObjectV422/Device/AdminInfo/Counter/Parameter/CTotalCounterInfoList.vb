' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Counter.Parameter
    ''' <summary>
    ''' Total counters.
    ''' </summary>
    Public Class CTotalCounterInfoList
        Inherits List(Of CCounterValue)

        ''' <summary>Total counter types.</summary>
        Public Enum ETotalCounterType2
            TotalType
            DuplexType
            FuncDocType
            FuncPaperType
        End Enum

        ''' <summary>The count of a type, -1 when the device has none.</summary>
        Public Function GetByType(ByVal enmType As ETotalCounterType2) As Long
            Return CCounterValue.Find(Me, enmType.ToString())
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
