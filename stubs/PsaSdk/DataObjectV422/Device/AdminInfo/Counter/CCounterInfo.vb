' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Counter
    ''' <summary>
    ''' The device's counters.
    ''' </summary>
    Public Class CCounterInfo
        Public Property TotalCounterInfoList As Parameter.CTotalCounterInfoList = New Parameter.CTotalCounterInfoList
        Public Property CopyCounterInfoList As Parameter.CCopyCounterInfoList = New Parameter.CCopyCounterInfoList
        Public Property PrintCounterInfoList As Parameter.CPrintCounterInfoList = New Parameter.CPrintCounterInfoList
        Public Property ScanFaxCounterInfoList As Parameter.CScanFaxCounterInfoList = New Parameter.CScanFaxCounterInfoList
        Public Property DetailCounterInfo As CDetailCounterInfo = New CDetailCounterInfo

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
