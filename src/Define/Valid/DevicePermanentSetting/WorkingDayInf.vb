' Validates a device's working-day setting for a year and month against a definition object,
' returning True only when no check fails. Year and Month are checked first, then the list size.
' The Day and Enable of each entry are checked only when the size matches the defined ArraySize.
' Every failure goes through setErrorItem into the shared ErrorLists that Valids clears on entry.
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid.Check
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting

Namespace Define.Valid.DevicePermanentSetting
    Public Class WorkingDayInf
        Inherits CommonCheck


        Public Overloads Shared Function Valids(ByVal objCheckObject As Permanent.CWorkingDaySetting, ByVal objDefObject As Objects.DevicePermanentSetting.CWorkingDayInf) As Boolean

            'エラーリストの初期化
            ErrorLists.Clear()

            With objCheckObject
                If Not CommonCheck.chkDefineItem(.Year, objDefObject.Year) Then
                    CommonCheck.setErrorItem(WORKING_DAY_SETTING.Year)
                End If
                If Not CommonCheck.chkDefineItem(.Month, objDefObject.Month) Then
                    CommonCheck.setErrorItem(WORKING_DAY_SETTING.Month)
                End If
                ' A missing list is checked as size "0" against ArraySize rather than being
                ' skipped.
                If .WorkingDaySettingList Is Nothing Then
                    If Not CommonCheck.chkDefineItem("0", objDefObject.WorkingDaySettingList.ArraySize) Then
                        CommonCheck.setErrorItem(WORKING_DAY_SETTING.WorkingDaySettingList_ArraySize)
                    End If
                Else
                    ' On a size mismatch only the size error is recorded and the entries are not
                    ' inspected.
                    If Not CommonCheck.chkDefineItem(.WorkingDaySettingList.Count.ToString, objDefObject.WorkingDaySettingList.ArraySize) Then
                        CommonCheck.setErrorItem(WORKING_DAY_SETTING.WorkingDaySettingList_ArraySize)
                    Else
                        For i As Integer = 0 To .WorkingDaySettingList.Count - 1
                            With .WorkingDaySettingList(i)
                                If Not CommonCheck.chkDefineItem(.Day, objDefObject.WorkingDaySettingList.WorkingDay.Day) Then
                                    ' ErrorArrayPoint is assigned the entry index before each
                                    ' per-entry failure is recorded, so it holds the position of
                                    ' the failing day when setErrorItem runs.
                                    ErrorArrayPoint = i
                                    CommonCheck.setErrorItem(WORKING_DAY_SETTING.WorkingDaySettingList_WorkingDay_Day)
                                End If
                                If Not CommonCheck.chkDefineItem(.Enable, objDefObject.WorkingDaySettingList.WorkingDay.Enable) Then
                                    ErrorArrayPoint = i
                                    CommonCheck.setErrorItem(WORKING_DAY_SETTING.WorkingDaySettingList_WorkingDay_Enable)
                                End If
                            End With
                        Next
                    End If
                End If


            End With

            'チェックNGの場合
            If ErrorLists.Count > 0 Then
                ' ErrorLists is not cleared on return, so the recorded failures remain until the
                ' next Valids call clears them.
                Return False
            End If

            Return True

        End Function

    End Class
End Namespace
