' Validates three parts of a device's network admin settings (NTP, raw print ports and S/MIME)
' against definition objects, with one shared Valids function per class. Each function first
' clears the shared Validater.ErrorLists. It then passes each setting value, together with its
' defined counterpart, to the inherited chkDefineItem, and on failure records a Fixed constant
' naming the item through setErrorItem. Every check runs even after earlier failures, so one call
' collects all mismatches for its section. Because the error list is shared and is cleared on
' entry, a caller must read the errors of one Valids call before starting another.
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant

Namespace Define.Valid.DeviceInfoDetail

    ''' <summary>
    ''' NTP情報チェッククラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class Ntp
        Inherits Check.CommonCheck

        ''' <summary>
        ''' チェック処理
        ''' </summary>
        ''' <param name="objCheckObject">チェック対象オブジェクト</param>
        ''' <param name="objDefObject">定数オブジェクト</param>
        ''' <returns>成否</returns>
        ''' <remarks></remarks>
        Public Shared Function Valids(ByVal objCheckObject As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.CNtp, _
                                      ByVal objDefObject As Define.Objects.DeviceInfoDetail.CNtp) As Boolean

            '共通　エラーリスト初期化
            Call Validater.ErrorLists.Clear()

            ' The five NTP items are checked independently, and a failure never stops later
            ' checks, so one call can leave up to five entries in ErrorLists.
            With objCheckObject

                'Enable
                If Not chkDefineItem(.Enable, objDefObject.Enable) Then
                    ' Each Fixed.NTP constant names the item that failed, so it must match the
                    ' field just compared or the error is reported against the wrong setting.
                    Call setErrorItem(Fixed.NTP.Enable)
                End If

                'サーバーアドレス
                If Not chkDefineItem(.ServerAddress, objDefObject.ServerAddress) Then
                    Call setErrorItem(Fixed.NTP.ServerAddress)
                End If

                'ポート番号
                If Not chkDefineItem(.PortNo, objDefObject.PortNo) Then
                    Call setErrorItem(Fixed.NTP.PortNo)
                End If

                '自動時刻設定
                If Not chkDefineItem(.AutoTimeSetting, objDefObject.AutoTimeSetting) Then
                    Call setErrorItem(Fixed.NTP.AutoTimeSetting)
                End If

                'ポーリング時間
                If Not chkDefineItem(.PollingTime, objDefObject.PollingTime) Then
                    ' Polling time is the last NTP item; the outcome below is decided only after
                    ' all five comparisons have run.
                    Call setErrorItem(Fixed.NTP.PollingTime)
                End If
            End With

            'エラーがあればfalse
            If Validater.ErrorLists.Count > 0 Then

                ' The result depends only on whether ErrorLists is non-empty. This works because
                ' the list was cleared on entry, so only entries added in this call can make the
                ' result False.
                Return False
            End If

            Return True
        End Function

    End Class

    ''' <summary>
    ''' 印刷可能ポート情報チェッククラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class RawPort
        Inherits Check.CommonCheck

        ''' <summary>
        ''' チェック処理
        ''' </summary>
        ''' <param name="objCheckObject">チェック対象オブジェクト</param>
        ''' <param name="objDefObject">定数オブジェクト</param>
        ''' <returns>成否</returns>
        ''' <remarks></remarks>
        Public Shared Function Valids(ByVal objCheckObject As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.CRawPort, _
                                      ByVal objDefObject As Define.Objects.DeviceInfoDetail.CRawPort) As Boolean

            '共通　エラーリスト初期化
            Call Validater.ErrorLists.Clear()

            ' Port entries are inspected only when the entry count agrees with the definition, so
            ' a count mismatch yields a single size error and no per-entry errors.
            With objCheckObject

                ' A missing list is treated as an empty one: its count is taken as the string "0"
                ' and compared with the defined ArraySize, so a definition of "0" passes with no
                ' list at all.
                If .PortSettingList Is Nothing Then

                    'ポート情報配列数チェック
                    If Not chkDefineItem("0", objDefObject.PortInfoList.ArraySize) Then
                        ' This error concerns the list as a whole, so no entry position is
                        ' assigned before it is recorded.
                        Call setErrorItem(Fixed.ROW_PORT.PortInfoList_ArraySize)
                    End If
                Else

                    'ポート情報配列数チェック
                    If Not chkDefineItem(DirectCast(.PortSettingList, CollectionBase).Count.ToString(), objDefObject.PortInfoList.ArraySize) Then
                        ' Example: two configured ports against a defined ArraySize of "3" record
                        ' only this error, and the loop in the Else branch is skipped.
                        Call setErrorItem(Fixed.ROW_PORT.PortInfoList_ArraySize)
                    Else
                        ' Every entry is compared against the same single PortInfo definition, and
                        ' the loop index also serves as the entry position stored with each
                        ' per-entry error.
                        Dim intCount As Integer

                        '定義数文存在する場合
                        For intCount = 0 To DirectCast(.PortSettingList, CollectionBase).Count - 1
                            'ポート情報単位
                            With .PortSettingList(intCount)

                                'インデックス
                                If Not chkDefineItem(.Index, objDefObject.PortInfoList.PortInfo.Index) Then

                                    ' ErrorArrayPoint is shared and is assigned just before
                                    ' setErrorItem, so the position in place when the error is
                                    ' recorded is this entry's index. For example, a bad PortNo in
                                    ' the second of two ports is recorded while ErrorArrayPoint is
                                    ' 1.
                                    Validater.ErrorArrayPoint = intCount
                                    Call setErrorItem(Fixed.ROW_PORT.PortInfoList_PortInfo_Index)
                                End If

                                'Enable
                                If Not chkDefineItem(.Enable, objDefObject.PortInfoList.PortInfo.Enable) Then
                                    ' The same position rule applies to every per-entry check; one
                                    ' port can add several errors, each with the same index.
                                    Validater.ErrorArrayPoint = intCount
                                    Call setErrorItem(Fixed.ROW_PORT.PortInfoList_PortInfo_Enable)
                                End If

                                'ポート番号
                                If Not chkDefineItem(.PortNo, objDefObject.PortInfoList.PortInfo.PortNo) Then

                                    Validater.ErrorArrayPoint = intCount
                                    Call setErrorItem(Fixed.ROW_PORT.PortInfoList_PortInfo_PortNo)
                                End If

                                'Printer設定
                                With .PrintSetting

                                    'Enable
                                    If Not chkDefineItem(.Enable, objDefObject.PortInfoList.PortInfo.PrintSetting.Enable) Then
                                        ' The nested print-setting items follow the index rule
                                        ' above, and each has its own Fixed.ROW_PORT constant that
                                        ' includes the PrintSetting path.
                                        Validater.ErrorArrayPoint = intCount
                                        Call setErrorItem(Fixed.ROW_PORT.PortInfoList_PortInfo_PrintSetting_Enable)
                                    End If

                                    '印刷枚数
                                    If Not chkDefineItem(.PrintNumber, objDefObject.PortInfoList.PortInfo.PrintSetting.PrintNumber) Then
                                        Validater.ErrorArrayPoint = intCount
                                        Call setErrorItem(Fixed.ROW_PORT.PortInfoList_PortInfo_PrintSetting_PrintNumber)
                                    End If

                                    '両面印刷
                                    If Not chkDefineItem(.Duplex, objDefObject.PortInfoList.PortInfo.PrintSetting.Duplex) Then
                                        Validater.ErrorArrayPoint = intCount
                                        Call setErrorItem(Fixed.ROW_PORT.PortInfoList_PortInfo_PrintSetting_Duplex)
                                    End If

                                    'ステイプル
                                    If Not chkDefineItem(.Staple, objDefObject.PortInfoList.PortInfo.PrintSetting.Staple) Then
                                        Validater.ErrorArrayPoint = intCount
                                        Call setErrorItem(Fixed.ROW_PORT.PortInfoList_PortInfo_PrintSetting_Staple)
                                    End If

                                    '穴あけ
                                    If Not chkDefineItem(.Punch, objDefObject.PortInfoList.PortInfo.PrintSetting.Punch) Then
                                        Validater.ErrorArrayPoint = intCount
                                        Call setErrorItem(Fixed.ROW_PORT.PortInfoList_PortInfo_PrintSetting_Punch)
                                    End If

                                    '製本
                                    If Not chkDefineItem(.Binding, objDefObject.PortInfoList.PortInfo.PrintSetting.Binding) Then
                                        Validater.ErrorArrayPoint = intCount
                                        Call setErrorItem(Fixed.ROW_PORT.PortInfoList_PortInfo_PrintSetting_Binding)
                                    End If
                                End With
                            End With
                        Next
                    End If
                End If
            End With

            'エラーがあればfalse
            If Validater.ErrorLists.Count > 0 Then

                ' False when the size check or any per-entry check failed in this call.
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' SMime情報チェッククラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class SMime
        Inherits Check.CommonCheck

        ''' <summary>
        ''' チェック処理
        ''' </summary>
        ''' <param name="objCheckObject">チェック対象オブジェクト</param>
        ''' <param name="objDefObject">定数オブジェクト</param>
        ''' <returns>成否</returns>
        ''' <remarks></remarks>
        Public Shared Function Valids(ByVal objCheckObject As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.CSmimeSetting, _
                                      ByVal objDefObject As Define.Objects.DeviceInfoDetail.CSMime) As Boolean

            '共通　エラーリスト初期化
            Call Validater.ErrorLists.Clear()

            ' The seven top-level S/MIME items are checked first, then the four
            ' verification-strength items; all eleven comparisons run even after failures.
            With objCheckObject

                '条件=条件
                If Not chkDefineItem(.Condition, objDefObject.Condition) Then
                    ' Condition is compared like any other item, and its failure does not skip the
                    ' remaining S/MIME checks.
                    Call setErrorItem(Fixed.SMIME.Condition)
                End If

                'Enable
                If Not chkDefineItem(.Enable, objDefObject.Enable) Then
                    Call setErrorItem(Fixed.SMIME.Enable)
                End If

                'Signature
                If Not chkDefineItem(.Signature, objDefObject.Signature) Then
                    Call setErrorItem(Fixed.SMIME.Signature)
                End If

                'Encryption
                If Not chkDefineItem(.Encryption, objDefObject.Encryption) Then
                    Call setErrorItem(Fixed.SMIME.Encryption)
                End If

                '送信元が不明のメールを許可 = 不明なメールを許可
                If Not chkDefineItem(.UntrustedMail, objDefObject.UntrustedMail) Then
                    Call setErrorItem(Fixed.SMIME.UntrustedMail)
                End If

                '相手の証明書を自動取得
                If Not chkDefineItem(.AutomaticObtain, objDefObject.AutomaticObtain) Then
                    Call setErrorItem(Fixed.SMIME.AutomaticObtain)
                End If

                '印刷情報
                If Not chkDefineItem(.PrintInfomation, objDefObject.PrintInfomation) Then
                    Call setErrorItem(Fixed.SMIME.PrintInfomation)
                End If




                ' Nested verification-strength values are compared with the definition's
                ' VerificationStrength object. Their errors still use flat Fixed.SMIME constants
                ' without a nested prefix, unlike the port print-setting errors.
                With .VerificationStrength

                    '点検有効期限
                    If Not chkDefineItem(.ExpirationDate, objDefObject.VerificationStrength.ExpirationDate) Then
                        ' No entry position is set for S/MIME errors, because these settings are
                        ' single values rather than a list.
                        Call setErrorItem(Fixed.SMIME.ExpirationDate)
                    End If

                    'キーの用途
                    If Not chkDefineItem(.KeyDirections, objDefObject.VerificationStrength.KeyDirections) Then
                        Call setErrorItem(Fixed.SMIME.KeyDirections)
                    End If

                    '証明書チェーン
                    If Not chkDefineItem(.Chain, objDefObject.VerificationStrength.Chain) Then
                        Call setErrorItem(Fixed.SMIME.Chain)
                    End If

                    '経過の確認
                    If Not chkDefineItem(.LapseConfirmation, objDefObject.VerificationStrength.LapseConfirmation) Then
                        Call setErrorItem(Fixed.SMIME.LapseConfirmation)
                    End If
                End With
            End With

            'エラーがあればfalse
            If Validater.ErrorLists.Count > 0 Then

                ' False as soon as any of the eleven S/MIME checks added an entry during this
                ' call.
                Return False
            End If

            Return True
        End Function

    End Class
End Namespace
