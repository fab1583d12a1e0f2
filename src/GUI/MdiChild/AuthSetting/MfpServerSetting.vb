Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AuthSetting

    ''' <summary>
    ''' 認証サーバー一覧画面
    ''' </summary>
    ''' <remarks>
    ''' 認証サーバー(AuthSetting.AuthMode.ServerSetting)の一覧(状態・番号・ドメイン名・サーバーの種類)、削除と既定のサーバーの設定。
    ''' 既定のサーバーは太字で表示する。開いたときにCAuthServerSetting.AllValidatorでサーバーをチェックする。
    ''' </remarks>
    Public Class MfpServerSetting
        Inherits AbstractMfpView

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="_DeviceManagementInfo">装置管理情報</param>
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
            CFormUtility.SetControlStyle(Me, ToolTip1)
            CFormUtility.SetResourceContext(Me, EditContextMenu)
            CFormUtility.SetListViewStyle(lstData, EditContextMenu, Nothing, True)
            ' Columns come from DomainNameListColumn. DispListView uses the same definitions, so
            ' column count and order stay in step.
            CAuthServerSetting.ResetListColumns(m_ParameterInfo.DomainNameListColumn, lstData)
            ' Selection can change by mouse or keyboard, so both events update the button state.
            AddHandler lstData.MouseUp, AddressOf lstData_MouseUp
            AddHandler lstData.KeyUp, AddressOf lstData_KeyUp

            ' 装置から読み込んだサーバーをチェックする(エラーは機能ツリーに表示する)
            CAuthServerSetting.AllValidator(ServerSetting.AuthenticationServerInfoList)
            m_ParameterInfo.UpdateTree(m_DeviceInfo)
        End Sub
#End Region

#Region "データ"
        ''' <summary>サーバー設定(編集中)</summary>
        Private ReadOnly Property ServerSetting() As CServerSetting
            Get
                ' This is the live server setting in DeviceData. Deleting and choosing the default
                ' both change this object directly.
                Return m_DeviceInfo.DeviceData.Authentication.AuthSetting.AuthMode.ServerSetting
            End Get
        End Property

        ''' <summary>
        ''' データ取得
        ''' </summary>
        ''' <param name="intIndex">データインデックス</param>
        ''' <param name="intItemNo">項目番号(CAuthServerSetting.SUBITEM_*)</param>
        Private Function GetItemData(ByVal intIndex As Integer, ByVal intItemNo As Integer) As String
            ' intIndex is the row's position in the list. objServer.Index is the server's own
            ' number, which can differ and is what DefaultServer refers to.
            Dim objServer As CAuthenticationServerInfo = ServerSetting.AuthenticationServerInfoList(intIndex)

            Select Case intItemNo
                Case CAuthServerSetting.SUBITEM_EDIT_MODE
                    ' The status column shows the server's edit flag, so a server marked for
                    ' deletion stays in the list with its new status.
                    Return m_ParameterInfo.GetStatusMessage(objServer.EditFlag)
                Case CAuthServerSetting.SUBITEM_NUMBER
                    Return objServer.Index
                Case CAuthServerSetting.SUBITEM_NAME
                    Return m_ParameterInfo.GetDomainName(objServer)
                Case CAuthServerSetting.SUBITEM_SERVER_TYPE
                    Return m_ParameterInfo.GetServerTypeName(objServer)
                ' Item numbers not handled here give an empty cell instead of an error.
                Case Else
                    Return ""
            End Select
        End Function
#End Region

#Region "表示"
        ''' <summary>
        ''' リストデータ表示(既定のサーバーは太字)
        ''' </summary>
        Public Overrides Sub DispListView()
            Dim lstItem As ListViewItem

            With lstData
                .BeginUpdate()
                ' Clearing the items also drops the selection, which is why Changed saves the
                ' selected positions before calling this.
                .Items.Clear()
                For intLoop As Integer = 0 To ServerSetting.AuthenticationServerInfoList.Count - 1
                    ' The first column is always the status, whatever DomainNameListColumn(0)
                    ' holds. Only later columns are skipped when hidden, so each row has exactly
                    ' as many cells as visible columns.
                    lstItem = .Items.Add(GetItemData(intLoop, CAuthServerSetting.SUBITEM_EDIT_MODE))
                    For intColumn As Integer = 1 To m_ParameterInfo.DomainNameListColumn.Count - 1
                        If m_ParameterInfo.DomainNameListColumn(intColumn).ColumnVisible Then
                            lstItem.SubItems.Add(GetItemData(intLoop, m_ParameterInfo.DomainNameListColumn(intColumn).ItemNo))
                        End If
                    Next intColumn
                    ' The default server is matched by its Index, not its position, and only its
                    ' row takes the bold font from lblTextDefault.
                    If ServerSetting.AuthenticationServerInfoList(intLoop).Index = ServerSetting.DefaultServer Then
                        lstItem.Font = lblTextDefault.Font
                    End If
                    ' The Tag holds the list position, so a row can be traced back to
                    ' AuthenticationServerInfoList.
                    lstItem.Tag = intLoop
                Next intLoop
                .EndUpdate()
            End With

            SetButtonsEnabled()
        End Sub

        ''' <summary>
        ''' ボタンの有効、無効設定(削除は登録済み・エラーの行、既定のサーバーは既定でない登録済みの1行を選んだとき)
        ''' </summary>
        Public Overrides Sub SetButtonsEnabled()
            Dim blnDelete As Boolean = False
            Dim blnDefault As Boolean = False
            Dim objServer As CAuthenticationServerInfo

            ' Delete is enabled when any selected row is registered or in error. The default flag
            ' is recalculated on each pass, but it can only be true when exactly one row is
            ' selected.
            For Each intIndex As Integer In lstData.SelectedIndices
                objServer = ServerSetting.AuthenticationServerInfoList(intIndex)
                If objServer.IsEntry() OrElse objServer.IsError() Then
                    blnDelete = True
                End If
                ' For example, two registered rows selected gives Count = 2, so the default stays
                ' disabled. A single row that is already the default also stays disabled.
                blnDefault = lstData.SelectedIndices.Count = 1 AndAlso objServer.IsEntry() AndAlso objServer.Index <> ServerSetting.DefaultServer
            Next
            btnDelete_Acs.Enabled = blnDelete
            ctmDelete.Enabled = blnDelete
            btnDefaultSetting_Acs.Enabled = blnDefault
            ctmDefaultSetting.Enabled = blnDefault
            ' The main window's Edit menu follows the same rules as the buttons and the context
            ' menu.
            With m_ParameterInfo.FDeviceView
                .mnuEditRemove.Enabled = blnDelete
                .mnuEditSetDefault.Enabled = blnDefault
                ' サーバーの編集はない
                .mnuEditModify.Enabled = False
            End With
        End Sub

        Private Sub MfpServerSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' The list is filled on Load, after the columns set up in myInit exist.
            Me.DispListView()
        End Sub

        Private Sub lstData_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
            SetButtonsEnabled()
        End Sub

        Private Sub lstData_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs)
            SetButtonsEnabled()
        End Sub
#End Region

#Region "削除・既定のサーバー"
        Private Sub ctmDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmDelete.Click
            ' The context-menu items reuse the button handlers, so both paths run the same code.
            btnDelete_Acs.PerformClick()
        End Sub

        Private Sub ctmDefaultSetting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ctmDefaultSetting.Click
            btnDefaultSetting_Acs.PerformClick()
        End Sub

        ''' <summary>
        ''' 選択したサーバーを削除する(装置に削除として書き込む)
        ''' </summary>
        Private Sub btnDelete_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete_Acs.Click
            Dim objServer As CAuthenticationServerInfo

            ' Removal is only a mark: the entry stays in the list flagged Delete, so row positions
            ' are unchanged and Changed can reselect by position. Rows that are neither registered
            ' nor in error are skipped.
            For Each intIndex As Integer In lstData.SelectedIndices
                objServer = ServerSetting.AuthenticationServerInfoList(intIndex)
                If objServer.IsEntry() OrElse objServer.IsError() Then
                    objServer.EditFlag = CEnumDefine.EEditFlag.Delete
                End If
            Next
            Call Changed()
        End Sub

        ''' <summary>
        ''' 選択したサーバーを既定のサーバーにする(読込時と違えば変更として書き込む)
        ''' </summary>
        Private Sub btnDefaultSetting_Acs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDefaultSetting_Acs.Click
            ' The default can come from only one server, so any other selection count does
            ' nothing.
            If lstData.SelectedIndices.Count <> 1 Then
                Return
            End If
            ServerSetting.DefaultServer = ServerSetting.AuthenticationServerInfoList(lstData.SelectedIndices(0)).Index
            ' The flag is raised only when the new default differs from the loaded one, so picking
            ' the loaded default again clears it.
            ServerSetting.DefaultServerModifyFlag = (ServerSetting.DefaultServer <> _
                m_DeviceInfo.DeviceDataB02.Authentication.AuthSetting.AuthMode.ServerSetting.DefaultServer)
            Call Changed()
        End Sub

        ''' <summary>
        ''' 一覧を表示し直し(選択行は残す)、機能ツリーと書込ボタンの状態を更新する
        ''' </summary>
        Private Sub Changed()
            ' The selected positions are copied before the list is rebuilt. Rows are rebuilt in
            ' the same order and count, so each saved position still names the same server.
            Dim arrSelected As Integer() = lstData.SelectedIndices.Cast(Of Integer)().ToArray()

            DispListView()
            For Each intIndex As Integer In arrSelected
                lstData.Items(intIndex).Selected = True
            Next
            SetButtonsEnabled()
            lstData.Focus()
            ' Edit flags and the default may have changed, so the tree and the write button are
            ' refreshed last.
            m_ParameterInfo.UpdateTree(m_DeviceInfo)
        End Sub
#End Region

    End Class

End Namespace
