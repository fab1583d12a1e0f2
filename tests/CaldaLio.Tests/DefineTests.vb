Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant

''' <summary>
''' The permanent-setting checks of src/Define against the shipped model definitions
''' (Define\CaldaLio\ModelDefine.xml in the output folder, read by Validater.Init).
''' </summary>
<Collection("Validater")>
Public Class DefineTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so Init runs before every Fact, and the
    ''' ErrorLists assertions read only what the Valids call after it adds. Sharing the Validater
    ''' collection keeps these tests from running alongside the other classes that use the same
    ''' static state.
    ''' </summary>
    Public Sub New()
        Validater.Init(AppDomain.CurrentDomain.BaseDirectory, "Japan", False, "")
    End Sub

    ''' <summary>
    ''' A date inside every range of the definition, as the first test shows by passing. 2024 is a
    ''' leap year, so day 29 of month 2 is a real date. The other tests change single fields of it,
    ''' so only those fields can fail.
    ''' </summary>
    Private Shared Function NewDateTime() As CDateTimeSetting
        Dim objDateTime As New CDateTimeSetting
        With objDateTime.ComDateTime
            .Year = "2024"
            .Month = "2"
            .Day = "29"
            .Hour = "13"
            .Minute = "05"
            .TimeZone2.GmtDirection = "Plus"
            .TimeZone2.Hour = "9"
            .TimeZone2.Minute = "0"
        End With
        objDateTime.SummerTime.Enable = "False"
        objDateTime.SummerTime.Value = "60"
        Return objDateTime
    End Function

    Private Shared Function NewTime(ByVal strHour As String, ByVal strMinute As String) As DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CCommonTimeAccessValue
        Dim objTime As New DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CCommonTimeAccessValue
        objTime.Hour = strHour
        objTime.Minute = strMinute
        Return objTime
    End Function

    <Fact>
    Public Sub DateTimeWithinTheDefinitionPasses()
        Assert.True(Define.Valid.DevicePermanentSetting.DateTime.Valids(NewDateTime(), Validater.DefDevicePermanentSetting_DateTime))
        Assert.Empty(Validater.ErrorLists)
    End Sub

    <Fact>
    Public Sub DateTimeRecordsEveryFieldOutsideTheDefinition()
        Dim objDateTime As CDateTimeSetting = NewDateTime()
        ' Day "029" is the passing 29 with a leading zero, so its MaxLength error comes from the
        ' length alone. Month "13" is one past the last month, and the empty Year is missing.
        objDateTime.ComDateTime.Year = ""
        objDateTime.ComDateTime.Month = "13"
        objDateTime.ComDateTime.Day = "029"

        Assert.False(Define.Valid.DevicePermanentSetting.DateTime.Valids(objDateTime, Validater.DefDevicePermanentSetting_DateTime))

        ' There is one error per bad field, in the order Year, Month, Day, each written as
        ' item:status.
        Assert.Equal({"Time_Year:Necessary", "Time_Month:MaxValue", "Time_Day:MaxLength"},
                     Validater.ErrorLists.Select(Function(e) e.ErrorItem.ToString & ":" & e.ErrorStatus.ToString).ToArray())
    End Sub

    <Fact>
    Public Sub WeeklyTimerNamesTheEntryAndRefusesALunchBreakEndingBeforeItStarts()
        Dim objTimer As New CWeeklyTimer
        objTimer.Enable = "True"
        For i As Integer = 0 To 6
            Dim objSetting As New Parameter.CWeeklyTimerSetting
            objSetting.Enable = "True"
            ' WeekdayName(i + 1) with Sunday first gives Sunday through Saturday. Entry i = 2 is
            ' Tuesday, and its off hour 25 is the only bad hour.
            objSetting.Week = WeekdayName(i + 1, False, FirstDayOfWeek.Sunday)
            objSetting.OnTime = NewTime("8", "30")
            objSetting.OffTime = NewTime(If(i = 2, "25", "20"), "0")
            objTimer.WeeklyTimerSettingList.Add(objSetting)
        Next
        objTimer.LunchTime.Enable = "True"
        objTimer.LunchTime.OffTime = NewTime("12", "0")
        ' The lunch break turns back on at 11:00, before it turns off at 12:00. This is recorded
        ' as TimeFormat on the on-time hour.
        objTimer.LunchTime.OnTime = NewTime("11", "0")

        Assert.False(Define.Valid.DevicePermanentSetting.WeeklyTimer.Valids(objTimer, Validater.DefDevicePermanentSetting_WeeklyTimer))

        Assert.Equal(2, Validater.ErrorLists.Count)
        With Validater.ErrorLists(0)
            Assert.Equal(Fixed.WEEKLY_TIMER.WeeklyTimerSettingList_WeeklyTimerSetting_OffTime_Hour, .ErrorItem)
            Assert.Equal(Fixed.ERR_STATUS.MaxValue, .ErrorStatus)
            ' ErrorArrayPoint is the entry's position in WeeklyTimerSettingList. The lunch time is
            ' no list entry, so its error carries -1.
            Assert.Equal(2, .ErrorArrayPoint)
        End With
        With Validater.ErrorLists(1)
            Assert.Equal(Fixed.WEEKLY_TIMER.LunchTime_OnTime_Hour, .ErrorItem)
            Assert.Equal(Fixed.ERR_STATUS.TimeFormat, .ErrorStatus)
            Assert.Equal(-1, .ErrorArrayPoint)
        End With
    End Sub

End Class
