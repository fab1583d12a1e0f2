' Shows the tracks (departments) of one device's authentication data in a ListView. The user can
' add tracks, edit one or several, delete, copy and paste, change the visible columns, and apply
' counter-clear or counter-limit changes in bulk. All edits go straight into
' m_DeviceInfo.DeviceData.Authentication.TrackCollection. The matching collection under
' DeviceDataB02 is read as the originals that decide whether a track is NoEdit, Edit or Entry.
' Each row's Tag holds the collection index of its track, and GetObject, SelectedObject and
' SelectedObjectIndex turn rows back into tracks through it. After a change the handlers set
' EditFlag, validate, refresh counts and rows, recompute button states and call UpdateTree.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataConvertV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.Parameter

Namespace GUI.MdiChild.AuthSetting

    Public Class MfpTrackSetting

#Region "Variable for Context Menu"

        ''' <summary>
        ''' Suffix written after the counts in the item-count label: a space plus the label's
        ''' design-time text, captured once in myInit.
        ''' </summary>
        Private myItemUnit As String
        ''' <summary>
        ''' Separator written between the entry count and the total in the item-count label.
        ''' </summary>
        Private mySpltUnit As String

#End Region

        Private myMessageBox As CMessageBox

        ''' <summary>
        ''' Free slots found by the last GetDataCount. IsDataFull returns False only when this is 0,
        ''' which turns Add and Paste off.
        ''' </summary>
        Private myEmptyCount As Int32
        ''' <summary>
        ''' Entry count from the last GetDataCount, written by DataCount through a ByRef argument
        ''' and shown before the separator in the label.
        ''' </summary>
        Private myEntryCount As Int32

        ''' <summary>
        ''' One object reused by ClearCounterProcess and CounterLimitSettingProcess. They fill its
        ''' Target and counts, hand it to the dialog, then call its update methods on each affected
        ''' track.
        ''' </summary>
        Private myResultCounterLimitSetting As CResultCounterLimitSetting

#Region "Initialize This Class"

        ''' <summary>
        ''' The three infos go to the base constructor first. myInit runs after InitializeComponent
        ''' because it reads designer-created controls such as lblTrackItemCount and lstTrack.
        ''' </summary>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, _
                       ByVal _DeviceInfo As DataObjectV422.CDevice, _
                       ByVal _ParameterInfo As CParameterInfo)
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            'この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            'InitializeComponent() 呼び出しの後で初期化を追加します。
            Me.myInit()

        End Sub

        Private Sub myInit()
            ' The message box is titled from the parameter info and is used for every error and
            ' confirmation this form shows.
            myMessageBox = New CMessageBox(Me.m_ParameterInfo.MessageBoxTitle)

            Me.myResultCounterLimitSetting = New CResultCounterLimitSetting

            ' Shared styling and resource texts are applied to the form, its tooltips and the
            ' track context menu before the list columns are built.
            CFormUtility.SetControlStyle(Me, Me.ToolTip1)
            CFormUtility.SetResourceContext(Me, EditContextMenuTrack)
            InitListView()

            ' Must run before the first GetDataCount, which replaces the label text; reading it
            ' later would capture a count instead of the unit. Example: a label first reading X
            ' later shows "12 / 100 X".
            Me.myItemUnit = Space(1) & Me.lblTrackItemCount.Text
            Me.mySpltUnit = Space(1) & "/" & Space(1)

            ' These handlers recompute button states after each mouse or key release in the list,
            ' so selection changes made there update Edit, Delete, Add, Copy and Paste.
            AddHandler Me.lstTrack.MouseUp, AddressOf Me.lstTrack_MouseUp
            AddHandler Me.lstTrack.KeyUp, AddressOf Me.lstTrack_KeyUp

            ' Double-click is routed to the Edit button; see lstTrack_DoubleClick.
            AddHandler Me.lstTrack.DoubleClick, AddressOf Me.lstTrack_DoubleClick
        End Sub

        ''' <summary>
        ''' Applies the shared list style, context menu and icons, then builds the columns from
        ''' TrackListColumn. DispListView and DispListViewItem fill sub-items from that same column
        ''' set.
        ''' </summary>
        Private Sub InitListView()
            CFormUtility.SetListViewStyle(Me.lstTrack, Me.EditContextMenuTrack, Me.ctlIconList.Items, True)

            ' Columns come from the saved TrackListColumn setting, so the list opens with the
            ' user's last chosen columns.
            Utility.CTrack.ResetListColumns(Me.m_ParameterInfo.TrackListColumn, Me.lstTrack)
        End Sub

#End Region

#Region "ListView Methods"

        '''Scseテスト対象
        Private Function IsView(ByVal objTrackInfo As DataObjectV422.Device.UserAuth.CTrackInfo) As Boolean
            ' Every track passes this filter, so in DispListView each row's Tag equals the track's
            ' index in TrackCollection.
            Return True
        End Function

        ''' <summary>
        ''' Maps a column's item number to the text shown for one track. Numbers 0 to 11 each select
        ''' one field, and any other number leaves the Select and returns an empty string. Columns 6
        ''' to 8 pass a limit switch, a limit and the current counter to GetCounterLimit. Columns 7
        ''' and 8 read the counter that matches the device's UserAndTrack setting.
        ''' </summary>
        Private Function GetItemData(ByVal objTrackInfo As DataObjectV422.Device.UserAuth.CTrackInfo, ByVal intItemNo As Int32) As String

            With objTrackInfo
                Select Case intItemNo
                    Case 0 'ステイタス
                        Return Me.m_ParameterInfo.GetStatusMessage(.EditFlag)
                    Case 1 '部門名
                        ' Column 1 shows TrackInfo instead of TrackName when the parameter info
                        ' reports password-type tracks for this device.
                        If Me.m_ParameterInfo.IsTrackTypePassword(Me.m_DeviceInfo) = True Then
                            Return (.TrackSetting.TrackInfo)
                        Else
                            Return (.TrackSetting.TrackName)
                        End If
                    Case 2 'プリント
                        Return Me.m_ParameterInfo.GetTrackPrintEnabled(.TrackSetting)
                    Case 3 'フルカラーコピー
                        Return Me.m_ParameterInfo.GetFunctionEnabled(.TrackSetting.ColorPrint.IsPrint)
                    Case 4 '白黒コピー
                        Return Me.m_ParameterInfo.GetFunctionEnabled(.TrackSetting.BwPrint.IsPrint)
                    Case 5 'スキャン
                        Return Me.m_ParameterInfo.GetFunctionEnabled(.TrackSetting.ColorSend.IsSend)
                    Case 6 '合計
                        Return Me.m_ParameterInfo.GetCounterLimit(.TrackSetting.TotalPrint.IsLimitOn, .TrackSetting.TotalPrint.Limit, .TrackCounter.TotalCounter)
                    Case 7 'フルカラー
                        Return Me.m_ParameterInfo.GetCounterLimit(.TrackSetting.ColorPrint.IsLimitOn, .TrackSetting.ColorPrint.Limit, .TrackCounter.ColorCounter(Me.m_DeviceInfo.DeviceData.Authentication.AuthSetting.UserAndTrack))
                    Case 8 '白黒
                        Return Me.m_ParameterInfo.GetCounterLimit(.TrackSetting.BwPrint.IsLimitOn, .TrackSetting.BwPrint.Limit, .TrackCounter.BwCounter(Me.m_DeviceInfo.DeviceData.Authentication.AuthSetting.UserAndTrack))
                    Case 9 'パスワード
                        Return (.TrackSetting.TrackPassword)
                    Case 10 'ボックス番号最大数
                        Return Me.m_ParameterInfo.GetBoxLimit(.TrackSetting.BoxNumberLimit.IsLimitOn, .TrackSetting.BoxNumberLimit.Limit)
                    Case 11 'アカウント停止時自動ログアウト
                        ' Only the exact string "On" takes the first branch. Any other value,
                        ' including Nothing, which VB compares as an empty string, goes to
                        ' AccountNonStop.
                        If .TrackSetting.AccountStop = "On" Then
                            Return Me.m_ParameterInfo(.TrackSetting.AccountStop)
                        Else
                            Return Me.m_ParameterInfo.AccountNonStop(.TrackSetting.AccountStop)
                        End If
                    Case Else
                End Select

                Return ""

            End With

        End Function

        ''' <summary>
        ''' Rebuilds every row from TrackCollection. Column 0 always holds the status text. For each
        ''' later entry of TrackListColumn whose ColumnVisible is set, one sub-item is added from
        ''' that entry's ItemNo, so sub-items follow the column list order. Afterwards the first row
        ''' is selected, button states are recomputed and the count label is refreshed.
        ''' </summary>
        Public Overrides Sub DispListView()
            Dim i As Int32
            Dim lstItem As ListViewItem

            'キーインデックス
            Dim intKeyIndex As Int32 = 0

            ' The wait cursor covers the rebuild and is reset to the default at the end.
            Me.Cursor = Cursors.WaitCursor

            With lstTrack

                ' BeginUpdate and EndUpdate bracket the rebuild, so the list repaints once rather
                ' than after every added row.
                .BeginUpdate()
                .SelectedIndices.Clear()
                ' Clearing drops all old rows and their Tags, so the indices assigned below start
                ' again at 0.
                .Items.Clear()

                'ソートの無効化
                .ListViewItemSorter = Nothing

                'オブジェクトをリストに追加します。
                For Each objTrackInfo As DataObjectV422.Device.UserAuth.CTrackInfo In Me.m_DeviceInfo.DeviceData.Authentication.TrackCollection
                    If IsView(objTrackInfo) = True Then

                        lstItem = .Items.Add(Me.GetItemData(objTrackInfo, 0), _
                                             Setting.Authentication.UserControl.UCtlIconListAuth.GetImageIndex(objTrackInfo))
                        With lstItem
                            ' Index 0 of TrackListColumn is skipped because the item text already
                            ' holds item 0, the status.
                            For i = 1 To Me.m_ParameterInfo.TrackListColumn.Count - 1
                                If Me.m_ParameterInfo.TrackListColumn.Item(i).ColumnVisible Then
                                    .SubItems.Add(Me.GetItemData(objTrackInfo, Me.m_ParameterInfo.TrackListColumn.Item(i).ItemNo))
                                End If
                            Next
                            ' The Tag is the running index over shown tracks. Because IsView
                            ' accepts every track, it matches the collection position, which
                            ' GetObjectIndex relies on.
                            .Tag = intKeyIndex
                        End With
                        intKeyIndex += 1
                    End If
                Next
                .EndUpdate()

                ' The selection was cleared above, so this selects the first row whenever the list
                ' is not empty.
                If .Items.Count > 0 AndAlso .SelectedItems.Count = 0 Then
                    .Items(0).Selected = True
                End If
            End With

            ' Button states are computed here from the myEmptyCount left by the previous
            ' GetDataCount. The count refresh that follows updates the label and fields for the
            ' next call.
            Me.SetButtonsEnabled()

            Me.GetDataCount()

            Me.Cursor = Cursors.Default

        End Sub

        ''' <summary>
        ''' Redraws one existing row in place from the track its Tag points to. It walks
        ''' TrackListColumn exactly as DispListView did, advancing intColNo only on visible columns,
        ''' so sub-item k is the k-th visible column. It therefore needs a row built with the
        ''' current column set; btnListColumnSetting_Click rebuilds the list after changing columns.
        ''' </summary>
        Private Sub DispListViewItem(ByVal objListViewItem As ListViewItem)

            Dim i As Int32, intColNo As Int32
            Dim objTrackInfo As DataObjectV422.Device.UserAuth.CTrackInfo = Me.GetObject(Me.GetObjectIndex(objListViewItem))

            With objListViewItem

                'アイコンの再設定
                .ImageIndex = Setting.Authentication.UserControl.UCtlIconListAuth.GetImageIndex(objTrackInfo)

                With .SubItems
                    intColNo = 0

                    ' Sub-item 0 is the row's own text, the status column.
                    .Item(intColNo).Text = Me.GetItemData(objTrackInfo, 0)

                    For i = 1 To Me.m_ParameterInfo.TrackListColumn.Count - 1
                        If Me.m_ParameterInfo.TrackListColumn.Item(i).ColumnVisible Then
                            intColNo += 1
                            .Item(intColNo).Text = Me.GetItemData(objTrackInfo, Me.m_ParameterInfo.TrackListColumn.Item(i).ItemNo)
                        End If
                    Next

                End With

            End With

        End Sub

        ''' <summary>
        ''' Refreshes all rows without rebuilding, so selection and row order stay as they are. It
        ''' is used after edits that change field values but not the number of rows.
        ''' </summary>
        Private Sub UpDateListView()
            For Each lstItem As ListViewItem In Me.lstTrack.Items
                Me.DispListViewItem(lstItem)
            Next
        End Sub

#End Region

#Region "Splitter移動処理"

        Private Sub MfpTrackSetting_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged

        End Sub


#End Region 'Splitter移動処理

#Region "Form Ctrl"

        'フォームロード
        Private Sub MfpTrackSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

            ' DispListView computes button states before its own GetDataCount. Counting first here
            ' gives IsDataFull a current free-slot count on the first display.
            Me.GetDataCount()
            Me.DispListView()

        End Sub

        '表示項目設定
        Private Sub btnListColumnSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListColumnSetting_AcsD.Click

            ' The dialog edits the column collection. On OK the new collection replaces
            ' TrackListColumn, the columns and widths are rebuilt, and the rows are redrawn so
            ' sub-items match the new order.
            Dim fListColumnSetting As New GUI.Common.FListColumnSetting(Me.m_ParameterInfo.TrackListColumn, Me.m_ParameterInfo.HelpFolderPath)

            ' Any exception in the dialog or the rebuild is caught with no action. The Finally
            ' disposes the dialog in every case.
            Try
                With fListColumnSetting

                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        Me.m_ParameterInfo.TrackListColumn = .ListColumnCollection

                        Utility.CTrack.ResetListColumns(Me.m_ParameterInfo.TrackListColumn, Me.lstTrack)
                        CParameterInfo.ChangeListViewSize(Me.m_ParameterInfo.TrackListColumn, Me.lstTrack)
                        Me.DispListView()

                        ' The tree is told about the device so other parts of the view can reflect
                        ' the change.
                        Me.m_ParameterInfo.UpdateTree(Me.m_DeviceInfo, False, False)

                    End If
                End With

            Catch ex As Exception
            Finally
                fListColumnSetting.Dispose()
                fListColumnSetting = Nothing
            End Try

        End Sub

        '追加
        Private Sub btnAdd_AcsD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd_AcsD.Click

            ' Adds one track. Starting values come from the default template when
            ' TrackTemplateAutoApply is set, otherwise from a template the user picks. Either way
            ' ConvertItem turns the template into a CTrackInfo. If the pick is cancelled, objEdit
            ' stays Nothing and nothing is added.
            Dim fTemplate As Setting.Authentication.Track.Template.FList
            Dim fEdit As Setting.Authentication.Track.FEdit

            Dim objTemplate As v2.Plugin.InterfaceDefine.Template.CTemplate = Me.m_ParameterInfo.FDeviceView.GetTemplate()

            Dim objEdit As DataObjectV422.Device.UserAuth.CTrackInfo = Nothing

            If objTemplate.TrackTemplateAutoApply = True Then
                ' Uses the template list entry at DefaultIndex without asking the user.
                objEdit = DataConvertV422.UnityToUnity.V20toV422.UserAuth.CTrack.ConvertItem(objTemplate.TrackTemplateList(objTemplate.TrackTemplateList.DefaultIndex).Template, Nothing)
            Else
                fTemplate = New Setting.Authentication.Track.Template.FList(Me.m_ParameterInfo, Me.m_DeviceInfo, True)

                With fTemplate
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        objEdit = DataConvertV422.UnityToUnity.V20toV422.UserAuth.CTrack.ConvertItem(.SelectedTemplate.Template, Nothing)
                    End If
                    .Dispose()
                End With
                fTemplate = Nothing
            End If

            If Not objEdit Is Nothing Then

                fEdit = New Setting.Authentication.Track.FEdit(Me.m_ParameterInfo, Me.m_DeviceInfo, True)
                ' While the dialog is open, the new track is flagged Added with IsDisplayValue
                ' off. Both switch to Entry and True only after OK.
                objEdit.IsDisplayValue = False
                objEdit.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Added

                With fEdit
                    ' ListIndex is the row count, the position the new track takes at the end of
                    ' the list. Edit and original are separate Copy() results handed to the
                    ' dialog.
                    .ListIndex = Me.lstTrack.Items.Count
                    .EditTrackInfo = objEdit.Copy()
                    .OriginalTrackInfo = objEdit.Copy()
                    ' A track being created starts with a box count of 0.
                    .TrackBoxCount = 0

                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        .EditTrackInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Entry
                        .EditTrackInfo.IsDisplayValue = True

                        ' Appended only to the working collection; the DeviceDataB02 collection is
                        ' unchanged. This index therefore lies past the originals, and SetList and
                        ' SingleEdit keep it as Entry.
                        Me.m_DeviceInfo.DeviceData.Authentication.TrackCollection.Add(.EditTrackInfo)

                        ' The counts are refreshed, and the newly appended department, which is
                        ' the last row, is selected.
                        Me.GetDataCount()
                        Me.DispListView()
                        ' DispListView has just selected the first row. That selection is removed
                        ' so only the appended last row ends up selected.
                        Me.ClearSelectedRow()
                        Me.lstTrack.Items(Me.lstTrack.Items.Count - 1).Selected = True

                        Me.SetButtonsEnabled()
                        Me.m_ParameterInfo.UpdateTree(Me.m_DeviceInfo, False, False)

                    End If

                End With
                ' The edit dialog is disposed whether or not it returned OK.
                fEdit.Dispose()
                fEdit = Nothing

            End If

            ' Focus returns to the list even when nothing was added.
            Me.lstTrack.Focus()

        End Sub

        ''' <summary>
        ''' Deselects the selected rows so that the next selection stands alone.
        ''' </summary>
        Private Sub ClearSelectedRow()
            For Each lstItem As ListViewItem In Me.lstTrack.SelectedItems
                lstItem.Selected = False
            Next
        End Sub

        '編集
        Private Sub btnEdit_AcsD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit_AcsD.Click

            ' Zero selected rows show an error message, one opens the single editor, and two or
            ' more open the combined editor.
            Select Case Me.lstTrack.SelectedItems.Count
                Case 0
                    Me.myMessageBox.ShowErrorMsg("Error_NoSelectItem", "")
                Case 1
                    Me.SingleEdit()
                Case Else
                    Me.MultiEdit()
            End Select

        End Sub

        ''' <summary>
        ''' Edits several tracks at once. GetList builds one combined track from the selection and
        ''' records in objEditState how the selected tracks compare. The dialog receives that track,
        ''' the state and a default-valued original, with ListIndex -1. On OK, SetList writes the
        ''' result back into each selected track and the rows are refreshed in place.
        ''' </summary>
        Private Sub MultiEdit()
            Dim fEdit As Setting.Authentication.Track.FEdit
            Dim objEdit As DataObjectV422.Device.UserAuth.CTrackInfo
            Dim objOriginal As DataObjectV422.Device.UserAuth.CTrackInfo
            Dim objEditState As New CTrackEditState

            objEdit = Me.GetList(objEditState)
            objOriginal = New DataObjectV422.Device.UserAuth.CTrackInfo()
            ' A fresh default track is used as the original rather than any one row's data.
            objOriginal.SetDefault()

            fEdit = New Setting.Authentication.Track.FEdit(Me.m_ParameterInfo, Me.m_DeviceInfo, False)

            With fEdit
                .ListIndex = -1
                .EditState = objEditState
                .EditTrackInfo = objEdit
                .OriginalTrackInfo = objOriginal
                .TrackBoxCount = 0

                ' Nothing changes in the collection when the dialog is cancelled.
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    Me.SetList(.EditTrackInfo, objEditState)

                    Me.UpDateListView()
                    Me.lstTrack.Focus()
                    Me.m_ParameterInfo.UpdateTree(Me.m_DeviceInfo, False, False)
                End If

            End With
            fEdit.Dispose()
            fEdit = Nothing

        End Sub

        ''' <summary>
        ''' Writes the combined edit back into each selected track. For each field, the edit state's
        ''' Move is given the dialog value and the track's value; its rules live in CTrackEditState.
        ''' Each track is then validated against the whole collection. A failure flags it ErrorData;
        ''' otherwise its flag is derived from the originals.
        ''' </summary>
        Private Sub SetList(ByVal objEdit As DataObjectV422.Device.UserAuth.CTrackInfo, _
                            ByVal objEditState As CTrackEditState)

            Dim v_intIndex As Int32
            Dim intLoopNo As Int32
            Dim objEditInfo As DataObjectV422.Device.UserAuth.CTrackInfo

            Dim strMsg As String = ""

            ' Reads the selection by position, so it must still be the selection GetList read when
            ' the dialog opened.
            For intLoopNo = 0 To Me.lstTrack.SelectedItems.Count - 1

                v_intIndex = Me.SelectedObjectIndex(intLoopNo)
                objEditInfo = Me.GetObject(v_intIndex)

                With objEditState
                    .PasswordText.Move(objEdit.TrackSetting.TrackPassword, objEditInfo.TrackSetting.TrackPassword)
                    .TrackInfoText.Move(objEdit.TrackSetting.TrackInfo, objEditInfo.TrackSetting.TrackInfo)
                    .ColorEnabledCheck.Move(objEdit.TrackSetting.ColorPrint.IsPrint, objEditInfo.TrackSetting.ColorPrint.IsPrint)
                    .BwEnabledCheck.Move(objEdit.TrackSetting.BwPrint.IsPrint, objEditInfo.TrackSetting.BwPrint.IsPrint)

                    .ColorSendEnabledCheck.Move(objEdit.TrackSetting.ColorSend.IsSend, objEditInfo.TrackSetting.ColorSend.IsSend)

                    ' The counter limits also move the counter-clear switch between the dialog
                    ' result and the track.
                    .LimitSetting.Move(objEdit.TrackSetting, objEditInfo.TrackSetting, objEdit.IsExecuteCounterClear, objEditInfo.IsExecuteCounterClear)
                    .BoxLimitSetting.Move(objEdit.TrackSetting, objEditInfo.TrackSetting)

                    .AccountStopSetting.Move(objEdit.TrackSetting.IsAccountStop, objEditInfo.TrackSetting.IsAccountStop)
                End With

                ' Validation runs after all fields have moved, so it checks the final values
                ' against the rest of TrackCollection.
                If Utility.CTrack.Validator(Me.m_DeviceInfo.DeviceData.Authentication.AuthSetting, _
                                            Me.m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Security, _
                                            objEditInfo, v_intIndex, _
                                            Me.m_DeviceInfo.DeviceData.Authentication.TrackCollection, _
                                            strMsg) = False Then
                    objEditInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.ErrorData
                Else
                    ' Example: with 10 originals, index 10 gives 11 > 10, so the track has no
                    ' original and becomes Entry. Index 3 is compared with original 3 and becomes
                    ' NoEdit if equal, Edit otherwise.
                    If v_intIndex + 1 > Me.GetOriginalCollection.Count Then
                        objEditInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Entry
                    ElseIf objEditInfo.Equals(Me.GetOriginalInfo(v_intIndex)) Then
                        objEditInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEdit
                    Else
                        objEditInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Edit
                    End If
                End If

            Next

        End Sub

        ''' <summary>
        ''' Builds the track shown in the multi-edit dialog: a copy of the first selected track,
        ''' with each later selected track compared field by field into objEditState. This copy is
        ''' not stored in the collection; SetList decides per track what to take from the dialog's
        ''' result.
        ''' </summary>
        Private Function GetList(ByVal objEditState As CTrackEditState) As DataObjectV422.Device.UserAuth.CTrackInfo

            Dim intLoopNo As Int32
            Dim objEdit As DataObjectV422.Device.UserAuth.CTrackInfo

            objEdit = Me.GetObject(Me.SelectedObjectIndex(0)).Copy()

            ' The combined copy's name is set to a fixed string. SetList has no step for
            ' TrackName, so the selected tracks keep their own names.
            objEdit.TrackSetting.TrackName = "T"

            ' Starts at 1 because selection 0 is the base copy itself.
            For intLoopNo = 1 To Me.lstTrack.SelectedItems.Count - 1

                Dim v_objEdit As DataObjectV422.Device.UserAuth.CTrackInfo = Me.GetObject(Me.SelectedObjectIndex(intLoopNo))

                With objEditState
                    .PasswordText.Compare(objEdit.TrackSetting.TrackPassword, v_objEdit.TrackSetting.TrackPassword)
                    .TrackInfoText.Compare(objEdit.TrackSetting.TrackInfo, v_objEdit.TrackSetting.TrackInfo)

                    .ColorEnabledCheck.Compare(objEdit.TrackSetting.ColorPrint.IsPrint, v_objEdit.TrackSetting.ColorPrint.IsPrint)
                    .BwEnabledCheck.Compare(objEdit.TrackSetting.BwPrint.IsPrint, v_objEdit.TrackSetting.BwPrint.IsPrint)
                    .ColorSendEnabledCheck.Compare(objEdit.TrackSetting.ColorSend.IsSend, v_objEdit.TrackSetting.ColorSend.IsSend)

                    .LimitSetting.Compare(objEdit.TrackSetting, v_objEdit.TrackSetting, objEdit.IsExecuteCounterClear, v_objEdit.IsExecuteCounterClear)
                    .BoxLimitSetting.Compare(objEdit.TrackSetting, v_objEdit.TrackSetting)

                    .AccountStopSetting.Compare(objEdit.TrackSetting.IsAccountStop, v_objEdit.TrackSetting.IsAccountStop)
                End With

            Next

            Return objEdit
        End Function

        ''' <summary>
        ''' Returns the track collection under DeviceDataB02, which this form uses as the originals
        ''' when deriving NoEdit, Edit and Entry.
        ''' </summary>
        Private Function GetOriginalCollection() As DataObjectV422.Device.UserAuth.CTrackInfoCollection

            Return Me.m_DeviceInfo.DeviceDataB02.Authentication.TrackCollection

        End Function

        ''' <summary>
        ''' Returns the original at intIndex, or Nothing when intIndex is past the last original,
        ''' for example for a track added in this session.
        ''' </summary>
        Private Function GetOriginalInfo(ByVal intIndex As Int32) _
            As DataObjectV422.Device.UserAuth.CTrackInfo

            If intIndex > Me.GetOriginalCollection.Count - 1 Then
                Return Nothing
            End If

            Return Me.GetOriginalCollection(intIndex)

        End Function

        ''' <summary>
        ''' Edits one selected track through a copy. The original given to the dialog is a default
        ''' track for tracks in error or flagged Entry, and otherwise a copy of the original at the
        ''' same index. On OK the copy's flag is derived, it replaces the track in the collection,
        ''' and the whole collection is revalidated before counts and rows refresh.
        ''' </summary>
        Private Sub SingleEdit()

            Dim fEdit As New Setting.Authentication.Track.FEdit(Me.m_ParameterInfo, Me.m_DeviceInfo, True)

            Dim v_intIndex As Int32 = Me.SelectedObjectIndex(0)
            Dim objOriginal As DataObjectV422.Device.UserAuth.CTrackInfo

            With fEdit
                .ListIndex = v_intIndex
                .EditTrackInfo = Me.GetObject(v_intIndex).Copy()

                ' Error tracks and Entry tracks are compared against defaults instead of a stored
                ' original.
                If Me.GetObject(v_intIndex).IsError() = True Then
                    objOriginal = New DataObjectV422.Device.UserAuth.CTrackInfo()
                    objOriginal.SetDefault()
                ElseIf Me.GetObject(v_intIndex).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Entry Then
                    objOriginal = New DataObjectV422.Device.UserAuth.CTrackInfo()
                    objOriginal.SetDefault()
                Else
                    objOriginal = Me.GetOriginalInfo(v_intIndex).Copy()
                End If

                .OriginalTrackInfo = objOriginal

                ' Counts user boxes tied to the original's TrackID in the DeviceDataB02 box list.
                ' For a default original, this uses whatever TrackID SetDefault gave it.
                .TrackBoxCount = Utility.CTrack.GetTrackBoxCount(objOriginal.TrackSetting.TrackID, _
                                                                 Me.m_DeviceInfo.DeviceDataB02.DeviceBox.UserBoxList)

                If .ShowDialog() = Windows.Forms.DialogResult.OK Then

                    ' Same rule as in SetList: past the originals means Entry, equal to the
                    ' original means NoEdit, otherwise Edit.
                    If v_intIndex + 1 > Me.GetOriginalCollection.Count Then
                        .EditTrackInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Entry

                    ElseIf .EditTrackInfo.Equals(Me.GetOriginalInfo(v_intIndex)) Then
                        .EditTrackInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEdit
                    Else
                        .EditTrackInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Edit
                    End If

                    ' Assigns through the GetObject property setter, replacing the collection
                    ' element with the dialog's track.
                    Me.GetObject(v_intIndex) = .EditTrackInfo

                    With Me.m_DeviceInfo.DeviceData
                        ' Revalidates every track, not only the edited one, since the validator
                        ' receives the whole working collection and its originals.
                        Utility.CTrack.AllValidator(.Authentication.AuthSetting, _
                                                    .DeviceAdminSetting.PermanentSetting.Security, _
                                                    .Authentication.TrackCollection, _
                                                    Me.m_DeviceInfo.DeviceDataB02.Authentication.TrackCollection)
                    End With

                    Me.GetDataCount()
                    Me.UpDateListView()

                End If

            End With

            ' Button states, disposal, focus and the tree update run whether or not the dialog
            ' returned OK.
            Me.SetButtonsEnabled()

            fEdit.Dispose()
            fEdit = Nothing

            Me.lstTrack.Focus()

            Me.m_ParameterInfo.UpdateTree(Me.m_DeviceInfo, False, False)

        End Sub

        ''' <summary>
        ''' DataCount fills the total, entry, empty and deleted counts through ByRef arguments.
        ''' Entry and empty go into the form's fields, which IsDataFull and the label use. The entry
        ''' count is returned.
        ''' </summary>
        Private Function GetDataCount() As Int32

            Dim intTotalCount As Int32
            Dim intDeletedCount As Int32

            Utility.CTrack.DataCount(Me.m_DeviceInfo.DeviceData.Authentication, _
                                     intTotalCount, _
                                     Me.myEntryCount, _
                                     Me.myEmptyCount, _
                                     intDeletedCount)

            Me.DispEntryCount(Me.myEntryCount, intTotalCount)

            Return Me.myEntryCount

        End Function

        ''' <summary>
        ''' Example: entry 12 and max 100 give "12 / 100" followed by myItemUnit.
        ''' </summary>
        Private Sub DispEntryCount(ByVal intEntryCount As Int32, _
                                   ByVal intMaxCount As Int32)
            Me.lblTrackItemCount.Text = intEntryCount.ToString + Me.mySpltUnit + intMaxCount.ToString + Me.myItemUnit
        End Sub


        ''' <summary>
        ''' Deletes the selected tracks after a Yes/No confirmation. A track with a non-empty
        ''' TrackID other than "0" that owns more than 150 boxes is kept and its name saved for an
        ''' error message. Any other track is removed outright if it has no original, or flagged
        ''' Deleted if it has one. When the track setting is visible, users pointing at it are
        ''' unlinked. Afterwards row Tags are renumbered, the collection is revalidated and the view
        ''' refreshed.
        ''' </summary>
        Private Sub btnDelete_Acs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete_Acs.Click

            Dim v_intIndex As Int32
            Dim cntLoop As Int32

            Dim objOriginal As DataObjectV422.Device.UserAuth.CTrackInfo
            Dim objEdit As DataObjectV422.Device.UserAuth.CTrackInfo

            Dim htTrackNameTemp As New Hashtable
            Dim strTrackID As String

            If Me.myMessageBox.ShowYesNoMsg("Message_DeleteAddressItem") = Windows.Forms.DialogResult.Yes Then

                ' Walks the selection from last to first, so removing a row does not shift the
                ' positions of selected rows still to be processed.
                For cntLoop = Me.lstTrack.SelectedItems.Count - 1 To 0 Step -1

                    objEdit = Me.SelectedObject(cntLoop)

                    If Not objEdit.TrackSetting.TrackID Is Nothing AndAlso _
                        objEdit.TrackSetting.TrackID.Length > 0 AndAlso _
                        Not objEdit.TrackSetting.TrackID.Equals("0") AndAlso _
                        Me.CountOwnerBox(objEdit.TrackSetting.TrackID) > 150 Then

                        ' Keyed by TrackID, so a repeated ID keeps one entry holding the last name
                        ' written.
                        htTrackNameTemp.Item(objEdit.TrackSetting.TrackID) = objEdit.TrackSetting.TrackName
                    Else
                        objOriginal = GetOriginalInfo(Me.SelectedObjectIndex(cntLoop))

                        With objEdit

                            strTrackID = .TrackSetting.TrackID

                            ' No original means the track exists only in this session, so it
                            ' leaves the collection and its row leaves the list instead of being
                            ' flagged.
                            If objOriginal Is Nothing Then
                                Me.m_DeviceInfo.DeviceData.Authentication.TrackCollection.Remove(objEdit)
                                ' SelectedIndices gives the list row of this selection position.
                                ' Because the loop runs backwards, the rows still to come sit
                                ' before it and keep their numbers.
                                v_intIndex = Me.lstTrack.SelectedIndices.Item(cntLoop)
                                Me.lstTrack.Items(v_intIndex).Selected = False
                                Me.lstTrack.Items(v_intIndex).Remove()
                            Else
                                .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Deleted
                                .TrackSetting.TrackID = strTrackID
                            End If

                            ' delUserTrack runs for both removed and flagged tracks, using the ID
                            ' read before any change.
                            If Utility.CUser.IsVisibleTrackSetting(m_DeviceInfo) = True Then
                                delUserTrack(strTrackID)
                            End If

                        End With

                    End If

                Next

                If htTrackNameTemp.Count > 0 Then
                    Dim strMessage As String = ""
                    Dim strTrackname As String
                    Dim valueT As String

                    ' Two or more kept tracks produce one line per name followed by the list
                    ' message. Exactly one produces the single-track message with its name. The
                    ' value 151 is passed as a format argument in both.
                    If htTrackNameTemp.Count > 1 Then
                        For Each valueT In htTrackNameTemp.Values
                            strTrackname = valueT
                            strMessage = _
                            strMessage & String.Format(CResource.GetResource("Message_Error_Tracks", "", ""), strTrackname) & vbCrLf
                        Next
                        myMessageBox.ShowErrorMsgJapanese(strMessage & String.Format(CResource.GetResource("Message_Error_TooMachTrackslist", "", ""), 151), "")
                    Else
                        For Each valueT In htTrackNameTemp.Values
                            strTrackname = valueT
                            strMessage = strTrackname
                        Next
                        myMessageBox.ShowErrorMsgJapanese(String.Format(CResource.GetResource("Message_Error_TooMachTrackBox", "", ""), strMessage, 151), "")
                    End If
                End If

                Dim auth As DataObjectV422.Device.CAuthentication = Me.m_DeviceInfo.DeviceData.Authentication
                Dim i As Integer
                If auth.TrackCollection.Count > 0 Then
                    For i = 0 To auth.TrackCollection.Count - 1
                        ' Tags are rewritten as the index strings 0, 1, 2 and so on, so they match
                        ' positions again after removals. GetObjectIndex reads them back with
                        ' CInt.
                        Me.lstTrack.Items(i).Tag = i.ToString
                    Next
                End If

                With Me.m_DeviceInfo.DeviceData
                    'ユーザー情報が無い場合は、存在しない部門をアドレス登録から削除。
                    'ユーザー情報が有る場合は、存在しない部門にチェックが入っていたら警告。
                    Utility.CTrack.AllValidator(.Authentication.AuthSetting, _
                                                .DeviceAdminSetting.PermanentSetting.Security, _
                                                .Authentication.TrackCollection, _
                                                Me.m_DeviceInfo.DeviceDataB02.Authentication.TrackCollection)
                End With

                ' Counts, rows, buttons, focus and other views are refreshed after the whole
                ' deletion has been applied.
                Me.GetDataCount()
                Me.UpDateListView()

                Me.SetButtonsEnabled()

                Me.lstTrack.Focus()

                Me.m_ParameterInfo.UpdateListViewByDeleteTrackAuth()

                Me.m_ParameterInfo.UpdateTree(Me.m_DeviceInfo, False, False)

            End If

        End Sub

#End Region

#Region "Use ListView"

        ''' <summary>
        ''' Indexed read and write access to TrackCollection by collection index. The setter
        ''' replaces the element, as SingleEdit does.
        ''' </summary>
        Private Property GetObject(ByVal intObjectIndex As Int32) As DataObjectV422.Device.UserAuth.CTrackInfo
            Get
                Return Me.m_DeviceInfo.DeviceData.Authentication.TrackCollection.Item(intObjectIndex)
            End Get

            Set(ByVal value As DataObjectV422.Device.UserAuth.CTrackInfo)
                Me.m_DeviceInfo.DeviceData.Authentication.TrackCollection.Item(intObjectIndex) = value

            End Set
        End Property

        ''' <summary>
        ''' Returns the collection index stored in a row's Tag. CInt accepts both the Int32 Tags set
        ''' by DispListView and the strings set after a delete.
        ''' </summary>
        Private Function GetObjectIndex(ByVal intListViewItem As ListViewItem) As Int32
            Return CInt(intListViewItem.Tag)
        End Function

        ''' <summary>
        ''' Returns the track for the n-th selected row, or Nothing when SelectedObjectIndex reports
        ''' -1 for an empty list or no selection.
        ''' </summary>
        Private Function SelectedObject(ByVal intSelectedIndex As Int32) As DataObjectV422.Device.UserAuth.CTrackInfo

            Dim intObjectIndex As Int32 = Me.SelectedObjectIndex(intSelectedIndex)

            If intObjectIndex < 0 Then
                Return Nothing
            End If

            Return Me.GetObject(intObjectIndex)

        End Function


        ''' <summary>
        ''' intSelectedIndex is a position within SelectedItems, not a row number. The result is the
        ''' Tag of that selected row.
        ''' </summary>
        Private Function SelectedObjectIndex(ByVal intSelectedIndex As Int32) As Int32

            If Me.lstTrack.Items.Count = 0 Then
                Return -1
            End If

            If Me.lstTrack.SelectedItems.Count = 0 Then
                Return -1
            End If

            Return Me.GetObjectIndex(Me.lstTrack.SelectedItems(intSelectedIndex))
        End Function

#End Region

#Region "Button Enabled"

        ''' <summary>
        ''' Recomputes availability for the form buttons, context menu and main-form menu. Add is
        ''' enabled whenever free slots remain, whatever the selection. With one row, Edit, Delete
        ''' and Copy need the track to exist and not be deleted. With several, Delete and Copy need
        ''' none deleted, and Edit also needs every selected track to be an entry.
        ''' </summary>
        Public Overrides Sub SetButtonsEnabled()

            Dim dataEmpty As CParameterInfo.DataEmptyStatus
            Dim dataExist As CParameterInfo.DataExistStatus

            Dim bolAllEdited As Boolean
            Dim bolDeleted As Boolean

            Dim objEdit As DataObjectV422.Device.UserAuth.CTrackInfo

            dataEmpty = Me.GetEmptyUnder()

            ' Zero selected rows disable everything that acts on a selection.
            Select Case Me.lstTrack.SelectedItems.Count
                Case 0  '未選択

                    Me.SetEnabledEditButton(False)
                    Me.SetEnabledDeleteButton(False)
                    Me.SetEnabledAddButton(Me.IsDataFull())
                    Me.SetEnabledCopyButton(False)

                Case 1  '1個選択

                    Me.GetSelectedRowStatus(dataExist, bolAllEdited, bolDeleted)

                    objEdit = Me.SelectedObject(0)

                    ' A row whose track does not exist gets Edit, Delete and Copy disabled.
                    If objEdit.IsExist = True Then
                        Me.SetEnabledEditButton(Not bolDeleted)
                        Me.SetEnabledDeleteButton(Not bolDeleted)
                        Me.SetEnabledAddButton(Me.IsDataFull())
                        Me.SetEnabledCopyButton(Not bolDeleted)
                    Else
                        Me.SetEnabledEditButton(False)
                        Me.SetEnabledDeleteButton(False)
                        Me.SetEnabledAddButton(Me.IsDataFull())
                        Me.SetEnabledCopyButton(False)
                    End If

                Case Else  '2個以上選択

                    Me.GetSelectedRowStatus(dataExist, bolAllEdited, bolDeleted)

                    Me.SetEnabledEditButton(bolAllEdited And Not bolDeleted)
                    Me.SetEnabledDeleteButton(Not bolDeleted)
                    Me.SetEnabledAddButton(Me.IsDataFull())
                    Me.SetEnabledCopyButton(Not bolDeleted)

            End Select

            ' Paste depends only on the clipboard and the free slots, not on the selection.
            Me.SetEnabledPasteButton(Me.IsExistCopyData(dataEmpty))

            Me.SetEnabledSetDispItemButton(True)

            ' Checked last, so any selected ErrorData or ErrorDuplicate track disables Copy
            ' whatever the cases above set.
            If Me.isSelectedErrorData = True Then
                Me.SetEnabledCopyButton(False)
            End If

        End Sub

        ''' <summary>
        ''' Turns the free-slot state into a status: no free slot (IsDataFull False) gives
        ''' LimitOver, otherwise Normal.
        ''' </summary>
        Private Function GetEmptyUnder() As CParameterInfo.DataEmptyStatus

            If Me.IsDataFull = False Then
                Return CParameterInfo.DataEmptyStatus.LimitOver
            Else
                Return CParameterInfo.DataEmptyStatus.Normal
            End If

        End Function

        ''' <summary>
        ''' Returns True as soon as one selected track is flagged ErrorData or ErrorDuplicate,
        ''' otherwise False.
        ''' </summary>
        Private Function isSelectedErrorData() As Boolean

            For Each lstItem As ListViewItem In Me.lstTrack.SelectedItems
                Select Case Me.GetObject(Me.GetObjectIndex(lstItem)).EditFlag
                    Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.ErrorData, DataObjectV422.Device.Common.CEnumDefine.EEditFlag.ErrorDuplicate
                        Return True
                    Case Else
                End Select
            Next

            Return False

        End Function

        ''' <summary>
        ''' Returns False when the track clipboard is empty. Otherwise Normal gives True and
        ''' LimitOver False. Any other status leaves the Select without a Return, so the function
        ''' yields False, the Boolean default.
        ''' </summary>
        Private Function IsExistCopyData(ByVal objDataEmpty As CParameterInfo.DataEmptyStatus) As Boolean

            If Me.m_ParameterInfo.FDeviceView.ClipBoardCountTrack = 0 Then
                Return False
            Else
                Select Case objDataEmpty
                    Case CParameterInfo.DataEmptyStatus.LimitOver
                        Return False
                    Case CParameterInfo.DataEmptyStatus.Normal
                        Return True
                End Select
            End If

        End Function

        ''' <summary>
        ''' Normal gives True. LimitOver and any other status give False.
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
        ''' ExistEntryData gives True. NoEntryData or any other value gives False.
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
        ''' Returns True when myEmptyCount is non-zero, meaning at least one free slot remains; this
        ''' value enables Add and Paste.
        ''' </summary>
        Private Function IsDataFull() As Boolean
            If Me.myEmptyCount = 0 Then
                Return False
            Else
                Return True
            End If
        End Function

        ''' <summary>
        ''' Counts entry, existing and deleted tracks in the selection. Example: three selected, two
        ''' entries, three existing and one deleted give ExistEntryData, bolAllEdited False and
        ''' bolDeleted True. With nothing selected, the entry count 0 equals the selection count 0,
        ''' so bolAllEdited is True.
        ''' </summary>
        Private Sub GetSelectedRowStatus(ByRef objDataExist As CParameterInfo.DataExistStatus, _
                                         ByRef bolAllEdited As Boolean, _
                                         ByRef bolDeleted As Boolean)
            Dim intLoopNo As Int32
            Dim intEntryCount As Int32 = 0
            Dim intExistCount As Int32 = 0
            Dim intDeletedCount As Int32 = 0

            For intLoopNo = 0 To Me.lstTrack.SelectedItems.Count - 1
                With Me.SelectedObject(intLoopNo)
                    If .IsEntry() = True Then
                        intEntryCount += 1
                    End If

                    If .IsExist = True Then
                        intExistCount += 1
                    End If

                    If .IsDeleted = True Then
                        intDeletedCount += 1
                    End If
                End With
            Next

            If intExistCount = 0 Then
                objDataExist = CParameterInfo.DataExistStatus.NoEntryData
            Else
                objDataExist = CParameterInfo.DataExistStatus.ExistEntryData
            End If

            If intEntryCount = Me.lstTrack.SelectedItems.Count Then
                bolAllEdited = True
            Else
                bolAllEdited = False
            End If

            If intDeletedCount > 0 Then
                bolDeleted = True
            Else
                bolDeleted = False
            End If
        End Sub

        ''' <summary>
        ''' Each SetEnabled method puts one state onto the form button where there is one, the
        ''' context menu item and the matching menu item on FDeviceView, keeping all of them in
        ''' step.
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

        ''' <summary>
        ''' Copy and Paste have no form button here, only the context menu and the main-form menu.
        ''' </summary>
        Private Sub SetEnabledCopyButton(ByVal bEnabled As Boolean)
            Me.ctmCopy.Enabled = bEnabled

            Me.m_ParameterInfo.FDeviceView.mnuEditCopy.Enabled = bEnabled
        End Sub

        Private Sub SetEnabledPasteButton(ByVal bEnabled As Boolean)
            Me.ctmPaste.Enabled = bEnabled

            Me.m_ParameterInfo.FDeviceView.mnuEditPaste.Enabled = bEnabled
        End Sub

#End Region 'Button Enabled

#Region "ListView Event"

        Private Sub lstTrack_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
            Me.SetButtonsEnabled()
        End Sub

        Private Sub lstTrack_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
            Me.SetButtonsEnabled()
        End Sub

#End Region 'ListView Event

#Region "Tool Menu Proc"

        ''' <summary>
        ''' Clears counters for the selected tracks, or for all tracks when nothing is selected. An
        ''' empty collection shows an error and stops before the dialog opens. The shared result
        ''' object receives the target and the limit-on counts for the dialog. On OK, each target
        ''' track goes through UpdateCounterClearSettingTrack and its row is redrawn.
        ''' </summary>
        Public Overrides Sub ClearCounterProcess()

            Dim fCounterClear As Track.FCounterClear
            Dim intLoopNo As Int32

            If Me.m_DeviceInfo.DeviceData.Authentication.TrackCollection.Count = 0 Then
                Me.myMessageBox.ShowErrorMsg("Error_NoData", "")
                Exit Sub
            End If

            With Me.myResultCounterLimitSetting
                ' The selection count alone picks the target: any selected row limits the
                ' operation to the selection.
                .SelectedItemCount = Me.lstTrack.SelectedItems.Count
                If .SelectedItemCount > 0 Then
                    .Target = CResultCounterLimitSetting.TargetType.SelectedItem
                Else
                    .Target = CResultCounterLimitSetting.TargetType.AllItem
                End If

                Me.GetCountType(.Target, _
                                .TotalSettingItemCount, _
                                .ColorSettingItemCount, _
                                .BwSettingItemCount, _
                                .DataCount)

            End With

            fCounterClear = New Track.FCounterClear(Me.m_ParameterInfo, _
                                                    Me.m_DeviceInfo, _
                                                    Me.myResultCounterLimitSetting)

            With fCounterClear
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Select Case Me.myResultCounterLimitSetting.Target
                        Case CResultCounterLimitSetting.TargetType.AllItem
                            ' The row number is used as the collection index, which matches
                            ' because DispListView shows every track in collection order.
                            For intLoopNo = 0 To Me.lstTrack.Items.Count - 1
                                Me.myResultCounterLimitSetting.UpdateCounterClearSettingTrack(Me.GetObject(intLoopNo))
                                Me.DispListViewItem(Me.lstTrack.Items(intLoopNo))
                            Next

                        Case CResultCounterLimitSetting.TargetType.SelectedItem
                            ' SelectedObject and SelectedItems are read by the same position, so
                            ' each track is redrawn in its own row.
                            For intLoopNo = 0 To Me.lstTrack.SelectedItems.Count - 1
                                Me.myResultCounterLimitSetting.UpdateCounterClearSettingTrack(Me.SelectedObject(intLoopNo))
                                Me.DispListViewItem(Me.lstTrack.SelectedItems(intLoopNo))
                            Next

                    End Select

                End If
            End With
            Me.SetButtonsEnabled()

            fCounterClear.Dispose()
            fCounterClear = Nothing

            Me.lstTrack.Focus()

            Me.m_ParameterInfo.UpdateTree(Me.m_DeviceInfo, False, False)

        End Sub

        ''' <summary>
        ''' Same flow as ClearCounterProcess with the limit dialog. UpdateLimitSettingTrack also
        ''' receives the device's UserAndTrack setting.
        ''' </summary>
        Public Overrides Sub CounterLimitSettingProcess()

            Dim fCounterLimit As Track.FCounterLimit
            Dim intLoopNo As Int32

            If Me.m_DeviceInfo.DeviceData.Authentication.TrackCollection.Count = 0 Then
                Me.myMessageBox.ShowErrorMsg("Error_NoData", "")
                Exit Sub
            End If

            With Me.myResultCounterLimitSetting
                .SelectedItemCount = Me.lstTrack.SelectedItems.Count
                If .SelectedItemCount > 0 Then
                    .Target = CResultCounterLimitSetting.TargetType.SelectedItem
                Else
                    .Target = CResultCounterLimitSetting.TargetType.AllItem
                End If

                Me.GetCountType(.Target, _
                                .TotalSettingItemCount, _
                                .ColorSettingItemCount, _
                                .BwSettingItemCount, _
                                .DataCount)

            End With

            fCounterLimit = New Track.FCounterLimit(Me.m_ParameterInfo, _
                                                    Me.m_DeviceInfo, _
                                                    Me.myResultCounterLimitSetting)

            With fCounterLimit
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Select Case Me.myResultCounterLimitSetting.Target
                        Case CResultCounterLimitSetting.TargetType.AllItem
                            For intLoopNo = 0 To Me.lstTrack.Items.Count - 1
                                Me.myResultCounterLimitSetting.UpdateLimitSettingTrack(Me.GetObject(intLoopNo), _
                                                                                       Me.m_DeviceInfo.DeviceData.Authentication.AuthSetting.UserAndTrack)
                                Me.DispListViewItem(Me.lstTrack.Items(intLoopNo))
                            Next

                        Case CResultCounterLimitSetting.TargetType.SelectedItem
                            For intLoopNo = 0 To Me.lstTrack.SelectedItems.Count - 1
                                Me.myResultCounterLimitSetting.UpdateLimitSettingTrack(Me.SelectedObject(intLoopNo), _
                                                                                       Me.m_DeviceInfo.DeviceData.Authentication.AuthSetting.UserAndTrack)
                                Me.DispListViewItem(Me.lstTrack.SelectedItems(intLoopNo))
                            Next

                    End Select

                End If
            End With
            Me.SetButtonsEnabled()

            fCounterLimit.Dispose()
            fCounterLimit = Nothing

            Me.lstTrack.Focus()

            Me.m_ParameterInfo.UpdateTree(Me.m_DeviceInfo, False, False)

        End Sub

        ''' <summary>
        ''' Counts tracks with the total, color and black-and-white limits switched on, over all
        ''' rows or over the selection, and reports how many tracks were considered. Example: three
        ''' selected tracks, two with the total limit on and one with the color limit on, give 2, 1,
        ''' 0 and a data count of 3.
        ''' </summary>
        Private Sub GetCountType(ByVal objTargetType As CResultCounterLimitSetting.TargetType, _
                                 ByRef intTotalLimitOnCount As Int32, _
                                 ByRef intColorLimitOnCount As Int32, _
                                 ByRef intBwLimitOnCount As Int32, _
                                 ByRef intDataCount As Int32)

            intTotalLimitOnCount = 0
            intColorLimitOnCount = 0
            intBwLimitOnCount = 0

            Select Case objTargetType
                Case CResultCounterLimitSetting.TargetType.AllItem
                    intDataCount = Me.lstTrack.Items.Count
                    For intLoopNo As Int32 = 0 To Me.lstTrack.Items.Count - 1
                        With Me.GetObject(intLoopNo).TrackSetting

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
                Case CResultCounterLimitSetting.TargetType.SelectedItem
                    intDataCount = Me.lstTrack.SelectedItems.Count
                    For intLoopNo As Int32 = 0 To Me.lstTrack.SelectedItems.Count - 1
                        With Me.SelectedObject(intLoopNo).TrackSetting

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

#End Region

        '''Scseテスト対象
        'ダブルクリック
        Private Sub lstTrack_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)
            ' PerformClick raises Click only when the button can be selected, so double-click
            ' editing follows the Edit button's enabled state.
            Me.btnEdit_AcsD.PerformClick()
        End Sub

        ''' <summary>
        ''' Context menu items reuse the button handlers through PerformClick, so both paths share
        ''' one implementation.
        ''' </summary>
        Private Sub ctmEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmEdit.Click
            Me.btnEdit_AcsD.PerformClick()
        End Sub

        Private Sub ctmRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmRemove.Click
            Me.btnDelete_Acs.PerformClick()
        End Sub

        Private Sub ctmListColumnSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmListColumnSetting.Click
            Me.btnListColumnSetting_AcsD.PerformClick()
        End Sub

        Private Sub ctmAppend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctmAppend.Click
            Me.btnAdd_AcsD.PerformClick()
        End Sub

        ''' <summary>
        ''' Pastes tracks from the shared clipboard. GetPasteEnableData returns the clipboard tracks
        ''' usable on this device; if fewer than were copied, the user may cancel. Starting at the
        ''' first selected row, or at the end when nothing is selected, each track overwrites the
        ''' next row whose track does not exist. Otherwise it is appended while entries stay below
        ''' the maximum. Each result is flagged and validated, then the list is rebuilt with the old
        ''' selection restored.
        ''' </summary>
        Public Overrides Sub PasteProcess()

            Dim objPasteCollection As DataObjectV422.Device.UserAuth.CTrackInfoCollection
            Dim intLoopNo As Int32
            Dim intOperateListIndex As Int32
            Dim intFirstListIndex As Int32
            Dim edFlag As v4.DataObjectV422.Device.Common.CEnumDefine.EEditFlag
            Dim intMaxCount As Int32, intEntryCount As Int32, intEmptyCount As Int32, intDeletedCount As Int32
            Dim intOperateObjectIndex As Int32
            Dim strID As String

            objPasteCollection = Utility.CTrack.GetPasteEnableData(Me.m_ParameterInfo.FDeviceView.ClipBoardDeviceManagementInfo(), _
                                                                   Me.m_ParameterInfo.FDeviceView.ClipBoardPasteTrack, _
                                                                   Me.m_DeviceInfo, _
                                                                   Me.m_DeviceManagementInfo)

            ' A mismatch means some copied tracks cannot be pasted here. Answering No abandons the
            ' paste.
            If objPasteCollection.Count <> Me.m_ParameterInfo.FDeviceView.ClipBoardCountTrack Then
                If Me.myMessageBox.ShowYesNoMsg("Error_NothingCopyData") = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            ' With nothing usable the method returns, even after a Yes.
            If objPasteCollection.Count = 0 Then
                Exit Sub
            End If

            If Me.lstTrack.SelectedItems.Count = 0 Then
                intFirstListIndex = Me.lstTrack.Items.Count
            Else
                intFirstListIndex = Me.lstTrack.SelectedIndices(0)
            End If

            Dim strMsg As String = ""

            ' The array has SelectedItems.Count + 1 elements and is filled from element 1, leaving
            ' element 0 unused. Example: selected rows 2, 5, 7 give {0, 2, 5, 7} with UBound 3. No
            ' selection gives one element with UBound 0, so no row is reselected.
            Dim intSelectedIndice(Me.lstTrack.SelectedItems.Count) As Int32

            If Me.lstTrack.SelectedItems.Count > 0 Then
                For intLoopNo = 0 To Me.lstTrack.SelectedItems.Count - 1
                    intSelectedIndice(intLoopNo + 1) = Me.lstTrack.SelectedIndices.Item(intLoopNo)
                Next
            End If

            ' Provides the maximum and entry counts for the stop check. Only the entry count
            ' changes in the loop, rising with each append.
            Utility.CTrack.DataCount(Me.m_DeviceInfo.DeviceData.Authentication, intMaxCount, intEntryCount, intEmptyCount, intDeletedCount)

            '貼り付け処理
            For intLoopNo = 0 To objPasteCollection.Count - 1

                ' Looks for a free slot from intFirstListIndex onward. A result of -1 means none
                ' was found, so the track is appended.
                intOperateListIndex = Me.SearchPasteItemByList(intFirstListIndex)
                With Me.m_DeviceInfo.DeviceData.Authentication.TrackCollection

                    If intOperateListIndex < 0 Then
                        '上限に達した場合の中止処理
                        If intEntryCount >= intMaxCount Then
                            Exit For
                        End If

                        ' Each pasted track is added as a Copy() of the clipboard entry.
                        .Add(objPasteCollection.Item(intLoopNo).Copy())
                        intEntryCount += 1
                        ' The new track's TrackID becomes the new collection count as text.
                        ' Example: a collection grown from 5 to 6 tracks gives "6".
                        intOperateObjectIndex = .Count - 1

                        'strID設定の為
                        strID = CStr(Me.m_DeviceInfo.DeviceData.Authentication.TrackCollection.Count)

                        edFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Entry

                    Else
                        ' Overwriting keeps the slot's existing TrackID and marks the track Edit.
                        intOperateObjectIndex = intOperateListIndex
                        strID = .Item(intOperateObjectIndex).TrackSetting.TrackID
                        edFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Edit
                        .Item(intOperateObjectIndex) = objPasteCollection.Item(intLoopNo).Copy()
                    End If

                    ' Pasting always clears IsExecuteCounterClear, whatever the copied track held.
                    With .Item(intOperateObjectIndex)
                        .EditFlag = edFlag
                        .TrackSetting.TrackID = strID
                        .IsExecuteCounterClear = False
                    End With

                    ' The validator sees the track at its final index together with the whole
                    ' collection. A failure overrides the Entry or Edit flag just set.
                    If Utility.CTrack.Validator(Me.m_DeviceInfo.DeviceData.Authentication.AuthSetting, _
                                                Me.m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Security, _
                                                .Item(intOperateObjectIndex), _
                                                intOperateObjectIndex, _
                                                Me.m_DeviceInfo.DeviceData.Authentication.TrackCollection, _
                                                strMsg) = False Then
                        .Item(intOperateObjectIndex).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.ErrorData
                    End If

                End With

                ' The next search starts just after the slot used. After an append
                ' intOperateListIndex is -1, so the next search starts at row 0. Example: rows 0
                ' to 4, row 2 free, row 1 selected: the first track fills row 2 and the second
                ' search starts at row 3.
                intFirstListIndex = intOperateListIndex + 1

            Next

            ' The rebuild resets the selection. The saved row numbers are reselected below, so the
            ' same positions end up selected.
            Me.DispListView()

            Me.lstTrack.SelectedItems.Clear()

            If UBound(intSelectedIndice) > 0 Then
                For intLoopNo = 1 To UBound(intSelectedIndice)
                    Me.lstTrack.Items(intSelectedIndice(intLoopNo)).Selected = True
                Next
            End If

            Me.GetDataCount()

            Me.SetButtonsEnabled()

            Me.lstTrack.Focus()

            Me.m_ParameterInfo.UpdateTree(Me.m_DeviceInfo, False, False)

        End Sub

        ''' <summary>
        ''' Returns the first row at or after intFirstListIndex whose track has IsExist False. It
        ''' returns -1 when the start is past the last row or no such row follows.
        ''' </summary>
        Private Function SearchPasteItemByList(ByVal intFirstListIndex As Int32) As Int32

            Dim intLoopNo As Int32
            Dim intOperateListIndex As Int32 = -1

            If intFirstListIndex <= Me.lstTrack.Items.Count - 1 Then
                For intLoopNo = intFirstListIndex To Me.lstTrack.Items.Count - 1
                    ' The row's Tag is resolved to its track before IsExist is checked.
                    If Me.GetObject(Me.GetObjectIndex(Me.lstTrack.Items(intLoopNo))).IsExist = False Then
                        intOperateListIndex = intLoopNo
                        Exit For
                    End If
                Next
            End If

            Return intOperateListIndex

        End Function

        ''' <summary>
        ''' Each selected track is taken with Copy(), and only those that are entries go into the
        ''' collection handed to the device view's clipboard. SetButtonsEnabled then lets Paste
        ''' reflect the new clipboard count.
        ''' </summary>
        Public Overrides Sub CopyProcess()

            Dim objCopyCollection As New DataObjectV422.Device.UserAuth.CTrackInfoCollection()
            Dim intLoopNo As Int32

            Dim objCopyInfo As DataObjectV422.Device.UserAuth.CTrackInfo

            For intLoopNo = 0 To Me.lstTrack.SelectedItems.Count - 1

                objCopyInfo = Me.SelectedObject(intLoopNo).Copy()
                If objCopyInfo.IsEntry = True Then
                    objCopyCollection.Add(objCopyInfo)
                End If

            Next

            ' Replaces the device view's track clipboard with this collection, which may be empty
            ' when no selected track is an entry.
            Me.m_ParameterInfo.FDeviceView.ClipBoardCopyTrack(objCopyCollection)

            Me.SetButtonsEnabled()

        End Sub

        Private Sub ctmCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmCopy.Click
            Me.CopyProcess()
        End Sub

        Private Sub ctmPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctmPaste.Click
            Me.PasteProcess()
        End Sub


        ''' <summary>
        ''' Unlinks users from a track. Each user that is not deleted, has TrackID equal to strID
        ''' and a non-empty TrackName gets both fields cleared. If the user has an AuthNo, the
        ''' DeviceDataB02 user with that number is fetched and copied, and the flag is re-derived.
        ''' NoEdit becomes Edit if the user now differs from it, and Edit becomes NoEdit if the user
        ''' now equals it. Other flags, and users without an AuthNo, keep their flag.
        ''' </summary>
        Private Sub delUserTrack(ByVal strID As String)

            For i As Integer = 0 To Me.m_DeviceInfo.DeviceData.Authentication.UserCollection.Count - 1
                Dim userInfo As DataObjectV422.Device.UserAuth.CUserInfo = Me.m_DeviceInfo.DeviceData.Authentication.UserCollection.Item(i)
                If Not userInfo.IsDeleted _
                    AndAlso userInfo.AuthUserSetting.TrackID = strID _
                    AndAlso userInfo.AuthUserSetting.TrackName.Equals("") = False Then
                    userInfo.AuthUserSetting.TrackID = ""
                    userInfo.AuthUserSetting.TrackName = ""
                    Dim b02UserInfo As DataObjectV422.Device.UserAuth.CUserInfo = Nothing
                    Try
                        If userInfo.AuthUserSetting.AuthNo.Equals("") = False Then
                            ' CInt turns the AuthNo text into the number ItemByAuthNo looks up. A
                            ' non-numeric AuthNo raises an exception that this Try does not catch;
                            ' the Finally only clears the local.
                            b02UserInfo = Me.m_DeviceInfo.DeviceDataB02.Authentication.UserCollection.ItemByAuthNo(CInt(userInfo.AuthUserSetting.AuthNo))
                            If Not b02UserInfo Is Nothing Then b02UserInfo = b02UserInfo.Copy()
                            ' A NoEdit user that no longer equals its original becomes Edit, so
                            ' the cleared link counts as a change.
                            If userInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEdit Then
                                If Not b02UserInfo Is Nothing Then
                                    If Not userInfo.Equals(b02UserInfo) Then
                                        userInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Edit
                                    End If
                                End If
                            ElseIf userInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Edit _
                                AndAlso Not b02UserInfo Is Nothing Then
                                ' An edited user that matches its original again after the
                                ' clearing goes back to NoEdit.
                                If userInfo.Equals(b02UserInfo) Then
                                    userInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NoEdit
                                End If
                            End If
                        End If
                    Finally
                        b02UserInfo = Nothing
                    End Try
                End If
            Next
        End Sub

        ''' <summary>
        ''' Returns the number of user boxes in the working DeviceData box list matched by this
        ''' TrackID. A Nothing or empty ID gives 0, as does an ID with no matching list. The delete
        ''' handler compares this number with 150.
        ''' </summary>
        Private Overloads Function CountOwnerBox(ByVal sTrackID As String) As Integer
            Dim iCount As Integer
            If sTrackID Is Nothing OrElse sTrackID.Length = 0 Then
                iCount = 0
            Else
                Dim objUserBoxListOwner As DataObjectV422.Device.Box.CUserBoxList = Nothing
                objUserBoxListOwner = Me.m_DeviceInfo.DeviceData.DeviceBox.UserBoxList.ItemByTrackID(sTrackID)
                If objUserBoxListOwner Is Nothing Then  'Nothingならば"オーナー無し"状態
                    iCount = 0
                Else
                    iCount = objUserBoxListOwner.Count
                End If
            End If
            Return iCount
        End Function


    End Class

End Namespace
