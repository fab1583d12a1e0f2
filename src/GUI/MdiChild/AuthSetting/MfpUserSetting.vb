' Shows a device's user-authentication entries in a list and lets the user add, edit (one or
' many), delete, copy, paste, clear counters, set counter limits and read IC card IDs for them.
' The working data is m_DeviceInfo.DeviceData.Authentication.UserCollection, and the same
' collection under DeviceDataB02 is the baseline that decides whether an entry is Added, Edited or
' Original. Each list row's Tag holds its entry's index in the working collection, and GetObject,
' GetObjectIndex and SelectedObject translate between rows and entries through it. After a change,
' handlers recount entries with GetDataCount, refresh rows with DispListView or UpDateListView,
' recompute menu and button states with SetButtonsEnabled, and call UpdateTree. DispListView
' assigns the tags, so it must run before anything reads a row's entry.
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility
Imports CEnumDefine = DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting

Namespace GUI.MdiChild.AuthSetting
''' <summary>
''' The base view supplies m_DeviceInfo, m_ParameterInfo and m_DeviceManagementInfo. The public
''' Overrides members (DispListView, SetButtonsEnabled, ClearCounterProcess,
''' CounterLimitSettingProcess, PasteProcess, CopyProcess, CardIdSerialRead) are the entry points
''' reachable from outside this view. The private handlers reach the same logic from this view's own
''' buttons and context menu.
''' </summary>
Public Class MfpUserSetting
    Inherits AbstractMfpView

    ''' <summary>
    ''' Created in myInit with the title from m_ParameterInfo. Every error and yes/no prompt in this
    ''' view goes through it.
    ''' </summary>
    Private myMessageBox As Library.CMessageBox
    ''' <summary>
    ''' Unit suffix for the count label: a space followed by the label's designer text. It is
    ''' captured in myInit before DispEntryCount first overwrites that text, so the original wording
    ''' survives every later recount.
    ''' </summary>
    Private myItemUnit As String
    ''' <summary>
    ''' Separator placed between the entry count and the limit in the count label: a space, a slash
    ''' and another space.
    ''' </summary>
    Private mySpltUnit As String
    ''' <summary>
    ''' Free-slot count written by Utility.CUser.DataCount in GetDataCount. IsDataFull returns True
    ''' only while it is nonzero, so it decides whether Add and Paste can be enabled.
    ''' </summary>
    Private myEmptyCount As Integer
    ''' <summary>
    ''' Entry count from the same DataCount call. It is shown as the first number of the count
    ''' label.
    ''' </summary>
    Private myEntryCount As Integer
    ''' <summary>
    ''' A single instance is reused by both ClearCounterProcess and CounterLimitSettingProcess. Its
    ''' Target, selection count and limit counts are overwritten each time before a dialog opens, so
    ''' nothing carries over between runs.
    ''' </summary>
    Private myResultCounterLimitSetting As GUI.Setting.Authentication.CResultCounterLimitSetting
#Region "New"
    ''' <summary>
    ''' Hands the management, device and parameter objects to the base view before building the
    ''' controls.
    ''' </summary>
    Public Sub New(ByVal _DeviceManagementInfo As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
        ByVal _DeviceInfo As DataObjectV422.CDevice, _
        ByVal _ParameterInfo As CParameterInfo)
        MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Must follow InitializeComponent, because myInit reads lblUserItemCount.Text, styles
        ' lstUser and sets btnICCard's caption, and all of these controls exist only after the
        ' designer code has run.
        myInit()
    End Sub
#End Region

#Region "Init"

    ''' <summary>
    ''' Builds the message box and the counter-settings holder, applies the shared control and list
    ''' styling, and captures the count-label unit. It wires the list's mouse, key and double-click
    ''' events with AddHandler rather than through Handles clauses.
    ''' </summary>
    Private Sub myInit()
        myMessageBox = New Library.CMessageBox(m_ParameterInfo.MessageBoxTitle)
        myResultCounterLimitSetting = New GUI.Setting.Authentication.CResultCounterLimitSetting
        Library.CFormUtility.SetControlStyle(Me, ToolTip1)
        Library.CFormUtility.SetResourceContext(Me, EditContextMenuUser)
        InitListView()
        '表示単位文字列を設定
        myItemUnit = Space(1) & lblUserItemCount.Text
        ' DispEntryCount joins these as entry, separator, limit, unit. For example, 5 entries with
        ' a limit of 20 give "5 / 20" followed by a space and the label's original text.
        mySpltUnit = Space(1) & "/" & Space(1)
        ' MouseUp and KeyUp both re-run SetButtonsEnabled, so menu and button states follow every
        ' selection change made with the mouse or keyboard.
        AddHandler lstUser.MouseUp, AddressOf lstUser_MouseUp
        AddHandler lstUser.KeyUp, AddressOf lstUser_KeyUp
        AddHandler lstUser.DoubleClick, AddressOf lstUser_DoubleClick
        ' Sets the caption in code, which replaces whatever text the designer gave the button.
        btnICCard.Text = "ICカード情報連続読込み"
    End Sub

    ''' <summary>
    ''' Applies list styling with the edit context menu and the icon list, then builds the columns
    ''' from m_ParameterInfo.UserListColumn. DispListView and DispListViewItem fill sub items by
    ''' walking the same column collection, so they rely on this layout.
    ''' </summary>
    Private Sub InitListView()
        Library.CFormUtility.SetListViewStyle(lstUser, EditContextMenuUser, ctlIconList.Items, True)
        CUser.ResetListColumns(m_ParameterInfo.UserListColumn, lstUser)
    End Sub

#End Region
#Region "ListView表示処理"
    ''' <summary>
    ''' Always returns True, so every entry in the collection gets a row. This keeps each row's
    ''' position and Tag equal to the entry's index in the collection.
    ''' </summary>
    Private Function IsView(ByVal objUserInfo As CUserInfo) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Converts one entry into the display text for a column's ItemNo. Flags, limits and counters
    ''' are turned into text by the formatting helpers on m_ParameterInfo. Item numbers outside 0 to
    ''' 23 yield an empty string, so an unknown column shows blank cells instead of failing.
    ''' </summary>
    Private Function GetItemData(ByVal objUserInfo As CUserInfo, ByVal intItemNo As Integer) As String
        With objUserInfo
            Select Case intItemNo
                Case 0  '編集状態
                    Return m_ParameterInfo.GetStatusMessage(.EditFlag)
                Case 1   'ユーザID
                    ' Device authentication shows only the user name. Otherwise a non-empty server
                    ' name is appended, so user "u1" on server "s1" shows "u1 - s1", and a user
                    ' with an empty server name shows just "u1".
                    If Me.IsAuthTypeDevice() Then
                        Return .AuthUserSetting.UserName
                    Else
                        If .AuthUserSetting.ServerName <> "" Then
                            Return .AuthUserSetting.UserName & " - " & .AuthUserSetting.ServerName
                        Else
                            Return .AuthUserSetting.UserName
                        End If
                    End If
                Case 2    'メールアドレス
                    Return .AuthUserSetting.Address
                Case 3 'プリント機能利用可別
                    Return m_ParameterInfo.GetUserPrintEnabled(.AuthUserSetting)
                Case 4    'カラープリント
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.ColorPrint.IsPrint)
                Case 5    'モノクロプリント
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.BwPrint.IsPrint)
                Case 6 'コピー
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.FunctionLimit.IsEnableCopy)
                Case 7 'スキャン
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.FunctionLimit.IsEnableScan)
                Case 8 'ファクス送信
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.FunctionLimit.IsEnableFaxSend)
                Case 9 'ボックス機能
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.FunctionLimit.IsEnableBox)
                Case 10 'プリント
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.FunctionLimit.IsEnablePrint)
                Case 11 'プリント実行
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.FunctionLimit.IsEnablePrintSend)
                Case 12 'カラー送信
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.ColorSend.IsSend)
                Case 13 'トータルのプリント回数制限
                    ' The total limit cell combines the limit switch, the limit value and the
                    ' current total counter into one text.
                    Return m_ParameterInfo.GetCounterLimit(.AuthUserSetting.TotalPrint.IsLimitOn, .AuthUserSetting.TotalPrint.Limit, .AuthCounter.TotalCounter)
                Case 14 'カラープリントの回数制限
                    ' The colour and monochrome counters are read with the device's UserAndTrack
                    ' setting as an argument, so the counter shown in these columns depends on
                    ' that setting.
                    Return m_ParameterInfo.GetCounterLimit(.AuthUserSetting.ColorPrint.IsLimitOn, .AuthUserSetting.ColorPrint.Limit, .AuthCounter.ColorCounter(m_DeviceInfo.DeviceData.Authentication.AuthSetting.UserAndTrack))
                Case 15 'モノクロプリントの回数制限
                    Return m_ParameterInfo.GetCounterLimit(.AuthUserSetting.BwPrint.IsLimitOn, .AuthUserSetting.BwPrint.Limit, .AuthCounter.BwCounter(m_DeviceInfo.DeviceData.Authentication.AuthSetting.UserAndTrack))
                Case 16 'ボックス保存数
                    Return m_ParameterInfo.GetBoxLimit(.AuthUserSetting.BoxNumberLimit.IsLimitOn, .AuthUserSetting.BoxNumberLimit.Limit)
                Case 17 'USBメモリスキャン
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.FunctionLimit.IsEnableScanToUsb)
                Case 18 '宛先手入力
                    Return m_ParameterInfo.GetAddressManualInputFunctionEnabled(.AuthUserSetting.FunctionLimit.EnableAddressManualInput)
                Case 19 '認証抑制
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.FunctionLimit.IsEnableAuthDevice)
                Case 20 'モバイル印刷
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.FunctionLimit.IsEnableMobilePrint)
                Case 21 'WEBブラウザー
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.FunctionLimit.IsEnableWebBrowser)
                Case 22 'ドライブ読込（USB）
                    Return m_ParameterInfo.GetFunctionEnabled(.AuthUserSetting.FunctionLimit.IsEnableUsbRead)
                Case 23    'アカウント停止設定
                    ' Only the exact string "On" takes the first branch. Any other value,
                    ' including an empty string, is formatted through AccountNonStop.
                    If .AuthUserSetting.AccountStop = "On" Then
                        Return m_ParameterInfo(.AuthUserSetting.AccountStop)
                    Else
                        Return m_ParameterInfo.AccountNonStop(.AuthUserSetting.AccountStop)
                    End If
                Case Else
                    Return ""
            End Select
        End With
    End Function

    ''' <summary>
    ''' Rebuilds every row from the collection. It clears the selection and the items and removes
    ''' any sorter, so rows are appended in collection order, which the Tag-to-index mapping depends
    ''' on.
    ''' </summary>
    Public Overrides Sub DispListView()
        Dim intItemNo As Integer
        Dim objListViewItem As ListViewItem
        Dim i As Integer
        Me.Cursor = Cursors.WaitCursor
        With lstUser
            .BeginUpdate()
            .SelectedIndices.Clear()
            .Items.Clear()
            .ListViewItemSorter = Nothing

            ' Walks the working collection in order. Because IsView always returns True, every
            ' entry gets exactly one row here.
            For Each objUserInfo As CUserInfo In m_DeviceInfo.DeviceData.Authentication.UserCollection
                If Me.IsView(objUserInfo) = True Then
                    ' The row's main text always comes from item 0 (the edit state). The sub-item
                    ' loop below starts at column 1, so UserListColumn(0) is treated as that first
                    ' column whatever its ItemNo or visibility.
                    objListViewItem = .Items.Add(Me.GetItemData(objUserInfo, 0), GUI.Setting.Authentication.UserControl.UCtlIconListAuth.GetImageIndex(objUserInfo))
                    With objListViewItem
                        ' Adds a sub item only for visible columns, so the sub-item positions
                        ' count visible columns only. DispListViewItem rebuilds the same positions
                        ' with the same rule.
                        For i = 1 To m_ParameterInfo.UserListColumn.Count - 1
                            If m_ParameterInfo.UserListColumn(i).ColumnVisible Then
                                .SubItems.Add(Me.GetItemData(objUserInfo, m_ParameterInfo.UserListColumn(i).ItemNo))
                            End If
                        Next
                        ' The running count of rows becomes the Tag. Since every entry is shown,
                        ' it equals the entry's index in UserCollection, and GetObjectIndex
                        ' converts it back.
                        .Tag = intItemNo

                    End With
                    intItemNo = intItemNo + 1
                End If
            Next
            .EndUpdate()
            ' The selection was cleared above, so whenever rows exist the first row ends up
            ' selected. Callers that want a different selection, such as btnAdd_AcsD_Click and
            ' PasteProcess, clear it again afterwards.
            If .Items.Count > 0 Then
                If .SelectedItems.Count = 0 Then
                    .Items(0).Selected = True
                End If
            End If
        End With
        ' SetButtonsEnabled runs before GetDataCount here, so the Add and Paste checks use
        ' myEmptyCount from the count made before this call. MfpUserSetting_Load counts first for
        ' that reason.
        Me.SetButtonsEnabled()
        Me.GetDataCount()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rewrites the text and icon of existing rows without adding or removing any. It suits edits
    ''' that leave the number of entries unchanged, and the delete path once tags have been
    ''' renumbered.
    ''' </summary>
    Private Sub UpDateListView()
        For Each obLsv As ListViewItem In Me.lstUser.Items
            DispListViewItem(obLsv)
        Next
    End Sub
    ''' <summary>
    ''' Finds the row's entry through its Tag, then resets the icon and each cell. myIndex counts
    ''' only visible columns, so the row must already have the sub items that DispListView created
    ''' for the current column settings.
    ''' </summary>
    Private Sub DispListViewItem(ByVal objListViewItem As ListViewItem)
        Dim i As Integer
        Dim myIndex As Integer
        Dim item As CUserInfo = Me.GetObject(Me.GetObjectIndex(objListViewItem))
        With objListViewItem
            .ImageIndex = GUI.Setting.Authentication.UserControl.UCtlIconListAuth.GetImageIndex(item)
            With .SubItems
                myIndex = 0
                .Item(myIndex).Text = Me.GetItemData(item, 0)
                For i = 1 To m_ParameterInfo.UserListColumn.Count - 1
                    If m_ParameterInfo.UserListColumn(i).ColumnVisible Then
                        myIndex = myIndex + 1
                        .Item(myIndex).Text = Me.GetItemData(item, m_ParameterInfo.UserListColumn(i).ItemNo)
                    End If
                Next
            End With
        End With
    End Sub
#End Region

    Private Sub MfpUserSetting_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
    End Sub

    ''' <summary>
    ''' Counts first, so the label, myEmptyCount and myEntryCount are set before DispListView
    ''' computes button states for the first display.
    ''' </summary>
    Private Sub MfpUserSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.GetDataCount()
        Me.DispListView()
    End Sub

#Region "Controlイベント"
#Region "fol起動  "
    ''' <summary>
    ''' On OK the new column collection replaces the old one, and the columns and their widths are
    ''' rebuilt. All rows are then redrawn with DispListView rather than UpDateListView, because the
    ''' number of sub items per row changes. Exceptions raised inside are caught and dropped, and
    ''' Using still disposes the form.
    ''' </summary>
    Private Sub btnListColumnSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListColumnSetting_AcsD.Click
        '「表示項目設定」ボタン

        '表示項目設定フォームを表示し、項目を設定する
        Using objForm As New GUI.Common.FListColumnSetting(m_ParameterInfo.UserListColumn, _
            m_ParameterInfo.HelpFolderPath)
            Try
                With objForm
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        m_ParameterInfo.UserListColumn = .ListColumnCollection
                        CUser.ResetListColumns(m_ParameterInfo.UserListColumn, lstUser)
                        CParameterInfo.ChangeListViewSize(m_ParameterInfo.UserListColumn, lstUser)
                        '確定の場合には再表示
                        Me.DispListView()
                        m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
                    End If
                End With
            Catch ex As Exception
            End Try
        End Using
    End Sub

#End Region

#Region "追加処理"

    ''' <summary>
    ''' Gets a starting user from a template, either the default template when auto-apply is set or
    ''' one picked from the template list. Cancelling the list leaves objNewAddItem Nothing, and
    ''' nothing further happens. An OK from the edit dialog appends the user as Added and rebuilds
    ''' the list.
    ''' </summary>
    Private Sub btnAdd_AcsD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd_AcsD.Click
        Dim f As GUI.Setting.Authentication.User.Template.FList
        Dim objTemplate As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template.CTemplate = Me.m_ParameterInfo.FDeviceView.GetTemplate()
        Dim objNewAddItem As CUserInfo = Nothing

        If objTemplate.UserTemplateAutoApply Then 'テンプレート自動適用
            objNewAddItem = DataConvertV422.UnityToUnity.V20toV422.UserAuth.CUser.ConvertItem(objTemplate.UserTemplateList(objTemplate.UserTemplateList.DefaultIndex).Template, Nothing)
        Else 'テンプレート一覧表示
            f = New GUI.Setting.Authentication.User.Template.FList(m_ParameterInfo, m_DeviceInfo, True)
            With f
                If .ShowDialog() = DialogResult.OK Then
                    objNewAddItem = DataConvertV422.UnityToUnity.V20toV422.UserAuth.CUser.ConvertItem(.SelectedTemplate.Template, Nothing)
                End If
                .Dispose()
            End With
            f = Nothing
        End If

        ' Nothing here means no template was chosen, so the edit dialog is skipped and only the
        ' focus change at the end runs.
        If Not objNewAddItem Is Nothing Then
            'エラー対応
            CUser.InitReferGroupList(objNewAddItem)
            '追加
            Dim objFEdit As New GUI.Setting.Authentication.User.FEdit(m_ParameterInfo, m_DeviceInfo, True)
            ' The display flag stays off while the dialog edits the user and is switched on only
            ' when the user is accepted. The dialog gets two separate copies, so its edits do not
            ' change the baseline it compares against.
            objNewAddItem.IsDisplayValue = False
            With objFEdit
                ' Passes the current row count, which is the index the new user takes once it is
                ' appended to the end of the collection.
                .ListIndex = lstUser.Items.Count
                .TrackInfoCollection = m_DeviceInfo.DeviceData.Authentication.TrackCollection.Copy
                .EditUserInfo = objNewAddItem.Copy
                .OriginalUserInfo = objNewAddItem.Copy
                ' A user that does not exist yet owns no boxes, so the box count starts at zero.
                .UserBoxCount = 0
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    .EditUserInfo.EditFlag = CEnumDefine.EEditFlag.Added
                    .EditUserInfo.IsDisplayValue = True
                    m_DeviceInfo.DeviceData.Authentication.UserCollection.Add(.EditUserInfo)
                    GetDataCount()
                    DispListView()
                    ' DispListView has just selected row 0. Without clearing it, both the first
                    ' row and the new last row would stay selected.
                    ClearSelectedRow()
                    ' Selects the last row, which holds the new user because it was appended to the
                    ' end of the collection.
                    lstUser.Items(lstUser.Items.Count - 1).Selected = True
                    Me.SetButtonsEnabled()
                    m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
                End If
            End With
            objFEdit.Dispose()
            objFEdit = Nothing
        End If

        ' Returns focus to the list whether or not a user was added.
        lstUser.Focus()
    End Sub
    ''' <summary>
    ''' Deselects each selected row in turn.
    ''' </summary>
    Private Sub ClearSelectedRow()
        For Each obLsv As ListViewItem In lstUser.SelectedItems
            obLsv.Selected = False
        Next
    End Sub
#End Region

#Region "編集処理"

    ''' <summary>
    ''' No selection shows an error, one selected row opens the single editor, and two or more open
    ''' the bulk editor.
    ''' </summary>
    Private Sub btnEdit_AcsD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit_AcsD.Click
        Select Case lstUser.SelectedItems.Count
            Case 0
                Me.myMessageBox.ShowErrorMsg("Error_NoSelectItem", "")
            Case 1
                '１件編集処理
                Me.SingleEdit()
            Case Else
                Me.MultiEdit()
        End Select
    End Sub

    ''' <summary>
    ''' GetList builds one merged user from the selection and records in objEditState which fields
    ''' differ between the selected users. The dialog compares against a default user rather than a
    ''' real original. On OK, SetList writes the result back to every selected user and
    ''' UpDateListView redraws the rows in place. ListIndex -1 tells the dialog that no single row
    ''' is being edited.
    ''' </summary>
    Private Sub MultiEdit()
        Dim objFEdit As GUI.Setting.Authentication.User.FEdit
        Dim objEditInfo As CUserInfo
        Dim objEditState As New GUI.Setting.Authentication.Parameter.CUserEditState
        Dim basic As CUserInfo
        objEditInfo = Me.GetList(objEditState)
        basic = New CUserInfo
        basic.SetDefault()
        objFEdit = New GUI.Setting.Authentication.User.FEdit(m_ParameterInfo, m_DeviceInfo, False)
        With objFEdit
            .TrackInfoCollection = m_DeviceInfo.DeviceData.Authentication.TrackCollection.Copy
            .ListIndex = -1
            .EditState = objEditState
            .EditUserInfo = objEditInfo
            .OriginalUserInfo = basic
            .UserBoxCount = 0
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.SetList(.EditUserInfo, objEditState)
                Me.UpDateListView()
                lstUser.Focus()
                m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
            End If
        End With
        objFEdit.Dispose()
        objFEdit = Nothing
    End Sub

    ''' <summary>
    ''' Applies the bulk-edit result to each selected user. Each Move call receives the edited value
    ''' and the user's current value, and the state object filled by GetList and the dialog decides
    ''' what is written. Each user is then validated and its edit flag recomputed against the
    ''' original collection.
    ''' </summary>
    Private Sub SetList(ByVal objEdit As CUserInfo, ByVal objEditState As GUI.Setting.Authentication.Parameter.CUserEditState)
        Dim objUserInfo As CUserInfo
        Dim intObjectIndex As Integer
        Dim strAuthNo As String
        Dim i As Integer

        'ユーザ  
        strAuthNo = ""
        For i = 0 To Me.lstUser.SelectedItems.Count - 1
            intObjectIndex = Me.SelectedObjectIndex(i)
            objUserInfo = Me.GetObject(intObjectIndex)

            With objEdit

                ''パスワード
                objEditState.PasswordText.Move(.AuthUserSetting.Password, objUserInfo.AuthUserSetting.Password)

                ''メールアドレス
                objEditState.MailAddressText.Move(.AuthUserSetting.Address, objUserInfo.AuthUserSetting.Address)

                ''カードID
                objEditState.TrackCombo.Move(.AuthUserSetting.TrackName, objUserInfo.AuthUserSetting.TrackName)

                ''カラー利用不可
                objEditState.ColorEnabledCheck.Move(.AuthUserSetting.ColorPrint.IsPrint, objUserInfo.AuthUserSetting.ColorPrint.IsPrint)

                ''ＢＷ利用不可
                objEditState.BwEnabledCheck.Move(.AuthUserSetting.BwPrint.IsPrint, objUserInfo.AuthUserSetting.BwPrint.IsPrint)

                ''コピー機能
                objEditState.CopyEnabledCheck.Move(.AuthUserSetting.FunctionLimit.IsEnableCopy, objUserInfo.AuthUserSetting.FunctionLimit.IsEnableCopy)

                ''スキャン機能
                objEditState.ScanEnabledCheck.Move(.AuthUserSetting.FunctionLimit.IsEnableScan, objUserInfo.AuthUserSetting.FunctionLimit.IsEnableScan)

                ''ファクス送信機能
                objEditState.FaxEnabledCheck.Move(.AuthUserSetting.FunctionLimit.IsEnableFaxSend, objUserInfo.AuthUserSetting.FunctionLimit.IsEnableFaxSend)

                ''ボックス機能
                objEditState.BoxEnabledCheck.Move(.AuthUserSetting.FunctionLimit.IsEnableBox, objUserInfo.AuthUserSetting.FunctionLimit.IsEnableBox)

                ''プリント機能
                objEditState.PrintEnabledCheck.Move(.AuthUserSetting.FunctionLimit.IsEnablePrint, objUserInfo.AuthUserSetting.FunctionLimit.IsEnablePrint)

                '' プリント実行機能
                objEditState.PrintSendEnabledCheck.Move(.AuthUserSetting.FunctionLimit.IsEnablePrintSend, objUserInfo.AuthUserSetting.FunctionLimit.IsEnablePrintSend)

                ''カラー送信機能
                objEditState.ColorSendEnabledCheck.Move(.AuthUserSetting.ColorSend.IsSend, objUserInfo.AuthUserSetting.ColorSend.IsSend)

                ''ＵＳＢメモリスキャン機能
                objEditState.ScanToUSBEnabledCheck.Move(.AuthUserSetting.FunctionLimit.IsEnableScanToUsb, objUserInfo.AuthUserSetting.FunctionLimit.IsEnableScanToUsb)

                '' 宛先手入力
                objEditState.AddressManualInputEnabled.Move(.AuthUserSetting.FunctionLimit.EnableAddressManualInput, objUserInfo.AuthUserSetting.FunctionLimit.EnableAddressManualInput)

                '' 認証抑制
                objEditState.EnableAuthDevice.Move(.AuthUserSetting.FunctionLimit.IsEnableAuthDevice, objUserInfo.AuthUserSetting.FunctionLimit.IsEnableAuthDevice)

                ''モバイル印刷
                objEditState.EnableMobilePrint.Move(.AuthUserSetting.FunctionLimit.IsEnableMobilePrint, objUserInfo.AuthUserSetting.FunctionLimit.IsEnableMobilePrint)

                ''ドライブ読込（USB）
                objEditState.EnableUsbRead.Move(.AuthUserSetting.FunctionLimit.IsEnableUsbRead, objUserInfo.AuthUserSetting.FunctionLimit.IsEnableUsbRead)

                ''WEBブラウザー
                objEditState.EnableWebBrowser.Move(.AuthUserSetting.FunctionLimit.IsEnableWebBrowser, objUserInfo.AuthUserSetting.FunctionLimit.IsEnableWebBrowser)

                ''制限設定
                objEditState.LimitSetting.Move(.AuthUserSetting, objUserInfo.AuthUserSetting, .IsExecuteCounterClear, objUserInfo.IsExecuteCounterClear)

                ''ボックス制限設定
                objEditState.BoxLimitSetting.Move(.AuthUserSetting, objUserInfo.AuthUserSetting)

                ''参照制限
                objEditState.ReferSetting.Move(.AuthUserSetting.ReferLicence, objUserInfo.AuthUserSetting.ReferLicence)

                ''アカウント停止
                objEditState.AccountStopSetting.Move(.AuthUserSetting.IsAccountStop, objUserInfo.AuthUserSetting.IsAccountStop)

                ' The icon is copied only when it is non-empty. GetList empties it when the
                ' selected users have different icons, so their own icons are kept unless the
                ' dialog supplies a new one.
                If .AuthUserSetting.IconID.Length > 0 Then
                    objUserInfo.AuthUserSetting.IconID = .AuthUserSetting.IconID
                End If

                ' Validates the user against the security settings, the authentication settings,
                ' the whole collection and the track settings. A failure marks only this user as
                ' Error and skips the Added, Original and Edited decision.
                If Utility.CUser.Validator(objUserInfo, _
                                           m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Security, _
                                           m_DeviceInfo.DeviceData.Authentication.AuthSetting, _
                                           intObjectIndex, _
                                           m_DeviceInfo.DeviceData.Authentication.UserCollection, _
                                           m_DeviceInfo.DeviceData.Authentication.TrackCollection, _
                                           Utility.CUser.IsVisibleTrackSetting(m_DeviceInfo), _
                                           strAuthNo, _
                                           m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting) = False Then
                    objUserInfo.EditFlag = CEnumDefine.EEditFlag.Error
                Else
                    'エントリデータ以外は編集として処理
                    If intObjectIndex + 1 > Me.GetOriginalCollection.Count Then
                        ' An index past the end of the original collection means the entry has no
                        ' baseline. For example, with 10 originals, index 10 gives 11 > 10 and the
                        ' entry is Added.
                        objUserInfo.EditFlag = CEnumDefine.EEditFlag.Added
                    Else
                        ' An entry equal to its original at the same index goes back to Original,
                        ' so an edit that restores every value clears the Edited mark.
                        If objUserInfo.Equals(Me.GetOriginalInfo(intObjectIndex)) = True Then
                            objUserInfo.EditFlag = CEnumDefine.EEditFlag.Original
                        Else
                            objUserInfo.EditFlag = CEnumDefine.EEditFlag.Edited
                        End If
                    End If
                End If

            End With
        Next
    End Sub

    ''' <summary>
    ''' Copies the first selected user as the merged baseline, then compares every other selected
    ''' user with it field by field, and each Compare records the differences in objEditState. The
    ''' caller must have at least one row selected. MultiEdit is reached only with two or more.
    ''' </summary>
    Private Function GetList(ByVal objEditState As GUI.Setting.Authentication.Parameter.CUserEditState) As CUserInfo
        Dim intListIndex As Integer
        Dim objUserInfo As CUserInfo
        Dim objEditInfo As CUserInfo

        Dim strIconID As String = Me.GetObject(SelectedObjectIndex(0)).AuthUserSetting.IconID

        objEditInfo = Me.GetObject(SelectedObjectIndex(0)).Copy
        '名前は「選択範囲の開始ID」を格納
        objEditInfo.AuthUserSetting.UserName = "U"

        ' Starts at 1 because the first selected user is the baseline copy itself.
        For intListIndex = 1 To Me.lstUser.SelectedItems.Count - 1
            objUserInfo = Me.GetObject(SelectedObjectIndex(intListIndex))
            ' Once two icons differ the icon becomes empty. A later user matches that empty value
            ' only if its own icon is empty, so the icon stays empty from then on.
            If strIconID <> objUserInfo.AuthUserSetting.IconID Then
                strIconID = ""
            End If
            With objEditState
                ' パスワード
                .PasswordText.Compare(objEditInfo.AuthUserSetting.Password, objUserInfo.AuthUserSetting.Password)

                ''メールアドレス
                .MailAddressText.Compare(objEditInfo.AuthUserSetting.Address, objUserInfo.AuthUserSetting.Address)

                ''カードID
                .TrackCombo.Compare(objEditInfo.AuthUserSetting.TrackName, objUserInfo.AuthUserSetting.TrackName)

                ''カラー利用不可
                .ColorEnabledCheck.Compare(objEditInfo.AuthUserSetting.ColorPrint.IsPrint, objUserInfo.AuthUserSetting.ColorPrint.IsPrint)

                ''ＢＷ利用不可
                .BwEnabledCheck.Compare(objEditInfo.AuthUserSetting.BwPrint.IsPrint, _
                                         objUserInfo.AuthUserSetting.BwPrint.IsPrint)

                ''コピー機能
                .CopyEnabledCheck.Compare(objEditInfo.AuthUserSetting.FunctionLimit.IsEnableCopy, _
                                            objUserInfo.AuthUserSetting.FunctionLimit.IsEnableCopy)

                ''スキャン機能
                .ScanEnabledCheck.Compare(objEditInfo.AuthUserSetting.FunctionLimit.IsEnableScan, _
                                            objUserInfo.AuthUserSetting.FunctionLimit.IsEnableScan)

                ''ファクス送信機能
                .FaxEnabledCheck.Compare(objEditInfo.AuthUserSetting.FunctionLimit.IsEnableFaxSend, _
                                         objUserInfo.AuthUserSetting.FunctionLimit.IsEnableFaxSend)

                ''ボックス機能
                .BoxEnabledCheck.Compare(objEditInfo.AuthUserSetting.FunctionLimit.IsEnableBox, _
                                         objUserInfo.AuthUserSetting.FunctionLimit.IsEnableBox)

                ''プリント機能
                .PrintEnabledCheck.Compare(objEditInfo.AuthUserSetting.FunctionLimit.IsEnablePrint, _
                                         objUserInfo.AuthUserSetting.FunctionLimit.IsEnablePrint)

                '' プリント実行機能
                .PrintSendEnabledCheck.Compare(objEditInfo.AuthUserSetting.FunctionLimit.IsEnablePrintSend, _
                                         objUserInfo.AuthUserSetting.FunctionLimit.IsEnablePrintSend)

                ''カラー送信機能
                .ColorSendEnabledCheck.Compare(objEditInfo.AuthUserSetting.ColorSend.IsSend, _
                                         objUserInfo.AuthUserSetting.ColorSend.IsSend)
                ''ＵＳＢメモリスキャン
                .ScanToUSBEnabledCheck.Compare(objEditInfo.AuthUserSetting.FunctionLimit.IsEnableScanToUsb, _
                                            objUserInfo.AuthUserSetting.FunctionLimit.IsEnableScanToUsb)

                '' 制限設定
                .LimitSetting.Compare(objEditInfo.AuthUserSetting, objUserInfo.AuthUserSetting, _
                                     objEditInfo.IsExecuteCounterClear, objUserInfo.IsExecuteCounterClear)

                ''ボックス制限設定
                .BoxLimitSetting.Compare(objEditInfo.AuthUserSetting, objUserInfo.AuthUserSetting)

                '' 参照制限
                .ReferSetting.Compare(objEditInfo.AuthUserSetting.ReferLicence, objUserInfo.AuthUserSetting.ReferLicence)

                '' 宛先手入力
                .AddressManualInputEnabled.Compare(objEditInfo.AuthUserSetting.FunctionLimit.EnableAddressManualInput, objUserInfo.AuthUserSetting.FunctionLimit.EnableAddressManualInput)

                '' 認証抑制
                .EnableAuthDevice.Compare(objEditInfo.AuthUserSetting.FunctionLimit.IsEnableAuthDevice, _
                                          objUserInfo.AuthUserSetting.FunctionLimit.IsEnableAuthDevice)

                ''モバイル印刷
                .EnableMobilePrint.Compare(objEditInfo.AuthUserSetting.FunctionLimit.IsEnableMobilePrint, _
                                           objUserInfo.AuthUserSetting.FunctionLimit.IsEnableMobilePrint)

                ''ドライブ読込（USB）
                .EnableUsbRead.Compare(objEditInfo.AuthUserSetting.FunctionLimit.IsEnableUsbRead, _
                                       objUserInfo.AuthUserSetting.FunctionLimit.IsEnableUsbRead)

                ''WEBブラウザー
                .EnableWebBrowser.Compare(objEditInfo.AuthUserSetting.FunctionLimit.IsEnableWebBrowser, _
                                          objUserInfo.AuthUserSetting.FunctionLimit.IsEnableWebBrowser)

                ''アカウント停止
                .AccountStopSetting.Compare(objEditInfo.AuthUserSetting.IsAccountStop, _
                                         objUserInfo.AuthUserSetting.IsAccountStop)
            End With
        Next intListIndex
        ' Writes the shared icon, or an empty string for mixed icons. SetList relies on this to
        ' leave mixed icons unchanged.
        objEditInfo.AuthUserSetting.IconID = strIconID
        Return objEditInfo
    End Function
    ''' <summary>
    ''' The DeviceDataB02 user collection is the baseline that edit flags and the delete decision
    ''' are measured against, by index.
    ''' </summary>
    Private Function GetOriginalCollection() As CUserInfoCollection
        Return m_DeviceInfo.DeviceDataB02.Authentication.UserCollection
    End Function
    ''' <summary>
    ''' Returns Nothing for any index past the end of the original collection. For example, with 10
    ''' originals, index 10 returns Nothing. SetList, SingleEdit and the delete path read this as an
    ''' entry with no baseline.
    ''' </summary>
    Private Function GetOriginalInfo(ByVal _
        intIndex As Integer) As CUserInfo
        If intIndex > (Me.GetOriginalCollection.Count - 1) Then
            Return Nothing
        Else
            Return Me.GetOriginalCollection.Item(intIndex)
        End If
    End Function
#End Region

    ''' <summary>
    ''' Opens the editor on a copy of the selected entry. The baseline is a default user when the
    ''' entry is in error or was added here, and otherwise a copy of the original at the same index.
    ''' The box count comes from the baseline's name and server in the DeviceDataB02 box list.
    ''' </summary>
    Private Sub SingleEdit()
        Dim intEditIndex As Integer
        Dim objFEdit As GUI.Setting.Authentication.User.FEdit
        Dim objOriginalInfo As CUserInfo
        objFEdit = New GUI.Setting.Authentication.User.FEdit(m_ParameterInfo, m_DeviceInfo, True)
        intEditIndex = Me.SelectedObjectIndex(0)
        With objFEdit
            .TrackInfoCollection = m_DeviceInfo.DeviceData.Authentication.TrackCollection.Copy
            .ListIndex = intEditIndex
            .EditUserInfo = Me.GetObject(intEditIndex).Copy
            If Me.GetObject(intEditIndex).IsError Then
                'エラーの場合には元の情報はデフォルト値とする
                objOriginalInfo = New CUserInfo
                objOriginalInfo.SetDefault()
            Else
                If Me.GetObject(intEditIndex).EditFlag = CEnumDefine.EEditFlag.Added Then
                    objOriginalInfo = New CUserInfo
                    objOriginalInfo.SetDefault()
                Else
                    objOriginalInfo = Me.GetOriginalInfo(intEditIndex).Copy
                End If
            End If
            .OriginalUserInfo = objOriginalInfo
            .UserBoxCount = Utility.CUser.GetUserBoxCount(objOriginalInfo.AuthUserSetting.UserName, _
                objOriginalInfo.AuthUserSetting.ServerName, _
                m_DeviceInfo.DeviceDataB02.DeviceBox.UserBoxList, _
                m_ParameterInfo.IsAuthTypeServer(m_DeviceInfo))
            ' The flag rule matches SetList: an index past the originals is Added, a result equal
            ' to the original is Original, and anything else is Edited. For example, with 10
            ' originals, index 3 edited back to its old values becomes Original.
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                If intEditIndex + 1 > Me.GetOriginalCollection.Count Then
                    .EditUserInfo.EditFlag = CEnumDefine.EEditFlag.Added
                ElseIf .EditUserInfo.Equals(Me.GetOriginalInfo(intEditIndex)) Then
                    .EditUserInfo.EditFlag = CEnumDefine.EEditFlag.Original
                Else
                    .EditUserInfo.EditFlag = CEnumDefine.EEditFlag.Edited
                End If
                ' Stores the dialog's edited object in the working collection at the same index,
                ' in place of the previous entry.
                Me.[GetObject](intEditIndex) = .EditUserInfo
                With m_DeviceInfo.DeviceData
                    ' Re-checks the whole working collection against the original collection, not
                    ' just the edited entry.
                    CUser.AllValidator(.Authentication.AuthSetting, _
                                       .DeviceAdminSetting.PermanentSetting.Security, _
                                       .Authentication.TrackCollection, _
                                       Utility.CUser.IsVisibleTrackSetting(m_DeviceInfo), _
                                       .Authentication.UserCollection, _
                                       m_DeviceInfo.DeviceDataB02.Authentication.UserCollection, _
                                       .DeviceAdminSetting.PermanentSetting.AuthDeviceSetting)
                End With
                ' Recounts before redrawing. The row count is unchanged, so rows are refreshed in
                ' place.
                Me.GetDataCount()
                Me.UpDateListView()
            End If
        End With
        ' These steps run after OK and after Cancel alike, so the tree update also happens when
        ' nothing was changed.
        Me.SetButtonsEnabled()
        objFEdit.Dispose()
        objFEdit = Nothing
        lstUser.Focus()
        m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
    End Sub

    ''' <summary>
    ''' DataCount fills the limit, entry, empty and full counts through ByRef arguments. The entry
    ''' and empty counts are kept in fields for IsDataFull and the label, the limit is only
    ''' displayed, and the full count is discarded. Callers here ignore the returned entry count.
    ''' </summary>
    Private Function GetDataCount() As Integer
        Dim intLimit As Integer
        Dim intFull As Integer
        Utility.CUser.DataCount(Me.m_DeviceInfo.DeviceData.Authentication, intLimit, myEntryCount, myEmptyCount, intFull)
        DispEntryCount(myEntryCount, intLimit)
        Return myEntryCount
    End Function

    Private Sub DispEntryCount(ByVal intEntryCount As Integer, _
                           ByVal intMaxCount As Integer)
        ' For example, 12 entries with a limit of 100 display "12 / 100" followed by the unit
        ' text.
        lblUserItemCount.Text = intEntryCount.ToString & mySpltUnit & intMaxCount.ToString & myItemUnit
    End Sub
#Region "削除"

    ''' <summary>
    ''' After confirmation, walks the selection. A user with a non-empty AuthNo other than "0" who
    ''' owns more than 150 boxes is kept and reported. A user with no original at its index is
    ''' removed from both the collection and the list, and any other user is only flagged Deleted.
    ''' Tags are then renumbered, and the collection is revalidated and redrawn.
    ''' </summary>
    Private Sub btnDelete_Acs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete_Acs.Click
        Dim i, j As Integer
        Dim objUserInfo, objListInfo As CUserInfo
        Dim objHashNGUser As New Hashtable()
        If myMessageBox.ShowYesNoMsg("Message_DeleteAddressItem") <> Windows.Forms.DialogResult.Yes Then
            Return
        End If
        ' Walks from the last selected row to the first, so removing a row does not shift the
        ' positions of selected rows not yet visited.
        For j = Me.lstUser.SelectedItems.Count - 1 To 0 Step -1
            objListInfo = Me.SelectedObject(j)
            If Not objListInfo.AuthUserSetting.AuthNo Is Nothing AndAlso _
                objListInfo.AuthUserSetting.AuthNo.Length > 0 AndAlso _
                Not objListInfo.AuthUserSetting.AuthNo.Equals("0") AndAlso _
                Me.CountOwnerBox(objListInfo.AuthUserSetting.UserName) > 150 Then
                ' Keyed by AuthNo, so a user selected twice under the same number is listed once
                ' in the message.
                objHashNGUser(objListInfo.AuthUserSetting.AuthNo) = objListInfo.AuthUserSetting.UserName
            Else
                ' No original at this index means the entry has no baseline, so it is dropped
                ' outright instead of being flagged.
                objUserInfo = Me.GetOriginalInfo(Me.SelectedObjectIndex(j))
                With objListInfo
                    Dim strAuthNo As String = .AuthUserSetting.AuthNo
                    If objUserInfo Is Nothing Then
                        m_DeviceInfo.DeviceData.Authentication.UserCollection.Remove(objListInfo)
                        ' Turns the selected position j into the row's position in the whole list.
                        ' The row is deselected and then removed.
                        i = Me.lstUser.SelectedIndices(j)
                        Me.lstUser.Items(i).Selected = False
                        Me.lstUser.Items(i).Remove()
                    Else
                        .EditFlag = CEnumDefine.EEditFlag.Deleted
                        .AuthUserSetting.AuthNo = strAuthNo
                    End If
                End With
            End If
        Next
        ' More than one refused user gives one formatted line per user plus a closing line
        ' formatted with 151. A single refused user gives one message with the name and 151.
        If objHashNGUser.Count > 0 Then
            Dim strErrorMsg As String
            Dim strUserName As String
            strErrorMsg = ""
            If objHashNGUser.Count > 1 Then
                For Each strUserName In objHashNGUser.Values
                    strErrorMsg += String.Format(Library.CResource.GetResource("Message_Error_Users", String.Empty, String.Empty), strUserName) + ControlChars.NewLine
                Next
                Me.myMessageBox.ShowErrorMsgJapanese(strErrorMsg + _
                                           String.Format(Library.CResource.GetResource("Message_Error_TooMachUserslist", String.Empty, String.Empty), 151), "")
            Else
                For Each strUserName In objHashNGUser.Values
                    strErrorMsg = strUserName
                Next
                Me.myMessageBox.ShowErrorMsgJapanese(String.Format(Library.CResource.GetResource("Message_Error_TooMachUserBox", String.Empty, String.Empty), strErrorMsg, 151), "")
            End If
        End If
        ' Removing rows leaves gaps in the tags. Rewriting each row's Tag as its position restores
        ' the tag-equals-index rule. This relies on the list and the collection having the same
        ' length, which holds because every removal above removes both the entry and its row. The
        ' tags are now strings, and GetObjectIndex converts them with CInt.
        With m_DeviceInfo.DeviceData.Authentication
            If .UserCollection.Count > 0 Then
                For i = 0 To .UserCollection.Count - 1
                    lstUser.Items(i).Tag = i.ToString
                Next
            End If
        End With

        With m_DeviceInfo.DeviceData
            ' Revalidates the whole collection, because removals shift the indexes that the checks
            ' compare against.
            Utility.CUser.AllValidator(.Authentication.AuthSetting, _
                                       .DeviceAdminSetting.PermanentSetting.Security, _
                                       .Authentication.TrackCollection, _
                                       Utility.CUser.IsVisibleTrackSetting(m_DeviceInfo), _
                                       .Authentication.UserCollection, _
                                       m_DeviceInfo.DeviceDataB02.Authentication.UserCollection, _
                                       .DeviceAdminSetting.PermanentSetting.AuthDeviceSetting)
        End With

        Me.GetDataCount()
        Me.UpDateListView()
        Me.SetButtonsEnabled()
        lstUser.Focus()
        m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
    End Sub

#End Region

#Region "データ情報取得"
    ''' <summary>
    ''' Reads or replaces an entry of the working collection by index. All row-to-entry lookups in
    ''' this view end here.
    ''' </summary>
    Private Property [GetObject](ByVal intObjectIndex As Integer) As CUserInfo
        Get
            Return m_DeviceInfo.DeviceData.Authentication.UserCollection.Item(intObjectIndex)
        End Get
        Set(ByVal Value As CUserInfo)
            m_DeviceInfo.DeviceData.Authentication.UserCollection.Item(intObjectIndex) = Value
        End Set
    End Property

    ''' <summary>
    ''' CInt accepts both the Integer tags set by DispListView and the string tags set after a
    ''' delete.
    ''' </summary>
    Private Function GetObjectIndex(ByVal intListViewItem As ListViewItem) As Integer
        Return CInt(intListViewItem.Tag)
    End Function

    ''' <summary>
    ''' Returns Nothing when the list is empty or nothing is selected. Otherwise returns the entry
    ''' behind the given selected row.
    ''' </summary>
    Private Function SelectedObject(ByVal intSelectedIndex As Integer) As CUserInfo
        Dim intObjectIndex As Integer = Me.SelectedObjectIndex(intSelectedIndex)
        If intObjectIndex < 0 Then
            Return Nothing
        Else
            Return Me.GetObject(intObjectIndex)
        End If
    End Function

    ''' <summary>
    ''' Returns -1 for an empty list or an empty selection. Otherwise returns the entry index behind
    ''' the intSelectedIndex-th selected row, and that argument must be below SelectedItems.Count.
    ''' </summary>
    Private Function SelectedObjectIndex(ByVal intSelectedIndex As Integer) As Integer
        If lstUser.Items.Count = 0 Then
            Return -1
        Else
            If lstUser.SelectedItems.Count = 0 Then
                Return -1
            Else
                Return Me.GetObjectIndex(lstUser.SelectedItems.Item(intSelectedIndex))
            End If
        End If
    End Function
#End Region


    'Button Enabled
    Public Overrides Sub SetButtonsEnabled()
        Dim bolAllEdited, bolDeleted As Boolean
        Dim emptyStatus As CParameterInfo.DataEmptyStatus
        Dim existStatus As CParameterInfo.DataExistStatus
        Dim objUserInfo As CUserInfo
        ' Turns the free-slot count into a status that only the Paste check below uses.
        emptyStatus = Me.GetEmptyUnder

        ' Add is enabled on the same condition in every case: device authentication and at least
        ' one free slot. With one row, Edit, Delete and Copy need an existing, non-deleted entry.
        ' With several rows, Edit also needs every selected entry to be an entry.
        Select Case lstUser.SelectedItems.Count
            Case 0
                Me.SetEnabledEditButton(False)
                Me.SetEnabledDeleteButton(False)
                Me.SetEnabledAddButton(Me.IsAuthTypeDevice() And Me.IsDataFull())
                Me.SetEnabledCopyButton(False)
            Case 1
                Me.GetSelectedRowStatus(existStatus, bolAllEdited, bolDeleted)

                ' Cannot be Nothing here, because exactly one row is selected.
                objUserInfo = Me.SelectedObject(0)
                If objUserInfo.IsExist Then
                    Me.SetEnabledEditButton(Not bolDeleted)
                    Me.SetEnabledDeleteButton(Not bolDeleted)
                    Me.SetEnabledAddButton(Me.IsAuthTypeDevice() And Me.IsDataFull())
                    Me.SetEnabledCopyButton(Not bolDeleted)
                Else
                    Me.SetEnabledEditButton(False)
                    Me.SetEnabledDeleteButton(False)
                    Me.SetEnabledAddButton(Me.IsAuthTypeDevice() And Me.IsDataFull())
                    Me.SetEnabledCopyButton(False)
                End If
            Case Else
                Me.GetSelectedRowStatus(existStatus, bolAllEdited, bolDeleted)
                ' bolAllEdited comes from IsEntry counts, so one non-entry row in a multiple
                ' selection disables bulk Edit while Delete and Copy stay available.
                Me.SetEnabledEditButton(bolAllEdited And Not bolDeleted)
                Me.SetEnabledDeleteButton(Not bolDeleted)
                Me.SetEnabledAddButton(Me.IsAuthTypeDevice() And Me.IsDataFull())
                Me.SetEnabledCopyButton(Not bolDeleted)
        End Select

        ' Paste needs device authentication, a non-empty user clipboard and a free slot. Column
        ' settings are always available.
        Me.SetEnabledPasteButton(Me.IsAuthTypeDevice() And Me.IsExistCopyData(emptyStatus))
        Me.SetEnabledSetDispItemButton(True)
        ' Runs last, so a selected row in Error or ErrorDeleted state turns Copy off even when the
        ' checks above enabled it.
        If isSelectedErrorData() Then
            Me.SetEnabledCopyButton(False)
        End If
    End Sub

    ''' <summary>
    ''' Normal when at least one slot is free, LimitOver when none is.
    ''' </summary>
    Private Function GetEmptyUnder() As CParameterInfo.DataEmptyStatus
        If Me.IsDataFull() Then
            Return CParameterInfo.DataEmptyStatus.Normal
        Else
            Return CParameterInfo.DataEmptyStatus.LimitOver
        End If
    End Function

    ''' <summary>
    ''' Stops at the first selected entry in either error state. An empty selection returns False.
    ''' </summary>
    Private Function isSelectedErrorData() As Boolean
        For Each lvs As ListViewItem In Me.lstUser.SelectedItems
            Select Case Me.GetObject(Me.GetObjectIndex(lvs)).EditFlag
                Case CEnumDefine.EEditFlag.Error
                    Return True
                Case CEnumDefine.EEditFlag.ErrorDeleted
                    Return True
            End Select
        Next
        Return False
    End Function

    ''' <summary>
    ''' An empty clipboard always disables paste. Otherwise the slot status decides, and any status
    ''' not listed returns the Boolean default False.
    ''' </summary>
    Private Function IsExistCopyData(ByVal objDataEmpty As CParameterInfo.DataEmptyStatus) As Boolean
        If Me.m_ParameterInfo.FDeviceView.ClipBoardCountUser = 0 Then
            Return False
        End If
        Select Case objDataEmpty
            Case CParameterInfo.DataEmptyStatus.LimitOver
                Return False
            Case CParameterInfo.DataEmptyStatus.Normal
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Same mapping as the slot check in IsExistCopyData, without the clipboard test.
    ''' </summary>
    Private Function IsEmptyPastedData(ByVal objDataEmpty As CParameterInfo.DataEmptyStatus) As Boolean
        Select Case objDataEmpty
            Case CParameterInfo.DataEmptyStatus.LimitOver
                Return False
            Case CParameterInfo.DataEmptyStatus.Normal
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Maps the entry-existence status to a Boolean. Any status not listed returns False.
    ''' </summary>
    Private Function IsExistRegistedData(ByVal objDataExist As CParameterInfo.DataExistStatus) As Boolean
        Select Case objDataExist
            Case CParameterInfo.DataExistStatus.NoEntryData
                Return False
            Case CParameterInfo.DataExistStatus.ExistEntryData
                Return True
        End Select
    End Function

    ''' <summary>
    ''' Returns True when at least one slot is free. For example, myEmptyCount 3 gives True and 0
    ''' gives False.
    ''' </summary>
    Private Function IsDataFull() As Boolean
        If myEmptyCount = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' 選択されたセルの状態を取得する
    ''' </summary>
    ''' <param name="objDataExist">選択行の状態　どれか1つでもデータが存在していればExistEntryData/データがが存在していない場合NoEntryData</param>
    ''' <param name="bolAllEdited">選択行全部が編集済みの場合 True を返す</param>
    ''' <param name="bolDeleted">選択行に１つでも削除フラグが立っている場合 True を返す</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub GetSelectedRowStatus(ByRef objDataExist As CParameterInfo.DataExistStatus, _
                                   ByRef bolAllEdited As Boolean, _
                                   ByRef bolDeleted As Boolean)
        ' Tallies the selected entries in one pass. For example, 3 selected rows with 2 entries, 3
        ' existing and 0 deleted give ExistEntryData, bolAllEdited False and bolDeleted False.
        Dim objUserInfo As CUserInfo
        Dim intEdited As Integer = 0
        Dim i As Integer
        Dim intExisted As Integer = 0
        Dim intDeleted As Integer = 0
        For i = 0 To lstUser.SelectedItems.Count - 1
            objUserInfo = Me.SelectedObject(i)
            If objUserInfo.IsEntry Then
                '編集済みチェック
                intEdited = intEdited + 1
            End If
            If objUserInfo.IsExist Then
                '存在チェック
                intExisted = intExisted + 1
            End If
            If objUserInfo.IsDeleted Then
                '削除済みチェック
                intDeleted = intDeleted + 1
            End If
            objUserInfo = Nothing
        Next i
        '存在していない場合
        If intExisted = 0 Then
            '表示しているデータがない場合にはFalseを返す
            objDataExist = CParameterInfo.DataExistStatus.NoEntryData
        Else
            objDataExist = CParameterInfo.DataExistStatus.ExistEntryData
        End If

        ' With no selection both counts are zero, so bolAllEdited would be True. SetButtonsEnabled
        ' calls this only with one or more rows selected.
        If intEdited = lstUser.SelectedItems.Count Then
            bolAllEdited = True
        Else
            bolAllEdited = False
        End If

        If intDeleted > 0 Then
            bolDeleted = True
        Else
            bolDeleted = False
        End If
    End Sub

    ''' <summary>
    ''' Each setter keeps the view's own button or context-menu item and the matching menu item of
    ''' the parent device view in step. The copy and paste setters have no button here and update
    ''' only the menu items.
    ''' </summary>
    Private Sub SetEnabledEditButton(ByVal blnEnabled As Boolean)
        Me.btnEdit_AcsD.Enabled = blnEnabled
        Me.ctmEdit.Enabled = blnEnabled
        Me.m_ParameterInfo.FDeviceView.mnuEditModify.Enabled = blnEnabled
    End Sub
    Private Sub SetEnabledDeleteButton(ByVal blnEnabled As Boolean)
        Me.btnDelete_Acs.Enabled = blnEnabled
        Me.ctmRemove.Enabled = blnEnabled
        Me.m_ParameterInfo.FDeviceView.mnuEditRemove.Enabled = blnEnabled
    End Sub
    Private Sub SetEnabledAddButton(ByVal blnEnabled As Boolean)
        Me.btnAdd_AcsD.Enabled = blnEnabled
        Me.ctmAppend.Enabled = blnEnabled
        Me.m_ParameterInfo.FDeviceView.mnuEditAdd.Enabled = blnEnabled
    End Sub
    Private Sub SetEnabledSetDispItemButton(ByVal blnEnabled As Boolean)
        Me.btnListColumnSetting_AcsD.Enabled = blnEnabled
        Me.ctmListColumnSetting.Enabled = blnEnabled
        Me.m_ParameterInfo.FDeviceView.mnuListColumnSetting.Enabled = blnEnabled
    End Sub
    Private Sub SetEnabledCopyButton(ByVal bEnabled As Boolean)
        Me.ctmCopy.Enabled = bEnabled
        Me.m_ParameterInfo.FDeviceView.mnuEditCopy.Enabled = bEnabled
    End Sub
    Private Sub SetEnabledPasteButton(ByVal bEnabled As Boolean)
        Me.ctmPaste.Enabled = bEnabled
        Me.m_ParameterInfo.FDeviceView.mnuEditPaste.Enabled = bEnabled
    End Sub

#Region "リストビューイベント"

    ''' <summary>
    ''' Keyboard selection changes arrive here and refresh the states.
    ''' </summary>
    Private Sub lstUser_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Me.SetButtonsEnabled()
    End Sub
    Private Sub lstUser_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Me.SetButtonsEnabled()
    End Sub

    ''' <summary>
    ''' Routes a double-click through the Edit button, so the same selection-count checks apply.
    ''' </summary>
    Private Sub lstUser_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
        '編集処理
        Me.btnEdit_AcsD.PerformClick()
    End Sub
#End Region

#Region "カウンタークリア"
    ''' <summary>
    ''' カウンタークリア実行用
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub ClearCounterProcess()
        ' With no users, shows an error and opens no dialog.
        If Me.m_DeviceInfo.DeviceData.Authentication.UserCollection.Count = 0 Then
            Me.myMessageBox.ShowErrorMsg("Error_NoData", "")
            Return
        End If

        Dim objCounterClear As GUI.Setting.Authentication.User.FCounterClear
        Dim intIndex As Integer

        '対象設定
        With Me.myResultCounterLimitSetting
            ' Any selection limits the clear to the selected rows. With no selection it applies to
            ' every row, and GetCountType fills the counts the dialog shows.
            .SelectedItemCount = Me.lstUser.SelectedItems.Count
            If .SelectedItemCount > 0 Then
                .Target = GUI.Setting.Authentication.CResultCounterLimitSetting.TargetType.SelectedItem
            Else
                .Target = GUI.Setting.Authentication.CResultCounterLimitSetting.TargetType.AllItem
            End If
            Me.GetCountType(.Target, .TotalSettingItemCount, .ColorSettingItemCount, .BwSettingItemCount, .DataCount)
        End With

        objCounterClear = New GUI.Setting.Authentication.User.FCounterClear(m_ParameterInfo, _
                                                                            m_DeviceInfo, _
                                                                            Me.myResultCounterLimitSetting)
        With objCounterClear
            If .ShowDialog() = DialogResult.OK Then
                Select Case Me.myResultCounterLimitSetting.Target
                    Case GUI.Setting.Authentication.CResultCounterLimitSetting.TargetType.AllItem
                        For intIndex = 0 To Me.lstUser.Items.Count - 1
                            ' Uses the row position as the collection index. This holds because
                            ' rows are built in collection order, and the row is redrawn at once
                            ' so its counter cells show the cleared values.
                            Me.myResultCounterLimitSetting.UpdateCounterClearSettingUser(Me.GetObject(intIndex))
                            Me.DispListViewItem(Me.lstUser.Items.Item(intIndex))
                        Next
                    Case GUI.Setting.Authentication.CResultCounterLimitSetting.TargetType.SelectedItem
                        For intIndex = 0 To Me.lstUser.SelectedItems.Count - 1
                            ' Goes through the selected rows in selection order, updating and
                            ' redrawing each one.
                            Me.myResultCounterLimitSetting.UpdateCounterClearSettingUser(Me.SelectedObject(intIndex))
                            Me.DispListViewItem(Me.lstUser.SelectedItems.Item(intIndex))
                        Next
                End Select
            End If
        End With

        Me.SetButtonsEnabled()
        objCounterClear.Dispose()
        objCounterClear = Nothing
        Me.lstUser.Focus()
        m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
    End Sub

#End Region

#Region "制限設定"
    ''' <summary>
    ''' Same flow as ClearCounterProcess, but the dialog sets limits. Each user is updated with the
    ''' device's UserAndTrack setting, which also decides the counter columns in GetItemData.
    ''' </summary>
    Public Overrides Sub CounterLimitSettingProcess()
        If Me.m_DeviceInfo.DeviceData.Authentication.UserCollection.Count = 0 Then
            Me.myMessageBox.ShowErrorMsg("Error_NoData", "")
            Return
        End If
        Dim objCounterLimit As GUI.Setting.Authentication.User.FCounterLimit
        Dim intIndex As Integer

        '対象設定
        With Me.myResultCounterLimitSetting
            .SelectedItemCount = Me.lstUser.SelectedItems.Count
            If .SelectedItemCount > 0 Then
                .Target = GUI.Setting.Authentication.CResultCounterLimitSetting.TargetType.SelectedItem
            Else
                .Target = GUI.Setting.Authentication.CResultCounterLimitSetting.TargetType.AllItem
            End If

            Me.GetCountType(.Target, .TotalSettingItemCount, .ColorSettingItemCount, .BwSettingItemCount, .DataCount)
        End With

        objCounterLimit = New GUI.Setting.Authentication.User.FCounterLimit(m_ParameterInfo, _
                                                                            m_DeviceInfo, _
                                                                            Me.myResultCounterLimitSetting)
        With objCounterLimit
            If .ShowDialog() = DialogResult.OK Then

                Select Case Me.myResultCounterLimitSetting.Target
                    Case GUI.Setting.Authentication.CResultCounterLimitSetting.TargetType.AllItem
                        For intIndex = 0 To Me.lstUser.Items.Count - 1
                            ' Updates every entry by row position and redraws its row so the limit
                            ' cells change at once.
                            Me.myResultCounterLimitSetting.UpdateLimitSettingUser(Me.GetObject(intIndex), _
                                                                                  m_DeviceInfo.DeviceData.Authentication.AuthSetting.UserAndTrack)
                            Me.DispListViewItem(Me.lstUser.Items.Item(intIndex))
                        Next
                    Case GUI.Setting.Authentication.CResultCounterLimitSetting.TargetType.SelectedItem
                        For intIndex = 0 To Me.lstUser.SelectedItems.Count - 1
                            Me.myResultCounterLimitSetting.UpdateLimitSettingUser(Me.SelectedObject(intIndex), _
                                                                                  m_DeviceInfo.DeviceData.Authentication.AuthSetting.UserAndTrack)
                            Me.DispListViewItem(Me.lstUser.SelectedItems.Item(intIndex))
                        Next
                End Select
            End If
        End With

        Me.SetButtonsEnabled()
        objCounterLimit.Dispose()
        objCounterLimit = Nothing
        Me.lstUser.Focus()
        m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
    End Sub
#End Region

    ''' <summary>
    ''' Counts how many target users have the total, colour and monochrome limits switched on, plus
    ''' the number of targets. For example, 3 selected users with 2 colour limits on give a colour
    ''' count of 2 and a data count of 3.
    ''' </summary>
    Private Sub GetCountType(ByVal objTargetType As GUI.Setting.Authentication.CResultCounterLimitSetting.TargetType, _
                             ByRef intTotalLimitOnCount As Integer, _
                             ByRef intColorLimitOnCount As Integer, _
                             ByRef intBwLimitOnCount As Integer, _
                             ByRef intDataCount As Integer)
        ' The counts are reset because the ByRef arguments are fields of the shared settings
        ' object, which still hold values from the previous run.
        intTotalLimitOnCount = 0
        intColorLimitOnCount = 0
        intBwLimitOnCount = 0
        Dim intIndex As Integer

        Select Case objTargetType
            Case GUI.Setting.Authentication.CResultCounterLimitSetting.TargetType.AllItem
                intDataCount = Me.lstUser.Items.Count

                For intIndex = 0 To Me.lstUser.Items.Count - 1
                    With Me.GetObject(intIndex).AuthUserSetting
                        If .TotalPrint.IsLimitOn Then
                            intTotalLimitOnCount += 1
                        End If
                        If .ColorPrint.IsLimitOn Then
                            intColorLimitOnCount += 1
                        End If
                        If .BwPrint.IsLimitOn Then
                            intBwLimitOnCount += 1
                        End If
                    End With
                Next
            Case GUI.Setting.Authentication.CResultCounterLimitSetting.TargetType.SelectedItem
                intDataCount = Me.lstUser.SelectedItems.Count

                For intIndex = 0 To Me.lstUser.SelectedItems.Count - 1
                    With Me.SelectedObject(intIndex).AuthUserSetting
                        If .TotalPrint.IsLimitOn Then
                            intTotalLimitOnCount += 1
                        End If
                        If .ColorPrint.IsLimitOn Then
                            intColorLimitOnCount += 1
                        End If
                        If .BwPrint.IsLimitOn Then
                            intBwLimitOnCount += 1
                        End If
                    End With
                Next
        End Select
    End Sub

    ''' <summary>
    ''' The context-menu items go through PerformClick, so they share the button handlers, and a
    ''' disabled button stops the menu route too.
    ''' </summary>
    Private Sub ctmEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmEdit.Click
        Me.btnEdit_AcsD.PerformClick()
    End Sub

    Private Sub ctmRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmRemove.Click
        Me.btnDelete_Acs.PerformClick()
    End Sub

    Private Sub ctmListColumnSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmListColumnSetting.Click
        Me.btnListColumnSetting_AcsD.PerformClick()
    End Sub

    Private Sub ctmAppend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmAppend.Click
        Me.btnAdd_AcsD.PerformClick()
    End Sub

#Region "貼付け"
    ''' <summary>
    ''' Gets the clipboard users that can be pasted into this device and asks whether to continue if
    ''' some were dropped. Starting at the first selected row, each user overwrites the next row
    ''' whose entry does not exist, or is appended while the entry count is below the limit. Each
    ''' pasted user is validated, then the list is rebuilt and the earlier selection restored.
    ''' </summary>
    Public Overrides Sub PasteProcess()
        Dim listIndex As Integer
        Dim objStatus As CEnumDefine.EEditFlag
        Dim pasteIndex As Integer
        Dim targetIndex As Integer
        Dim cnt As Integer
        Dim entryCount As Integer
        Dim emptyCount As Integer
        Dim fullCount As Integer
        Dim startListIndex As Integer
        Dim toDeviceAuthNo As String
        Dim eov As String = ""
        Dim objPasteEnableUser As CUserInfoCollection = Utility.CUser.GetPasteEnableData(m_ParameterInfo.FDeviceView.ClipBoardDeviceManagementInfo, _
                                                                                         m_ParameterInfo.FDeviceView.ClipBoardPasteUser, _
                                                                                         m_DeviceInfo, _
                                                                                         m_DeviceManagementInfo)
        ' Fewer usable users than were copied triggers the prompt. Answering No pastes nothing.
        If objPasteEnableUser.Count <> m_ParameterInfo.FDeviceView.ClipBoardCountUser Then
            Dim res As DialogResult = myMessageBox.ShowYesNoMsg("Error_NothingCopyData")
            If res = Windows.Forms.DialogResult.No Then
                Return
            End If
        End If
        If objPasteEnableUser.Count = 0 Then
            Return
        End If

        'カレント位置を取得する
        If Me.lstUser.SelectedItems.Count = 0 Then
            ' With no selection the start is past the last row, so SearchPasteItemByList finds
            ' nothing and every pasted user is appended.
            startListIndex = Me.lstUser.Items.Count
        Else
            startListIndex = Me.lstUser.SelectedIndices(0)
        End If
        Dim selectIndexs() As Integer
        '選択されているアイテムを保存
        ReDim selectIndexs(Me.lstUser.SelectedItems.Count)
        If Me.lstUser.SelectedItems.Count > 0 Then
            For listIndex = 0 To lstUser.SelectedItems.Count - 1
                selectIndexs(listIndex + 1) = Me.lstUser.SelectedIndices(listIndex)
            Next
        End If

        ' The first ByRef output is the limit, as in GetDataCount. It bounds how many users can be
        ' appended.
        Utility.CUser.DataCount(Me.m_DeviceInfo.DeviceData.Authentication, _
            cnt, entryCount, emptyCount, fullCount)

        For listIndex = 0 To objPasteEnableUser.Count - 1
            'カレントから空き行を探す
            With Me.m_DeviceInfo.DeviceData.Authentication
                pasteIndex = Me.SearchPasteItemByList(startListIndex)

                If pasteIndex < 0 Then
                    'エントリ数がリミットを超えた場合には終了する
                    If entryCount >= cnt Then
                        Exit For
                    End If

                    .UserCollection.Add(objPasteEnableUser.Item(listIndex).Copy())
                    entryCount = entryCount + 1
                    targetIndex = .UserCollection.Count - 1
                    ' An appended user's AuthNo is the new collection size as text. For example,
                    ' 41 entries after the append give "41".
                    toDeviceAuthNo = .UserCollection.Count.ToString()
                    objStatus = CEnumDefine.EEditFlag.Added
                Else
                    targetIndex = pasteIndex
                    ' Overwriting keeps the slot's own AuthNo, so the pasted user takes the number
                    ' of the row it lands in.
                    toDeviceAuthNo = .UserCollection.Item(targetIndex).AuthUserSetting.AuthNo
                    objStatus = CEnumDefine.EEditFlag.Edited
                    .UserCollection.Item(targetIndex) = objPasteEnableUser.Item(listIndex).Copy()
                End If

                With .UserCollection.Item(targetIndex)
                    .AuthUserSetting.AuthNo = toDeviceAuthNo
                    .EditFlag = objStatus
                    ' Counter-clear requests are never carried over from the clipboard.
                    .IsExecuteCounterClear = False
                End With

                ' A pasted user that fails the same checks as a bulk edit is marked Error, but it
                ' stays in the collection.
                If Utility.CUser.Validator(.UserCollection.Item(targetIndex), _
                                            m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Security, _
                                            Me.m_DeviceInfo.DeviceData.Authentication.AuthSetting, _
                                            targetIndex, _
                                            Me.m_DeviceInfo.DeviceData.Authentication.UserCollection, _
                                            Me.m_DeviceInfo.DeviceData.Authentication.TrackCollection, _
                                            Utility.CUser.IsVisibleTrackSetting(m_DeviceInfo), _
                                            eov, _
                                            m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting) = False Then
                    .UserCollection.Item(targetIndex).EditFlag = CEnumDefine.EEditFlag.Error
                End If
            End With

            ' After an append pasteIndex is -1, so the next search starts again at row 0. The list
            ' is rebuilt only after the loop, so appended users have no rows yet and are never
            ' searched.
            startListIndex = pasteIndex + 1
        Next
        '再表示
        Me.DispListView()
        ' DispListView has just selected row 0. Clearing first and then selecting the saved
        ' positions restores the previous selection, and those positions still exist because
        ' pasting never removes rows.
        lstUser.SelectedItems.Clear()
        If UBound(selectIndexs) > 0 Then
            For listIndex = 1 To UBound(selectIndexs)
                lstUser.Items(selectIndexs(listIndex)).Selected = True
            Next
        End If
        Me.GetDataCount()
        Me.SetButtonsEnabled()
        lstUser.Focus()
        m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
    End Sub
    ''' <summary>
    ''' Returns the first row at or after the start whose entry does not exist, or -1. For example,
    ''' with 5 rows a start of 5 returns -1 without searching.
    ''' </summary>
    Private Function SearchPasteItemByList(ByVal intFirstListIndex As Integer) As Integer
        Dim listNo As Integer
        Dim intNoEntryIndex As Integer

        intNoEntryIndex = -1
        If intFirstListIndex <= Me.lstUser.Items.Count - 1 Then

            For listNo = intFirstListIndex To Me.lstUser.Items.Count - 1
                If Not Me.GetObject(Me.GetObjectIndex(lstUser.Items(listNo))).IsExist Then
                    intNoEntryIndex = listNo
                    Exit For
                End If
            Next
        End If
        Return intNoEntryIndex
    End Function
#End Region

#Region "コピー"
    ''' <summary>
    ''' Copies only selected rows whose entry IsEntry, and clears the track ID and name when track
    ''' settings are not shown for this device. The set is handed to the parent view's clipboard,
    ''' which can be empty if no row qualified, and SetButtonsEnabled then refreshes the Paste
    ''' state.
    ''' </summary>
    Public Overrides Sub CopyProcess()
        Dim objUserInfo As CUserInfo
        Dim intListIndex As Integer
        Dim objInfoCollection As New CUserInfoCollection

        For intListIndex = 0 To Me.lstUser.SelectedItems.Count - 1
            objUserInfo = Me.SelectedObject(intListIndex).Copy
            If objUserInfo.IsEntry Then
                If Not Utility.CUser.IsVisibleTrackSetting(Me.m_DeviceInfo) Then
                    objUserInfo.AuthUserSetting.TrackID = ""
                    objUserInfo.AuthUserSetting.TrackName = ""
                End If
                objInfoCollection.Add(objUserInfo)
                ' Runs on the whole collection after each addition, so earlier users are passed
                ' through it again each time.
                Utility.CUser.updateForReffer(objInfoCollection, m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.ReferLicenceSetting)
            End If
        Next

        m_ParameterInfo.FDeviceView.ClipBoardCopyUser(objInfoCollection)
        Me.SetButtonsEnabled()
    End Sub

    Private Sub ctmCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmCopy.Click
        Me.CopyProcess()
    End Sub

    Private Sub ctmPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmPaste.Click
        Me.PasteProcess()
    End Sub
    
#End Region

#Region "Card関連処理"
    ''' <summary>
    ''' Card type names read from the device settings. CardIdSerialRead maps "Felica" to "TypeC" and
    ''' "Mifare" to "TypeA" for the reading form.
    ''' </summary>
    Private Const V1_FELICA As String = "Felica"
    Private Const V1_MIFARE As String = "Mifare"
    Private Const V2_TYPE_C As String = "TypeC"
    Private Const V2_TYPE_A As String = "TypeA"
    ''' <summary>
    ''' Device authentication is the negation of the server check. It decides whether Add and Paste
    ''' can be enabled and how user names are displayed.
    ''' </summary>
    Private Function IsAuthTypeDevice() As Boolean
        Return Not m_ParameterInfo.IsAuthTypeServer(m_DeviceInfo)
    End Function

    Private Sub btnICCard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnICCard.Click
        Me.CardIdSerialRead()
    End Sub
    ''' <summary>
    ''' Does nothing unless card authentication is on in DeviceDataB02, or if the reader form
    ''' reports it is not installed, in which case the form is disposed first. A card type other
    ''' than the two names leaves the form's CardType unchanged.
    ''' </summary>
    Public Overrides Sub CardIdSerialRead()
        If Not m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsCardAuth Then
            Return
        End If
        Dim f As New Bt.Library.UserAuth.GUI.FICCardSerialRead
        f.SetHelpProvider(m_ParameterInfo.HelpFolderPath)
        If Not f.IsInstalled Then
            f.Dispose()
            Return
        End If
        Select Case m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.CardAuthSetting.CardType
            Case V1_FELICA
                f.CardType = V2_TYPE_C
            Case V1_MIFARE
                f.CardType = V2_TYPE_A
        End Select

        Dim authNoList As New Specialized.StringCollection
        Dim userNameList As New Specialized.StringCollection
        Dim cardIdList As New Specialized.StringCollection
        Dim cardtypeList As New Specialized.StringCollection
        Dim userInfo, originalInfo As CUserInfo
        ' Builds four parallel lists in row order with empty card types. After OK the same
        ' collections are read back to get each user's card ID and type.
        For Each lvs As ListViewItem In Me.lstUser.Items
            userInfo = Me.GetObject(Me.GetObjectIndex(lvs))
            authNoList.Add(userInfo.AuthUserSetting.AuthNo)
            userNameList.Add(userInfo.AuthUserSetting.UserName)
            cardIdList.Add(userInfo.UserAuthData.AuthData)
            cardtypeList.Add(String.Empty)
        Next
        f.AuthNoList = authNoList
        f.UserNameList = userNameList
        f.CardTypeList = cardtypeList
        f.CardIDList = cardIdList
        f.CardType2 = m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.CardAuthSetting.CardType2
        f.PrivateCardSetting = m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.CardAuthSetting.CardAuthAttributeSetting.FelicaPrivate.LoadableDriverData

        If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim cardId As String
            Dim cardType As String
            For Each lvs As ListViewItem In Me.lstUser.Items
                userInfo = Me.GetObject(Me.GetObjectIndex(lvs))
                originalInfo = Me.GetOriginalInfo(Me.GetObjectIndex(lvs))
                ' Looks up the result by user name, not by row position. IndexOf returns the first
                ' match, so rows sharing a name all take the data at the first matching position.
                cardId = cardIdList(userNameList.IndexOf(userInfo.AuthUserSetting.UserName))
                cardType = cardtypeList(userNameList.IndexOf(userInfo.AuthUserSetting.UserName))
                ' A user is updated when it has no original or its card ID differs from the
                ' original. An ID equal to the original is skipped, and any other local edits are
                ' kept.
                If originalInfo Is Nothing OrElse Not cardId.Equals(originalInfo.UserAuthData.AuthData) Then
                    userInfo.UserAuthData.AuthData = cardId
                    userInfo.UserAuthData.CardType = cardType
                    userInfo.UserAuthData.DeviceAuthMethod = m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.DeviceAuthMethod
                    ' Only users with an original are flagged Edited. Users without one keep their
                    ' current flag, such as Added.
                    If originalInfo IsNot Nothing AndAlso Not originalInfo.Equals(userInfo) Then
                        userInfo.EditFlag = CEnumDefine.EEditFlag.Edited
                    End If
                    Me.GetObject(Me.GetObjectIndex(lvs)) = userInfo
                End If
            Next
            UpDateListView()
            Me.SetButtonsEnabled()
            m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
        End If
        f.Dispose()
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Counts the boxes owned by the name in the DeviceData box list. An empty or Nothing name, or
    ''' an owner with no boxes, gives 0. The delete handler refuses users above 150 on this count.
    ''' </summary>
    Private Function CountOwnerBox(ByVal sUserName As String) As Integer
        If sUserName Is Nothing OrElse _
            sUserName.Length = 0 Then
            Return 0
        End If

        Dim objOwners As Device.Box.CUserBoxList = Nothing
        objOwners = Me.m_DeviceInfo.DeviceData.DeviceBox.UserBoxList.ItemByOwner(sUserName)

        If objOwners Is Nothing Then
            Return 0
        End If

        Return objOwners.Count
    End Function
End Class
End Namespace
