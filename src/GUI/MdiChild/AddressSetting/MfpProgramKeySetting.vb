Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.MdiChild.AddressSetting

    ''' <summary>
    ''' アドレス帳：プログラムキー一覧画面
    ''' </summary>
    ''' <remarks>
    ''' プログラムキーの一覧(状態・番号・名前・送信モード・宛先)と削除、FDeviceViewのクリップボードを通したコピー・貼り付け。
    ''' </remarks>
    Public Class MfpProgramKeySetting
        Inherits AbstractMfpView

#Region "変数定義"
        ''' <summary>
        ''' The message box is built with the title from the parameter info and is used for the
        ''' delete confirmation and the partial-paste question.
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
            ' myInit builds the message box, the row icons and the list columns, and attaches the
            ' handlers that refresh the buttons after each key or mouse action in the list.
            myMessageBox = New CMessageBox(m_ParameterInfo.MessageBoxTitle)
            CFormUtility.SetControlStyle(Me, ToolTip1)
            myIconList = New Setting.Address.UserControl.UCtlIconListAddress
            ' Adding the icon list to the form's components container ties its disposal to the
            ' form's own disposal.
            components.Add(myIconList)
            ' The list takes its row images from myIconList.Items, and each row's image index
            ' comes from UCtlIconListAddress.GetImageIndex in DispListView.
            CFormUtility.SetListViewStyle(lstData, EditContextMenu, myIconList.Items, True)
            Utility.CProgramKey.ResetListColumns(m_ParameterInfo.ProgramKeyListColumn, lstData)
            AddHandler lstData.MouseUp, AddressOf lstData_MouseUp
            AddHandler lstData.KeyUp, AddressOf lstData_KeyUp
        End Sub
#End Region

#Region "データ"
        ''' <summary>プログラムキー(編集中)</summary>
        Private ReadOnly Property ProgramKeyCollection() As Device.Address.CProgramKeyCollection
            Get
                ' The property is read again on every access, so copy, paste and delete all work
                ' on the edited key collection held in DeviceData.
                Return m_DeviceInfo.DeviceData.Address.ProgramKeyCollection
            End Get
        End Property

        ''' <summary>
        ''' データ取得
        ''' </summary>
        ''' <param name="intIndex">データインデックス</param>
        ''' <param name="intItemNo">項目番号(CProgramKey.SUBITEM_*)</param>
        Private Function GetItemData(ByVal intIndex As Integer, ByVal intItemNo As Integer) As String
            ' intIndex is a position in ProgramKeyCollection, and it equals the list row index
            ' because DispListView adds one row per key, in order.
            With ProgramKeyCollection(intIndex)
                Select Case intItemNo
                    Case Utility.CProgramKey.SUBITEM_EDIT_MODE
                        Return m_ParameterInfo.GetStatusMessage(.EditFlag)
                    Case Utility.CProgramKey.SUBITEM_NUMBER
                        ' A numeric key number loses its leading zeros ("05" shows as "5"), and a
                        ' non-numeric one is shown as it is.
                        Return If(IsNumeric(.KeyNo), CInt(.KeyNo).ToString(), .KeyNo)
                    Case Utility.CProgramKey.SUBITEM_NAME
                        Return .Name
                    Case Utility.CProgramKey.SUBITEM_SEND_MODE
                        ' Whether the key is an entry is passed along with its send mode, so the
                        ' shown send mode name depends on both.
                        Return m_ParameterInfo.GetSendModeNameProgramKey(.SendConfiguration.AddressInfo.SendMode, .IsEntry())
                    Case Utility.CProgramKey.SUBITEM_ADDRESS
                        ' The address text is resolved against the current abbreviation and group
                        ' collections, so a key that sends to a deleted group shows the changed
                        ' text after a refresh.
                        Return m_ParameterInfo.GetAddressPhone(.SendConfiguration.AddressInfo, m_DeviceInfo.DeviceData.Address.AbbrCollection, _
                                                               m_DeviceInfo.DeviceData.Address.GroupAbbrCollection)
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
                .BeginUpdate()
                .Items.Clear()
                For intLoop As Integer = 0 To ProgramKeyCollection.Count - 1
                    ' Column 0 always holds the status text and the key's icon, so the column loop
                    ' below starts at 1.
                    lstItem = .Items.Add(GetItemData(intLoop, Utility.CProgramKey.SUBITEM_EDIT_MODE), _
                                           Setting.Address.UserControl.UCtlIconListAddress.GetImageIndex(ProgramKeyCollection(intLoop)))
                    For intColumn As Integer = 1 To m_ParameterInfo.ProgramKeyListColumn.Count - 1
                        ' Hidden columns get no subitem, so the subitems follow only the visible
                        ' columns.
                        If m_ParameterInfo.ProgramKeyListColumn(intColumn).ColumnVisible Then
                            lstItem.SubItems.Add(GetItemData(intLoop, m_ParameterInfo.ProgramKeyListColumn(intColumn).ItemNo))
                        End If
                    Next intColumn
                    lstItem.Tag = intLoop
                Next intLoop
                .EndUpdate()
            End With

            ' The count label and the enabled state of the buttons are refreshed after every
            ' rebuild.
            GetDataCount()
            SetButtonsEnabled()
        End Sub

        ''' <summary>
        ''' 他の画面で変わったプログラムキーを表示し直す(選択行は残す)
        ''' </summary>
        Public Sub ReDispListView()
            ' Selected indices are captured before DispListView clears the list, because clearing
            ' empties SelectedIndices.
            Dim arrSelected As Integer() = lstData.SelectedIndices.Cast(Of Integer)().ToArray()

            DispListView()
            For Each intIndex As Integer In arrSelected
                ' Indices past the new end are dropped, and the remaining rows are selected again.
                If intIndex < lstData.Items.Count Then
                    lstData.Items(intIndex).Selected = True
                End If
            Next
            ' This call is needed again because the one inside DispListView ran while nothing was
            ' selected.
            SetButtonsEnabled()
        End Sub

        ''' <summary>
        ''' 登録件数を表示する(登録数/全件数)
        ''' </summary>
        Public Sub GetDataCount()
            Dim intEntryCount As Integer
            Dim intEmptyCount As Integer
            Dim intErrorCount As Integer

            ' Only the entry count is shown, as entries over all keys, for example "4/24"; the
            ' empty and error counts are not used.
            Utility.CProgramKey.DataCount(ProgramKeyCollection, intEntryCount, intEmptyCount, intErrorCount)
            lblProgramItemCount.Text = intEntryCount.ToString() & "/" & ProgramKeyCollection.Count.ToString()
        End Sub

        ''' <summary>
        ''' ボタンの有効、無効設定(削除・コピーは登録済み・エラーの行、貼り付けはクリップボードにあるとき)
        ''' </summary>
        Public Overrides Sub SetButtonsEnabled()
            Dim blnExist As Boolean = False
            ' Paste depends only on the clipboard count, not on the selection, so it stays enabled
            ' with no rows selected.
            Dim blnPaste As Boolean = m_ParameterInfo.FDeviceView.ClipBoardCountProgramKey > 0

            For Each intIndex As Integer In lstData.SelectedIndices
                ' Delete and copy are enabled when at least one selected key passes IsExist.
                If ProgramKeyCollection(intIndex).IsExist() Then
                    blnExist = True
                End If
            Next
            btnDelete_Acs.Enabled = blnExist
            ctmDelete.Enabled = blnExist
            btnCopy_Acs.Enabled = blnExist
            ctmCopy.Enabled = blnExist
            btnPaste_Acs.Enabled = blnPaste
            ctmPaste.Enabled = blnPaste
            With m_ParameterInfo.FDeviceView
                .mnuEditRemove.Enabled = blnExist
                .mnuEditCopy.Enabled = blnExist
                .mnuEditPaste.Enabled = blnPaste
                ' プログラムキーの編集・検索はない
                .mnuEditModify.Enabled = False
                .mnuEditSearch.Enabled = False
            End With
        End Sub

        Private Sub MfpProgramKeySetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
            ' The context menu item goes through the button, so it uses the same confirmation and
            ' delete path.
            btnDelete_Acs.PerformClick()
        End Sub

        ''' <summary>
        ''' 選択したプログラムキーを削除する
        ''' </summary>
        Private Sub btnDelete_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete_Acs.Click
            Dim objProgramKey As Device.Address.CProgramKey

            ' Any answer other than Yes cancels the delete, and nothing is changed.
            If myMessageBox.ShowYesNoMsg("Message_DeleteAddressItem") <> DialogResult.Yes Then
                Return
            End If

            For Each intIndex As Integer In lstData.SelectedIndices
                objProgramKey = ProgramKeyCollection(intIndex)
                If objProgramKey.IsExist() Then
                    ' DeleteProgramKey works on the edited object in place, and the flag may then
                    ' be changed below.
                    Utility.CProgramKey.DeleteProgramKey(objProgramKey)
                    ' 装置に登録されているキーは削除として書き込む
                    If m_DeviceInfo.DeviceDataB02.Address.ProgramKeyCollection(intIndex).IsEntry() AndAlso Not objProgramKey.IsEdited() Then
                        objProgramKey.EditFlag = EEditFlag.Delete
                    End If
                End If
            Next

            ' The rows are rebuilt with the selection kept, and the list gets the focus back after
            ' the confirmation dialog.
            ReDispListView()
            lstData.Focus()
            m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
        End Sub
#End Region

#Region "コピー・貼り付け"
        ''' <summary>
        ''' The button and the context menu item share this handler, and both run CopyProcess.
        ''' </summary>
        Private Sub btnCopy_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCopy_Acs.Click, ctmCopy.Click
            CopyProcess()
        End Sub

        Private Sub btnPaste_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPaste_Acs.Click, ctmPaste.Click
            PasteProcess()
        End Sub

        ''' <summary>
        ''' 選択した登録済みのプログラムキーをクリップボードへコピーする
        ''' </summary>
        Public Overrides Sub CopyProcess()
            ' Only selected rows for which IsEntry is true are copied; if none are, an empty
            ' collection is still handed to the clipboard.
            Dim objCopyCollection As New Device.Address.CProgramKeyCollection

            For Each intIndex As Integer In lstData.SelectedIndices
                If ProgramKeyCollection(intIndex).IsEntry() Then
                    objCopyCollection.Add(ProgramKeyCollection(intIndex).Copy())
                End If
            Next
            m_ParameterInfo.FDeviceView.ClipBoardCopyProgramKey(objCopyCollection)
            ' Buttons are refreshed after copying because paste is enabled by the clipboard count.
            SetButtonsEnabled()
        End Sub

        ''' <summary>
        ''' クリップボードのプログラムキーのうちこの装置で使えるものを、選択行(なければ先頭)から空きキーへ貼り付ける
        ''' </summary>
        Public Overrides Sub PasteProcess()
            Dim objPasteCollection As Device.Address.CProgramKeyCollection
            Dim objPasteKey As Device.Address.CProgramKey
            Dim intIndex As Integer = 0

            ' GetPasteEnableData returns only the clipboard keys that this device can accept, and
            ' the loop below stores these returned objects in the collection.
            objPasteCollection = Utility.CProgramKey.GetPasteEnableData(m_ParameterInfo.FDeviceView.ClipBoardPasteProgramKey, m_DeviceInfo, m_ParameterInfo)

            ' 使えない送信モードのキーは貼り付けない(続けるか確認する)
            If objPasteCollection.Count <> m_ParameterInfo.FDeviceView.ClipBoardCountProgramKey Then
                If myMessageBox.ShowYesNoMsg("Error_NothingCopyData") = DialogResult.No Then
                    Return
                End If
            End If

            If lstData.SelectedIndices.Count > 0 Then
                ' Filling starts at the first selected row, or at row 0 when nothing is selected.
                intIndex = lstData.SelectedIndices(0)
            End If
            For Each objPasteKey In objPasteCollection
                ' Slots that already hold a key are skipped; for example, with row 4 selected,
                ' slot 4 taken and slot 5 free, the first key goes to slot 5.
                While intIndex < ProgramKeyCollection.Count AndAlso ProgramKeyCollection(intIndex).IsExist()
                    intIndex += 1
                End While
                ' Once the slots run out, the remaining keys are not pasted and no message is
                ' shown.
                If intIndex >= ProgramKeyCollection.Count Then
                    Exit For
                End If
                ' 貼り付け先のキー番号で新規登録にする
                objPasteKey.KeyNo = ProgramKeyCollection(intIndex).KeyNo
                objPasteKey.EditFlag = EEditFlag.NewEntry
                ProgramKeyCollection(intIndex) = objPasteKey
            Next

            ' The list is rebuilt with the selection kept, and the tree is refreshed so that it
            ' shows the new keys.
            ReDispListView()
            m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
        End Sub
#End Region

    End Class

End Namespace
