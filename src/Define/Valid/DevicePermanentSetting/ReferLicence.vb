' Checks a device's reference-permission group list against the SDKDefine-mapped definition. The
' list size is compared first, as a string, against the definition's ArraySize; only when it
' passes is each group checked field by field against the single ReferLicenceGroup template, so
' all groups share one definition. Failures go to the shared Check.CommonCheck.Validater error
' list, cleared at the start, and the result is True only when that list stays empty.
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.DevicePermanentSetting
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent

Namespace Define.Valid.DevicePermanentSetting

    Public Class ReferLicence
        Inherits Check.CommonCheck

        ''' <summary>
        ''' 参照権限設定の定義チェック
        ''' </summary>
        ''' <param name="objCheckObject">チェックしたいオブジェクト</param>
        ''' <param name="objDefObject">SDKDefineからマッピングを行うオブジェクト</param>
        ''' <returns>Boolean</returns>
        Public Overloads Shared Function Valids(ByVal objCheckObject As CReferLicenceSetting, ByVal objDefObject As CReferLicence) As Boolean

            'エラー配列をクリア
            Check.CommonCheck.Validater.ErrorLists.Clear()

            With objCheckObject

                ' A Nothing list is treated as having zero entries, so its size is checked as "0"
                ' and no per-group check runs.
                If .ReferLicenceGroupList Is Nothing Then
                    '参照権限リスト：リスト数
                    If chkDefineItem("0", objDefObject.ReferLicenceGroupList.ArraySize) = False Then
                        setErrorItem(Constant.Fixed.REFER_LICENCE.ReferLicenceGroupList_ArraySize)
                    End If
                Else
                    '参照権限リスト：リスト数
                    If chkDefineItem(.ReferLicenceGroupList.Count.ToString(), objDefObject.ReferLicenceGroupList.ArraySize) = False Then
                        setErrorItem(Constant.Fixed.REFER_LICENCE.ReferLicenceGroupList_ArraySize)
                    Else
                        ' Reached only when the size matched; an empty but non-Nothing list gives
                        ' Count 0, "0" is compared, and 0 To -1 runs no iterations. With three
                        ' groups, "3" is compared and i runs from 0 to 2.
                        For i As Integer = 0 To .ReferLicenceGroupList.Count - 1
                            With .ReferLicenceGroupList.Item(i)
                                '参照グループ番号
                                If chkDefineItem(.ReferGroupNo, objDefObject.ReferLicenceGroupList.ReferLicenceGroup.ReferGroupNo) = False Then
                                    ' ErrorArrayPoint is set to the group's index just before each
                                    ' setErrorItem, so a failing ReferGroupNo in the second group
                                    ' is recorded with i = 1; the name and level checks below do
                                    ' the same.
                                    Check.CommonCheck.Validater.ErrorArrayPoint = i
                                    setErrorItem(Constant.Fixed.REFER_LICENCE.ReferLicenceGroupList_ReferLicenceGroup_ReferGroupNo)
                                End If
                                '参照グループ名
                                If chkDefineItem(.ReferGroupName, objDefObject.ReferLicenceGroupList.ReferLicenceGroup.ReferGroupName) = False Then
                                    Check.CommonCheck.Validater.ErrorArrayPoint = i
                                    setErrorItem(Constant.Fixed.REFER_LICENCE.ReferLicenceGroupList_ReferLicenceGroup_ReferGroupName)
                                End If
                                '参照可能レベル
                                If chkDefineItem(.ReferPossibleLevel, objDefObject.ReferLicenceGroupList.ReferLicenceGroup.ReferPossibleLevel) = False Then
                                    Check.CommonCheck.Validater.ErrorArrayPoint = i
                                    setErrorItem(Constant.Fixed.REFER_LICENCE.ReferLicenceGroupList_ReferLicenceGroup_ReferPossibleLevel)
                                End If
                            End With
                        Next
                    End If

                End If

            End With

            '戻り値判定 (エラー配列の要素数を判定)
            If Check.CommonCheck.Validater.ErrorLists.Count > 0 Then
                Return False
            End If

            Return True
        End Function
    End Class

End Namespace
