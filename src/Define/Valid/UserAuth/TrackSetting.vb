' Checks a user department setting read from the device against the model definition, using the
' authentication setting to choose which identity fields apply. With password tracking,
' TrackPassword and TrackInfo are checked as required. Otherwise TrackName is checked as required
' and must not be a reserved word, and TrackPassword follows the definition's own rule. The total,
' colour and black-and-white print limits, colour send and box number limit are then checked in
' that order. The first failing item is written to Validater and False is returned.
Option Explicit On 
Option Strict On

Namespace Define.Valid.UserAuth
    ''' <summary>
    ''' ユーザー部門設定チェッククラス
    ''' </summary>
    Public Class TrackSetting
        Inherits Check.CommonCheck

#Region "Public Method"
        ''' <summary>
        ''' 機器に設定するユーザー部門設定に関する検証処理
        ''' </summary>
        ''' <param name="objAuthSetting">認証設定</param>
        ''' <param name="objCheckObject">User and Accessory Information Registration that retrieve information from device.</param>
        ''' <param name="objDefObject">機種固有データ</param>
        ''' <returns>Return true if validation is success, return false if validation is fail.</returns>
        ''' <remarks></remarks>
        Public Shared Function Valid(ByVal objAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting, ByVal objCheckObject As DataObjectV422.Device.UserAuth.Parameter.CTrackSetting, ByVal objDefObject As Define.Objects.Auth.CTrackSetting) As Boolean
            ' ret holds a definition item's original Necessary flag while that flag is temporarily
            ' forced to True, so it can be put back on both the failure and success paths.
            Dim ret As Boolean
            Dim lowerString As String

            With objCheckObject
                'TrackID一致チェック
                If chkDefineItem(.TrackID, objDefObject.TrackID) = False Then
                    Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.TrackID
                    Return False
                End If

                ' The comparison is exact and case-sensitive: only the text "Password" selects
                ' this branch, and any other track type, including "password", takes the
                ' name-based branch.
                If objAuthSetting.TrackMode.TrackType = "Password" Then

                    '暗証番号にするのであれば、TrackPassword・TrackInfo は設定情報として必須
                    '（機器の機能自体がPassword必須とInfo必須を同時に設定する仕組みとなっている為）

                    ret = objDefObject.TrackPassword.Necessary
                    ' Forcing Necessary to True makes the item required for this check only. The
                    ' definition object is passed in by the caller and outlives this call, so the
                    ' flag is restored afterwards.
                    objDefObject.TrackPassword.Necessary = True
                    'TrackPassword一致チェック
                    If chkDefineItem(.TrackPassword, objDefObject.TrackPassword) = False Then
                        ' The flag is restored before returning, so a failed check does not leave
                        ' the definition altered.
                        objDefObject.TrackPassword.Necessary = ret
                        Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.TrackPassword
                        Return False
                    End If
                    objDefObject.TrackPassword.Necessary = ret

                    ' TrackInfo uses the same save, force and restore sequence as TrackPassword,
                    ' and it runs only after the password check passed.
                    ret = objDefObject.TrackInfo.Necessary
                    objDefObject.TrackInfo.Necessary = True
                    'TrackInfo一致チェック
                    If chkDefineItem(.TrackInfo, objDefObject.TrackInfo) = False Then
                        objDefObject.TrackInfo.Necessary = ret
                        Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.TrackInfo
                        Return False
                    End If
                    objDefObject.TrackInfo.Necessary = ret
                Else

                    ret = objDefObject.TrackName.Necessary
                    ' In the name-based branch, TrackName is made required with the same save,
                    ' force and restore steps.
                    objDefObject.TrackName.Necessary = True
                    'TrackName一致チェック
                    If chkDefineItem(.TrackName, objDefObject.TrackName) = False Then
                        objDefObject.TrackName.Necessary = ret
                        Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.TrackName
                        Return False
                    End If
                    objDefObject.TrackName.Necessary = ret


                    ' An empty name skips the reserved-word test, because the required check above
                    ' has already decided whether it is acceptable.
                    If Not .TrackName = "" Then
                        ' Both sides are upper-cased, so the comparison ignores case: "admin"
                        ' becomes "ADMIN" and is rejected.
                        lowerString = .TrackName.ToUpper
                        If lowerString = "Public".ToUpper _
                        OrElse lowerString = "BoxAdmin".ToUpper _
                        OrElse lowerString = "Admin".ToUpper Then
                            ' Unlike the other failures, this one also sets ErrorStatus, so the
                            ' caller can tell a reserved word from a plain definition mismatch.
                            Validater.ErrorStatus = Constant.Fixed.ERR_STATUS.TRACK_NAME_WORD
                            Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.TrackName
                            Return False
                        End If
                    End If


                    ' Here Necessary is not forced, so the definition's own flag decides whether a
                    ' password may be empty in name-based tracking.
                    ret = objDefObject.TrackPassword.Necessary
                    'TrackPassword一致チェック
                    If chkDefineItem(.TrackPassword, objDefObject.TrackPassword) = False Then
                        objDefObject.TrackPassword.Necessary = ret
                        Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.TrackPassword
                        Return False
                    End If
                End If
                With .TotalPrint

                    'LimitOn一致チェック
                    If chkDefineItem(.LimitOn, objDefObject.TotalPrint.LimitOn) = False Then
                        Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.TotalPrint_LimitOn
                        Return False
                    End If

                    'LimitOn=true時Limit一致チェック
                    If .LimitOn.ToUpper = "true".ToUpper Then

                        If chkDefineItem(.Limit, objDefObject.TotalPrint.Limit) = False Then
                            Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.TotalPrint_Limit
                            Return False
                        End If

                    End If

                End With
                With .ColorPrint

                    'LimitOn一致チェック
                    If chkDefineItem(.LimitOn, objDefObject.ColorPrint.LimitOn) = False Then
                        Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.ColorPrint_LimitOn
                        Return False
                    End If

                    'LimitOn=true時Limit一致チェック
                    If .LimitOn.ToUpper = "true".ToUpper Then

                        If chkDefineItem(.Limit, objDefObject.ColorPrint.Limit) = False Then
                            Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.ColorPrint_Limit
                            Return False
                        End If

                    End If

                    'Print一致チェック
                    If chkDefineItem(.Print, objDefObject.ColorPrint.Print) = False Then
                        Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.ColorPrint_Print
                        Return False
                    End If

                End With

                With .BwPrint

                    'LimitOn一致チェック
                    If chkDefineItem(.LimitOn, objDefObject.BwPrint.LimitOn) = False Then
                        Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.BwPrint_LimitOn
                        Return False
                    End If

                    'LimitOn=true時Limit一致チェック
                    If .LimitOn.ToUpper = "true".ToUpper Then

                        'Limit一致チェック
                        If chkDefineItem(.Limit, objDefObject.BwPrint.Limit) = False Then
                            Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.BwPrint_Limit
                            Return False
                        End If

                    End If

                    'Print一致チェック
                    If chkDefineItem(.Print, objDefObject.BwPrint.Print) = False Then
                        Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.BwPrint_Print
                        Return False
                    End If

                End With

                ' Only Send is checked for colour sending, so the device's LimitOn and Limit
                ' values here never cause a failure.
                With .ColorSend

                    '機器のColorSendLimitは［制限未設定(0)］固定のため、チェックしない。
                    '機器の LimitOnは true なので、データが取れるコマンドで true 固定となっている(17.02.27)
                    'Send一致チェック
                    If chkDefineItem(.Send, objDefObject.ColorSend.Send) = False Then
                        Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.ColorSend_Send
                        Return False
                    End If

                End With

                ' Unlike the print blocks, this block checks Limit regardless of LimitOn.
                With .BoxNumberLimit

                    'LimitOn一致チェック
                    If chkDefineItem(.LimitOn, objDefObject.BoxNumberLimit.LimitOn) = False Then
                        Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.BoxNumberLimit_LimitOn
                        Return False
                    End If

                    'Limit一致チェック
                    If chkDefineItem(.Limit, objDefObject.BoxNumberLimit.Limit) = False Then
                        Validater.ErrorItem_TRACK_SETTING = Constant.Fixed.TRACK_SETTING.BoxNumberLimit_Limit
                        Return False
                    End If

                End With

            End With

            ' Execution reaches this line only when every check passed, and by then each Necessary
            ' flag that was forced has been restored.
            Return True

        End Function

#End Region
    End Class
End Namespace
