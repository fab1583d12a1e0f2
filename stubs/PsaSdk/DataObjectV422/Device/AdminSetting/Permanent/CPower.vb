' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' Power saving settings.
    ''' </summary>
    Public Class CPower
        Public Property LowPower As Parameter.CPowerMode = New Parameter.CPowerMode
        Public Property SleepMode As Parameter.CPowerMode = New Parameter.CPowerMode
        Public Property SavePowerKey As String = ""
        Public Property FaxPowerSave As String = ""
        Public Property AutoPowerOff As Parameter.CAutoPowerOff = New Parameter.CAutoPowerOff

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
