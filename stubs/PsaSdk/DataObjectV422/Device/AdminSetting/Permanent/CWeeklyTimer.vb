' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' Weekly timer settings.
    ''' </summary>
    Public Class CWeeklyTimer
        Public Property Enable As String = "false"

        ''' <summary>Enable ("true"/"false") as a Boolean.</summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property IsEnable As Boolean
            Get
                Return Common.CEditFlag.ToBoolean(Enable)
            End Get
            Set(ByVal value As Boolean)
                Enable = Common.CEditFlag.ToText(value)
            End Set
        End Property

        Public Property WeeklyTimerSettingList As Parameter.CWeeklyTimerSettingList = New Parameter.CWeeklyTimerSettingList
        Public Property LunchTime As Parameter.CLunchTime = New Parameter.CLunchTime
        Public Property OverTime As Parameter.COverTime = New Parameter.COverTime

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
