' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' One day of the weekly timer.
    ''' </summary>
    Public Class CWeeklyTimerSetting
        Public Property Enable As String = "false"
        Public Property Week As String = ""
        Public Property OnTime As Common.CCommonTimeAccessValue = New Common.CCommonTimeAccessValue
        Public Property OffTime As Common.CCommonTimeAccessValue = New Common.CCommonTimeAccessValue

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
