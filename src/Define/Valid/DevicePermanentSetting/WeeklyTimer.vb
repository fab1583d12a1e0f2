' Validates a device's weekly-timer permanent setting against a definition object, field by field,
' and returns True only when no check fails. Each value goes through CommonCheck.chkDefineItem
' against the matching definition item. Every failure is recorded through setErrorItem into the
' shared ErrorLists, which Valids clears first, so only this call's failures remain afterwards.
' Per-entry checks run only when the list size matches the defined ArraySize, and ErrorArrayPoint
' is set to the entry index before each per-entry failure is recorded. A final cross-field rule
' compares the lunch on and off times when both the timer and lunch time are enabled.
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid.Check

Namespace Define.Valid.DevicePermanentSetting
    Public Class WeeklyTimer
        Inherits CommonCheck


        ''' <summary>
        ''' Each check is independent, so one call can record several failures; the Boolean only
        ''' reflects whether ErrorLists ended up non-empty.
        ''' </summary>
        Overloads Shared Function Valids(ByVal objCheckObject As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.CWeeklyTimer, _
                                         ByVal objDefObject As Objects.DevicePermanentSetting.CWeeklyTimer) As Boolean

            ' ErrorLists is shared state inherited from CommonCheck, so it must be cleared here or
            ' failures from an earlier validation would make this one return False.
            ErrorLists.Clear()

            With objCheckObject
                If Not CommonCheck.chkDefineItem(.Enable, objDefObject.Enable) Then
                    CommonCheck.setErrorItem(WEEKLY_TIMER.Enable)
                End If
                Dim setting As DataObjectV422.Device.AdminSetting.Permanent.Parameter.CWeeklyTimerSetting
                Dim nArrayCount As Integer
                ' A missing list is treated as a list of size zero, so the definition's ArraySize
                ' is checked against "0" instead of reading Count on Nothing.
                If .WeeklyTimerSettingList Is Nothing Then
                    If Not CommonCheck.chkDefineItem("0", objDefObject.WeeklyTimerSettingList.ArraySize) Then
                        CommonCheck.setErrorItem(WEEKLY_TIMER.WeeklyTimerSettingList_ArraySize)
                    End If
                Else
                    nArrayCount = .WeeklyTimerSettingList.Count
                    ' When the count does not match ArraySize, only the size error is recorded and
                    ' no entry is inspected; for example, 3 entries against a defined size of 7
                    ' yield one size error.
                    If Not CommonCheck.chkDefineItem(nArrayCount.ToString, objDefObject.WeeklyTimerSettingList.ArraySize) Then
                        CommonCheck.setErrorItem(WEEKLY_TIMER.WeeklyTimerSettingList_ArraySize)
                    Else
                        Dim setTime As DataObjectV422.Device.Common.CCommonTimeAccessValue
                        For i As Integer = 0 To .WeeklyTimerSettingList.Count - 1
                            setting = .WeeklyTimerSettingList(i)
                            'WeeklyTimerSettingList.WeeklyTimerSetting.Enable
                            If Not CommonCheck.chkDefineItem(setting.Enable, objDefObject.WeeklyTimerSettingList.WeeklyTimerSetting.Enable) Then
                                ' Assigned just before recording so that ErrorArrayPoint holds the
                                ' failing entry's index when setErrorItem runs.
                                ErrorArrayPoint = i
                                CommonCheck.setErrorItem(WEEKLY_TIMER.WeeklyTimerSettingList_WeeklyTimerSetting_Enable)
                            End If
                            'WeeklyTimerSettingList.WeeklyTimerSetting.Week
                            If Not CommonCheck.chkDefineItem(setting.Week, objDefObject.WeeklyTimerSettingList.WeeklyTimerSetting.Week) Then
                                ErrorArrayPoint = i
                                CommonCheck.setErrorItem(WEEKLY_TIMER.WeeklyTimerSettingList_WeeklyTimerSetting_Week)
                            End If
                            'WeeklyTimerSettingList.WeeklyTimerSetting.OnTime
                            setTime = setting.OnTime
                            ' The on and off times are checked as separate hour and minute items,
                            ' so a single entry can record up to four time errors.
                            If Not CommonCheck.chkDefineItem(setTime.Hour, objDefObject.WeeklyTimerSettingList.WeeklyTimerSetting.OnTime.Hour) Then
                                ErrorArrayPoint = i
                                CommonCheck.setErrorItem(WEEKLY_TIMER.WeeklyTimerSettingList_WeeklyTimerSetting_OnTime_Hour)
                            End If
                            If Not CommonCheck.chkDefineItem(setTime.Minute, objDefObject.WeeklyTimerSettingList.WeeklyTimerSetting.OnTime.Minute) Then
                                ErrorArrayPoint = i
                                CommonCheck.setErrorItem(WEEKLY_TIMER.WeeklyTimerSettingList_WeeklyTimerSetting_OnTime_Minute)
                            End If
                            setTime = Nothing
                            'WeeklyTimerSettingList.WeeklyTimerSetting.OffTime
                            setTime = setting.OffTime
                            If Not CommonCheck.chkDefineItem(setTime.Hour, objDefObject.WeeklyTimerSettingList.WeeklyTimerSetting.OffTime.Hour) Then
                                ErrorArrayPoint = i
                                CommonCheck.setErrorItem(WEEKLY_TIMER.WeeklyTimerSettingList_WeeklyTimerSetting_OffTime_Hour)
                            End If
                            If Not CommonCheck.chkDefineItem(setTime.Minute, objDefObject.WeeklyTimerSettingList.WeeklyTimerSetting.OffTime.Minute) Then
                                ErrorArrayPoint = i
                                CommonCheck.setErrorItem(WEEKLY_TIMER.WeeklyTimerSettingList_WeeklyTimerSetting_OffTime_Minute)
                            End If
                            setTime = Nothing
                        Next
                    End If
                End If
                With .LunchTime
                    If Not CommonCheck.chkDefineItem(.Enable, objDefObject.LunchTime.Enable) Then
                        CommonCheck.setErrorItem(WEEKLY_TIMER.LunchTime_Enable)
                    End If
                    Dim setTime As DataObjectV422.Device.Common.CCommonTimeAccessValue
                    setTime = .OnTime
                    If Not CommonCheck.chkDefineItem(setTime.Hour, objDefObject.LunchTime.OnTime.Hour) Then
                        CommonCheck.setErrorItem(WEEKLY_TIMER.LunchTime_OnTime_Hour)
                    End If
                    If Not CommonCheck.chkDefineItem(setTime.Minute, objDefObject.LunchTime.OnTime.Minute) Then
                        CommonCheck.setErrorItem(WEEKLY_TIMER.LunchTime_OnTime_Minute)
                    End If
                    setTime = Nothing
                    setTime = .OffTime
                    If Not CommonCheck.chkDefineItem(setTime.Hour, objDefObject.LunchTime.OffTime.Hour) Then
                        CommonCheck.setErrorItem(WEEKLY_TIMER.LunchTime_OffTime_Hour)
                    End If
                    If Not CommonCheck.chkDefineItem(setTime.Minute, objDefObject.LunchTime.OffTime.Minute) Then
                        CommonCheck.setErrorItem(WEEKLY_TIMER.LunchTime_OffTime_Minute)
                    End If
                    setTime = Nothing
                    ' The ordering rule runs only when both the whole timer and lunch time report
                    ' enabled, and it runs whether or not the individual hour and minute checks
                    ' above passed.
                    If objCheckObject.IsEnable AndAlso objCheckObject.LunchTime.IsEnable Then
                        ' Hour and minute are padded to two digits and joined as HHMM so that text
                        ' order matches time order; unpadded, 9:00 would become "900" and sort
                        ' after "1000".
                        Dim onTime As String = .OnTime.Hour.PadLeft(2, "0"c) & _
                                                .OnTime.Minute.PadLeft(2, "0"c)
                        Dim offTime As String = .OffTime.Hour.PadLeft(2, "0"c) & _
                                                .OffTime.Minute.PadLeft(2, "0"c)
                        ' An error is raised when the on time sorts before the off time; for
                        ' example, on 12:00 ("1200") and off 13:00 ("1300") compare negative and
                        ' fail, while equal times pass.
                        If String.Compare(onTime, offTime) < 0 Then
                            ' Besides recording the item, this rule also sets ErrorStatus to
                            ' TimeFormat and files the failure under the on-time hour item.
                            Validater.ErrorStatus = ERR_STATUS.TimeFormat
                            CommonCheck.setErrorItem(WEEKLY_TIMER.LunchTime_OnTime_Hour)
                        End If
                    End If
                End With
                With .OverTime
                    If Not CommonCheck.chkDefineItem(.Enable, objDefObject.OverTime.Enable) Then
                        CommonCheck.setErrorItem(WEEKLY_TIMER.OverTime_Enable)
                    End If
                    ' The password is compared against the definition only when IsPasswordEnable
                    ' is true.
                    If .IsPasswordEnable Then
                        If Not CommonCheck.chkDefineItem(.Password, objDefObject.OverTime.Password) Then
                            CommonCheck.setErrorItem(WEEKLY_TIMER.OverTime_Password)
                        End If
                    End If
                End With
            End With

            ' A failure recorded by any section, including the lunch-time ordering rule, makes the
            ' result False.
            If ErrorLists.Count > 0 Then
                Return False
            End If

            Return True

        End Function

    End Class
End Namespace
