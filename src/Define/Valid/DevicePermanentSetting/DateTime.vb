' Checks date/time permanent settings field by field: year, month, day, hour and minute of the
' device clock, the time-zone direction, hours and minutes, and the summer-time enable flag and
' value, each against its definition counterpart. Every check runs whatever earlier ones found,
' and each failure is recorded under its own DATE_TIME constant in the shared
' Validater.ErrorLists. That list is cleared on entry, and the method returns False when it holds
' any entry afterwards.
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid.Check
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant

Namespace Define.Valid.DevicePermanentSetting
    Public Class DateTime
        Inherits CommonCheck

        Public Overloads Shared Function Valids(ByVal objCheckObject As Device.AdminSetting.Permanent.CDateTimeSetting, _
                                 ByVal objDefObject As Objects.DevicePermanentSetting.CDateTime) As Boolean

            ' Clearing first keeps errors left by a previous validation call from making this one
            ' fail.
            Validater.ErrorLists.Clear()

            With objCheckObject
                ' The check object groups the clock under ComDateTime while the definition object
                ' groups the same fields under Time, so each pair below crosses those two paths.
                With .ComDateTime
                    'Time_Year
                    If chkDefineItem(.Year, objDefObject.Time.Year) = False Then
                        setErrorItem(Fixed.DATE_TIME.Time_Year)
                    End If
                    'Time_Month
                    If chkDefineItem(.Month, objDefObject.Time.Month) = False Then
                        setErrorItem(Fixed.DATE_TIME.Time_Month)
                    End If
                    'Time_Day
                    If chkDefineItem(.Day, objDefObject.Time.Day) = False Then
                        setErrorItem(Fixed.DATE_TIME.Time_Day)
                    End If
                    'Time_Hour
                    If chkDefineItem(.Hour, objDefObject.Time.Hour) = False Then
                        setErrorItem(Fixed.DATE_TIME.Time_Hour)
                    End If
                    'Time_Minute
                    If chkDefineItem(.Minute, objDefObject.Time.Minute) = False Then
                        setErrorItem(Fixed.DATE_TIME.Time_Minute)
                    End If

                    ' In this nested block .Hour and .Minute are the time-zone offset fields, not
                    ' the clock hour and minute checked above; the definition side matches them
                    ' through Time.TimeZone2.
                    With .TimeZone2
                        'Time_TimeZone2_GmtDirection
                        If chkDefineItem(.GmtDirection, objDefObject.Time.TimeZone2.GmtDirection) = False Then
                            setErrorItem(Fixed.DATE_TIME.Time_TimeZone2_GmtDirection)
                        End If
                        'Time_TimeZone2_Hour
                        If chkDefineItem(.Hour, objDefObject.Time.TimeZone2.Hour) = False Then
                            setErrorItem(Fixed.DATE_TIME.Time_TimeZone2_Hour)
                        End If
                        'Time_TimeZone2_Minute
                        If chkDefineItem(.Minute, objDefObject.Time.TimeZone2.Minute) = False Then
                            setErrorItem(Fixed.DATE_TIME.Time_TimeZone2_Minute)
                        End If
                    End With

                End With

                '--------------------------------------------------
                With .SummerTime

                    'SummerTime_Enable
                    If chkDefineItem(.Enable, objDefObject.SummerTime.Enable) = False Then
                        ' Summer-time fields sit directly under objCheckObject, outside the
                        ' ComDateTime block, and are checked even when clock fields failed.
                        setErrorItem(Fixed.DATE_TIME.SummerTime_Enable)
                    End If
                    'SummerTime_Value
                    If chkDefineItem(.Value, objDefObject.SummerTime.Value) = False Then
                        setErrorItem(Fixed.DATE_TIME.SummerTime_Value)
                    End If

                End With

            End With


            ' The list can hold up to ten entries here, one per failed field.
            If Validater.ErrorLists.Count > 0 Then
                Return False
            End If

            Return True

        End Function

    End Class
End Namespace
