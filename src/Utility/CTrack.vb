' Validates, counts, imports, pastes and lays out the track entries of a device's
' user-authentication data. Validator is the shared check behind ImportDataValidator and
' AllValidator. It reports its outcome in three places: each entry's EditFlag, a message resource
' key, and the shared Define.Validater.ErrorItem_TRACK_SETTING field. Entry positions matter
' throughout, because IsDuplicate skips the entry at the index it is given and AllValidator
' compares entries with the original collection by index. Limit strings are set to "0" when their
' limit is off (InitLimitValue) or not numeric (SettingDefaultCollection). CreateListColumns and
' ResetListColumns build the list view columns for the entries.
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace Utility

    Public Class CTrack

        ''' <summary>
        ''' Subitem identifiers passed as the first argument of each CListColumn built in
        ''' CreateListColumns; the on-screen column order comes from the order the columns are added
        ''' there, not from these values.
        ''' </summary>
        Public Const SUBITEM_EDIT_MODE As Integer = 0
        Public Const SUBITEM_NAME As Integer = 1
        Public Const SUBITEM_PRINT_ENABLED As Integer = 2
        Public Const SUBITEM_ENABLED_COLOR_PRINT As Integer = 3
        Public Const SUBITEM_ENABLED_BW_PRINT As Integer = 4
        Public Const SUBITEM_ENABLED_BW_SEND As Integer = 5
        Public Const SUBITEM_TOTAL_LIMIT As Integer = 6
        Public Const SUBITEM_COLOR_LIMIT_MANAGE As Integer = 7
        Public Const SUBITEM_BW_LIMIT_MANAGE As Integer = 8
        Public Const SUBITEM_PASSWORD As Integer = 9
        Public Const SUBITEM_BOX_LIMIT_MANAGE As Integer = 10
        Public Const SUBITEM_ACCOUNT_STOP As Integer = 11

        ''' <summary>
        ''' Runs three checks in a fixed order and stops at the first failure:
        ''' Define.Validater.Execute against the auth setting, then the password-agreement rule,
        ''' then the duplicate check. A failure sets EditFlag to Reject (Duplicate for the last
        ''' check), puts a resource key in strErrorResource and returns False. Success returns True
        ''' with an empty key and leaves EditFlag for the caller to set. intListIndex must be the
        ''' entry's own position in objTrackCollection so that IsDuplicate does not match the entry
        ''' against itself.
        ''' </summary>
        Public Shared Function Validator(ByVal objAuthSetting As Device.UserAuth.CAuthSetting, _
                                         ByVal objSecurity As Device.AdminSetting.Permanent.CSecurity, _
                                         ByRef objTrackInfo As Device.UserAuth.CTrackInfo, _
                                         ByVal intListIndex As Integer, _
                                         ByVal objTrackCollection As Device.UserAuth.CTrackInfoCollection, _
                                         ByRef strErrorResource As String) As Boolean
            strErrorResource = ""

            If Not Define.Validater.Execute(objAuthSetting, objTrackInfo.TrackSetting) Then
                objTrackInfo.EditFlag = Device.Common.CEnumDefine.EEditFlag.Reject
                ' The message key is built from the status and format pattern that Execute left in
                ' Define.Validater.
                strErrorResource = CValidateError.ToResource(Define.Validater.ErrorStatus, Define.Validater.ErrorFormatPatternValue)
                Return False
            End If

            If Not SecurityValidator(objTrackInfo, objSecurity) Then
                Define.Validater.ErrorItem_TRACK_SETTING = Define.Constant.Fixed.TRACK_SETTING.TrackPassword
                objTrackInfo.EditFlag = Device.Common.CEnumDefine.EEditFlag.Reject
                strErrorResource = "Error_PasswordAgreement"
                Return False
            End If

            If IsDuplicate(objTrackInfo, intListIndex, objTrackCollection, objAuthSetting.TrackMode.TrackType) Then
                ' Duplicates get their own flag rather than Reject. The field reported follows the
                ' track type: in "Password" mode the password is the key that must be unique,
                ' otherwise the track name, matching the comparison IsDuplicate made.
                objTrackInfo.EditFlag = Device.Common.CEnumDefine.EEditFlag.Duplicate

                If objAuthSetting.TrackMode.TrackType = "Password" Then
                    Define.Validater.ErrorItem_TRACK_SETTING = Define.Constant.Fixed.TRACK_SETTING.TrackPassword
                    strErrorResource = "ValidateError_PasswordDuplicated"
                Else
                    Define.Validater.ErrorItem_TRACK_SETTING = Define.Constant.Fixed.TRACK_SETTING.TrackName
                    strErrorResource = "ValidateError_TrackNameDuplicated"
                End If

                Return False
            End If

            Return True
        End Function

        Public Shared Sub ImportDataValidator(ByVal objAuthSetting As Device.UserAuth.CAuthSetting, _
                                              ByVal objSecurity As Device.AdminSetting.Permanent.CSecurity, _
                                              ByVal objTrackCollection As Device.UserAuth.CTrackInfoCollection)
            ' Validates only entries flagged Add, zeroing their disabled limits first; the Boolean
            ' result and message key of Validator are discarded, so the outcome is left only in
            ' each entry's EditFlag.
            Dim strErrResource As String = ""
            Dim intNum As Integer = 0
            For Each objTrackInfo As Device.UserAuth.CTrackInfo In objTrackCollection
                With objTrackInfo
                    If .EditFlag = Device.Common.CEnumDefine.EEditFlag.Add Then
                        If Not objTrackInfo Is Nothing Then
                            With objTrackInfo
                                InitLimitValue(.TrackSetting)
                            End With
                        End If
                        Validator(objAuthSetting, objSecurity, objTrackInfo, intNum, objTrackCollection, strErrResource)
                    End If
                End With
                ' intNum advances for every entry, validated or not, so it stays equal to the
                ' entry's position and IsDuplicate can skip that entry.
                intNum += 1
            Next
        End Sub

        Public Shared Sub AllValidator(ByVal objAuthSetting As Device.UserAuth.CAuthSetting, _
                                       ByVal objSecurity As Device.AdminSetting.Permanent.CSecurity, _
                                       ByVal objTrackCollection As Device.UserAuth.CTrackInfoCollection, _
                                       ByVal objOriginalTrackCollection As Device.UserAuth.CTrackInfoCollection)
            ' Revalidates every entry not flagged Delete and recomputes EditFlag for those that
            ' pass by comparing with objOriginalTrackCollection at the same index. Entries that
            ' fail keep the Reject or Duplicate flag set by Validator. Example: with 3 original
            ' and 5 current entries, a passing entry at index 4 becomes Add, while one at index 1
            ' becomes None if Equals reports it unchanged and Update otherwise.
            Dim intIndex As Integer = 0
            Dim strErrResource As String = ""
            With objTrackCollection
                For intIndex = 0 To .Count - 1
                    ' Limits are zeroed before the Delete test, so deleted entries are normalised
                    ' too but never validated.
                    If Not .Item(intIndex) Is Nothing Then
                        With .Item(intIndex)
                            InitLimitValue(.TrackSetting)
                        End With
                    End If

                    If .Item(intIndex).EditFlag = Device.Common.CEnumDefine.EEditFlag.Delete Then
                        Continue For
                    End If
                    If Validator(objAuthSetting, objSecurity, .Item(intIndex), intIndex, objTrackCollection, strErrResource) Then
                        ' The comparison is purely positional, so original entries must keep their
                        ' original indexes, with new entries appended after them.
                        If intIndex <= objOriginalTrackCollection.Count - 1 Then
                            If .Item(intIndex).Equals(objOriginalTrackCollection.Item(intIndex)) Then
                                .Item(intIndex).EditFlag = Device.Common.CEnumDefine.EEditFlag.None
                            Else
                                .Item(intIndex).EditFlag = Device.Common.CEnumDefine.EEditFlag.Update
                            End If
                        Else
                            .Item(intIndex).EditFlag = Device.Common.CEnumDefine.EEditFlag.Add
                        End If
                    End If
                Next
            End With
        End Sub

        Public Shared Function IsDuplicate(ByVal objTrackInfo As Device.UserAuth.CTrackInfo, _
                                           ByVal intListIndex As Integer, _
                                           ByVal objTrackDataCollection As Device.UserAuth.CTrackInfoCollection, _
                                           ByVal strTrackType As String) As Boolean
            ' Returns True at the first other non-deleted entry whose key equals the given
            ' entry's: the password in "Password" mode, the track name for any other type.
            ' intListIndex is the position to skip; -1 compares against every entry. Example:
            ' indexes 0 and 2 both hold password "12345678"; checking index 2 finds index 0 and
            ' returns True, while checking index 1 holding "87654321" returns False.
            Dim blnIsDuplicate As Boolean = False
            Dim intIndex As Integer

            With objTrackDataCollection
                For intIndex = 0 To .Count - 1
                    With .Item(intIndex)

                        If intIndex <> intListIndex AndAlso Not .IsDeleted Then
                            If strTrackType = "Password" Then
                                ' Only the other entry's key is tested for empty, but an empty key
                                ' on the checked entry still never matches, since equality would
                                ' need the other key to be empty as well.
                                If .TrackSetting.TrackPassword = "" OrElse _
                                   .TrackSetting.TrackPassword <> objTrackInfo.TrackSetting.TrackPassword Then
                                    Continue For
                                End If
                                blnIsDuplicate = True
                                Exit For
                            ElseIf .TrackSetting.TrackName <> "" AndAlso _
                                   .TrackSetting.TrackName = objTrackInfo.TrackSetting.TrackName Then
                                blnIsDuplicate = True
                                Exit For
                            End If
                        End If

                    End With
                Next
            End With

            Return blnIsDuplicate
        End Function

        Public Shared Sub DataCount(ByVal objAuthentication As Device.CAuthentication, _
                                ByRef intMaxCount As Integer, _
                                ByRef intEntryCount As Integer, _
                                ByRef intEmptyCount As Integer, _
                                ByRef intErrorCount As Integer)

            ' Fills four counts: the maximum from GetMaxCount, the entries whose IsEntry is true,
            ' the entries whose IsError is true, and the remainder as empty. Example: maximum 1000
            ' with 40 entries and 2 errors gives 958 empty.
            intMaxCount = GetMaxCount(objAuthentication)

            intEntryCount = 0
            intEmptyCount = 0
            intErrorCount = 0
            For Each objData As Device.UserAuth.CTrackInfo In objAuthentication.TrackCollection
                With objData
                    ' The two tests are independent, so an entry for which both are true is
                    ' counted in each.
                    If .IsEntry() Then
                        intEntryCount += 1
                    End If
                    If .IsError() Then
                        intErrorCount += 1
                    End If
                End With
            Next
            ' Nothing clamps this value, so it goes negative when entries plus errors exceed the
            ' maximum.
            intEmptyCount = intMaxCount - (intEntryCount + intErrorCount)
        End Sub

        Public Shared Function GetMaxCount(ByVal objAuthentication As Device.CAuthentication) As Integer

            ' Derives how many track entries the device can hold from the auth and track modes.
            ' Track type "None" gives 0 whatever the auth type. Auth type "None" with tracking on
            ' gives all MaxEntry slots. With both on, the slots assigned to authenticated users
            ' are subtracted; for example, MaxEntry 1000 and AssignedAuthUser 150 give 850.
            Dim intRet As Integer = 0
            Dim intAuthUser, intMaxEntry As Integer

            With objAuthentication.AuthSetting

                If .AuthMode.AuthType = "None" AndAlso .TrackMode.TrackType = "None" Then
                    intRet = 0
                ElseIf .AuthMode.AuthType = "None" Then
                    intRet = CType(objAuthentication.AuthCapability.MaxEntry, Integer)
                ElseIf .TrackMode.TrackType = "None" Then
                    intRet = 0
                Else
                    intAuthUser = CType(.AuthMode.AssignedAuthUser, Integer)
                    intMaxEntry = CType(objAuthentication.AuthCapability.MaxEntry, Integer)
                    intRet = intMaxEntry - intAuthUser
                End If
            End With

            Return intRet

        End Function

        Public Shared Function IsEdited(ByVal objTrackCollection As Device.UserAuth.CTrackInfoCollection) As Boolean

            Return objTrackCollection.IsEdited

        End Function

        Public Shared Function IsError(ByVal objTrackCollection As Device.UserAuth.CTrackInfoCollection) As Boolean

            Return objTrackCollection.IsError

        End Function

        '-------------------------------------------------
        'Import処理　トラック情報代入
        '-------------------------------------------------
        Public Shared Function AuthTrack(ByVal objFromData As v2.DataObject.Device.UserAuth.CTrackInfoCollection, _
                                         ByVal objToData As Device.UserAuth.CTrackInfoCollection, _
                                         ByVal blnDoEnableInit As Boolean) As Integer


            ' Converts each item of the older-format collection into a new CTrackInfo flagged Add,
            ' appends it to objToData and returns how many were appended. Only TrackSetting passes
            ' through the converter, so counters are those of a fresh instance. With
            ' blnDoEnableInit, black-and-white print, colour print and colour send are switched on
            ' after conversion, overriding the converted values.
            Dim intCount As Integer = 0

            'objFromData : 今回入力 objToData：ケース単位に代入
            With objFromData
                For intIndex As Integer = 0 To .Count - 1
                    Dim objTrackInfoInstance As New Device.UserAuth.CTrackInfo
                    ' The Add flag makes ImportDataValidator pick the entry up for validation.
                    objTrackInfoInstance.EditFlag = Device.Common.CEnumDefine.EEditFlag.Add

                    'トラック情報
                    DataConvertV422.UnityToUnity.V20toV422.UserAuth.CTrack.ConvertTrackSetting(.Item(intIndex).TrackSetting, objTrackInfoInstance.TrackSetting)
                    If blnDoEnableInit Then         '新規登録時
                        With objTrackInfoInstance.TrackSetting
                            'プリントカラーモード有効
                            .BwPrint.IsPrint = True
                            'プリントカラーモード有効
                            .ColorPrint.IsPrint = True
                            'カラースキャン送信
                            .ColorSend.IsSend = True
                        End With
                    End If


                    objToData.Add(objTrackInfoInstance)
                    intCount += 1
                Next
            End With

            Return intCount

        End Function

        Public Shared Function AuthTrack(ByVal objFromData As Device.UserAuth.CTrackInfoCollection, _
                                         ByVal objToData As Device.UserAuth.CTrackInfoCollection, _
                                         ByVal blnDoEnableInit As Boolean) As Integer
            ' Unlike the overload above, this appends the source objects themselves, so the
            ' entries in objFromData are changed and then shared by both collections. With
            ' blnDoEnableInit the three functions are enabled and the counters are untouched.
            ' Without it, every counter in the five counter lists is reset to "0". The return
            ' value always equals objFromData.Count.
            Dim intCount As Integer = 0

            For intIndex As Integer = 0 To objFromData.Count - 1
                'リセット不要
                objFromData.Item(intIndex).EditFlag = Device.Common.CEnumDefine.EEditFlag.Add

                If blnDoEnableInit Then         '新規登録時
                    With objFromData.Item(intIndex).TrackSetting
                        'プリントカラーモード有効
                        .BwPrint.IsPrint = True
                        'プリントカラーモード有効
                        .ColorPrint.IsPrint = True
                        'カラースキャン送信
                        .ColorSend.IsSend = True
                    End With
                Else
                    With objFromData.Item(intIndex).TrackCounter
                        For Each objCtr As Device.UserAuth.Parameter.CTypeCounter In .CopyCounterList
                            objCtr.Count = "0"
                        Next
                        For Each objCtr As Device.UserAuth.Parameter.CTypeCounter In .PrintCounterList
                            objCtr.Count = "0"
                        Next
                        For Each objCtr As Device.UserAuth.Parameter.CTypeCounter In .ScanFaxCounterList
                            objCtr.Count = "0"
                        Next
                        For Each objCtr As Device.UserAuth.Parameter.CTypeCounter In .TotalCounterList
                            objCtr.Count = "0"
                        Next
                        For Each objCtr As Device.UserAuth.Parameter.CTypeCounter In .TotalSizeCounterList
                            objCtr.Count = "0"
                        Next
                    End With
                End If

                objToData.Add(objFromData.Item(intIndex))
                intCount += 1
            Next

            Return intCount
        End Function

        Public Shared Function GetEmptyCount(ByVal objAuthentication As Device.CAuthentication) As Integer
            Dim intEmptyCount As Integer
            Dim intEntryCount As Integer
            Dim intMaxCount As Integer
            Dim intErrorCount As Integer

            ' Runs the full DataCount only to return its empty-slot figure.
            DataCount(objAuthentication, intMaxCount, intEntryCount, intEmptyCount, intErrorCount)
            Return intEmptyCount
        End Function

        Public Shared Function CreateListColumns(ByVal isTrackTypePassword As Boolean) As MainControl.CListView.CListColumnCollection
            ' Builds the track list columns. In password mode a password column comes second and
            ' the name column is headed as track info; otherwise a single track-name column takes
            ' that place, giving 8 or 7 columns. The last constructor flag is False only for the
            ' colour-send and account-stop columns.
            Dim objListColumnCollection As New MainControl.CListView.CListColumnCollection
            With objListColumnCollection
                .Add(New MainControl.CListView.CListColumn(SUBITEM_EDIT_MODE, Library.CResource.GetResource("ListColumn_Status", "", ""), 65, HorizontalAlignment.Left, True))
                If isTrackTypePassword Then
                    .Add(New MainControl.CListView.CListColumn(SUBITEM_PASSWORD, Library.CResource.GetResource("ListColumn_TrackPassword", "", ""), 90, HorizontalAlignment.Left, True))
                    .Add(New MainControl.CListView.CListColumn(SUBITEM_NAME, Library.CResource.GetResource("ListColumn_TrackInfo", "", ""), 90, HorizontalAlignment.Left, True))
                Else
                    .Add(New MainControl.CListView.CListColumn(SUBITEM_NAME, Library.CResource.GetResource("ListColumn_TrackName", "", ""), 90, HorizontalAlignment.Left, True))
                End If
                .Add(New MainControl.CListView.CListColumn(SUBITEM_PRINT_ENABLED, Library.CResource.GetResource("ListColumn_FunctionLimit", "", ""), -2, HorizontalAlignment.Left, True))
                .Add(New MainControl.CListView.CListColumn(SUBITEM_ENABLED_BW_SEND, Library.CResource.GetResource("EnableColorSend", "", ""), 90, HorizontalAlignment.Center, False))
                .Add(New MainControl.CListView.CListColumn(SUBITEM_TOTAL_LIMIT, Library.CResource.GetResource("ListColumn_TotalLimit", "", ""), 90, HorizontalAlignment.Right, True))
                .Add(New MainControl.CListView.CListColumn(SUBITEM_BOX_LIMIT_MANAGE, Library.CResource.GetResource("ListColumn_BoxLimit", "", ""), 90, HorizontalAlignment.Left, True))
                .Add(New MainControl.CListView.CListColumn(SUBITEM_ACCOUNT_STOP, Library.CResource.GetResource("AccountStop", "", ""), 90, HorizontalAlignment.Center, False))
            End With
            Return objListColumnCollection
        End Function

        Public Shared Sub ResetListColumns(ByVal objListColumnCollection As MainControl.CListView.CListColumnCollection, _
                                           ByVal lstView As ListView)
            With lstView
                ' ListView.Clear removes items as well as columns, so callers must refill the
                ' items after the columns are re-added in collection order.
                .Clear()
                For Each objListColumn As MainControl.CListView.CListColumn In objListColumnCollection
                    objListColumn.AddColumn(.Columns)
                Next
            End With
        End Sub

        Public Shared Function SecurityValidator(ByVal objTrackInfo As Device.UserAuth.CTrackInfo, _
                                                 ByVal objSecurity As Device.AdminSetting.Permanent.CSecurity) As Boolean
            ' The password rule applies only when the security level is high or password agreement
            ' is on; otherwise any password passes, Nothing included.
            If objSecurity.IsSerurityLevelHigh OrElse _
               objSecurity.IsPasswordAgreement Then
                Dim strPassword As String = objTrackInfo.TrackSetting.TrackPassword
                If Not PasswordAgreementOk(strPassword) Then
                    Return False
                End If
            End If
            Return True
        End Function

        Public Shared Function PasswordAgreementOk(ByVal _Password As String) As Boolean
            ' Rejects Nothing, anything shorter than 8 characters, and any password made of one
            ' repeated character. Example: "aaaaaaaa" fails, "aaaaaaab" passes, and "abc12" fails
            ' on length. No other character rules are checked.
            If _Password Is Nothing Then
                Return False
            End If
            If _Password.Length < 8 Then
                Return False
            End If

            Dim ch As Char = _Password.Chars(0)
            If _Password.Equals(New String(ch, _Password.Length)) Then
                Return False
            End If

            Return True
        End Function

        Public Shared Function GetPasteEnableData( _
            ByVal objClipDeviceManagementInfo As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
            ByVal objClipTrackCollection As Device.UserAuth.CTrackInfoCollection, _
            ByVal objMyDeviceInfo As DataObjectV422.CDevice, _
            ByVal objMyDeviceManagementInfo As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo) _
            As Device.UserAuth.CTrackInfoCollection
            ' Builds a new collection of clipboard entries that can be pasted: each entry whose
            ' key already appears in the device's current collection is dropped, and the rest are
            ' copied with PasteItem and have their disabled limits zeroed. The device's collection
            ' is not modified, and clipboard entries are compared only with the device's entries,
            ' not with each other.
            Dim objTrackCollection As New Device.UserAuth.CTrackInfoCollection

            For Each objTrackInfo As Device.UserAuth.CTrackInfo In objClipTrackCollection

                Dim objCopyTrackInfo As Device.UserAuth.CTrackInfo

                ' -1 as the index means no device entry is skipped, since the clipboard entry is
                ' not part of that collection.
                If Not IsDuplicate(objTrackInfo, -1, objMyDeviceInfo.DeviceData.Authentication.TrackCollection, objMyDeviceInfo.DeviceData.Authentication.AuthSetting.TrackMode.TrackType) Then
                    objCopyTrackInfo = PasteItem(objTrackInfo)
                    With objCopyTrackInfo
                        InitLimitValue(.TrackSetting)
                    End With
                    If Not objCopyTrackInfo Is Nothing Then
                        objTrackCollection.Add(objCopyTrackInfo)
                    End If
                End If
            Next

            Return objTrackCollection
        End Function

        Private Shared Function PasteItem(ByVal objClipTrackInfo As Device.UserAuth.CTrackInfo) As Device.UserAuth.CTrackInfo
            ' Builds a fresh CTrackInfo from a clipboard entry. The setting is duplicated with
            ' Copy, but only TrackID and TrackType are taken from the counter, so count values are
            ' those of a new instance. EditFlag and ExecuteCounterClear are carried over
            ' unchanged.
            Dim objRet As New Device.UserAuth.CTrackInfo

            With objRet
                .TrackSetting = objClipTrackInfo.TrackSetting.Copy
                With .TrackCounter
                    .TrackID = objClipTrackInfo.TrackCounter.TrackID
                    .TrackType = objClipTrackInfo.TrackCounter.TrackType
                End With
                .EditFlag = objClipTrackInfo.EditFlag
                .ExecuteCounterClear = objClipTrackInfo.ExecuteCounterClear
            End With

            Return objRet
        End Function

        Private Shared Sub InitLimitValue(ByRef objTrackSetting As Device.UserAuth.Parameter.CTrackSetting)
            ' Sets the limit string to "0" for each of the four limits whose IsLimitOn is false,
            ' so a switched-off limit holds the same value before it is validated or compared.
            With objTrackSetting
                If Not .TotalPrint.IsLimitOn Then
                    .TotalPrint.Limit = "0"
                End If
                If Not .ColorPrint.IsLimitOn Then
                    .ColorPrint.Limit = "0"
                End If
                If Not .BwPrint.IsLimitOn Then
                    .BwPrint.Limit = "0"
                End If
                If Not .BoxNumberLimit.IsLimitOn Then
                    .BoxNumberLimit.Limit = "0"
                End If
            End With
        End Sub

        Public Shared Sub SettingDefaultCollection(ByVal objTruck As Device.UserAuth.CTrackInfoCollection)
            ' Replaces every limit string that IsNumeric rejects with "0"; "150" stays and "abc"
            ' becomes "0". The Return ends the whole method, so entries after the first Nothing
            ' are left unchecked.
            For Each objTrackInfo As Device.UserAuth.CTrackInfo In objTruck
                If objTrackInfo Is Nothing Then
                    Return
                End If
                With objTrackInfo.TrackSetting
                    '-- 回数制限設定
                    If Not IsNumeric(.TotalPrint.Limit) Then
                        .TotalPrint.Limit = "0"
                    End If
                    If Not IsNumeric(.ColorPrint.Limit) Then
                        .ColorPrint.Limit = "0"
                    End If
                    If Not IsNumeric(.BwPrint.Limit) Then
                        .BwPrint.Limit = "0"
                    End If
                    If Not IsNumeric(.BoxNumberLimit.Limit) Then
                        .BoxNumberLimit.Limit = "0"
                    End If
                End With
            Next
        End Sub

        Public Shared Function GetTrackBoxCount(ByVal strTrackID As String, ByVal objUserBoxList As Device.Box.CUserBoxList) As Integer
            ' Counts the user boxes of the given track ID whose attribute is "Group",
            ' "GroupAndPrivate" or "GroupAndPublic"; a box with any other attribute is ignored
            ' even when its TrackID matches.
            Dim intData As Integer = 0

            For Each objBoxInfo As Device.Box.CBoxInfo In objUserBoxList
                With objBoxInfo
                    If .ComInf.BoxAttribute.Attribute = "Group" Or .ComInf.BoxAttribute.Attribute = "GroupAndPrivate" Or .ComInf.BoxAttribute.Attribute = "GroupAndPublic" Then
                        If .TrackID = strTrackID Then
                            intData += 1
                        End If
                    End If
                End With
            Next

            Return intData
        End Function
    End Class
End Namespace
