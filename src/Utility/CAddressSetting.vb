' Clears an address book in place by resetting every short-dial, group short-dial and program-key
' item, and sets each reset item's EditFlag to Change or Delete. For each kind, the working
' collection is walked together with the same kind of collection from a second, original address
' object, and items are matched by position. Items that are neither in error nor entries keep
' their data and flag. A separate helper upper-cases the SMB host of an address record.
Option Strict On
Option Explicit On

Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace Utility
    ''' <summary>
    ''' Holds only shared members and keeps no state between calls.
    ''' </summary>
    Public Class CAddressSetting

        ''' <summary>
        ''' 全てのアドレス帳をクリアする.
        ''' </summary>
        ''' <param name="objAddress">ソースを変更するので、戻りは使わない</param>
        Public Shared Sub AllClear(ByVal objAddress As Device.CAddress, ByVal objOriginalAddress As Device.CAddress)

            ' Each of the three calls pairs a working collection with its counterpart in
            ' objOriginalAddress, so both objects must hold collections of matching length and
            ' order.
            Call AllClearAbbr(objAddress.AbbrCollection, objOriginalAddress.AbbrCollection)
            Call AllClearGroupAbbr(objAddress.GroupAbbrCollection, objOriginalAddress.GroupAbbrCollection)
            Call AllClearProgramKey(objAddress.ProgramKeyCollection, objOriginalAddress.ProgramKeyCollection)

        End Sub

        ''' <summary>
        ''' 全ての短縮ボタンをクリアする.
        ''' </summary>
        ''' <param name="objAbbrCollection">ソースを変更する</param>
        ''' <param name="objAbbrOriginalCollection">Errorだった短縮番号の判定用</param>
        Private Shared Sub AllClearAbbr(ByVal objAbbrCollection As Device.Address.CAbbrCollection, _
             ByVal objAbbrOriginalCollection As Device.Address.CAbbrCollection)

            ' The position counter is the only link to the original collection, which is read at
            ' the same index as the current working item.
            Dim nCount As Integer = 0

            ' 全短縮番号について処理する
            For Each objAbbr As Device.Address.CAbbr In objAbbrCollection

                With objAbbr
                    ' Error状態だった場合
                    If (.IsError = True) Then
                        ' An item in error is reset first, then the original item at the same
                        ' index decides its flag. For example, if item 3 is in error and original
                        ' item 3 was an entry, it becomes Change; otherwise it becomes Delete.
                        .SetDefault()

                        ' 元データがEntryであった場合
                        If (objAbbrOriginalCollection(nCount).IsEntry) Then
                            .EditFlag = Device.Common.CEnumDefine.EEditFlag.Change
                        Else
                            .EditFlag = Device.Common.CEnumDefine.EEditFlag.Delete
                        End If
                        ' Entry状態だった場合
                    ElseIf (.IsEntry) Then

                        ' データを初期化する
                        .SetDefault()

                        ' Add状態の場合
                        Select Case .EditFlag
                            ' An entry still flagged Add becomes Delete after the reset, while an
                            ' entry with any other flag becomes Change.
                            Case Device.Common.CEnumDefine.EEditFlag.Add
                                .EditFlag = Device.Common.CEnumDefine.EEditFlag.Delete
                            Case Else
                                .EditFlag = Device.Common.CEnumDefine.EEditFlag.Change
                        End Select

                    End If
                End With
                ' The counter advances for every item, including untouched ones, so the working
                ' and original indexes stay aligned.
                nCount += 1
            Next

        End Sub

        ''' <summary>
        ''' 全グループ短縮をクリアする.
        ''' </summary>
        ''' <param name="objGroupAbbrCollection">ソースを変更する</param>
        ''' <param name="objGroupAbbrOriginalCollection">Errorだった短縮番号の判定用</param>
        Private Shared Sub AllClearGroupAbbr(ByVal objGroupAbbrCollection As Device.Address.CGroupAbbrCollection, _
        ByVal objGroupAbbrOriginalCollection As Device.Address.CGroupAbbrCollection)

            ' Indexes the original group collection in step with the working one, as in
            ' AllClearAbbr.
            Dim nCount As Integer = 0

            ' 全短縮番号について処理する
            For Each objGroupAbbr As Device.Address.CGroupAbbr In objGroupAbbrCollection
                ' Uses the same rules as AllClearAbbr. Error items take Change or Delete from the
                ' original item's entry state, entries take Delete if flagged Add and Change
                ' otherwise, and other items are left as they are.
                With objGroupAbbr
                    ' Error状態だった場合
                    If (.IsError = True) Then
                        .SetDefault()

                        ' 元データがEntryであった場合
                        If (objGroupAbbrOriginalCollection(nCount).IsEntry) Then
                            .EditFlag = Device.Common.CEnumDefine.EEditFlag.Change
                        Else
                            .EditFlag = Device.Common.CEnumDefine.EEditFlag.Delete
                        End If
                        ' Entry状態だった場合
                    ElseIf (.IsEntry) Then

                        ' データを初期化する 
                        .SetDefault()

                        ' Add状態の場合
                        Select Case .EditFlag
                            Case Device.Common.CEnumDefine.EEditFlag.Add
                                .EditFlag = Device.Common.CEnumDefine.EEditFlag.Delete
                            Case Else
                                .EditFlag = Device.Common.CEnumDefine.EEditFlag.Change
                        End Select
                    End If

                End With
                ' The counter is advanced for every group item so the original lookup stays in
                ' step.
                nCount += 1
            Next

        End Sub

        ''' <summary>
        ''' プログラムキーをクリアする.
        ''' </summary>
        ''' <param name="objProgramKeyCollection">ソースを変更する</param>
        ''' <param name="objProgramKeyOriginalCollection">Errorだったプログラムキー番号の判定用</param>
        Private Shared Sub AllClearProgramKey(ByVal objProgramKeyCollection As Device.Address.CProgramKeyCollection, _
        ByVal objProgramKeyOriginalCollection As Device.Address.CProgramKeyCollection)

            ' Indexes the original program-key collection in step with the working one.
            Dim nCount As Integer = 0

            ' 全プログラムキーについて処理する
            For Each objProgramKey As Device.Address.CProgramKey In objProgramKeyCollection
                ' Program keys follow the same Error/Entry rules as short-dial items, with the
                ' flag chosen after SetDefault.
                With objProgramKey
                    ' Error状態だった場合
                    If (.IsError = True) Then
                        .SetDefault()

                        ' 元データがEntryであった場合
                        If (objProgramKeyOriginalCollection(nCount).IsEntry) Then
                            .EditFlag = Device.Common.CEnumDefine.EEditFlag.Change
                        Else
                            .EditFlag = Device.Common.CEnumDefine.EEditFlag.Delete
                        End If
                        ' Entry状態だった場合
                    ElseIf (.IsEntry) Then
                        ' データを初期化する
                        .SetDefault()

                        ' Add状態の場合
                        Select Case .EditFlag
                            Case Device.Common.CEnumDefine.EEditFlag.Add
                                .EditFlag = Device.Common.CEnumDefine.EEditFlag.Delete
                            Case Else
                                .EditFlag = Device.Common.CEnumDefine.EEditFlag.Change
                        End Select
                    End If
                End With
                ' The counter is advanced for every key, not only for cleared ones.
                nCount += 1
            Next

        End Sub

        ''' <remarks>HOST（SmbModel）を大文字へ変換する</remarks>
        Public Shared Sub UpdateSmbData(ByVal oAddressinfo As Device.Address.Parameter.CAddressInfo)
            ' The host string is replaced in the passed record itself, so the caller sees the
            ' upper-cased value without any return value.
            oAddressinfo.SmbMode.Host = CStringUtil.ConvertToUpper(oAddressinfo.SmbMode.Host)
        End Sub

    End Class
End Namespace
