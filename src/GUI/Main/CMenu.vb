' Decides which File and Edit menu entries of an FDeviceView form are enabled, based on the
' function-tree node that is selected and on the state of the loaded device data. SetMenuEnabled
' is the only public entry point. It runs the File-menu pass and then the Edit-menu pass, and each
' pass writes Enabled flags straight onto the form's menu items. Most helpers derive a flag from
' record counts and from IsError/IsEdited checks on the device data's collections. As a result,
' any pending edit or validation error turns off the import, export or settings entries that
' depend on that data. The second CDeviceData, objDeviceDataB02, is passed down only so the
' all-functions export check can compare scan subject and content settings.
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.Library.UserAuth
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine

Namespace GUI.Main
    Public Class CMenu

        ''' <summary>
        ''' Runs the File pass before the Edit pass. The two passes set different menu items, but
        ''' both read the same device data. objDeviceData and objDeviceDataB02 are both dereferenced
        ''' along the way, so passing Nothing for either one raises a NullReferenceException.
        ''' </summary>
        Public Shared Function SetMenuEnabled(ByVal frmDeviceView As FDeviceView, ByVal objCurrentFunction As CCaldaLioTypes.FunctionTreeNodeType, ByVal objDeviceData As Device.CDeviceData, ByVal objDeviceDataB02 As Device.CDeviceData) As Boolean

            ' Both top-level menus are switched on unconditionally; the helper passes below then
            ' narrow the individual entries under them.
            With frmDeviceView
                .mnuFile.Enabled = True
                .mnuEdit.Enabled = True
            End With

            ' ファイルメニュー
            Call SetFileMenuEnabled(frmDeviceView, objCurrentFunction, objDeviceData, objDeviceDataB02)

            ' 編集メニュー
            Call SetEditMenuEnabled(frmDeviceView, objCurrentFunction, objDeviceData)

        End Function

        ''' <summary>
        ''' Import and Export are parent entries whose state is the OR of their children. The
        ''' children must therefore be computed first, by SetImportExportMenuEnabled, which hands
        ''' back the two summaries through ByRef arguments.
        ''' </summary>
        Private Shared Function SetFileMenuEnabled(ByVal frmDeviceView As FDeviceView, ByVal objCurrentFunction As CCaldaLioTypes.FunctionTreeNodeType, ByVal objDeviceData As Device.CDeviceData, ByVal objDeviceDataB02 As Device.CDeviceData) As Boolean

            ' These receive the OR of the import children and of the export children, assigned at
            ' the end of SetImportExportMenuEnabled.
            Dim blnImportEnabled As Boolean
            Dim blnExportEnabled As Boolean

            ' Import/Export
            Call SetImportExportMenuEnabled(frmDeviceView, objCurrentFunction, objDeviceData, objDeviceDataB02, blnImportEnabled, blnExportEnabled)

            With frmDeviceView
                ' Loading from the device and closing the file are offered for every node,
                ' whatever the device data holds.
                .mnuLoadFromDevice.Enabled = True       ' 装置から読み込む
                .mnuFileImport.Enabled = blnImportEnabled   ' インポート
                .mnuFileExport.Enabled = blnExportEnabled   ' エクスポート
                .mnuFileClose.Enabled = True            '装置情報ファイルを閉じる


                ' 認証情報復元
                If Not frmDeviceView.TargetDeviceManagementInfo.IsLocalFileManagement AndAlso SetAuthRestoreEnabled(frmDeviceView, objCurrentFunction, objDeviceData) Then
                    ' Restore is offered only when the device is not managed as a local file and
                    ' SetAuthRestoreEnabled agrees. AndAlso short-circuits, so in local-file mode
                    ' SetAuthRestoreEnabled is not called at all and the entry is simply turned
                    ' off. SetAuthRestoreEnabled also writes mnuAuthRestore.Enabled itself; this
                    ' assignment overwrites it with the same answer that function returned.
                    .mnuAuthRestore.Enabled = True
                Else
                    .mnuAuthRestore.Enabled = False
                End If

                ' VB counts True as -1 in arithmetic, so the sum of the five Enabled flags below
                ' is 0 only when every one of them is off. For example, two enabled entries give
                ' -2, which is not 0.
                Dim blnExecEnabled As Boolean

                blnExecEnabled = True
                ' mnuWriteToDevice is read here but not assigned in this class, so whatever state
                ' the form already gave it takes part in the sum.
                If .mnuLoadFromDevice.Enabled + .mnuWriteToDevice.Enabled + _
                       .mnuFileImport.Enabled + .mnuFileExport.Enabled + _
                       .mnuFileClose.Enabled = 0 Then
                    blnExecEnabled = False
                End If

                ' With mnuLoadFromDevice and mnuFileClose set True a few lines above, the sum here
                ' is at most -2, so the flag stays True.
                Return blnExecEnabled

            End With
        End Function

        ''' <summary>
        ''' For nodes that hold editable rows (accounts, users, address lists, titles/texts/pages,
        ''' prefix/suffix, server mode), the form's SetButtonsEnabled is called first, and then the
        ''' entries that node does not support are switched off. Every other node gets all eight
        ''' list-editing entries off. Afterwards, the four settings submenus are recomputed by their
        ''' own helpers for every node.
        ''' </summary>
        Private Shared Function SetEditMenuEnabled(ByVal frmDeviceView As FDeviceView, ByVal objCurrentFunction As CCaldaLioTypes.FunctionTreeNodeType, ByVal objDeviceData As Device.CDeviceData) As Boolean

            With frmDeviceView
                Dim ti_mode As CCaldaLioTypes.FunctionTreeNodeType = objCurrentFunction

                Select Case ti_mode
                    ' In each branch that calls SetButtonsEnabled, the False assignments come
                    ' after the call, so they win over whatever that call set for those entries.
                    ' Entries not named in the branch keep the state they have after that call.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthAccountType
                        frmDeviceView.SetButtonsEnabled()
                        .mnuEditSearch.Enabled = False                  ' 検索
                        .mnuEditSetDefault.Enabled = False              ' デフォルト値設定

                    ' User nodes switch off the same two entries as account nodes: search and
                    ' set-default.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthUserType
                        frmDeviceView.SetButtonsEnabled()
                        .mnuEditSearch.Enabled = False                  ' 検索
                        .mnuEditSetDefault.Enabled = False              ' デフォルト値設定

                    ' Speed-dial, group and program lists keep search, copy, paste, modify and
                    ' remove as SetButtonsEnabled leaves them, but cannot add rows, configure
                    ' columns or reset to defaults.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AddressSpeedDialType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AddressGroupType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AddressProgramType
                        frmDeviceView.SetButtonsEnabled()
                        .mnuEditAdd.Enabled = False                     ' 新規行追加
                        .mnuListColumnSetting.Enabled = False           ' 列設定
                        .mnuEditSetDefault.Enabled = False              ' デフォルト値設定


                    ' Title, text and page-name nodes turn off add, column setting, copy, paste
                    ' and search. Modify, remove and set-default are left as SetButtonsEnabled set
                    ' them.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AddressTitleType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AddressTextType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AddressPageName
                        frmDeviceView.SetButtonsEnabled()
                        .mnuEditAdd.Enabled = False                     ' 新規行追加
                        .mnuListColumnSetting.Enabled = False           ' 列設定
                        .mnuEditCopy.Enabled = False                    ' コピー
                        .mnuEditPaste.Enabled = False                   ' 貼り付け
                        .mnuEditSearch.Enabled = False                  ' 検索

                    ' The prefix/suffix node differs from the title group only in also turning off
                    ' set-default.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AddressPrefixSuffixType
                        frmDeviceView.SetButtonsEnabled()
                        .mnuEditAdd.Enabled = False                     ' 新規行追加
                        .mnuListColumnSetting.Enabled = False           ' 列設定
                        .mnuEditCopy.Enabled = False                    ' コピー
                        .mnuEditPaste.Enabled = False                   ' 貼り付け
                        .mnuEditSearch.Enabled = False                  ' 検索
                        .mnuEditSetDefault.Enabled = False              ' デフォルト値設定

                    ' The server-mode node turns off the same five entries as the title group;
                    ' set-default is left to SetButtonsEnabled.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthModeServerType
                        frmDeviceView.SetButtonsEnabled()
                        .mnuEditAdd.Enabled = False                     ' 新規行追加
                        .mnuListColumnSetting.Enabled = False           ' 列設定
                        .mnuEditCopy.Enabled = False                    ' コピー
                        .mnuEditPaste.Enabled = False                   ' 貼り付け
                        .mnuEditSearch.Enabled = False                  ' 検索

                    ' Root, admin-setting, device I/O and device-info nodes are not treated as row
                    ' lists here. All eight entries are switched off and SetButtonsEnabled is not
                    ' called, which gives the same result as Case Else.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AddressRootType, _
                            CCaldaLioTypes.FunctionTreeNodeType.BoxRootType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminOnLineSupportType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminScanType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminFaxRootType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminFaxMultiLineType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminSecurityRootType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminPowerManageRootType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminSleepSettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminWeeklySettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminOperatingDaySettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminNetworkRootType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminDnsType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminRawType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminIpFilterRootType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminIpFilterAdmissionType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminIpFilterRejectionType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminNetWareType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminIppType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminFtpType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminSnmpType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminSmbType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminAppleTalkType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminBonjourType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminLdapType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer1Type, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer2Type, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer3Type, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer4Type, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer5Type, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminEMailSmtpType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminEMailPopType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminTcpSocketType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminTimeCompensationType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminAll, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminNetworkFaxSettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminEmailSmtpSettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminReferenceGroupSettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminIpV6AddressSettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminIpSecSettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminWebDavServerSettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminWebDavSettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminWebServiceSettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminPrintServiceSettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminScanServiceSettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AdminBoxSettingType, _
                            CCaldaLioTypes.FunctionTreeNodeType.DeviceInOutputType, _
                            CCaldaLioTypes.FunctionTreeNodeType.AuthDeviceInfoType
                        .mnuEditAdd.Enabled = False                     ' 新規行追加
                        .mnuEditModify.Enabled = False                  ' 変更
                        .mnuEditRemove.Enabled = False                  ' 削除
                        .mnuListColumnSetting.Enabled = False           ' 列設定
                        .mnuEditCopy.Enabled = False                    ' コピー
                        .mnuEditPaste.Enabled = False                   ' 貼り付け
                        .mnuEditSearch.Enabled = False                  ' 検索
                        .mnuEditSetDefault.Enabled = False              ' デフォルト値設定

                    ' Any node type not listed above, including AuthRootType, lands here and gets
                    ' the same all-off treatment.
                    Case Else
                        .mnuEditAdd.Enabled = False                     ' 新規行追加
                        .mnuEditModify.Enabled = False                  ' 変更
                        .mnuEditRemove.Enabled = False                  ' 削除
                        .mnuListColumnSetting.Enabled = False           ' 列設定
                        .mnuEditCopy.Enabled = False                    ' コピー
                        .mnuEditPaste.Enabled = False                   ' 貼り付け
                        .mnuEditSearch.Enabled = False                  ' 検索
                        .mnuEditSetDefault.Enabled = False              ' デフォルト値設定

                End Select

                ' Each of these helpers also sets the child entries under its submenu, where there
                ' are any. Each returns True when at least one entry it manages ended up enabled.
                ' SetAuthSettingEnabled is the only one of the four that reads device data.
                .mnuSettingLimit.Enabled = SetLimitSettingEnabled(frmDeviceView, objCurrentFunction)
                .mnuClearCounter.Enabled = SetCounterClearEnabled(frmDeviceView, objCurrentFunction)
                .mnuAuthSetting.Enabled = SetAuthSettingEnabled(frmDeviceView, objCurrentFunction, objDeviceData)
                .mnuAbbrSetting.Enabled = SetAbbrSettingEnabled(frmDeviceView, objCurrentFunction)

                Dim blnExecEnabled As Boolean

                blnExecEnabled = True
                ' This uses the same -1 arithmetic as the File pass: the sum is 0 only when all
                ' eight list-editing entries are off. For example, the Case Else branch leaves it
                ' at 0, so the result is False. The settings submenus set just above are not
                ' counted.
                If .mnuEditAdd.Enabled + _
                   .mnuEditModify.Enabled + _
                   .mnuEditRemove.Enabled + _
                   .mnuListColumnSetting.Enabled + _
                   .mnuEditCopy.Enabled + _
                   .mnuEditPaste.Enabled + _
                   .mnuEditSearch.Enabled + _
                   .mnuEditSetDefault.Enabled = 0 Then
                    blnExecEnabled = False
                End If


                Return blnExecEnabled

            End With

        End Function

        ''' <summary>
        ''' Sets every Import and Export child entry for the selected node. It then reports, through
        ''' the two ByRef outputs, whether any import child and any export child ended up enabled.
        ''' The all-functions export flag is computed once up front because every branch assigns it
        ''' to mnuFileExportAll.
        ''' </summary>
        Private Shared Sub SetImportExportMenuEnabled(ByVal frmDeviceView As FDeviceView, ByVal objCurrentFunction As CCaldaLioTypes.FunctionTreeNodeType, ByVal objDeviceData As Device.CDeviceData, ByVal objDeviceDataB02 As Device.CDeviceData, ByRef blnImportEnabled As Boolean, ByRef blnExportEnabled As Boolean)
            ' These locals start False and are filled only by the helper called in the branch that
            ' needs them. blnRtuaExport stays False unless a card or biometric file-import path
            ' exists.
            Dim blnImport As Boolean
            Dim blnExport As Boolean
            Dim blnLDAPImport As Boolean
            Dim blnRtuaExport As Boolean
            Dim blnFileAllExport As Boolean = False

            Call EnabledFileAllExport(frmDeviceView, objDeviceData, _
                                      objDeviceDataB02, blnFileAllExport)
            With frmDeviceView

                '======================================
                ' インポート
                Select Case objCurrentFunction

                    ' Password (track) nodes: file import follows the import flag from
                    ' EnabledTrackImport. LDAP, device and old-file import share blnLDAPImport,
                    ' which is also off while the form is in password track type. Card-file
                    ' imports and Rtua import are never offered here.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthAccountType
                        Call EnabledTrackImport(frmDeviceView, objDeviceData, _
                                                blnImport, blnExport, blnLDAPImport)
                        .mnuFileImportFromFile.Enabled = blnImport   ' ファイルから
                        .mnuFileImportFromICCardFile.Enabled = False
                        .mnuFileImportFromHidICCardFile.Enabled = False
                        .mnuFileImportFromICCardFileSerial.Enabled() = False
                        .mnuFileImportFromLDAP.Enabled = blnLDAPImport   ' LDAPサーバーから
                        .mnuFileImportFromDevice.Enabled = blnLDAPImport   ' 装置から
                        .mnuFileImportFromFileAll.Enabled = False
                        .mnuFileImportFromOldDeviceFile.Enabled = blnLDAPImport   ' 旧タイプファイルから

                        .mnuFileImportRtua.Enabled = False


                        ' Export from account nodes is limited to the track list, plus the
                        ' all-functions file when that is clean.
                        .mnuFileExportTrack.Enabled = blnExport  ' パスワード管理(Pasword)
                        .mnuFileExportRtua.Enabled = False
                        .mnuFileExportUser.Enabled = False
                        .mnuFileExportAddress.Enabled = False
                        .mnuFileExportAll.Enabled = blnFileAllExport


                    ' User nodes: file and LDAP import both follow the import flag from
                    ' EnabledUserImport. The three card-file entries each use their own check; the
                    ' serial-value entry additionally needs the matching card plugin to be
                    ' installed.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthUserType

                        Call EnabledUserImport(objDeviceData, blnImport, blnExport)
                        .mnuFileImportFromFile.Enabled = blnImport   ' ファイルから
                        .mnuFileImportFromLDAP.Enabled = blnImport   ' LDAPサーバーから
                        .mnuFileImportFromICCardFile.Enabled = EnabledICCardFileImportForMifareOrTypeA(objDeviceData)
                        .mnuFileImportFromICCardFileSerial.Enabled() = EnabledmnuFileImportFromICCardFile(objDeviceData, frmDeviceView)   ' ファイルから(シリアル値) 
                        .mnuFileImportFromHidICCardFile.Enabled = EnabledHidICCardFileImport(objDeviceData)   ' ファイルから

                        Dim user As Device.UserAuth.CUserInfo
                        Dim SendFlg As Boolean = False                  'データ項目：データはOK
                        Dim IncludeFlg As Boolean = False               'データあり項目：データともにOK
                        ' IncludeFlg becomes True if at least one user in the collection is
                        ' registered (IsEntry). An empty collection leaves it False.
                        For Each user In objDeviceData.Authentication.UserCollection
                            If user.IsEntry Then
                                IncludeFlg = True
                            End If
                        Next

                        'ICカードファイル、HIDICカードファイルがOKであればtrue
                        If EnabledICCardFileImport(objDeviceData) OrElse EnabledHidICCardFileImport(objDeviceData) Then
                            ' SendFlg needs IC-card or HID card-file import to be possible. Rtua
                            ' import then needs both flags; for example, one registered user with
                            ' card authentication off gives False.
                            SendFlg = True
                        End If
                        .mnuFileImportRtua.Enabled = (IncludeFlg AndAlso SendFlg)

                        ' Or is used instead of OrElse, so all three checks run even when the
                        ' first is True; the result is the same either way. Rtua export copies the
                        ' user-export flag only when some card or biometric import path exists;
                        ' otherwise it stays False.
                        If EnabledICCardFileImport(objDeviceData) Or _
                            EnabledHidICCardFileImport(objDeviceData) Or _
                            EnabledBiometricFileImport(objDeviceData) Then

                            blnRtuaExport = blnExport
                        End If

                        ' Device import, all-functions import and old-file import are not offered
                        ' for user nodes.
                        .mnuFileImportFromDevice.Enabled = False
                        .mnuFileImportFromFileAll.Enabled = False            ' 全機能と一括管理情報ファイルからインポート
                        .mnuFileImportFromOldDeviceFile.Enabled = False   ' 旧タイプファイルから

                        '-------------------------------------------------------------------
                        ' エクスポート
                        .mnuFileExportTrack.Enabled = False
                        .mnuFileExportRtua.Enabled = blnRtuaExport   ' リモートアシスタント認証情報
                        ' User export follows the user-list flag computed by EnabledUserImport, so
                        ' it is off when no users are counted or when the user collection has
                        ' edits or errors.
                        .mnuFileExportUser.Enabled = blnExport  ' ユーザー情報
                        .mnuFileExportAddress.Enabled = False
                        .mnuFileExportAll.Enabled = blnFileAllExport    ' 全機能と一括管理情報ファイル

                    ' The address root only offers import from the all-functions file, and only
                    ' the all-functions export.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AddressRootType
                        .mnuFileImportFromFile.Enabled = False   ' ファイルから
                        .mnuFileImportFromICCardFile.Enabled = False
                        .mnuFileImportFromICCardFileSerial.Enabled() = False
                        .mnuFileImportFromHidICCardFile.Enabled = False   ' ファイルから
                        .mnuFileImportFromLDAP.Enabled = False
                        .mnuFileImportFromDevice.Enabled = False
                        .mnuFileImportFromFileAll.Enabled = True    ' 全機能と一括管理情報ファイルから
                        .mnuFileImportFromOldDeviceFile.Enabled = False   ' 旧タイプ（２．３及び３．４）ファイルから

                        .mnuFileImportRtua.Enabled = False


                        .mnuFileExportTrack.Enabled = False
                        .mnuFileExportRtua.Enabled = False
                        .mnuFileExportUser.Enabled = False
                        .mnuFileExportAddress.Enabled = False
                        .mnuFileExportAll.Enabled = blnFileAllExport

                    ' Speed-dial nodes: file, LDAP, device and old-file import all follow one flag
                    ' from EnabledAbbrImport. All-functions import is always on. Address export
                    ' needs a non-empty AbbrCollection with no errors or unsaved edits.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AddressSpeedDialType

                        Call EnabledAbbrImport(objDeviceData, blnImport, blnExport)
                        .mnuFileImportFromFile.Enabled = blnImport   ' ファイルから
                        .mnuFileImportFromLDAP.Enabled = blnImport   ' LDAPサーバーから
                        .mnuFileImportFromICCardFile.Enabled = False
                        .mnuFileImportFromICCardFileSerial.Enabled() = False
                        .mnuFileImportFromHidICCardFile.Enabled = False   ' ファイルから
                        .mnuFileImportFromDevice.Enabled = blnImport   ' 装置から

                        .mnuFileImportFromFileAll.Enabled = True    ' 全機能と一括管理情報ファイルから
                        .mnuFileImportFromOldDeviceFile.Enabled = blnImport   ' 旧タイプ（２．３及び３．４）ファイルから

                        .mnuFileImportRtua.Enabled = False

                        .mnuFileExportTrack.Enabled = False
                        .mnuFileExportRtua.Enabled = False
                        .mnuFileExportUser.Enabled = False
                        .mnuFileExportAddress.Enabled = blnExport
                        .mnuFileExportAll.Enabled = blnFileAllExport

                    ' Group nodes are handled exactly like the address root: only all-functions
                    ' import, only all-functions export.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AddressGroupType
                        .mnuFileImportFromFile.Enabled = False   ' ファイルから
                        .mnuFileImportFromLDAP.Enabled = False
                        .mnuFileImportFromICCardFile.Enabled = False
                        .mnuFileImportFromICCardFileSerial.Enabled() = False
                        .mnuFileImportFromHidICCardFile.Enabled = False   ' ファイルから
                        .mnuFileImportFromDevice.Enabled = False
                        .mnuFileImportFromFileAll.Enabled = True    ' 全機能と一括管理情報ファイルから
                        .mnuFileImportFromOldDeviceFile.Enabled = False   ' 旧タイプ（２．３及び３．４）ファイルから

                        .mnuFileImportRtua.Enabled = False


                        .mnuFileExportTrack.Enabled = False
                        .mnuFileExportRtua.Enabled = False
                        .mnuFileExportUser.Enabled = False
                        .mnuFileExportAddress.Enabled = False
                        .mnuFileExportAll.Enabled = blnFileAllExport

                    ' Program nodes are likewise limited to all-functions import and export.
                    Case CCaldaLioTypes.FunctionTreeNodeType.AddressProgramType
                        .mnuFileImportFromFile.Enabled = False   ' ファイルから
                        .mnuFileImportFromLDAP.Enabled = False
                        .mnuFileImportFromICCardFile.Enabled = False
                        .mnuFileImportFromICCardFileSerial.Enabled() = False
                        .mnuFileImportFromHidICCardFile.Enabled = False   ' ファイルから
                        .mnuFileImportFromDevice.Enabled = False
                        .mnuFileImportFromFileAll.Enabled = True   ' 全機能と一括管理情報ファイルから
                        .mnuFileImportFromOldDeviceFile.Enabled = False   ' 旧タイプ（２．３及び３．４）ファイルから

                        .mnuFileImportRtua.Enabled = False


                        .mnuFileExportTrack.Enabled = False
                        .mnuFileExportRtua.Enabled = False
                        .mnuFileExportUser.Enabled = False
                        .mnuFileExportAddress.Enabled = False
                        .mnuFileExportAll.Enabled = blnFileAllExport

                    ' Nodes without an import path, including AuthRootType and every admin node,
                    ' get every import entry off. Only the all-functions export may remain on.
                    Case Else
                        .mnuFileImportFromFile.Enabled = False   ' ファイルから
                        .mnuFileImportFromLDAP.Enabled = False
                        .mnuFileImportFromICCardFile.Enabled = False
                        .mnuFileImportFromICCardFileSerial.Enabled() = False
                        .mnuFileImportFromHidICCardFile.Enabled = False   ' ファイルから
                        .mnuFileImportFromDevice.Enabled = False
                        .mnuFileImportFromFileAll.Enabled = False    ' インポート(全機能と一括管理情報ファイル)
                        .mnuFileImportFromOldDeviceFile.Enabled = False   ' インポート(旧タイプ（２．３及び３．４）ファイル)

                        .mnuFileImportRtua.Enabled = False

                        .mnuFileExportTrack.Enabled = False
                        .mnuFileExportRtua.Enabled = False
                        .mnuFileExportUser.Enabled = False
                        .mnuFileExportAddress.Enabled = False
                        .mnuFileExportAll.Enabled = blnFileAllExport   ' エクスポート(全機能と一括管理情報ファイル)
                End Select

                ' On Boolean values, Or and OrElse give the same result and differ only in whether
                ' later operands are evaluated. Each output is True when any child listed is
                ' enabled. These values then decide mnuFileImport and mnuFileExport in
                ' SetFileMenuEnabled.
                blnImportEnabled = (.mnuFileImportFromFile.Enabled Or _
                                   .mnuFileImportFromLDAP.Enabled Or _
                                   .mnuFileImportFromDevice.Enabled Or _
                                   .mnuFileImportFromICCardFile.Enabled OrElse _
                                   .mnuFileImportFromICCardFileSerial.Enabled OrElse _
                                   .mnuFileImportFromHidICCardFile.Enabled OrElse _
                                   .mnuFileImportFromOldDeviceFile.Enabled OrElse _
                                   .mnuFileImportRtua.Enabled OrElse _
                                   .mnuFileImportFromFileAll.Enabled)   ' インポートが可能であればtrue
                'エクスポートが可能であればtrue
                blnExportEnabled = (.mnuFileExportTrack.Enabled Or _
                                    .mnuFileExportUser.Enabled Or _
                                    .mnuFileExportAddress.Enabled Or _
                                    .mnuFileExportRtua.Enabled Or _
                                    .mnuFileExportAll.Enabled)
            End With

        End Sub

        ''' <summary>
        ''' Import is allowed when DataCount leaves Add above 0. Export is allowed when Number is
        ''' above 0 and the track collection has neither errors nor unsaved edits. If both counts
        ''' stay at 0, both flags end False.
        ''' </summary>
        Private Shared Sub EnabledTrackImport(ByVal frmDeviceView As FDeviceView, ByVal objDeviceData As Device.CDeviceData, ByRef blnImport As Boolean, ByRef blnExport As Boolean, ByRef blnLDAPImport As Boolean)
            Dim Number, Add, Delete, Edit As Integer

            ' Import
            Utility.CTrack.DataCount(objDeviceData.Authentication, Edit, Number, Add, Delete)
            If Add > 0 Then
                blnImport = True
            Else
                blnImport = False
            End If

            ' Export
            If Number > 0 Then
                blnExport = True
            Else
                blnExport = False
            End If

            ' Errors and edits are checked after the count, so either one vetoes export even when
            ' Number is, say, 5.
            If Utility.CTrack.IsError(objDeviceData.Authentication.TrackCollection) = True Then
                blnExport = False
            End If
            If Utility.CTrack.IsEdited(objDeviceData.Authentication.TrackCollection) = True Then
                blnExport = False
            End If

            ' LDAP-style import requires plain import and is also refused while the form's track
            ' type is password. For example, Add = 3 with IsTrackTypePassword True gives blnImport
            ' True but blnLDAPImport False.
            If blnImport = True Then
                blnLDAPImport = Not frmDeviceView.IsTrackTypePassword
            Else
                blnLDAPImport = False
            End If
        End Sub

        ''' <summary>
        ''' Works like EnabledTrackImport, but on the user collection. In Server authentication
        ''' mode, the import flag is then recomputed from the authentication server list instead of
        ''' from the Add count.
        ''' </summary>
        Private Shared Sub EnabledUserImport(ByVal objDeviceData As Device.CDeviceData, ByRef blnImport As Boolean, ByRef blnExport As Boolean)
            Dim Number, Add, Delete, Edit As Integer

            ' Import
            Utility.CUser.DataCount(objDeviceData.Authentication, Edit, Number, Add, Delete)
            If Add > 0 Then
                blnImport = True
            Else
                blnImport = False
            End If

            ' Export
            If Number > 0 Then
                blnExport = True
            Else
                blnExport = False
            End If

            If Utility.CUser.IsError(objDeviceData.Authentication.UserCollection) = True Then
                blnExport = False
            End If
            If Utility.CUser.IsEdited(objDeviceData.Authentication.UserCollection) = True Then
                blnExport = False
            End If

            ' In Server mode, import starts False and is turned on by any registered server entry
            ' that is neither edited nor in error. Any entry, registered or not, that is edited or
            ' in error sets ErrEditFlg, ends the loop and forces import off. For example, entries
            ' [registered and clean, unregistered but edited] give True after the first and False
            ' after the second.
            If IsAuthTypeServer(objDeviceData) = True Then
                blnImport = False
                Dim ErrEditFlg As Boolean = False
                ' The list is indexed from 0 to Count - 1. With Count = 0 the body never runs, so
                ' import stays False.
                For i As Integer = 0 To objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList.Count - 1
                    If objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList.Item(i).IsEntry = True Then
                        If objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList.Item(i).IsEdited = True _
                            OrElse objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList.Item(i).IsError = True Then
                            ErrEditFlg = True
                            Exit For
                        End If
                        If objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList.Item(i).IsEdited = False _
                            AndAlso objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList.Item(i).IsError = False Then
                            blnImport = True
                        End If
                    Else
                        If objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList.Item(i).IsError = True _
                            OrElse objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList.Item(i).IsEdited = True Then
                            ErrEditFlg = True
                            Exit For
                        End If
                    End If
                Next
                If ErrEditFlg = True Then
                    blnImport = False
                End If
            End If
        End Sub

        ''' <summary>
        ''' Compares the AuthType string with "Server". Other values, such as "MiddleServer", return
        ''' False.
        ''' </summary>
        Private Shared Function IsAuthTypeServer(ByVal objDeviceData As Device.CDeviceData) As Boolean
            If objDeviceData.Authentication.AuthSetting.AuthMode.AuthType = "Server" Then
                Return True
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Non-HID IC-card file import needs three things: the device is not HID, card
        ''' authentication is on, and OKDataCount reports at least one user. The result is assigned
        ''' to the function name rather than returned, which yields the same value.
        ''' </summary>
        Private Shared Function EnabledICCardFileImport(ByVal objDeviceData As Device.CDeviceData) As Boolean
            If objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsHid = True Then
                Return False
            End If
            Dim Number As Integer

            ' Number starts at 0, so if OKDataCount leaves it unchanged the function returns
            ' False.
            Utility.CUser.OKDataCount(objDeviceData.Authentication, Number)

            If objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsCardAuth = True Then
                If Number > 0 Then
                    EnabledICCardFileImport = True
                Else
                    EnabledICCardFileImport = False
                End If
            Else
                EnabledICCardFileImport = False
            End If
        End Function

        ''' <summary>
        ''' HID card-file import needs either the HID flag or the HID iClass flag, then the same
        ''' card-auth and user-count checks as EnabledICCardFileImport.
        ''' </summary>
        Private Shared Function EnabledHidICCardFileImport(ByVal objDeviceData As Device.CDeviceData) As Boolean
            If objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsHid = False AndAlso _
               objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsHidIClass = False Then
                Return False
            End If

            Dim Number As Integer

            Utility.CUser.OKDataCount(objDeviceData.Authentication, Number)

            If objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsCardAuth = True Then
                If Number > 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Biometric file import needs the biometric flag and at least one user counted by
        ''' OKDataCount. The card-authentication flag is not consulted here.
        ''' </summary>
        Private Shared Function EnabledBiometricFileImport(ByVal objDeviceData As Device.CDeviceData) As Boolean
            If objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsBiometric = False Then
                Return False
            End If

            Dim Number As Integer

            Utility.CUser.OKDataCount(objDeviceData.Authentication, Number)

            If objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsBiometric = True Then
                If Number > 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Gates import from a card file with serial values. Card authentication and at least one
        ''' counted user are required first. The configured AuthDataType then decides which card
        ''' plugin must be installed; PID and WorkPlaceID instead depend on the form's TypeA plugin
        ''' mode. A type without a case, or a plugin whose IsInstalled is False, falls through to
        ''' the final Return False.
        ''' </summary>
        Private Shared Function EnabledmnuFileImportFromICCardFile(ByVal objDeviceData As Device.CDeviceData, ByVal frmDeviceView As FDeviceView) As Boolean

            If objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsCardAuth = False Then
                Return False
            End If

            Dim Number As Integer
            Utility.CUser.OKDataCount(objDeviceData.Authentication, Number)
            ' A count of 0 returns False before any plugin object is created.
            If Number < 1 Then
                Return False
            End If

            Select Case objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.AuthDataType
                Case Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.ICCard 'ICカードMifareOnly.
                    ' ICカードプラグインがインストールされていない場合は処理を行わない
                    Dim ICCardPlugin As New CICCardPlugin
                    With ICCardPlugin
                        ' Finally runs even when Return True leaves the function, so the plugin
                        ' reference is cleared on both paths. The same pattern repeats in each
                        ' plugin branch below.
                        Try
                            If .IsInstalled() Then
                                Return True
                            End If
                        Finally
                            ICCardPlugin = Nothing
                        End Try
                    End With
                Case Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.PID, Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.WorkPlaceID
                    ' The form's TypeA mode flag is returned as is, so the answer for these two
                    ' types comes from the form, not from a plugin check.
                    Return frmDeviceView.IsTypeAPluginMode ' TypeA管理機能がある場合のみ使用可能
                Case Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.HID    'ICカードHidOnly.
                    ' HIDカードプラグインがインストールされていない場合は処理を行わない
                    Dim HIDCardPlugin As New CHIDCardPlugin
                    With HIDCardPlugin
                        Try
                            If .IsInstalled() Then
                                Return True
                            End If
                        Finally
                            HIDCardPlugin = Nothing
                        End Try
                    End With
                Case Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.FcfCampusCard ' 学生証のみ(FCFカード)
                    ' オプションがインストールされていない場合は処理を行わない
                    Dim FcfCampusCardPlugin As New CFcfCampusCardPlugin
                    With FcfCampusCardPlugin
                        Try
                            If .IsInstalled() Then
                                Return True
                            End If
                        Finally
                            FcfCampusCardPlugin = Nothing
                        End Try
                    End With
                Case Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.FcfGenericCard ' 汎用カード(FCFカード)
                    ' オプションがインストールされていない場合は処理を行わない
                    Dim FcfGenericCardPlugin As New CFcfGenericCardPlugin
                    With FcfGenericCardPlugin
                        Try
                            If .IsInstalled() Then
                                Return True
                            End If
                        Finally
                            FcfGenericCardPlugin = Nothing
                        End Try
                    End With
                Case Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.SsfcCard ' SSFCカード(QUICPAY)
                    ' オプションがインストールされていない場合は処理を行わない
                    Dim ssfcCardPlugin As New CSsfcCard
                    With ssfcCardPlugin
                        Try
                            If .IsInstalled() Then
                                Return True
                            End If
                        Finally
                            ssfcCardPlugin = Nothing
                        End Try
                    End With
                Case Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.FelicaPrivate ' Felica PrivateCard
                    ' オプションがインストールされていない場合は処理を行わない
                    Dim FelicaPrivateCardPlugin As New CFelicaPrivateCardPlugin
                    With FelicaPrivateCardPlugin
                        Try
                            If .IsInstalled() Then
                                Return True
                            End If
                        Finally
                            FelicaPrivateCardPlugin = Nothing
                        End Try
                    End With

                Case Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.HID_iClass 'ICカードHidOnly.
                    ' HID_iClassカードプラグインがインストールされていない場合は処理を行わない
                    Dim HIDiClassCardPlugin As New CHIDiClassCardPlugin
                    With HIDiClassCardPlugin
                        Try
                            If .IsInstalled() Then
                                Return True
                            End If
                        Finally
                            HIDiClassCardPlugin = Nothing
                        End Try
                    End With

                    ' Returning False here gives the same result as falling through to the Return
                    ' False at the end.
                    Return False

                Case Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.PullPrintShortID
                    ' MiFareShortIDカードプラグインがインストールされていない場合は処理を行わない
                    Dim mifarePidCardPlugin As New CMifarePidCardPlugin
                    With mifarePidCardPlugin
                        Try
                            If .IsInstalled Then
                                Return True
                            End If
                        Finally
                            mifarePidCardPlugin = Nothing
                        End Try
                    End With

                Case Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.Legic
                    ' Legicの場合

                    ' LEGIC-IDカードプラグインがインストールされていない場合は処理を行わない
                    Dim legicPidCardPlugin As New CLegicPidCardPlugin
                    With legicPidCardPlugin
                        Try
                            If .IsInstalled() Then
                                Return True
                            End If
                        Finally
                            legicPidCardPlugin = Nothing
                        End Try
                    End With
                Case Else
            End Select
            Return False
        End Function

        ''' <summary>
        ''' Same pattern for the AbbrCollection used by speed-dial nodes: import needs Add above 0,
        ''' and export needs Number above 0 with no errors or edits. DataCount here takes no Edit
        ''' count.
        ''' </summary>
        Private Shared Sub EnabledAbbrImport(ByVal objDeviceData As Device.CDeviceData, ByRef blnImport As Boolean, ByRef blnExport As Boolean)
            Dim Number, Add, Delete As Integer

            '' Import
            Utility.CAbbr.DataCount(objDeviceData.Address.AbbrCollection, Number, Add, Delete)
            If Add > 0 Then
                blnImport = True
            Else
                blnImport = False
            End If

            ' Export
            If Number > 0 Then
                blnExport = True
            Else
                blnExport = False
            End If
            If Utility.CAbbr.IsError(objDeviceData.Address.AbbrCollection) = True Then
                blnExport = False
            End If
            If Utility.CAbbr.IsEdited(objDeviceData.Address.AbbrCollection) = True Then
                blnExport = False
            End If
        End Sub

        ''' <summary>
        ''' The per-password entry is on only for account nodes, and the per-user entry only for
        ''' user nodes. The parent is enabled when either child is, so for every other node it is
        ''' off.
        ''' </summary>
        Private Shared Function SetLimitSettingEnabled(ByVal frmDeviceView As FDeviceView, ByVal objCurrentFunction As CCaldaLioTypes.FunctionTreeNodeType) As Boolean
            '上限設定
            With frmDeviceView
                Select Case objCurrentFunction
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthAccountType
                        .mnuSettingLimitTrack.Enabled = True   ' パスワードごと
                        .mnuSettingLimitUser.Enabled = False   ' ユーザーごと

                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthUserType
                        .mnuSettingLimitTrack.Enabled = False              ' パスワードごと
                        .mnuSettingLimitUser.Enabled = True               ' ユーザーごと

                    Case Else
                        .mnuSettingLimitTrack.Enabled = False              ' パスワードごと
                        .mnuSettingLimitUser.Enabled = False  ' ユーザーごと
                End Select
                Return (.mnuSettingLimitTrack.Enabled Or .mnuSettingLimitUser.Enabled)
            End With
        End Function

        ' カウンタクリア（クリア可能であればtrueを戻す。）
        Private Shared Function SetCounterClearEnabled(ByVal frmDeviceView As FDeviceView, ByVal objCurrentFunction As CCaldaLioTypes.FunctionTreeNodeType) As Boolean

            ' Counter clearing uses the same node-to-child mapping as SetLimitSettingEnabled:
            ' account nodes get the per-password entry, user nodes the per-user entry.
            With frmDeviceView
                Select Case objCurrentFunction
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthAccountType
                        .mnuClearCounterTrack.Enabled = True                 ' パスワードごと
                        .mnuClearCounterUser.Enabled = False                 ' ユーザーごと

                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthUserType
                        .mnuClearCounterTrack.Enabled = False                 ' パスワードごと
                        .mnuClearCounterUser.Enabled = True                  ' ユーザーごと

                    Case Else
                        .mnuClearCounterTrack.Enabled = False                 ' パスワードごと
                        .mnuClearCounterUser.Enabled = False                 ' ユーザーごと
                End Select
                Return (.mnuClearCounterTrack.Enabled Or .mnuClearCounterUser.Enabled)
            End With
        End Function

        ''' <summary>
        ''' Both entries need authentication data with no pending edits or errors. If the
        ''' address-book or admin function is loaded, that data must be clean too. Only the
        ''' authentication root node exposes the entries, and the MiddleServer auth type disables
        ''' both.
        ''' </summary>
        Private Shared Function SetAuthSettingEnabled(ByVal frmDeviceView As FDeviceView, ByVal objCurrentFunction As CCaldaLioTypes.FunctionTreeNodeType, ByVal objDeviceData As Device.CDeviceData) As Boolean

            Dim blnAuthModeEnabled As Boolean
            Dim blnAuthCounterDivision As Boolean
            Dim ti_Enabled As Boolean

            ' True only when none of these eight checks reports an edit or error; OrElse stops at
            ' the first check that does.
            ti_Enabled = Not (Utility.CAuthSetting.IsEdited(objDeviceData.Authentication.AuthSetting) OrElse _
                Utility.CAuthSetting.IsError(objDeviceData.Authentication.AuthSetting) OrElse _
                Utility.CTrack.IsEdited(objDeviceData.Authentication.TrackCollection) OrElse _
                Utility.CTrack.IsError(objDeviceData.Authentication.TrackCollection) OrElse _
                Utility.CUser.IsEdited(objDeviceData.Authentication.UserCollection) OrElse _
                Utility.CUser.IsError(objDeviceData.Authentication.UserCollection) OrElse _
                Utility.CAuthSetting.IsEditedServerSetting(objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting) OrElse _
                Utility.CAuthSetting.IsErrorServerSetting(objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting))

            ' 認証モード, 認証・集計区分切り替え
            blnAuthModeEnabled = ti_Enabled

            ' アドレス帳情報を調査
            If frmDeviceView.TargetDeviceManagementInfo.IsLoadFunction(CEnumDefine.EFunction.AddressBook) = True Then
                ' Applies only when the address-book function was loaded. A False from the
                ' previous step stays False; otherwise, any address-collection error or edit turns
                ' it False. When the function is not loaded, the previous value passes through
                ' unchanged.
                If blnAuthModeEnabled = False OrElse _
                       Utility.CAbbr.IsError(objDeviceData.Address.AbbrCollection) OrElse _
                       Utility.CAbbr.IsEdited(objDeviceData.Address.AbbrCollection) OrElse _
                       Utility.CGroupAbbr.IsError(objDeviceData.Address.GroupAbbrCollection) OrElse _
                       Utility.CGroupAbbr.IsEdited(objDeviceData.Address.GroupAbbrCollection) OrElse _
                        Utility.CProgramKey.IsEdited(objDeviceData.Address.ProgramKeyCollection) OrElse _
                        Utility.CProgramKey.IsError(objDeviceData.Address.ProgramKeyCollection) Then
                    blnAuthModeEnabled = False
                Else
                    blnAuthModeEnabled = True
                End If
            End If

            ' 管理者情報を調査
            If frmDeviceView.TargetDeviceManagementInfo.IsLoadFunction(CEnumDefine.EFunction.Admin) = True Then
                ' The admin check follows the same rule, using the form's IsAdminModorErr flag in
                ' place of collection checks.
                If blnAuthModeEnabled = False OrElse _
                        frmDeviceView.IsAdminModorErr = True Then
                    blnAuthModeEnabled = False
                Else
                    blnAuthModeEnabled = True
                End If
            End If

            ' カウンター区分切り替え
            If blnAuthModeEnabled = True AndAlso _
                    Utility.CAuthSetting.IsUserAuthAndTrack(objDeviceData.Authentication.AuthSetting) = True Then
                ' Counter division needs auth-mode change to be allowed and IsUserAuthAndTrack to
                ' hold. For example, clean data with that check False leaves only the mode change
                ' available.
                blnAuthCounterDivision = True
            Else
                blnAuthCounterDivision = False
            End If

            ' The MiddleServer check runs last, so it overrides every earlier result for both
            ' entries.
            If objDeviceData.Authentication.AuthSetting.AuthMode.AuthType = "MiddleServer" Then
                blnAuthModeEnabled = False
                blnAuthCounterDivision = False
            End If

            With frmDeviceView

                ' Only the authentication root node shows the computed values. Account, user and
                ' all other nodes get both entries off.
                Select Case objCurrentFunction
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthRootType
                        .mnuAuthModeChange.Enabled = blnAuthModeEnabled                     ' 認証モード変更
                        .mnuAuthCounterDivisionChange.Enabled = blnAuthCounterDivision     ' カウント区分変更
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthAccountType
                        .mnuAuthModeChange.Enabled = False                     ' 認証モード変更
                        .mnuAuthCounterDivisionChange.Enabled = False     ' カウント区分変更
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthUserType
                        .mnuAuthModeChange.Enabled = False                     ' 認証モード変更
                        .mnuAuthCounterDivisionChange.Enabled = False     ' カウント区分変更
                    Case Else
                        .mnuAuthModeChange.Enabled = False                     ' 認証モード変更
                        .mnuAuthCounterDivisionChange.Enabled = False     ' カウント区分変更
                End Select

                ' Returns True when at least one of the two entries is enabled.
                If .mnuAuthModeChange.Enabled = False AndAlso _
                    .mnuAuthCounterDivisionChange.Enabled = False Then
                    Return False
                Else
                    Return True
                End If
            End With
        End Function

        ''' <summary>
        ''' Address-book clearing is available on every address node type and on no other node. The
        ''' return value mirrors the entry.
        ''' </summary>
        Private Shared Function SetAbbrSettingEnabled(ByVal frmDeviceView As FDeviceView, ByVal objCurrentFunction As CCaldaLioTypes.FunctionTreeNodeType) As Boolean
            With frmDeviceView
                Select Case objCurrentFunction
                    Case CCaldaLioTypes.FunctionTreeNodeType.AddressRootType, _
                        CCaldaLioTypes.FunctionTreeNodeType.AddressSpeedDialType, _
                        CCaldaLioTypes.FunctionTreeNodeType.AddressGroupType, _
                        CCaldaLioTypes.FunctionTreeNodeType.AddressProgramType, _
                        CCaldaLioTypes.FunctionTreeNodeType.AddressPageName, _
                        CCaldaLioTypes.FunctionTreeNodeType.AddressTitleType, _
                        CCaldaLioTypes.FunctionTreeNodeType.AddressTextType, _
                        CCaldaLioTypes.FunctionTreeNodeType.AddressPrefixSuffixType
                        .mnuAddressSettingClear.Enabled = True               ' アドレス帳情報クリア
                    Case Else
                        .mnuAddressSettingClear.Enabled = False              ' アドレス帳情報クリア
                End Select
                Return .mnuAddressSettingClear.Enabled
            End With
        End Function

        ''' <summary>
        ''' Starts True, and any error or unsaved edit in address, track, user, authentication, scan
        ''' prefix/suffix or subject/content data turns it False. Every check runs even after an
        ''' earlier one has failed, because each is a separate If. The result reaches the caller
        ''' only through the ByRef output.
        ''' </summary>
        Private Shared Sub EnabledFileAllExport(ByVal frmDeviceView As FDeviceView, ByVal objDeviceData As Device.CDeviceData, ByVal objDeviceDataB02 As Device.CDeviceData, ByRef blnExport As Boolean)
            Dim blnExportEnabled As Boolean

            blnExportEnabled = True
            If Utility.CAbbr.IsError(objDeviceData.Address.AbbrCollection) = True Then
                blnExportEnabled = False
            End If
            If Utility.CAbbr.IsEdited(objDeviceData.Address.AbbrCollection) = True Then
                blnExportEnabled = False
            End If
            If Utility.CGroupAbbr.IsError(objDeviceData.Address.GroupAbbrCollection) = True Then
                blnExportEnabled = False
            End If
            If Utility.CGroupAbbr.IsEdited(objDeviceData.Address.GroupAbbrCollection) = True Then
                blnExportEnabled = False
            End If
            If Utility.CProgramKey.IsError(objDeviceData.Address.ProgramKeyCollection) = True Then
                blnExportEnabled = False
            End If
            If Utility.CProgramKey.IsEdited(objDeviceData.Address.ProgramKeyCollection) = True Then
                blnExportEnabled = False
            End If

            If Utility.CTrack.IsError(objDeviceData.Authentication.TrackCollection) = True Then
                blnExportEnabled = False
            End If
            If Utility.CTrack.IsEdited(objDeviceData.Authentication.TrackCollection) = True Then
                blnExportEnabled = False
            End If

            If Utility.CUser.IsError(objDeviceData.Authentication.UserCollection) = True Then
                blnExportEnabled = False
            End If
            If Utility.CUser.IsEdited(objDeviceData.Authentication.UserCollection) = True Then
                blnExportEnabled = False
            End If

            If Utility.CAuthServerSetting.IsError(objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting) = True Then
                blnExportEnabled = False
            End If
            If Utility.CAuthServerSetting.IsEdited(objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting) = True Then
                blnExportEnabled = False
            End If
            If Utility.CAuthSetting.IsError(objDeviceData.Authentication.AuthSetting) = True Then
                blnExportEnabled = False
            End If
            If Utility.CAuthSetting.IsEdited(objDeviceData.Authentication.AuthSetting) = True Then
                blnExportEnabled = False
            End If

            If Utility.CPrefixSuffix.IsPrefixError(objDeviceData.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList) = True Then
                blnExportEnabled = False
            End If
            If Utility.CPrefixSuffix.IsPrefixEdited(objDeviceData.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList) = True Then
                blnExportEnabled = False
            End If
            If Utility.CPrefixSuffix.IsSuffixError(objDeviceData.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList) = True Then
                blnExportEnabled = False
            End If
            If Utility.CPrefixSuffix.IsSuffixEdited(objDeviceData.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList) = True Then
                blnExportEnabled = False
            End If


            If Utility.CSubjectContent.IsContentError(objDeviceData.DeviceAdminSetting.PermanentSetting.Scan.ContentSettingList) = True Then
                blnExportEnabled = False
            End If
            ' Content and subject edits are found by comparing the permanent settings of
            ' objDeviceData with those of objDeviceDataB02, so objDeviceDataB02 is dereferenced
            ' here.
            If Utility.CSubjectContent.IsContentEdited(objDeviceData.DeviceAdminSetting.PermanentSetting, objDeviceDataB02.DeviceAdminSetting.PermanentSetting) = True Then
                blnExportEnabled = False
            End If
            If Utility.CSubjectContent.IsSubjectError(objDeviceData.DeviceAdminSetting.PermanentSetting.Scan.SubjectSettingList) = True Then
                blnExportEnabled = False
            End If
            If Utility.CSubjectContent.IsSubjectEdited(objDeviceData.DeviceAdminSetting.PermanentSetting, objDeviceDataB02.DeviceAdminSetting.PermanentSetting) = True Then
                blnExportEnabled = False
            End If

            ' Both the admin-customization and address-book functions must have been loaded.
            ' Missing either one disables export even when all data is clean.
            With frmDeviceView.TargetDeviceManagementInfo
                If Not .IsLoadFunction(CEnumDefine.EFunction.AdminCustomization) OrElse Not .IsLoadFunction(CEnumDefine.EFunction.AddressBook) Then
                    blnExportEnabled = False
                End If
            End With

            ' The ByRef output is assigned once, after every check has run.
            blnExport = blnExportEnabled

        End Sub

        ''' <summary>
        ''' Uses the same clean-data rules as SetAuthSettingEnabled: no authentication edits or
        ''' errors, clean address data if loaded, no admin modification or error if loaded, and not
        ''' MiddleServer. The computed value is applied on four authentication node types.
        ''' </summary>
        Private Shared Function SetAuthRestoreEnabled(ByVal frmDeviceView As FDeviceView, ByVal objCurrentFunction As CCaldaLioTypes.FunctionTreeNodeType, ByVal objDeviceData As Device.CDeviceData) As Boolean
            Dim blnAuthRestoreEnabled As Boolean
            Dim ti_Enabled As Boolean

            ' Same eight checks as in SetAuthSettingEnabled; any one reporting an edit or error
            ' makes this False.
            ti_Enabled = Not (Utility.CAuthSetting.IsEdited(objDeviceData.Authentication.AuthSetting) OrElse _
                Utility.CAuthSetting.IsError(objDeviceData.Authentication.AuthSetting) OrElse _
                Utility.CTrack.IsEdited(objDeviceData.Authentication.TrackCollection) OrElse _
                Utility.CTrack.IsError(objDeviceData.Authentication.TrackCollection) OrElse _
                Utility.CUser.IsEdited(objDeviceData.Authentication.UserCollection) OrElse _
                Utility.CUser.IsError(objDeviceData.Authentication.UserCollection) OrElse _
                Utility.CAuthSetting.IsEditedServerSetting(objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting) OrElse _
                Utility.CAuthSetting.IsErrorServerSetting(objDeviceData.Authentication.AuthSetting.AuthMode.ServerSetting))

            ' 認証情報復元
            blnAuthRestoreEnabled = ti_Enabled

            ' アドレス帳情報を調査
            If frmDeviceView.TargetDeviceManagementInfo.IsLoadFunction(CEnumDefine.EFunction.AddressBook) = True Then
                If blnAuthRestoreEnabled = False OrElse _
                        Utility.CAbbr.IsError(objDeviceData.Address.AbbrCollection) OrElse _
                        Utility.CAbbr.IsEdited(objDeviceData.Address.AbbrCollection) OrElse _
                        Utility.CGroupAbbr.IsError(objDeviceData.Address.GroupAbbrCollection) OrElse _
                        Utility.CGroupAbbr.IsEdited(objDeviceData.Address.GroupAbbrCollection) OrElse _
                        Utility.CProgramKey.IsEdited(objDeviceData.Address.ProgramKeyCollection) OrElse _
                        Utility.CProgramKey.IsError(objDeviceData.Address.ProgramKeyCollection) Then
                    blnAuthRestoreEnabled = False
                Else
                    blnAuthRestoreEnabled = True
                End If
            End If

            ' 管理者情報を調査
            If frmDeviceView.TargetDeviceManagementInfo.IsLoadFunction(CEnumDefine.EFunction.Admin) = True Then
                If blnAuthRestoreEnabled = False OrElse _
                        frmDeviceView.IsAdminModorErr = True Then
                    blnAuthRestoreEnabled = False
                Else
                    blnAuthRestoreEnabled = True
                End If
            End If

            ' Placed last, so MiddleServer mode turns restore off whatever the earlier checks
            ' found.
            If objDeviceData.Authentication.AuthSetting.AuthMode.AuthType = "MiddleServer" Then
                blnAuthRestoreEnabled = False
            End If

            With frmDeviceView
                ' Unlike the auth-mode entries, restore is shown on the root, account, user and
                ' server-mode nodes. SetFileMenuEnabled uses the return value to write the final
                ' state of this entry.
                Select Case objCurrentFunction
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthRootType
                        .mnuAuthRestore.Enabled = blnAuthRestoreEnabled
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthAccountType
                        .mnuAuthRestore.Enabled = blnAuthRestoreEnabled
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthUserType
                        .mnuAuthRestore.Enabled = blnAuthRestoreEnabled
                    Case CCaldaLioTypes.FunctionTreeNodeType.AuthModeServerType
                        .mnuAuthRestore.Enabled = blnAuthRestoreEnabled
                    Case Else
                        .mnuAuthRestore.Enabled = False                     ' 認証情報復元
                End Select

                Return .mnuAuthRestore.Enabled
            End With
        End Function

        ' ユーザーのインポート（IDm付き）が可能ならtrueを戻す。
        Private Shared Function EnabledICCardFileImportForMifareOrTypeA(ByVal objDeviceData As Device.CDeviceData) As Boolean

            ' HID devices are excluded first. After that, at least one Mifare or Felica flag, from
            ' either AuthDeviceSetting or CardAuthSetting, must be set.
            If objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsHid = True Then
                Return False
            End If

            If objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsMifare = False AndAlso _
               objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsFelica = False AndAlso _
               objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.CardAuthSetting.IsMifare2 = False AndAlso _
               objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.CardAuthSetting.IsFelica2 = False Then
                Return False
            End If

            Dim Number As Integer

            ' After the reader-type checks, the usual card-auth and user-count rule applies. For
            ' example, Mifare on and card auth on with an OKDataCount of 0 gives False.
            Utility.CUser.OKDataCount(objDeviceData.Authentication, Number)

            If objDeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsCardAuth = True Then
                If Number > 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        End Function

    End Class
End Namespace
