' Shows and edits the scan prefix/suffix pairs of a device's permanent settings in a list view,
' one row per index shared by the prefix list and the suffix list. Each row's status comes from an
' edit flag combined from both lists. Edits and deletions write to DeviceData, while DeviceDataB02
' is read as the pre-edit baseline. Load builds every row through DispListView. The edit and
' delete handlers change the data, redraw only the affected rows with DispListViewItem, recompute
' the buttons with SetButtonsEnabled and then update the tree.
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.PrefixSuffix

Namespace GUI.MdiChild.AddressSetting
''' <summary>
''' Both the prefix list and the suffix list are read with the same index, so they are expected to
''' have at least as many entries as the prefix list that sets the row count.
''' </summary>
Public Class MfpPrefixSuffixSetting
    Inherits AbstractMfpView

#Region " インスタンス作成後のイベント "

    ''' <summary>
    ''' Icon indexes into the image list that SetListViewStyle attaches; GetImageIndex is the only
    ''' code that picks among these three.
    ''' </summary>
    Private Const IMAGE_INDEX_REGISTED As Integer = 0

    ''' <summary>
    ''' Used for rows whose combined flag is EntryRegistered, which the delete handler assigns.
    ''' </summary>
    Private Const IMAGE_INDEX_DELETE As Integer = 1

    ''' <summary>
    ''' Used for both NoEntry and NoSettingRegister rows.
    ''' </summary>
    Private Const IMAGE_INDEX_NO_ENTRY As Integer = 2

#Region "変数定義"

    ''' <summary>
    ''' Created in myInit with the title from the parameter info; used only for the delete
    ''' confirmation.
    ''' </summary>
    Private myMessageBox As CMessageBox

#End Region

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    '''<param name="_DeviceManagementInfo">属性情報</param>
    ''' <param name="_ParameterInfo">パラメータ情報</param>
    Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
        ' The base call comes first because myInit reads m_ParameterInfo and m_DeviceInfo, which
        ' this class never assigns itself.
        MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
        myInit()

    End Sub

    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub myInit()

        'メッセージボックス作成
        myMessageBox = New CMessageBox(m_ParameterInfo.MessageBoxTitle)

        'コントロールのスタイル適用
        CFormUtility.SetControlStyle(Me, ToolTip1)

        'コンテキストメニューのリソース適用
        CFormUtility.SetResourceContext(Me, EditContextMenu)

        ' リストビュー初期化
        InitListView()

        ' マウスボタンの処理
        AddHandler lstData.MouseUp, AddressOf lstData_MouseUp

        ' キーボタンの処理
        AddHandler lstData.KeyUp, AddressOf lstData_KeyUp

        ' All three list handlers are attached here in code rather than with Handles, so they
        ' exist only once myInit has run after InitializeComponent.
        AddHandler lstData.DoubleClick, AddressOf lstData_DoubleClick

    End Sub

    ''' <summary>
    ''' リストビュー初期化
    ''' </summary>
    Private Sub InitListView()
        'リストビューのスタイル適用
        CFormUtility.SetListViewStyle(lstData, EditContextMenu, imgState, True)

        'リストカラム表示設定
        CPrefixSuffix.ResetListColumns(m_ParameterInfo.PrefixSuffixListColumn, lstData)
    End Sub


    ''' <summary>
    ''' データ数プロパティ
    ''' </summary>
    ''' <value></value>
    Public ReadOnly Property DataCount() As Integer
        Get
            ' Returns the last valid index, not the count, because DispListView loops 0 To
            ' DataCount. For 10 prefixes it gives 9; for an empty list it gives -1, and the loop
            ' then runs zero times.
            Return m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList.Count - 1
        End Get
    End Property

    ''' <summary>
    ''' データフラグプロパティ
    ''' </summary>
    ''' <value></value>
    Private Property EditFlagData(ByVal intIndex As Integer) As EEditFlag
        Get
            ' The flags of the prefix and the suffix at the same index are merged into one row
            ' status by the rules below.
            Dim prefixFlag = m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList(intIndex).EditFlag
            Dim suffixFlag = m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList(intIndex).EditFlag
            ' If both are NoEntry, the row is NoEntry.
            If prefixFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry And suffixFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry Then
                Return DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry
            ElseIf prefixFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSetting And suffixFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry Then
                Return DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSetting
            ElseIf prefixFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry And suffixFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSetting Then
                Return DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSetting
            Else
                Return prefixFlag
            End If
        End Get
        Set(ByVal value As EEditFlag)
            ' The setter writes the same value to both lists, so after any assignment the getter's
            ' Else branch returns exactly that value.
            m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList(intIndex).EditFlag = value
            m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList(intIndex).EditFlag = value
        End Set
    End Property

    ''' <summary>
    '''  編集前データフラグプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Private ReadOnly Property OriginalEditFlagData(ByVal intIndex As Integer) As EEditFlag
        Get
            ' Reads the baseline copy and collapses it to only two results: NoEntry when both
            ' flags are NoEntry, otherwise NoSetting. The edit handler's Select relies on this to
            ' cover both cases.
            With m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan
                Dim preixFlag = .PrefixSettingList(intIndex).EditFlag
                Dim suffixFlag = .SuffixSettingList(intIndex).EditFlag
                If preixFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry And suffixFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry Then
                    Return DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry
                End If
                Return DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSetting
            End With
        End Get
    End Property

    ''' <summary>
    ''' 情報種別Ｐｒｅｆｉｘプロパティ
    ''' </summary>
    ''' <value></value>
    Private Property PrefixData(ByVal intIndex As Integer) As String
        Get
            ' Reads and writes the working DeviceData, the same object the edit dialog copies
            ' from.
            Return m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList(intIndex).Prefix
        End Get
        Set(ByVal Value As String)
            m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList(intIndex).Prefix = Value
        End Set
    End Property

    ''' <summary>
    ''' 情報種別Ｓｕｆｆｉｘプロパティ
    ''' </summary>
    ''' <value></value>
    Private Property SuffixData(ByVal intIndex As Integer) As String
        Get
            Return m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList(intIndex).Suffix
        End Get
        Set(ByVal Value As String)
            m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList(intIndex).Suffix = Value
        End Set
    End Property

    ''' <summary>
    '''  編集前情報種別Ｐｒｅｆｉｘプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Private ReadOnly Property OriginalPrefixData(ByVal intIndex As Integer) As String
        Get
            ' Baseline value from DeviceDataB02. The delete and edit handlers never write to it.
            Return m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList(intIndex).Prefix
        End Get
    End Property

    ''' <summary>
    '''  編集前情報種別Ｓｕｆｆｉｘプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Private ReadOnly Property OriginalSuffixData(ByVal intIndex As Integer) As String
        Get
            Return m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList(intIndex).Suffix
        End Get
    End Property

    ''' <summary>
    ''' データ取得
    ''' </summary>
    ''' <param name="intIndex">データインデックス</param>
    ''' <param name="intItemNo">項目番号</param>
    ''' <returns></returns>
    Private Function GetItemData(ByVal intIndex As Integer, ByVal intItemNo As Integer) As String
        ' Maps a list column's ItemNo to display text; ItemNo values outside 0 to 3 yield an empty
        ' cell.
        Select Case intItemNo
            Case 0 '設定状態
                Return m_ParameterInfo.GetStatusMessage(EditFlagData(intIndex))
            ' One-based and padded to two digits: index 4 gives "05" and index 11 gives "12". From
            ' 100 rows on, the number simply grows wider.
            Case 1 'インデックス
                Return (intIndex + 1).ToString().PadLeft(2, "0"c)
            Case 2 'Prefix
                Return PrefixData(intIndex)
            Case 3 'Suffix
                Return SuffixData(intIndex)
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' データ値から判定し、表示アイコンの取得
    ''' </summary>
    ''' <param name="intIndex"></param>
    ''' <returns></returns>
    Private Function GetImageIndex(ByVal intIndex As Integer) As Integer
        ' The initial value is always replaced, because every branch of the Select assigns one.
        Dim intImageIndex As Integer = IMAGE_INDEX_NO_ENTRY

        Select Case EditFlagData(intIndex)
            Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry
                intImageIndex = IMAGE_INDEX_NO_ENTRY
            Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EntryRegistered
                intImageIndex = IMAGE_INDEX_DELETE
            Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSettingRegister
                intImageIndex = IMAGE_INDEX_NO_ENTRY
            Case Else
                intImageIndex = IMAGE_INDEX_REGISTED
        End Select

        Return intImageIndex
    End Function

    ''' <summary>
    ''' リストデータ表示
    ''' </summary>
    Public Overrides Sub DispListView()
        ' Shows a wait cursor during the rebuild; it is reset at the end of the method.
        Me.Cursor = Cursors.WaitCursor

        Dim intLoop As Integer
        Dim intColumn As Integer
        Dim lstItem As ListViewItem

        ' Clears the sorter before refilling, so rows are added in index order.
        With lstData
            ' リストビュー更新開始
            .BeginUpdate()

            ' リストビューをクリア
            .Items.Clear()

            ' ソートを解除
            .ListViewItemSorter = Nothing

            ' Column 0 always becomes the item text. Columns 1 and up are added as subitems only
            ' when visible, so subitem positions shift with visibility. The row's data index is
            ' stored in Tag, and that index, not the item position, is what the handlers use to
            ' look up data.
            For intLoop = 0 To DataCount
                ' リストビューに行を追加
                lstItem = .Items.Add(GetItemData(intLoop, 0), GetImageIndex(intLoop))
                With lstItem
                    ' This loop and the one in DispListViewItem must skip the same hidden columns,
                    ' or a redraw writes text into the wrong cell.
                    For intColumn = 1 To m_ParameterInfo.PrefixSuffixListColumn.Count - 1
                        If m_ParameterInfo.PrefixSuffixListColumn(intColumn).ColumnVisible Then
                            ' サブアイテムに値設定
                            .SubItems.Add(GetItemData(intLoop, m_ParameterInfo.PrefixSuffixListColumn(intColumn).ItemNo))
                        End If
                    Next intColumn

                    '値設定
                    .Tag = intLoop
                End With
            Next intLoop

            ' リストビュー更新終了
            .EndUpdate()

            ' Selects the first row only when nothing is selected, so SetButtonsEnabled below sees
            ' a single selection on a fresh load.
            If .Items.Count > 0 AndAlso .SelectedItems.Count = 0 Then
                .Items(0).Selected = True
            End If

        End With

        ' ボタンの状態設定
        SetButtonsEnabled()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' リストデータを表示
    ''' </summary>
    ''' <param name="objListViewItem">表示対象項目</param>
    Private Sub DispListViewItem(ByVal objListViewItem As ListViewItem)
        Dim intLoop As Integer
        ' The data index comes from Tag, as set by DispListView, rather than from the item's
        ' position.
        Dim intIndex As Integer = CInt(objListViewItem.Tag)
        Dim intColumn As Integer

        With objListViewItem
            ' アイコン表示状態	
            .ImageIndex = GetImageIndex(intIndex)

            With .SubItems
                ' SubItems(0) is the item text itself, matching the item text column 0 receives in
                ' DispListView.
                intColumn = 0
                .Item(intColumn).Text = GetItemData(intIndex, 0)

                ' intColumn advances only for visible columns, reproducing the same shifted cell
                ' positions DispListView created.
                For intLoop = 1 To m_ParameterInfo.PrefixSuffixListColumn.Count - 1
                    If m_ParameterInfo.PrefixSuffixListColumn(intLoop).ColumnVisible Then
                        intColumn += 1

                        .Item(intColumn).Text = GetItemData(intIndex, m_ParameterInfo.PrefixSuffixListColumn(intLoop).ItemNo)


                    End If
                Next intLoop
            End With
        End With
    End Sub

    ''' <summary>
    ''' サイズ変更イベント
    ''' </summary>
    Private Sub MfpTitleSetting_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged

    End Sub

    ''' <summary>
    ''' ロードイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MfpTitleSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list is first filled on Load, after the constructor has set up the columns and
        ' styles.
        Me.DispListView()
    End Sub
#End Region

    ''' <summary>
    ''' ボタンの有効、無効設定
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub SetButtonsEnabled()
        ' The edit button is enabled only for exactly one selected row, because the edit handler
        ' edits SelectedItems(0) alone.
        Select Case lstData.SelectedItems.Count
            Case 0
                SetEnabledEditButton(False)
                SetEnabledDeleteButton(False)
            Case 1
                '１アイテム選択時のボタン有効条件
                SetEnabledEditButton(True)
                Dim intIndex As Integer = CInt(lstData.SelectedItems.Item(0).Tag)
                Select Case EditFlagData(intIndex)
                    ' With one row selected, delete is disabled for EntryRegistered and NoEntry
                    ' rows and enabled for every other flag.
                    Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EntryRegistered, DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry
                        SetEnabledDeleteButton(False)
                    Case Else
                        SetEnabledDeleteButton(True)
                End Select
            Case Else
                ' With several rows selected, delete is enabled if any one of them passes
                ' isEnableDeleteButton.
                SetEnabledEditButton(False)
                Dim bFlag As Boolean = isEnableDeleteButton()
                SetEnabledDeleteButton(bFlag)

        End Select
    End Sub

    ''' <summary>
    ''' 編集ボタン、コンテキストメニューの活性制御
    ''' </summary>
    ''' <param name="blnEnabled">True:有効 ,False:無効</param>
    ''' <remarks></remarks>
    Private Sub SetEnabledEditButton(ByVal blnEnabled As Boolean)
        ' Keeps the button, the context menu item and the main window's menu item in the same
        ' state.
        btnEdit_AcsD.Enabled = blnEnabled
        ctmEdit.Enabled = blnEnabled
        m_ParameterInfo.FDeviceView.mnuEditModify.Enabled = blnEnabled
    End Sub

    ''' <summary>
    ''' 削除ボタン、コンテキストメニューの活性制御
    ''' </summary>
    ''' <param name="bEnabled">True:有効 ,False:無効</param>
    ''' <remarks></remarks>
    Private Sub SetEnabledDeleteButton(ByVal bEnabled As Boolean)
        ' The delete button, its context menu item and the main window's remove menu item are
        ' switched together.
        btnDelete_Acs.Enabled = bEnabled
        ctmDelete.Enabled = bEnabled
        m_ParameterInfo.FDeviceView.mnuEditRemove.Enabled = bEnabled
    End Sub

    ''' <summary>
    ''' ダブルクリックイベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    Private Sub lstData_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Reuses the edit button's click path; the call is inert while the button is disabled. The
        ' buttons are recomputed afterwards for the new selection.
        btnEdit_AcsD.PerformClick()
        SetButtonsEnabled()
    End Sub

    ''' <summary>
    ''' キーアップイベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    Private Sub lstData_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        ' Keyboard navigation can change the selection, so the button states are recomputed on
        ' every key release.
        SetButtonsEnabled()
    End Sub

    ''' <summary>
    ''' マウスアップイベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    Private Sub lstData_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Clicks can change the selection, so the button states are recomputed on mouse release.
        SetButtonsEnabled()
    End Sub

    ''' <summary>
    ''' 編集クリックイベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    Private Sub ctmEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmEdit.Click
        ' Routed through the button, so a disabled button also blocks the menu action.
        btnEdit_AcsD.PerformClick()
    End Sub

    ''' <summary>
    ''' 削除クリックイベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    Private Sub ctmDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmDelete.Click
        ' Same routing as ctmEdit_Click, so the confirmation and the enabled state apply to both.
        btnDelete_Acs.PerformClick()
    End Sub

    ''' <summary>
    ''' 削除クリックイベント
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    Private Sub btnDelete_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete_Acs.Click
        Dim intIndex As Integer

        ' Nothing changes unless the user answers Yes.
        If myMessageBox.ShowYesNoMsg("Message_DeleteAddressItem") = DialogResult.Yes Then

            ' Each selected row is handled in turn, using the data index from its Tag.
            For intLoop As Integer = 0 To lstData.SelectedItems.Count - 1
                intIndex = CInt(lstData.SelectedItems.Item(intLoop).Tag)

                ' Flag transitions: NoEntryEdited and NoSetting become EntryRegistered, while
                ' EntryEdited, NoSettingRegister and NoSettingEdited become NoEntry. Any other
                ' flag is left as it is.
                Select Case EditFlagData(intIndex)
                    Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntryEdited, DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSetting
                        ' データ削除値
                        EditFlagData(intIndex) = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EntryRegistered
                    Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EntryEdited
                        ' データ未登録値
                        EditFlagData(intIndex) = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry
                    Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSettingRegister, DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSettingEdited
                        ' データ登録削除値
                        EditFlagData(intIndex) = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry
                End Select

                ' Both strings are emptied for every selected row, whatever branch its flag took.
                PrefixData(intIndex) = ""
                SuffixData(intIndex) = ""

                ' リストビュー項目表示
                DispListViewItem(lstData.SelectedItems.Item(intLoop))

            Next intLoop

            ' ボタン表示状態
            SetButtonsEnabled()

            ' フォーカス設定
            lstData.Focus()

            ' ツリー表示状態
            Me.m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)

        End If
    End Sub

    ''' <summary>
    ''' 編集ボタン押下処理
    ''' </summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    Private Sub btnEdit_AcsD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEdit_AcsD.Click
        ' The dialog works on copies of the working and baseline scan settings, so cancelling
        ' leaves DeviceData untouched.
        Dim objForm As FSingleEdit = New FSingleEdit(m_ParameterInfo, m_DeviceInfo)
        ' Assumes one selected row; SetButtonsEnabled enables this button only in that case.
        Dim intIndex As Integer = CInt(lstData.SelectedItems.Item(0).Tag)
        Dim oriEditFlag As EEditFlag
        With objForm
            .EditIndex = intIndex
            .EditScan = m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.Copy
            .OriginalScan = m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.Copy

            ' データ編集ダイアログ表示
            If .ShowDialog() = DialogResult.OK Then
                ' 登録情報が変更された場合
                oriEditFlag = OriginalEditFlagData(intIndex)
                ' 編集値を求める
                If (.EditScan.PrefixSettingList(intIndex).Equals(m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList(intIndex))) And _
                    (.EditScan.SuffixSettingList(intIndex).Equals(m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList(intIndex))) Then
                    ' 同じなら未編集にする
                    EditFlagData(intIndex) = oriEditFlag
                Else
                    ' 違っているなら編集する
                    Select Case oriEditFlag
                        ' Only the two values OriginalEditFlagData can return are handled: a
                        ' changed NoSetting row becomes NoEntryEdited, and a changed NoEntry row
                        ' becomes EntryEdited. If both entries equal the baseline again, the
                        ' baseline flag is restored instead.
                        Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSetting
                            EditFlagData(intIndex) = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntryEdited
                        Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntry
                            EditFlagData(intIndex) = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EntryEdited
                    End Select
                End If

                ' The edited strings are copied back whether or not they differ from the baseline.
                PrefixData(intIndex) = .EditScan.PrefixSettingList(intIndex).Prefix
                SuffixData(intIndex) = .EditScan.SuffixSettingList(intIndex).Suffix

                '１アイテム選択時の更新
                DispListViewItem(lstData.SelectedItems.Item(0))
            End If
        End With

        ' ボタン表示状態
        SetButtonsEnabled()

        ' The dialog is disposed explicitly, since a form shown with ShowDialog is not disposed on
        ' close.
        objForm.Dispose()
        objForm = Nothing

        ' フォーカス設定
        lstData.Focus()

        ' ツリー表示状態
        Me.m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
    End Sub
    ''' <summary>
    ''' 削除ボタンの有効制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Function isEnableDeleteButton() As Boolean
        ' Returns True for the first selected row whose combined flag is NoEntryEdited,
        ' NoSettingRegister, NoSetting, NoSettingEdited or EntryEdited.
        Dim intIndex As Integer
        For intLoop As Integer = 0 To lstData.SelectedItems.Count - 1

            ' Returns True as soon as one selected row has a combined row flag in the deletable set,
            ' and False when none does.
            intIndex = lstData.SelectedItems.Item(intLoop).Index

            ' The row is looked up by its position in the list; DispListView adds rows in index
            ' order with no sorter, so after a full display position and Tag agree.
            If (EditFlagData(intIndex) = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEntryEdited) _
            Or (EditFlagData(intIndex) = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSettingRegister) _
            Or (EditFlagData(intIndex) = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSetting) _
            Or (EditFlagData(intIndex) = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoSettingEdited) _
             Or (EditFlagData(intIndex) = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EntryEdited) Then
                Return True
            End If

        Next intLoop

        ' Also reached when nothing is selected, although SetButtonsEnabled calls this only for
        ' two or more rows.
        Return False
    End Function
End Class
End Namespace
