' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' Working days of one month.
    ''' </summary>
    Public Class CWorkingDaySetting
        Public Property Year As String = "2000"
        Public Property Month As String = "1"
        Public Property WorkingDaySettingList As Parameter.CWorkingDaySettingList = New Parameter.CWorkingDaySettingList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
