' Shared helpers for the device's user-authentication settings object. They forward edited and
' error queries to that object, validate it in two stages, build value/label lists for the
' settings combo boxes, and adjust stored values in place. Validator runs the item-level validator
' first and reaches the security check in SecurityValidator only if that passes; SecurityValidator
' reports each banned option through two parallel arrays. DoChangeAuthSetting compares a paste
' target with its source one section at a time. UpdateAuthSettingForHdd rewrites the assigned user
' entry count when no hard disk is installed.
Imports DRADEVIO.bt.psa.v2.Library.Combo
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant.Fixed
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace Utility
    ''' <summary>
    ''' Holds no state; every member is Shared and takes the object it works on as a parameter.
    ''' </summary>
    Public Class CAuthSetting

        ''' <summary>
        ''' Editedチェック
        ''' </summary>
        ''' <param name="objAuthSetting">認証設定（CAuthSetting）</param>
        ''' <returns>True:変更あり</returns>
        ''' <remarks></remarks>
        Public Shared Function IsEdited(ByVal objAuthSetting As DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.CAuthSetting) As Boolean
            ' Delegates to the data object's own edit tracking and adds no rule of its own.
            Return objAuthSetting.IsEdited()
        End Function

        ''' <summary>
        ''' Errorチェック
        ''' </summary>
        ''' <param name="objAuthSetting">認証設定（CAuthSetting）</param>
        ''' <returns>True:エラーあり</returns>
        ''' <remarks></remarks>
        Public Shared Function IsError(ByVal objAuthSetting As DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.CAuthSetting) As Boolean
            Return objAuthSetting.IsError()
        End Function

        ''' <summary>
        ''' UserAuthかつTrackAuthか判定
        ''' </summary>
        ''' <param name="objAuthSetting">認証設定（CAuthSetting）</param>
        ''' <returns>True:UserAuthかつTrackAuth</returns>
        ''' <remarks></remarks>
        Public Shared Function IsUserAuthAndTrack(ByVal objAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting) As Boolean
            ' Only the combined user-and-track mode matches; every other mode value falls through
            ' to the False below.
            Select Case objAuthSetting.SimpleAuthenticateMode
                Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.UserAuth_And_TrackAuth

                    Return True

            End Select

            Return False

        End Function

        ''' <summary>
        ''' Validator
        ''' </summary>
        ''' <param name="objAuthSetting">Device情報</param>
        ''' <param name="objSecurity">Security情報</param>
        ''' <returns>True:正常</returns>
        ''' <remarks></remarks>
        Public Shared Function Validator( _
                ByVal objAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting, _
                ByVal objSecurity As CSecurity, _
                ByRef strErrorResource As String, _
                ByRef strSecurityErrorResourceList() As String, _
                ByRef objSecurityErrorItemList() As Define.Constant.Fixed.AUTH_SETTING) As Boolean
            'エラーリソース初期化
            strErrorResource = ""
            '全項目
            If Define.Validater.Execute(objAuthSetting) = False Then
                ' ErrorStatus and ErrorFormatPatternValue are read from the validator right after
                ' Execute, so the text describes this run's failure. The security check is skipped
                ' once any item fails.
                strErrorResource = CValidateError.ToResource(Define.Validater.ErrorStatus, Define.Validater.ErrorFormatPatternValue)
                Return False
            End If

            'セキュリティレベル判定
            If SecurityValidator(objAuthSetting, objSecurity, strSecurityErrorResourceList, objSecurityErrorItemList) = False Then
                ' A security violation marks the object as error data, while an item-level failure
                ' returns without touching EditFlag. In this branch strErrorResource stays empty
                ' and the messages come back only through the two arrays.
                objAuthSetting.EditFlag = CEnumDefine.EEditFlag.ErrorData
                Return False
            End If

            ' Reached only when both the item check and the security check pass.
            Return True

        End Function

        ''' <summary>
        ''' Limit Action用ArrayList作成
        ''' </summary>
        ''' <returns>ArrayList</returns>
        ''' <remarks></remarks>
        Public Shared Function GetLimitActionItemList() As ArrayList
            Dim objArrayList As New ArrayList
            With objArrayList
                ' In each list item the first argument is a fixed key and the second is its text
                ' fetched from resources, so the order of the Add calls is the order the combo
                ' shows.
                .Add(New CComboBoxListItem("Passing", CResource.GetResource("LimitAction_Passing", "", "")))
                .Add(New CComboBoxListItem("NoPassing", CResource.GetResource("LimitAction_NoPassing", "", "")))
            End With

            Return objArrayList

        End Function

        ''' <summary>
        ''' Authentication Type用ArrayList作成
        ''' </summary>
        ''' <returns>ArrayList</returns>
        ''' <remarks></remarks>
        Public Shared Function GetAuthTypeItemList() As ArrayList
            Dim objArrayList As New ArrayList
            With objArrayList
                ' Two entries, Device then Server.
                .Add(New CComboBoxListItem("Device", CResource.GetResource("AuthType_Device", "", "")))
                .Add(New CComboBoxListItem("Server", CResource.GetResource("AuthType_Server", "", "")))
            End With

            Return objArrayList

        End Function

        ''' <summary>
        ''' ServerType用ArrayList作成
        ''' </summary>
        ''' <returns>ArrayList</returns>
        ''' <remarks></remarks>
        Public Shared Function GetServerTypeItemList() As ArrayList
            Dim objArrayList As New ArrayList
            With objArrayList
                ' Three entries in display order; the resource keys add the ServerType_ prefix to
                ' each key.
                .Add(New CComboBoxListItem("ActiveDirectory", CResource.GetResource("ServerType_ActiveDirectory", "", "")))
                .Add(New CComboBoxListItem("Ntlm", CResource.GetResource("ServerType_Ntlm", "", "")))
                .Add(New CComboBoxListItem("Nds", CResource.GetResource("ServerType_Nds", "", "")))
            End With

            Return objArrayList

        End Function

        ''' <summary>
        ''' Security用チェック
        ''' </summary>
        ''' <param name="objAuthSetting">Device情報</param>
        ''' <param name="objSecurity">Security情報</param>
        ''' <returns>True:正常</returns>
        ''' <remarks></remarks>
        Public Shared Function SecurityValidator( _
            ByVal objAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting, _
            ByVal objSecurity As CSecurity, _
            ByRef strErrorResource() As String, _
            ByRef objErrorItem() As AUTH_SETTING) As Boolean

            'セキュリティレベルOFF
            If objSecurity.IsSerurityLevelHigh() = False Then
                ' When the level is not high nothing is banned: True is returned and both arrays
                ' stay exactly as the caller passed them.
                Return True
            End If

            ' intCounter is both the next free slot and the number of violations found. Both
            ' arrays grow together, so index i of objErrorItem and index i of strErrorResource
            ' describe the same violation.
            Dim intCounter As Integer = 0
            'No Authentication Print Job
            If objAuthSetting.CommonMode.IsNoAuthPrintOn = True Then
                ' ReDim Preserve sets the upper bound to intCounter, so the first hit trims
                ' whatever array the caller passed to one element and each later hit adds one. For
                ' example, no-auth print on and public user on give two entries, at indexes 0 and
                ' 1.
                ReDim Preserve objErrorItem(intCounter)
                ReDim Preserve strErrorResource(intCounter)
                objErrorItem(intCounter) = AUTH_SETTING.CommonMode_NoAuthPrintOn
                strErrorResource(intCounter) = "Error_SecurityMode_BanNoAuthPrint"
                intCounter += 1
            End If

            'User Registration
            If objAuthSetting.AuthMode.IsListOn = True Then
                ReDim Preserve objErrorItem(intCounter)
                ReDim Preserve strErrorResource(intCounter)
                objErrorItem(intCounter) = AUTH_SETTING.AuthMode_ListOn
                strErrorResource(intCounter) = "Error_SecurityMode_BanUserListOn"
                intCounter += 1
            End If

            'Public User
            If objAuthSetting.AuthMode.IsPublicUser = True Then
                ReDim Preserve objErrorItem(intCounter)
                ReDim Preserve strErrorResource(intCounter)
                objErrorItem(intCounter) = AUTH_SETTING.AuthMode_PublicUser
                strErrorResource(intCounter) = "Error_SecurityMode_BanPublicUser"
                intCounter += 1
            End If

            ' Up to three violations can be collected, and any one of them makes the result False.
            If intCounter > 0 Then
                Return False
            Else
                Return True
            End If

        End Function

        ''' <summary>
        ''' SMBデータ更新
        ''' </summary>
        ''' <param name="oAuthSetting">機器情報</param>
        ''' <remarks>NTLM</remarks>
        Public Shared Sub UpdateSmbData(ByVal oAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting)

            'SMB Domain
            oAuthSetting.AuthMode.ServerSetting.NtlmDomain = CStringUtil.ConvertToUpper(oAuthSetting.AuthMode.ServerSetting.NtlmDomain)

        End Sub

        ''' <summary>
        ''' サーバー設定のEditedチェック
        ''' </summary>
        ''' <param name="objServerSetting">サーバー設定（CServerSetting）</param>
        ''' <returns>True:変更あり</returns>
        ''' <remarks></remarks>
        Public Shared Function IsEditedServerSetting(ByVal objServerSetting As DataObjectV422.Device.UserAuth.Parameter.CServerSetting) As Boolean
            ' Or, not OrElse, so both sub-objects are queried every time; the setting counts as
            ' edited when either the server list or the function limit changed.
            Return objServerSetting.AuthenticationServerInfoList.IsEdited() Or objServerSetting.FunctionLimit.IsModified()
        End Function

        ''' <summary>
        ''' サーバー設定のErrorチェック
        ''' </summary>
        ''' <param name="objServerSetting">サーバー設定（CServerSetting）</param>
        ''' <returns>True:エラーあり</returns>
        ''' <remarks></remarks>
        Public Shared Function IsErrorServerSetting(ByVal objServerSetting As DataObjectV422.Device.UserAuth.Parameter.CServerSetting) As Boolean
            ' Only the server info list is checked for errors; FunctionLimit is not consulted
            ' here, unlike in IsEditedServerSetting.
            Return objServerSetting.AuthenticationServerInfoList.IsError()
        End Function

        ''' <summary>
        ''' 設定変更対象の認証設定項目が存在するか
        ''' </summary>
        ''' <param name="objTargetAuthSetting">貼り付け先の認証設定</param>
        ''' <param name="objOriginalAuthSetting">コピー元の認証設定</param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Shared Function DoChangeAuthSetting( _
                    ByVal objTargetAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting, _
                    ByVal objOriginalAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting) As Boolean

            ' Returns True at the first section of the target that differs from the source,
            ' checked in this order; once one differs, the later sections are not compared.
            With objTargetAuthSetting
                '<SPEC NO="25453">詳細設定→貼り付け指定の項目を追加のため
                If .CommonMode.Equals(objOriginalAuthSetting.CommonMode) = False Then
                    Return True
                End If
                If .AuthMode.Equals(objOriginalAuthSetting.AuthMode) = False Then
                    Return True
                End If
                If .TrackMode.Equals(objOriginalAuthSetting.TrackMode) = False Then
                    Return True
                End If
                If .UserAndTrack.Equals(objOriginalAuthSetting.UserAndTrack) = False Then
                    Return True
                End If
                If .AuthAndPrintSetting.Equals(objOriginalAuthSetting.AuthAndPrintSetting) = False Then
                    Return True
                End If

                '<SPEC NO="25519">PublicUser追加のため
                If .AuthMode.IsPublicUser = True Then
                    ' With public user on in the target, any difference in the public user
                    ' settings counts as a change.
                    If .PublicUserSetting.Equals(objOriginalAuthSetting.PublicUserSetting) = False Then
                        Return True
                    End If
                Else
                    ' With public user off, only BoxNumberLimit is compared, so other public user
                    ' fields can differ without a change being reported. The target's flag, not
                    ' the source's, decides which branch runs.
                    If .PublicUserSetting.BoxNumberLimit.Equals(objOriginalAuthSetting.PublicUserSetting.BoxNumberLimit) = False Then
                        Return True
                    End If
                End If
            End With

            ' No compared section differs between target and source.
            Return False

        End Function

        ''' <summary>
        ''' Color Manage用ArrayList作成
        ''' </summary>
        ''' <returns>ArrayList</returns>
        ''' <remarks></remarks>
        Public Shared Function GetUserAndTrackColorManageItemList() As ArrayList
            Dim objArrayList As New ArrayList
            With objArrayList
                ' Color first, then Black; the value keys differ from the resource keys
                ' ColorManageColor and ColorManageBlack.
                .Add(New CComboBoxListItem("Color", CResource.GetResource("ColorManageColor", "", "")))
                .Add(New CComboBoxListItem("Black", CResource.GetResource("ColorManageBlack", "", "")))
            End With

            Return objArrayList

        End Function

        ''' <summary>
        ''' UserAuth/TrackAuthのAssignedAuthUser変換
        ''' </summary>
        ''' <param name="objAuthentication">Device情報</param>
        ''' <param name="bHddInstalled">HDDの有無（True:有り, False:無し）</param>
        ''' <remarks></remarks>
        Public Shared Sub UpdateAuthSettingForHdd(ByVal objAuthentication As DataObjectV422.Device.CAuthentication, ByVal bHddInstalled As Boolean)
            '<SPEC NO="13358">
            'HDDが無いとき、初期化時ALL/1Pageからmaxentry値に自動で変換する
            If bHddInstalled = False Then
                ' A non-numeric AssignedAuthUser is replaced by MaxEntry here, and processing
                ' continues with the mode-specific values further down.
                Dim intAssignedAuthUserInt32 As Integer '※変換処理用Int32型 2009/01/05追加
                ' Integer.Parse throws on text that is not a whole number, so this parse only
                ' tests the string and its result is never used. With a hard disk installed none
                ' of this block runs and the setting is left unchanged.
                Try
                    intAssignedAuthUserInt32 = Integer.Parse(objAuthentication.AuthSetting.AuthMode.AssignedAuthUser) '※変換処理用Int32型 2009/01/05追加
                Catch ex As Exception
                    objAuthentication.AuthSetting.AuthMode.AssignedAuthUser = objAuthentication.AuthCapability.MaxEntry
                End Try

                'UserAuth_And_TrackAuthのとき、割当数を割合に変換する
                If objAuthentication.AuthSetting.SimpleAuthenticateMode = DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.UserAuth_And_TrackAuth Then ' User And Track
                    ' Example: AssignedAuthUser "255" gives 25.5 + 0.05 = 25.55, which
                    ' Convert.ToInt32 rounds to 26. The 0.05 matters at halves: "5" gives 0.5,
                    ' which Convert.ToInt32 would round to the even value 0, while 0.55 rounds to
                    ' 1.
                    objAuthentication.AuthSetting.AuthMode.AssignedAuthUser = Convert.ToInt32(Integer.Parse(objAuthentication.AuthSetting.AuthMode.AssignedAuthUser) / 10 + 0.05).ToString '※0.05を足して概数丸めを行う

                    ' When MaxEntry is exactly "100", the rounded value is kept as the count and
                    ' only pulled off the ends: 0 becomes 1 and 100 becomes 99.
                    If objAuthentication.AuthCapability.MaxEntry.Equals("100") Then
                        If "0".Equals(objAuthentication.AuthSetting.AuthMode.AssignedAuthUser) Then
                            objAuthentication.AuthSetting.AuthMode.AssignedAuthUser = "1"       '※0の時は最小割合で設定
                        ElseIf "100".Equals(objAuthentication.AuthSetting.AuthMode.AssignedAuthUser) Then
                            objAuthentication.AuthSetting.AuthMode.AssignedAuthUser = "99"
                        End If
                    Else
                        '割合→エントリー数算出
                        Dim intTotal As Integer = Integer.Parse(objAuthentication.AuthCapability.MaxEntry)
                        ' Any other MaxEntry scales the rounded value back to a count. For
                        ' example, MaxEntry 1000 and rate 26 give 1000 / 100 * 26 = 260, stored as
                        ' "260".
                        Dim intRate As Integer = Integer.Parse(objAuthentication.AuthSetting.AuthMode.AssignedAuthUser)

                        ' In VB, / is floating-point division, so a MaxEntry that is not a
                        ' multiple of 100 still scales; CInt then rounds to the nearest integer,
                        ' e.g. 250 / 100 * 3 = 7.5 becomes 8.
                        Dim intConversionResult As Integer = CInt(intTotal / 100 * intRate)
                        ' The count is stored back as text, so the edge checks below compare
                        ' strings: "0" becomes "1", and a result equal to MaxEntry becomes
                        ' MaxEntry minus 1, e.g. rate 100 with MaxEntry 1000 gives 999.
                        objAuthentication.AuthSetting.AuthMode.AssignedAuthUser = CStr(intConversionResult)

                        '最小値・最大値の判定
                        If "0".Equals(objAuthentication.AuthSetting.AuthMode.AssignedAuthUser) Then
                            '0のとき　→　1に設定
                            objAuthentication.AuthSetting.AuthMode.AssignedAuthUser = "1"
                        ElseIf CStr(objAuthentication.AuthCapability.MaxEntry).Equals(objAuthentication.AuthSetting.AuthMode.AssignedAuthUser) Then
                            '最大値のとき　→　最大値-1に設定
                            objAuthentication.AuthSetting.AuthMode.AssignedAuthUser = CStr(Integer.Parse(objAuthentication.AuthCapability.MaxEntry) - 1)
                        End If
                    End If
                End If

                '<SPEC NO="18570"><SPEC NO="13542"><SPEC NO="14263">
                Select Case objAuthentication.AuthSetting.SimpleAuthenticateMode
                    ' This runs after the conversion above, so for these two modes its result is
                    ' overwritten with "0", and for user-only authentication with MaxEntry. Any
                    ' other mode keeps the value computed above.
                    Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.TrackAuth_Only _
                     , DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.No_Authentication
                        objAuthentication.AuthSetting.AuthMode.AssignedAuthUser = "0"
                    Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.UserAuth_Only
                        objAuthentication.AuthSetting.AuthMode.AssignedAuthUser = objAuthentication.AuthCapability.MaxEntry
                End Select
            End If

        End Sub

        ''' <summary>
        ''' Publicユーザージョブ設定
        ''' </summary>
        ''' <returns>ArrayList</returns>
        ''' <remarks></remarks>
        Public Shared Function GetPublicUserJobList() As ArrayList
            ' Two entries, Print then Store.
            Dim objArrayList As New ArrayList
            With objArrayList
                .Add(New CComboBoxListItem("Print", CResource.GetResource("PublicUserJob_Print", "", "")))
                .Add(New CComboBoxListItem("Store", CResource.GetResource("PublicUserJob_Store", "", "")))
            End With

            Return objArrayList

        End Function

        ''' <summary>
        ''' Auth And Print Action用ArrayList作成
        ''' </summary>
        ''' <returns>ArrayList</returns>
        ''' <remarks></remarks>
        Public Shared Function GetAuthAndPrintActionList() As ArrayList
            Dim objArrayList As New ArrayList
            With objArrayList
                ' Two entries, All then Single.
                .Add(New CComboBoxListItem("All", CResource.GetResource("AuthAndPrintAction_All", "", "")))
                .Add(New CComboBoxListItem("Single", CResource.GetResource("AuthAndPrintAction_Single", "", "")))
            End With

            Return objArrayList

        End Function

        ''' <summary>
        ''' Auth Default Action用ArrayList作成
        ''' </summary>
        ''' <returns>ArrayList</returns>
        ''' <remarks></remarks>
        Public Shared Function GetAuthDefaultActionList() As ArrayList
            Dim objArrayList As New ArrayList
            With objArrayList
                ' Three entries built as a separate list, although their resource keys share the
                ' AuthAndPrintAction_ prefix with the list above.
                .Add(New CComboBoxListItem("PrintStart", CResource.GetResource("AuthAndPrintAction_PrintStart", "", "")))
                .Add(New CComboBoxListItem("PrintAndMainDisplay", CResource.GetResource("AuthAndPrintAction_PrintAndMainDisplay", "", "")))
                .Add(New CComboBoxListItem("MainDisplay", CResource.GetResource("AuthAndPrintAction_MainDisplay", "", "")))
            End With

            Return objArrayList
        End Function

        'ManualInput制御追加
        ''' <summary>
        ''' Manual Input用ArrayList作成
        ''' </summary>
        ''' <param name="blnMultiEdit">MultiEditの判断区分（True：ブランク作成あり）</param>
        ''' <returns>ArrayList</returns>
        ''' <remarks></remarks>
        Public Shared Function GetAddressManualInputList(ByVal blnMultiEdit As Boolean) As ArrayList
            Dim objArrayList As New ArrayList
            With objArrayList
                ' In multi-edit mode a blank entry comes first, so every later position shifts by
                ' one; e.g. Off sits at index 2 normally and at index 3 in multi-edit.
                If blnMultiEdit Then .Add(New CComboBoxListItem("", ""))
                ' The keys On and Off are labelled with the Permission and Prohibition resources,
                ' so the key and resource names differ for these two entries.
                .Add(New CComboBoxListItem("On", CResource.GetResource("Permission", "", "")))
                .Add(New CComboBoxListItem("FaxOnly", CResource.GetResource("FaxOnly", "", "")))
                .Add(New CComboBoxListItem("Off", CResource.GetResource("Prohibition", "", "")))
            End With

            Return objArrayList

        End Function


    End Class
End Namespace
