Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.MdiChild.AddressSetting

    ''' <summary>
    ''' アドレス帳：短縮ダイヤル一覧画面
    ''' </summary>
    ''' <remarks>
    ''' 短縮ダイヤルの一覧(状態・番号・名前・送信モード・宛先・よく使う・検索キー)と削除(グループ・プログラムキーとのリンクも外す)、
    ''' FDeviceViewのクリップボードを通したコピー・貼り付け。編集・検索・番号変更はない。
    ''' </remarks>
    Public Class MfpAbbrSetting
        Inherits AbstractMfpView

#Region "変数定義"
        ''' <summary>
        ''' Created in myInit with m_ParameterInfo.MessageBoxTitle, so the confirmations and errors
        ''' of this view all carry that title.
        ''' </summary>
        Private myMessageBox As CMessageBox
        ' 行のアイコン(送信モード・状態ごと)
        Private myIconList As Setting.Address.UserControl.UCtlIconListAddress
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="_DeviceManagementInfo">属性情報</param>
        ''' <param name="_DeviceInfo">装置情報</param>
        ''' <param name="_ParameterInfo">パラメータ情報</param>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            'この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            'InitializeComponent() 呼び出しの後で初期化を追加します。
            myInit()
        End Sub

        ''' <summary>
        ''' 初期化処理
        ''' </summary>
        Private Sub myInit()
            myMessageBox = New CMessageBox(m_ParameterInfo.MessageBoxTitle)
            CFormUtility.SetControlStyle(Me, ToolTip1)
            ' Adding the icon list to components ties its lifetime to the form's components. Its
            ' Items supply the row images that GetImageIndex indexes into.
            myIconList = New Setting.Address.UserControl.UCtlIconListAddress
            components.Add(myIconList)
            CFormUtility.SetListViewStyle(lstData, EditContextMenu, myIconList.Items, True)
            ' The columns come from m_ParameterInfo.AbbrListColumn, the same list that
            ' DispListView walks, so the headers and sub-items line up.
            Utility.CAbbr.ResetListColumns(m_ParameterInfo.AbbrListColumn, lstData)
            ' The button states are recomputed after every mouse click or key press in the list,
            ' because no other selection event updates them.
            AddHandler lstData.MouseUp, AddressOf lstData_MouseUp
            AddHandler lstData.KeyUp, AddressOf lstData_KeyUp
        End Sub
#End Region

#Region "データ"
        ''' <summary>短縮ダイヤル(編集中)</summary>
        Private ReadOnly Property AbbrCollection() As Device.Address.CAbbrCollection
            Get
                ' This is the data being edited. The delete code also reads DeviceDataB02 to tell
                ' which entries the device itself holds.
                Return m_DeviceInfo.DeviceData.Address.AbbrCollection
            End Get
        End Property

        ''' <summary>
        ''' データ取得
        ''' </summary>
        ''' <param name="intIndex">データインデックス</param>
        ''' <param name="intItemNo">項目番号(CAbbr.SUBITEM_*)</param>
        Private Function GetItemData(ByVal intIndex As Integer, ByVal intItemNo As Integer) As String
            ' intIndex is both a position in AbbrCollection and a list row, because DispListView
            ' makes row i show entry i.
            With AbbrCollection(intIndex)
                Select Case intItemNo
                    Case Utility.CAbbr.SUBITEM_EDIT_MODE
                        Return m_ParameterInfo.GetStatusMessage(.EditFlag)
                    Case Utility.CAbbr.SUBITEM_NUMBER
                        Return .DispAbbrNo
                    Case Utility.CAbbr.SUBITEM_NAME
                        Return .Name
                    Case Utility.CAbbr.SUBITEM_SEND_MODE
                        Return m_ParameterInfo.GetSendModeNameSpeedDial(.SendConfiguration.AddressInfo.SendMode)
                    Case Utility.CAbbr.SUBITEM_ADDRESS
                        Return m_ParameterInfo.GetAddressPhone(.SendConfiguration.AddressInfo)
                    Case Utility.CAbbr.SUBITEM_WELL_USE
                        Return m_ParameterInfo.GetWellUse(.WellUse)
                    Case Utility.CAbbr.SUBITEM_SEARCH_KEY
                        Return m_ParameterInfo.GetSearchKey(.SearchKey)
                    ' An item number that matches no case gives empty text, so that column stays
                    ' blank.
                    Case Else
                        Return ""
                End Select
            End With
        End Function
#End Region

#Region "表示"
        ''' <summary>
        ''' リストデータ表示
        ''' </summary>
        Public Overrides Sub DispListView()
            Dim lstItem As ListViewItem

            With lstData
                ' BeginUpdate and EndUpdate keep the list from repainting while every row is
                ' rebuilt.
                .BeginUpdate()
                .Items.Clear()
                For intLoop As Integer = 0 To AbbrCollection.Count - 1
                    ' The first column is always the edit status with its icon. The loop below
                    ' starts at column 1, so entry 0 of AbbrListColumn is taken as that column and
                    ' its visibility is never checked.
                    lstItem = .Items.Add(GetItemData(intLoop, Utility.CAbbr.SUBITEM_EDIT_MODE), _
                                         Setting.Address.UserControl.UCtlIconListAddress.GetImageIndex(AbbrCollection(intLoop)))
                    For intColumn As Integer = 1 To m_ParameterInfo.AbbrListColumn.Count - 1
                        ' Hidden columns get no sub-item, so the sub-items hold only the visible
                        ' columns in order. For example, with column 2 hidden, sub-item 2 shows
                        ' column 3.
                        If m_ParameterInfo.AbbrListColumn(intColumn).ColumnVisible Then
                            lstItem.SubItems.Add(GetItemData(intLoop, m_ParameterInfo.AbbrListColumn(intColumn).ItemNo))
                        End If
                    Next intColumn
                    ' Rows are added in collection order, so Tag, the collection index, always
                    ' equals the row index.
                    lstItem.Tag = intLoop
                Next intLoop
                .EndUpdate()
            End With

            ' The count label and the button states are recomputed from the rebuilt list.
            GetDataCount()
            SetButtonsEnabled()
        End Sub

        ''' <summary>
        ''' 表示し直す(選択行は残す)
        ''' </summary>
        Private Sub ReDispListView()
            ' The indices are copied before the rebuild because Items.Clear drops the selection.
            ' They stay valid only while the collection keeps its size, which holds for delete,
            ' since entries are reset rather than removed.
            Dim arrSelected As Integer() = lstData.SelectedIndices.Cast(Of Integer)().ToArray()

            DispListView()
            For Each intIndex As Integer In arrSelected
                lstData.Items(intIndex).Selected = True
            Next
            ' Called again because DispListView set the buttons while no row was selected.
            SetButtonsEnabled()
        End Sub

        ''' <summary>
        ''' 登録件数を表示する(登録数/全件数)
        ''' </summary>
        Private Sub GetDataCount()
            Dim intEntryCount As Integer
            Dim intEmptyCount As Integer
            Dim intErrorCount As Integer

            ' Only the entry count is shown; the empty and error counts are ignored here. For
            ' example, 120 entries in a 1000-slot collection show "120/1000".
            Utility.CAbbr.DataCount(AbbrCollection, intEntryCount, intEmptyCount, intErrorCount)
            lblDialItemCount.Text = intEntryCount.ToString() & "/" & AbbrCollection.Count.ToString()
        End Sub

        ''' <summary>
        ''' ボタンの有効、無効設定(削除は登録済み・エラーの行、コピーは登録済みの行、貼り付けはクリップボードにあるとき)
        ''' </summary>
        Public Overrides Sub SetButtonsEnabled()
            Dim blnDelete As Boolean = False
            Dim blnCopy As Boolean = False
            ' Paste depends only on the clipboard, not on the selection, so it can be enabled with
            ' no row selected.
            Dim blnPaste As Boolean = m_ParameterInfo.FDeviceView.ClipBoardCountAbbr > 0

            ' One qualifying row is enough to enable a command. For example, selecting one empty
            ' row and one error row enables Delete but not Copy.
            For Each intIndex As Integer In lstData.SelectedIndices
                blnCopy = blnCopy OrElse AbbrCollection(intIndex).IsEntry()
                blnDelete = blnDelete OrElse AbbrCollection(intIndex).IsEntry() OrElse AbbrCollection(intIndex).IsError()
            Next
            btnDelete_Acs.Enabled = blnDelete
            ctmDelete.Enabled = blnDelete
            btnCopy_Acs.Enabled = blnCopy
            ctmCopy.Enabled = blnCopy
            btnPaste_Acs.Enabled = blnPaste
            ctmPaste.Enabled = blnPaste
            With m_ParameterInfo.FDeviceView
                .mnuEditRemove.Enabled = blnDelete
                .mnuEditCopy.Enabled = blnCopy
                .mnuEditPaste.Enabled = blnPaste
                ' 短縮ダイヤルの編集・検索・番号変更はない
                .mnuEditModify.Enabled = False
                .mnuEditSearch.Enabled = False
            End With
        End Sub

        ''' <summary>
        ''' The list is first filled on Load, after construction and once the control is placed.
        ''' </summary>
        Private Sub MfpAbbrSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Me.DispListView()
        End Sub

        Private Sub lstData_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
            SetButtonsEnabled()
        End Sub

        Private Sub lstData_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            SetButtonsEnabled()
        End Sub
#End Region

#Region "削除"
        Private Sub ctmDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmDelete.Click
            ' The context menu goes through the button so that both share one confirmation and
            ' cleanup path.
            btnDelete_Acs.PerformClick()
        End Sub

        ''' <summary>
        ''' 選択した短縮ダイヤルを削除する(グループのメンバーから外し、それを宛先とするプログラムキーを削除する)
        ''' </summary>
        Private Sub btnDelete_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete_Acs.Click
            Dim objAbbr As Device.Address.CAbbr
            ' Numbers of the entries to delete. They are gathered before the confirmation so the
            ' message can warn about links, and the same list then drives the group and program
            ' key cleanup.
            Dim arrDeleteAbbrNo As New ArrayList
            ' Starts as the plain delete message. If any selected entry is used by a group or a
            ' program key, it switches to the linked message and stays there.
            Dim strMessage As String = "Message_DeleteAbbr"

            For Each intIndex As Integer In lstData.SelectedIndices
                objAbbr = AbbrCollection(intIndex)
                If objAbbr.IsEntry() OrElse objAbbr.IsError() Then
                    arrDeleteAbbrNo.Add(objAbbr.AbbrNo)
                    If Utility.CGroupAbbr.IsFoundLinkAbbrData(m_DeviceInfo.DeviceData.Address.GroupAbbrCollection, objAbbr.AbbrNo) OrElse _
                       Utility.CProgramKey.IsFoundLinkAbbrData(m_DeviceInfo.DeviceData.Address.ProgramKeyCollection, objAbbr.AbbrNo, _
                                                               m_DeviceInfo.DeviceData.Address.GroupAbbrCollection) Then
                        ' グループ・プログラムキーから使われている
                        strMessage = "Message_LinkedAbbr"
                    End If
                End If
            Next
            ' Any answer but Yes cancels before anything has been changed.
            If myMessageBox.ShowYesNoMsg(strMessage) <> DialogResult.Yes Then
                Return
            End If

            ' A second pass over the same selection. arrDeleteAbbrNo limits it to the rows
            ' accepted in the first pass.
            For Each intIndex As Integer In lstData.SelectedIndices
                objAbbr = AbbrCollection(intIndex)
                If arrDeleteAbbrNo.Contains(objAbbr.AbbrNo) Then
                    objAbbr.SetDefault(False)
                    ' 装置に登録されている短縮ダイヤルは削除として書き込む
                    If m_DeviceInfo.DeviceDataB02.Address.AbbrCollection(intIndex).IsEntry() Then
                        ' Entries that exist only in the edited data are left as reset by
                        ' SetDefault, with no Delete flag, since there is nothing on the device to
                        ' delete.
                        objAbbr.EditFlag = EEditFlag.Delete
                    End If
                End If
            Next
            ' 装置のTSI設定はデータにないので、グループはTSIから外さない
            Utility.CGroupAbbr.RemoveAbbrData(m_DeviceInfo.DeviceData.Address.GroupAbbrCollection, arrDeleteAbbrNo, _
                                              m_DeviceInfo.DeviceData.Address.ProgramKeyCollection, New Device.AdminSetting.Permanent.CTsi)
            ' Program keys are cleaned one number at a time, after the groups have been handled.
            For Each strAbbrNo As String In arrDeleteAbbrNo
                Utility.CProgramKey.RemoveAbbrData(m_DeviceInfo.DeviceData.Address.ProgramKeyCollection, strAbbrNo)
            Next

            ' The list is redisplayed with its selection kept, the other speed dial displays are
            ' updated, and then the tree is refreshed.
            ReDispListView()
            m_ParameterInfo.UpdateListViewByDeleteSpeedDial()
            lstData.Focus()
            m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
        End Sub
#End Region

#Region "コピー・貼り付け"
        ''' <summary>
        ''' Serves both the toolbar button and the context menu item.
        ''' </summary>
        Private Sub btnCopy_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy_Acs.Click, ctmCopy.Click
            CopyProcess()
        End Sub

        Private Sub btnPaste_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPaste_Acs.Click, ctmPaste.Click
            PasteProcess()
        End Sub

        ''' <summary>
        ''' 選択した登録済みの短縮ダイヤルをクリップボードへコピーする
        ''' </summary>
        Public Overrides Sub CopyProcess()
            ' Only registered entries are copied, each through Copy(); empty and error rows in the
            ' selection are skipped.
            Dim objCopyCollection As New Device.Address.CAbbrCollection

            For Each intIndex As Integer In lstData.SelectedIndices
                If AbbrCollection(intIndex).IsEntry() Then
                    objCopyCollection.Add(AbbrCollection(intIndex).Copy())
                End If
            Next
            ' SetButtonsEnabled runs afterwards so that Paste follows the new ClipBoardCountAbbr.
            m_ParameterInfo.FDeviceView.ClipBoardCopyAbbr(objCopyCollection)
            SetButtonsEnabled()
        End Sub

        ''' <summary>
        ''' クリップボードの短縮ダイヤルのうちこの装置で使えるものを、選択行(なければ先頭)から空き番号へ貼り付ける
        ''' </summary>
        Public Overrides Sub PasteProcess()
            Dim objPasteCollection As Device.Address.CAbbrCollection
            Dim intIndex As Integer = 0

            With m_ParameterInfo.FDeviceView
                ' The clipboard is filtered for this device, using the device record the clipboard
                ' entries came from.
                objPasteCollection = Utility.CAbbr.GetPasteEnableData(.ClipBoardDeviceManagementInfo, .ClipBoardPasteAbbr, m_DeviceInfo, m_DeviceManagementInfo, m_ParameterInfo)
                ' この装置で使えない短縮ダイヤルは貼り付けない(続けるか確認する)
                If objPasteCollection.Count <> .ClipBoardCountAbbr Then
                    If myMessageBox.ShowYesNoMsg("Error_NothingCopyData") = DialogResult.No Then
                        Return
                    End If
                End If
            End With

            ' Pasting starts at the first selected row (the lowest index), or at row 0 when
            ' nothing is selected.
            If lstData.SelectedIndices.Count > 0 Then
                intIndex = lstData.SelectedIndices(0)
            End If
            With m_DeviceInfo.DeviceData.DeviceAdminSetting.DeviceDetailInfo
                ' AddressAbbr returns how many entries it placed; fewer than given shows the limit
                ' error, for example 3 to paste and 2 placed. The last argument is True only when
                ' an HDD is installed and prefix/suffix is set.
                If Utility.CAbbr.AddressAbbr(objPasteCollection, AbbrCollection, intIndex, _
                                             .LoadingOption.Hdd.IsInstalled AndAlso .SystemConnection.IsPrefixSuffix) < objPasteCollection.Count Then
                    myMessageBox.ShowErrorMsg("Message_FailedAbbrListLimitOver", "")
                End If
            End With

            ' The list is redisplayed with the selection kept, then the tree is updated.
            ReDispListView()
            m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
        End Sub
#End Region

    End Class

End Namespace
