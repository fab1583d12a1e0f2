Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.MdiChild.AddressSetting

    ''' <summary>
    ''' アドレス帳：件名一覧画面
    ''' </summary>
    ''' <remarks>
    ''' スキャン送信メールの件名の一覧(状態・番号・件名)と削除、既定の件名(送信設定の件名番号)の設定。編集はない。
    ''' 本文一覧画面(MfpTextSetting)は一覧・列・既定の番号を差し替えてこの画面を使う。
    ''' </remarks>
    Public Class MfpTitleSetting
        Inherits AbstractMfpView

#Region "変数定義"
        ''' <summary>
        ''' The message box is built with the title from the parameter info and is used only for the
        ''' delete confirmation.
        ''' </summary>
        Private myMessageBox As CMessageBox
        ' 既定の件名の見出し(リソースの文字列)
        Private myDefaultCaption As String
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
            myMessageBox = New CMessageBox(m_ParameterInfo.MessageBoxTitle)
            CFormUtility.SetControlStyle(Me, ToolTip1)
            ' The designer caption is saved once, before any refresh, because DispListView
            ' rebuilds the label as caption plus number each time; adding onto the current text
            ' would pile up numbers.
            myDefaultCaption = lblTextDefault.Text
            CFormUtility.SetListViewStyle(lstData, EditContextMenu, Nothing, True)
            ' The columns come from the overridable ListColumn, so a subclass that overrides it
            ' gets its own columns here.
            Utility.CSubjectContent.ResetListColumns(ListColumn, lstData)
            AddHandler lstData.MouseUp, AddressOf lstData_MouseUp
            AddHandler lstData.KeyUp, AddressOf lstData_KeyUp
        End Sub
#End Region

#Region "データ"
        ''' <summary>件名の一覧(装置データの)</summary>
        Protected Overridable Function SettingList(ByVal objDeviceData As Device.CDeviceData) As IList
            ' The device data is a parameter so that the delete can compare the edited DeviceData
            ' list with the DeviceDataB02 list at the same index.
            Return objDeviceData.DeviceAdminSetting.PermanentSetting.Scan.SubjectSettingList
        End Function

        ''' <summary>一覧の列</summary>
        Protected Overridable ReadOnly Property ListColumn() As MainControl.CListView.CListColumnCollection
            Get
                Return m_ParameterInfo.SubjectListColumn
            End Get
        End Property

        ''' <summary>件名の番号と文字列</summary>
        Protected Overridable Function EntryNo(ByVal objEntry As Object) As String
            ' The number is read by late binding on Object, so any list element type works as long
            ' as it has a SubjectNo member at run time.
            Return objEntry.SubjectNo
        End Function

        Protected Overridable Function EntryText(ByVal objEntry As Object) As String
            Return objEntry.Subject
        End Function

        ''' <summary>既定の件名の番号(編集中)</summary>
        Protected Overridable Property DefaultNo() As String
            Get
                Return EmailSetting.SubjectNo
            End Get
            Set(ByVal value As String)
                EmailSetting.SubjectNo = value
            End Set
        End Property

        ''' <summary>一覧(編集中)</summary>
        Private ReadOnly Property EntryList() As IList
            Get
                ' The list is read again on every access through the overridable SettingList, so
                ' this class and MfpTextSetting share all the list code below.
                Return SettingList(m_DeviceInfo.DeviceData)
            End Get
        End Property

        ''' <summary>スキャン送信メールの設定(編集中)</summary>
        Protected ReadOnly Property EmailSetting() As CSendDetailEmail
            Get
                Return m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.ScanDefault.SendDetailMode.Email
            End Get
        End Property

        ''' <summary>
        ''' 登録されている件名か(空き・削除でない)
        ''' </summary>
        Private Function IsExist(ByVal intIndex As Integer) As Boolean
            ' A row counts only if its flag is neither NoEntry nor Delete, so empty slots and rows
            ' already flagged Delete can't be deleted again or made the default.
            Return EntryList(intIndex).EditFlag <> EEditFlag.NoEntry AndAlso EntryList(intIndex).EditFlag <> EEditFlag.Delete
        End Function

        ''' <summary>
        ''' データ取得
        ''' </summary>
        ''' <param name="intIndex">データインデックス</param>
        ''' <param name="intItemNo">項目番号(CSubjectContent.SUBITEM_*)</param>
        Private Function GetItemData(ByVal intIndex As Integer, ByVal intItemNo As Integer) As String
            With EntryList(intIndex)
                Select Case intItemNo
                    Case Utility.CSubjectContent.SUBITEM_EDIT_MODE
                        Return m_ParameterInfo.GetStatusMessage(.EditFlag)
                    Case Utility.CSubjectContent.SUBITEM_NUMBER
                        ' Number and text go through the overridable EntryNo and EntryText,
                        ' because the subject and content entries use different member names.
                        Return EntryNo(EntryList(intIndex))
                    Case Utility.CSubjectContent.SUBITEM_NAME
                        Return EntryText(EntryList(intIndex))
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
                For intLoop As Integer = 0 To EntryList.Count - 1
                    lstItem = .Items.Add(GetItemData(intLoop, Utility.CSubjectContent.SUBITEM_EDIT_MODE))
                    ' Every column from 1 gets a subitem, because no visibility check is made
                    ' here; column 0 holds the status text.
                    For intColumn As Integer = 1 To ListColumn.Count - 1
                        lstItem.SubItems.Add(GetItemData(intLoop, ListColumn(intColumn).ItemNo))
                    Next intColumn
                Next intLoop
                .EndUpdate()
            End With

            ' The caption is rebuilt from the saved designer text and the current default number,
            ' so a caption of "Default:" with number "3" reads "Default: 3".
            lblTextDefault.Text = myDefaultCaption & " " & DefaultNo
            SetButtonsEnabled()
        End Sub

        ''' <summary>
        ''' ボタンの有効、無効設定(削除は登録済みの行、既定の設定は登録済みの行を一つ選んだとき)
        ''' </summary>
        Public Overrides Sub SetButtonsEnabled()
            Dim blnDelete As Boolean = lstData.SelectedIndices.Cast(Of Integer)().Any(AddressOf IsExist)
            ' Set default needs exactly one selected row, and with a single selection the Any()
            ' above is true only when that row exists.
            Dim blnDefault As Boolean = lstData.SelectedIndices.Count = 1 AndAlso blnDelete

            btnDelete_Acs.Enabled = blnDelete
            ctmDelete.Enabled = blnDelete
            btnDefaultSetting_Acs.Enabled = blnDefault
            ctmDefaultSetting.Enabled = blnDefault
            ' Only Remove, SetDefault and Modify are set on the main window's Edit menu here; the
            ' other Edit menu items are left as they were.
            With m_ParameterInfo.FDeviceView
                .mnuEditRemove.Enabled = blnDelete
                .mnuEditSetDefault.Enabled = blnDefault
                ' 件名の編集はない
                .mnuEditModify.Enabled = False
            End With
        End Sub

        Private Sub MfpTitleSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Me.DispListView()
        End Sub

        Private Sub lstData_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
            SetButtonsEnabled()
        End Sub

        Private Sub lstData_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            SetButtonsEnabled()
        End Sub
#End Region

#Region "削除・既定の設定"
        Private Sub ctmDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmDelete.Click
            btnDelete_Acs.PerformClick()
        End Sub

        Private Sub ctmDefaultSetting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmDefaultSetting.Click
            ' Both context menu items go through PerformClick, so they use the same handlers as
            ' the buttons.
            btnDefaultSetting_Acs.PerformClick()
        End Sub

        ''' <summary>
        ''' 選択した件名を削除する(装置に登録されている件名は削除として書き込む)
        ''' </summary>
        Private Sub btnDelete_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete_Acs.Click
            ' Any answer other than Yes cancels the delete, and nothing is changed.
            If myMessageBox.ShowYesNoMsg("Message_DeleteAddressItem") <> DialogResult.Yes Then
                Return
            End If

            For Each intIndex As Integer In lstData.SelectedIndices
                If IsExist(intIndex) Then
                    ' The DeviceDataB02 list at the same index decides the outcome: if it holds an
                    ' entry there, the edited one is only flagged Delete; if not, the edited entry
                    ' is cleared and set back to NoEntry.
                    If SettingList(m_DeviceInfo.DeviceDataB02)(intIndex).EditFlag <> EEditFlag.NoEntry Then
                        EntryList(intIndex).EditFlag = EEditFlag.Delete
                    Else
                        EntryList(intIndex).ClearData()
                        EntryList(intIndex).EditFlag = EEditFlag.NoEntry
                    End If
                End If
            Next

            ' DispListView clears the selection, so after a delete the delete and default buttons
            ' end up disabled.
            DispListView()
            m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
        End Sub

        ''' <summary>
        ''' 選択した件名をスキャン送信メールの既定の件名にする
        ''' </summary>
        Private Sub btnDefaultSetting_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDefaultSetting_Acs.Click
            ' Only the first selected row is used, because SetButtonsEnabled enables this button
            ' only when exactly one existing row is selected.
            DefaultNo = EntryNo(EntryList(lstData.SelectedIndices(0)))
            ' The list is rebuilt so that the caption shows the new default number, and the tree
            ' is then refreshed.
            DispListView()
            m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
        End Sub
#End Region

    End Class

End Namespace
