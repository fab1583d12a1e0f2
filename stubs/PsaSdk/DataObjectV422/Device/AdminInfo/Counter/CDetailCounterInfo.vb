' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Counter
    ''' <summary>
    ''' Counters by mode and by paper size.
    ''' </summary>
    Public Class CDetailCounterInfo
        Public Property ModeCounterInfoList As Parameter.CModeCounterInfoList = New Parameter.CModeCounterInfoList
        Public Property BySizeCounterInfoList As Parameter.CBySizeCounterInfoList = New Parameter.CBySizeCounterInfoList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
