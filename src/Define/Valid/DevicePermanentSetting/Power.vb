' Checks a device's permanent power settings against the SDKDefine-mapped definition, covering low
' power, sleep mode, the save-power key, fax power saving and auto power-off. Every item is
' checked even after an earlier one fails, and each failure is recorded under its own POWER key in
' the shared Check.CommonCheck.Validater error list, which is cleared at the start. The Boolean
' result is True only when that list is still empty at the end.
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.DevicePermanentSetting
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent

Namespace Define.Valid.DevicePermanentSetting

    Public Class Power
        Inherits Check.CommonCheck

        ''' <summary>
        ''' 電源設定の定義チェック
        ''' </summary>
        ''' <param name="objCheckObject">チェックしたいオブジェクト</param>
        ''' <param name="objDefObject">SDKDefineからマッピングを行うオブジェクト</param>
        ''' <returns>Boolean</returns>
        Public Overloads Shared Function Valids(ByVal objCheckObject As Global.DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.CPower, ByVal objDefObject As Global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.DevicePermanentSetting.CPower) As Boolean

            'エラー配列をクリア
            Check.CommonCheck.Validater.ErrorLists.Clear()

            ' Both imported namespaces declare a CPower, so the parameters use Global-qualified
            ' names; objCheckObject is the device-side one and objDefObject the definition-side
            ' one.
            With objCheckObject

                With .LowPower
                    '省電力モード
                    If chkDefineItem(.Value, objDefObject.LowPower.Value) = False Then
                        setErrorItem(Constant.Fixed.POWER.LowPower_Value)
                    End If
                End With

                ' Enable and Value are checked independently, so Value is validated whatever
                ' Enable holds.
                With .SleepMode
                    'スリープモード(Enable)
                    If chkDefineItem(.Enable, objDefObject.SleepMode.Enable) = False Then
                        setErrorItem(Constant.Fixed.POWER.SleepMode_Enable)
                    End If
                    'スリープモード
                    If chkDefineItem(.Value, objDefObject.SleepMode.Value) = False Then
                        setErrorItem(Constant.Fixed.POWER.SleepMode_Value)
                    End If
                End With

                '節電キー
                If chkDefineItem(.SavePowerKey, objDefObject.SavePowerKey) = False Then
                    setErrorItem(Constant.Fixed.POWER.SavePowerKey)
                End If

                'FAX節電
                If chkDefineItem(.FaxPowerSave, objDefObject.FaxPowerSave) = False Then
                    setErrorItem(Constant.Fixed.POWER.FaxPowerSave)
                End If

                With .AutoPowerOff
                    '自動電源OFF(Enable)
                    If chkDefineItem(.Enable, objDefObject.AutoPowerOff.Enable) = False Then
                        setErrorItem(Constant.Fixed.POWER.AutoPowerOff_Enable)
                    End If

                    ' Hour and Minute are compared separately and reported under separate keys, so
                    ' a time with both parts wrong adds two errors.
                    With .Time
                        '時
                        If chkDefineItem(.Hour, objDefObject.AutoPowerOff.Time.Hour) = False Then
                            setErrorItem(Constant.Fixed.POWER.AutoPowerOff_Time_Hour)
                        End If
                        '分
                        If chkDefineItem(.Minute, objDefObject.AutoPowerOff.Time.Minute) = False Then
                            setErrorItem(Constant.Fixed.POWER.AutoPowerOff_Time_Minute)
                        End If
                    End With

                End With
            End With

            '戻り値判定 (エラー配列の要素数を判定)
            If Check.CommonCheck.Validater.ErrorLists.Count > 0 Then
                Return False
            End If

            Return True
        End Function
    End Class

End Namespace
