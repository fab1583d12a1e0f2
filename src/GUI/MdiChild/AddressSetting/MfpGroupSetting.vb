Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.MdiChild.AddressSetting

    ''' <summary>
    ''' アドレス帳：グループ一覧画面
    ''' </summary>
    ''' <remarks>グループの一覧(状態・番号・名前・短縮番号)と削除。削除したグループを宛先とするプログラムキーも消える。</remarks>
    Public Class MfpGroupSetting
        Inherits AbstractMfpView

#Region "変数定義"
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
            ' The base constructor runs before InitializeComponent and myInit, and myInit reads
            ' m_ParameterInfo, so the base must have stored the parameter info by then.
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
            ' key and mouse handlers that keep the delete controls in step with the selection.
            myMessageBox = New CMessageBox(m_ParameterInfo.MessageBoxTitle)
            CFormUtility.SetControlStyle(Me, ToolTip1)
            myIconList = New Setting.Address.UserControl.UCtlIconListAddress
            ' Adding the icon list to the form's components container ties its disposal to the
            ' form's own disposal.
            components.Add(myIconList)
            ' The list takes its row images from myIconList.Items, and each row's image index is
            ' chosen by UCtlIconListAddress.GetImageIndex in DispListView.
            CFormUtility.SetListViewStyle(lstData, EditContextMenu, myIconList.Items, True)
            CGroupAbbr.ResetListColumns(m_ParameterInfo.GroupAbbrListColumn, lstData)
            AddHandler lstData.MouseUp, AddressOf lstData_MouseUp
            AddHandler lstData.KeyUp, AddressOf lstData_KeyUp
        End Sub
#End Region

#Region "データ"
        ''' <summary>グループ(編集中)</summary>
        Private ReadOnly Property GroupAbbrCollection() As Device.Address.CGroupAbbrCollection
            Get
                ' The property is read again on every access, so each call below sees the edited
                ' address data held in DeviceData at that moment.
                Return m_DeviceInfo.DeviceData.Address.GroupAbbrCollection
            End Get
        End Property

        ''' <summary>
        ''' データ取得
        ''' </summary>
        ''' <param name="intIndex">データインデックス</param>
        ''' <param name="intItemNo">項目番号(CGroupAbbr.SUBITEM_*)</param>
        Private Function GetItemData(ByVal intIndex As Integer, ByVal intItemNo As Integer) As String
            ' intIndex is a position in GroupAbbrCollection, and it equals the list row index
            ' because DispListView adds exactly one row per element, in order.
            With GroupAbbrCollection(intIndex)
                Select Case intItemNo
                    Case CGroupAbbr.SUBITEM_EDIT_MODE
                        Return m_ParameterInfo.GetStatusMessage(.EditFlag)
                    Case CGroupAbbr.SUBITEM_NUMBER
                        Return .DispGroupAbbrNo
                    Case CGroupAbbr.SUBITEM_NAME
                        Return .Name
                    Case CGroupAbbr.SUBITEM_ADDRESS
                        ' 登録されている短縮番号(表示番号)をカンマ区切りで並べる
                        Return String.Join(",", .AbbrNoList.Select(Function(strNo) If(IsNumeric(strNo), CInt(strNo).ToString(), strNo)).ToArray())
                    ' An unknown item number gives an empty cell rather than an error.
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

            ' Clearing and rebuilding inside BeginUpdate and EndUpdate redraws the list once, but
            ' it also drops the current selection, which ReDispListView restores.
            With lstData
                .BeginUpdate()
                .Items.Clear()
                For intLoop As Integer = 0 To GroupAbbrCollection.Count - 1
                    ' Column 0 always holds the status text and row icon, so the column loop below
                    ' starts at 1.
                    lstItem = .Items.Add(GetItemData(intLoop, CGroupAbbr.SUBITEM_EDIT_MODE), _
                                           Setting.Address.UserControl.UCtlIconListAddress.GetImageIndex(GroupAbbrCollection(intLoop)))
                    For intColumn As Integer = 1 To m_ParameterInfo.GroupAbbrListColumn.Count - 1
                        ' Hidden columns get no subitem, so the subitems follow only the visible
                        ' columns, in their order.
                        If m_ParameterInfo.GroupAbbrListColumn(intColumn).ColumnVisible Then
                            lstItem.SubItems.Add(GetItemData(intLoop, m_ParameterInfo.GroupAbbrListColumn(intColumn).ItemNo))
                        End If
                    Next intColumn
                    ' The Tag keeps the collection index of the row.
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
        ''' 他の画面で変わったグループを表示し直す(選択行は残す)
        ''' </summary>
        Public Sub ReDispListView()
            ' Selected indices are captured before DispListView clears the list, because clearing
            ' empties SelectedIndices.
            Dim arrSelected As Integer() = lstData.SelectedIndices.Cast(Of Integer)().ToArray()

            DispListView()
            For Each intIndex As Integer In arrSelected
                ' Indices past the new end are dropped: with rows 3 and 9 selected and only 8 rows
                ' left, only row 3 is selected again.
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

            ' Only the entry count is shown; the empty and error counts that DataCount returns are
            ' not used here, so 12 entries out of 50 groups reads "12/50".
            CGroupAbbr.DataCount(GroupAbbrCollection, intEntryCount, intEmptyCount, intErrorCount)
            lblGroupItemCount.Text = intEntryCount.ToString() & "/" & GroupAbbrCollection.Count.ToString()
        End Sub

        ''' <summary>
        ''' ボタンの有効、無効設定(削除は登録済み・エラーの行を選んだとき)
        ''' </summary>
        Public Overrides Sub SetButtonsEnabled()
            ' With nothing selected the loop does not run and delete stays disabled.
            Dim blnEnabled As Boolean = False

            For Each intIndex As Integer In lstData.SelectedIndices
                ' One selected row that is an entry or an error is enough to enable delete; empty
                ' rows alone leave it disabled.
                If GroupAbbrCollection(intIndex).IsEntry() OrElse GroupAbbrCollection(intIndex).IsError() Then
                    blnEnabled = True
                End If
            Next
            btnDelete_Acs.Enabled = blnEnabled
            ctmDelete.Enabled = blnEnabled
            ' The main window's Edit menu is set on every call, so it always reflects this view's
            ' selection.
            With m_ParameterInfo.FDeviceView
                .mnuEditRemove.Enabled = blnEnabled
                ' グループの編集・コピー・貼り付け・検索はない
                .mnuEditModify.Enabled = False
                .mnuEditCopy.Enabled = False
                .mnuEditPaste.Enabled = False
                .mnuEditSearch.Enabled = False
            End With
        End Sub

        Private Sub MfpGroupSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ''' <summary>
        ''' Going through PerformClick makes the context menu use the same confirmation and delete
        ''' path as the button.
        ''' </summary>
        Private Sub ctmDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmDelete.Click
            btnDelete_Acs.PerformClick()
        End Sub

        ''' <summary>
        ''' 選択したグループを削除する(そのグループを宛先とするプログラムキーも削除する)
        ''' </summary>
        Private Sub btnDelete_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete_Acs.Click
            Dim objGroupAbbr As Device.Address.CGroupAbbr

            ' Any answer other than Yes cancels the delete, and nothing is changed.
            If myMessageBox.ShowYesNoMsg("Message_DeleteAddressItem") <> DialogResult.Yes Then
                Return
            End If

            For Each intIndex As Integer In lstData.SelectedIndices
                objGroupAbbr = GroupAbbrCollection(intIndex)
                ' The same test as SetButtonsEnabled skips selected empty rows, so a mixed
                ' selection deletes only the rows that count.
                If objGroupAbbr.IsEntry() OrElse objGroupAbbr.IsError() Then
                    ' The program key collection is passed in, so program keys that send to this
                    ' group are removed together with it.
                    CGroupAbbr.DeleteGroupAbbr(objGroupAbbr, m_DeviceInfo.DeviceData.Address.ProgramKeyCollection)
                    ' 装置に登録されているグループは削除として書き込む
                    If m_DeviceInfo.DeviceDataB02.Address.GroupAbbrCollection(intIndex).IsEntry() AndAlso Not objGroupAbbr.IsEdited() Then
                        objGroupAbbr.EditFlag = EEditFlag.Delete
                    End If
                End If
            Next

            ' ReDispListView rebuilds the rows and keeps the selection, and the next call lets
            ' other views react to the deleted groups and to the program keys removed with them.
            ReDispListView()
            m_ParameterInfo.UpdateListViewByDeleteGroupAbbr()
            lstData.Focus()
            ' The tree is refreshed from m_DeviceInfo so that it shows the changed data.
            m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
        End Sub
#End Region

    End Class

End Namespace
