Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild

Namespace GUI.Main

    ''' <summary>
    ''' 装置情報画面
    ''' </summary>
    ''' <remarks>
    ''' 左に機能ツリー、右に選択された機能の画面を表示する。
    ''' 画面は機能を初めて選択したときに作り、CParameterInfoと共有する配列の機能ツリーの位置に保持する。
    ''' </remarks>
    Public Class FDeviceView

#Region "定数"
        ''' <summary>
        ''' 機能ツリーの構成 {ツリー項目, 親のツリー項目(-1はルート)}。この順に追加する。
        ''' </summary>
        Private Shared ReadOnly TREE_LAYOUT As Integer(,) = { _
            {0, -1}, {1, 0}, {2, 0}, {3, 0}, _
            {4, -1}, {5, 4}, {6, 4}, {48, 4}, {60, 4}, {62, 4}, _
            {7, -1}, {8, 7}, {9, 7}, {10, 7}, {61, 7}, {11, 7}, {12, 7}, {13, 7}, _
            {14, -1}, _
            {15, -1}, {16, 15}, {17, 15}, {63, 15}, {18, 15}, {19, 18}, {49, 18}, {20, 15}, {52, 20}, _
            {21, 15}, {22, 21}, {23, 21}, {24, 21}, _
            {25, 15}, {26, 25}, {27, 25}, {28, 25}, {29, 28}, {30, 28}, {31, 25}, {32, 25}, {33, 25}, _
            {34, 25}, {35, 25}, {36, 25}, {37, 25}, {38, 25}, {39, 38}, {40, 38}, {41, 38}, {42, 38}, _
            {43, 38}, {44, 25}, {45, 25}, {51, 25}, {46, 25}, {47, 25}, {50, 25}, {53, 25}, {54, 25}, _
            {55, 25}, {56, 25}, {57, 25}, {58, 57}, {59, 57}}

        ''' <summary>
        ''' ツリー項目ごとの画面クラス名(GUI.MdiChild からの名前)。空またはクラスがなければ画面を表示しない。
        ''' </summary>
        Private Shared ReadOnly VIEW_CLASS_NAME As String() = { _
            "DeviceInfo.MfpDeviceInfo", "DeviceInfo.MfpSystemInfo", "DeviceInfo.MfpSystemInOutDevInfo", "DeviceInfo.MfpCounterInfo", _
            "AuthSetting.MfpAuthSetting", "AuthSetting.MfpTrackSetting", "AuthSetting.MfpUserSetting", _
            "AddressSetting.MfpAddressInfo", "AddressSetting.MfpAbbrSetting", "AddressSetting.MfpGroupSetting", "AddressSetting.MfpProgramKeySetting", _
            "AddressSetting.MfpTitleSetting", "AddressSetting.MfpTextSetting", "AddressSetting.MfpPrefixSuffixSetting", _
            "BoxInfo.MfpBoxInfo", "AdminSetting.MfpAdminSetting", "AdminSetting.MfpOnlineSupportSetting", _
            "AdminSetting.MfpScannerSetting", "AdminSetting.MfpFaxSetting", "AdminSetting.Fax.MfpMultiLineSetting", _
            "AdminSetting.MfpSecurityInfo", "AdminSetting.MfpPawerManageInfo", "AdminSetting.PowerManage.MfpSleepSetting", _
            "AdminSetting.PowerManage.MfpWeeklyTimerSetting", "AdminSetting.PowerManage.MfpRunSetting", _
            "AdminSetting.MfpNetworkInfo", "AdminSetting.Network.MfpDnsSetting", "AdminSetting.Network.MfpRawSetting", _
            "AdminSetting.Network.MfpIPFilteringInfo", "AdminSetting.Network.IPFiltering.MfpAdmissionSetting", _
            "AdminSetting.Network.IPFiltering.MfpRejectionSetting", "AdminSetting.Network.MfpNetwereSetting", _
            "AdminSetting.Network.MfpIppSetting", "AdminSetting.Network.MfpFtpSetting", "AdminSetting.Network.MfpSnmpSetting", _
            "AdminSetting.Network.MfpSmbSetting", "AdminSetting.Network.MfpAppleTalkSetting", _
            "AdminSetting.Network.MfpBonjourSetting", "AdminSetting.Network.MfpLdapSetting", _
            "AdminSetting.Network.LDAP.MfpServerSetting", "AdminSetting.Network.LDAP.MfpServerSetting", _
            "AdminSetting.Network.LDAP.MfpServerSetting", "AdminSetting.Network.LDAP.MfpServerSetting", _
            "AdminSetting.Network.LDAP.MfpServerSetting", "AdminSetting.Network.MfpEmailSmtpSetting", _
            "AdminSetting.Network.MfpEmailPopSetting", "AdminSetting.Network.MfpTcpSocketSetting", _
            "AdminSetting.Network.MfpTimeCompensationSetting", "AuthSetting.MfpServerSetting", "AdminSetting.MfpNetworkFaxInfo", _
            "AdminSetting.Network.MfpSmimeSetting", "AdminSetting.Network.MfpMailReseiveSmtpSetting", _
            "AdminSetting.MfpReferGroupSetting", "AdminSetting.Network.MfpIpV6AddressInfo", "AdminSetting.Network.MfpIpSecSetting", _
            "AdminSetting.Network.MfpWebDavServerSetting", "AdminSetting.Network.MfpWebDavSetting", _
            "AdminSetting.Network.MfpWebServiceSetting", "AdminSetting.Network.MfpPrintServiceSetting", _
            "AdminSetting.Network.MfpScanServiceSetting", "AuthSetting.MfpAuthDeviceInfo", "AddressSetting.MfpPageNameSetting", _
            "AuthSetting.MfpAuthProhibitionSetting", "AdminSetting.MfpBoxSetting"}
#End Region

#Region "変数"
        ''' <summary>
        ''' Plugin object set once in the constructor. Load, write, import, export, restore and help
        ''' all read their folders, crypto key, template and message box title from it.
        ''' </summary>
        Private m_CaldaLio As CCaldaLio
        ''' <summary>
        ''' Passed to the load, write and restore controls. Set it before the form loads, because
        ''' FDeviceView_Load may call LoadDevice, which reads it.
        ''' </summary>
        Private m_LogFolderPath As String = ""
        ''' <summary>
        ''' If this is still Nothing when the form loads, the device is loaded instead of displayed.
        ''' IsShowNode and SetMenuEnabled read its DeviceData, so DispDevice and menu updates need
        ''' it set.
        ''' </summary>
        Private m_TargetDevice As CDevice
        ''' <summary>
        ''' Replaced after a successful load or auth restore. Each ClipBoardCopy method records this
        ''' reference as the source of the shared clipboard.
        ''' </summary>
        Private m_TargetDeviceManagementInfo As CDeviceManagementInfo

        ''' <summary>
        ''' Rebuilt on every DispDevice. Its FunctionValueArray, FunctionNodeArray and
        ''' FunctionStringArray are indexed by tree item number. IsTrackTypePassword and
        ''' IsAdminModorErr dereference it, so they need DispDevice to have run first.
        ''' </summary>
        Private m_ParameterInfo As CParameterInfo
        ' 機能ツリーの位置ごとの画面(CParameterInfoと共有)
        Private m_AbstractMfpView As AbstractMfpView()
        ''' <summary>
        ''' The view currently docked in pnlView. It is Nothing before the first selection, and also
        ''' when the selected item has no view class.
        ''' </summary>
        Private m_ActiveView As AbstractMfpView
        ''' <summary>
        ''' Survives DispDevice, so the same function can be reselected after the tree is rebuilt.
        ''' It starts at the enum's default value until a node is selected.
        ''' </summary>
        Private m_SelectedFunction As CCaldaLioTypes.FunctionTreeNodeType

        ' クリップボード(装置情報画面の間で共有)
        Private Shared m_ClipBoardDeviceManagementInfo As CDeviceManagementInfo
        ''' <summary>
        ''' These fields are Shared, so every device view in the process reads and replaces the same
        ''' clipboard. All four start as empty collections, so their counts read 0 until the first
        ''' copy.
        ''' </summary>
        Private Shared m_ClipBoardTrack As New CTrackInfoCollection
        Private Shared m_ClipBoardUser As New CUserInfoCollection
        Private Shared m_ClipBoardProgramKey As New CProgramKeyCollection
        Private Shared m_ClipBoardAbbr As New CAbbrCollection
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="_CaldaLio">プラグイン(フォルダ・暗号キー・テンプレートを持つ)</param>
        Public Sub New(ByVal _CaldaLio As CCaldaLio)

            ' この呼び出しはデザイナーで必要です。
            InitializeComponent()

            ' Stored after InitializeComponent, so the designer controls already exist when the
            ' style is applied below.
            m_CaldaLio = _CaldaLio
            ' Styles this form and its tooltip. It must run after InitializeComponent, because it
            ' works on the created controls.
            CFormUtility.SetControlStyle(Me, Me.ToolTip1)
        End Sub
#End Region

#Region "プロパティ"
        ''' <summary>
        ''' Plain stored path with no side effects. The caller assigns it before the form is shown.
        ''' </summary>
        Public Property LogFolderPath() As String
            Get
                Return m_LogFolderPath
            End Get
            Set(ByVal value As String)
                m_LogFolderPath = value
            End Set
        End Property

        ''' <summary>
        ''' 表示している装置情報(設定しても表示は変わらない)
        ''' </summary>
        Public Property TargetDevice() As CDevice
            Get
                Return m_TargetDevice
            End Get
            Set(ByVal value As CDevice)
                m_TargetDevice = value
            End Set
        End Property

        ''' <summary>
        ''' Setting this does not rebuild anything. DispDevice reads it when it creates the next
        ''' CParameterInfo.
        ''' </summary>
        Public Property TargetDeviceManagementInfo() As CDeviceManagementInfo
            Get
                Return m_TargetDeviceManagementInfo
            End Get
            Set(ByVal value As CDeviceManagementInfo)
                m_TargetDeviceManagementInfo = value
            End Set
        End Property

        ''' <summary>
        ''' 装置情報を設定して表示し直す(読込・書込・インポートの結果)
        ''' </summary>
        Public WriteOnly Property DeviceData() As CDevice
            Set(ByVal value As CDevice)
                ' The field is assigned before DispDevice because DispDevice reads it to build the
                ' new CParameterInfo and tree. Assigning the same object again still forces a full
                ' rebuild.
                m_TargetDevice = value
                Call DispDevice()
            End Set
        End Property

        ''' <summary>
        ''' トラック情報に認証用パスワードを使用するか
        ''' </summary>
        Public ReadOnly Property IsTrackTypePassword() As Boolean
            Get
                ' Delegates to the current CParameterInfo, using the device shown now.
                Return m_ParameterInfo.IsTrackTypePassword(m_TargetDevice)
            End Get
        End Property

        ''' <summary>
        ''' TypeA(ICカード)管理機能があるか
        ''' </summary>
        Public ReadOnly Property IsTypeAPluginMode() As Boolean
            Get
                ' Builds a new plugin object on every read, so the result is never cached and
                ' reflects the current installation.
                Return New DRADEVIO.bt.Library.UserAuth.CICCardPlugin().IsInstalled()
            End Get
        End Property

        ''' <summary>
        ''' 管理者設定が変更またはエラーになっているか
        ''' </summary>
        Public ReadOnly Property IsAdminModorErr() As Boolean
            Get
                ' True if either flag is set, so an unsaved edit and an error both count.
                Return m_ParameterInfo.AdminSettingOnEdited OrElse m_ParameterInfo.AdminSettingOnError
            End Get
        End Property
#End Region

#Region "クリップボード"
        ''' <summary>
        ''' Device info recorded by the most recent ClipBoardCopy call of any kind, from any view.
        ''' It stays Nothing until the first copy.
        ''' </summary>
        Public ReadOnly Property ClipBoardDeviceManagementInfo() As CDeviceManagementInfo
            Get
                Return m_ClipBoardDeviceManagementInfo
            End Get
        End Property

        ''' <summary>
        ''' Count of whatever collection the last ClipBoardCopyTrack stored.
        ''' </summary>
        Public ReadOnly Property ClipBoardCountTrack() As Integer
            Get
                Return m_ClipBoardTrack.Count
            End Get
        End Property

        Public ReadOnly Property ClipBoardCountUser() As Integer
            Get
                Return m_ClipBoardUser.Count
            End Get
        End Property

        Public ReadOnly Property ClipBoardCountProgramKey() As Integer
            Get
                Return m_ClipBoardProgramKey.Count
            End Get
        End Property

        Public ReadOnly Property ClipBoardPasteTrack() As CTrackInfoCollection
            Get
                Return m_ClipBoardTrack
            End Get
        End Property

        Public ReadOnly Property ClipBoardPasteUser() As CUserInfoCollection
            Get
                Return m_ClipBoardUser
            End Get
        End Property

        Public ReadOnly Property ClipBoardCountAbbr() As Integer
            Get
                Return m_ClipBoardAbbr.Count
            End Get
        End Property

        Public ReadOnly Property ClipBoardPasteAbbr() As CAbbrCollection
            Get
                Return m_ClipBoardAbbr
            End Get
        End Property

        ''' <summary>
        ''' Replaces the shared collection and overwrites the shared source info. For example, copy
        ''' users on device A, then abbreviations on device B: ClipBoardDeviceManagementInfo then
        ''' refers to B for both clipboards.
        ''' </summary>
        Public Sub ClipBoardCopyAbbr(ByVal objAbbrCollection As CAbbrCollection)
            m_ClipBoardAbbr = objAbbrCollection
            m_ClipBoardDeviceManagementInfo = m_TargetDeviceManagementInfo
        End Sub

        Public ReadOnly Property ClipBoardPasteProgramKey() As CProgramKeyCollection
            Get
                Return m_ClipBoardProgramKey
            End Get
        End Property

        ''' <summary>
        ''' トラック情報をクリップボードへコピーする
        ''' </summary>
        Public Sub ClipBoardCopyTrack(ByVal objTrackCollection As CTrackInfoCollection)
            ' Same pattern as ClipBoardCopyAbbr. The track clipboard's source becomes this view's
            ' device info, replacing any source set by another copy.
            m_ClipBoardTrack = objTrackCollection
            m_ClipBoardDeviceManagementInfo = m_TargetDeviceManagementInfo
        End Sub

        ''' <summary>
        ''' ユーザー情報をクリップボードへコピーする
        ''' </summary>
        Public Sub ClipBoardCopyUser(ByVal objUserCollection As CUserInfoCollection)
            ' Users are stored the same way, and the shared source info is overwritten here as
            ' well.
            m_ClipBoardUser = objUserCollection
            m_ClipBoardDeviceManagementInfo = m_TargetDeviceManagementInfo
        End Sub
        ''' <summary>
        ''' プログラムキーをクリップボードへコピーする
        ''' </summary>
        Public Sub ClipBoardCopyProgramKey(ByVal objProgramKeyCollection As CProgramKeyCollection)
            ' Program keys follow the same rule, with the last copy of any kind deciding the
            ' source info.
            m_ClipBoardProgramKey = objProgramKeyCollection
            m_ClipBoardDeviceManagementInfo = m_TargetDeviceManagementInfo
        End Sub
#End Region

#Region "画面・メニューの状態"
        ''' <summary>
        ''' ホストのユーザー・部門テンプレートを取得する
        ''' </summary>
        Public Function GetTemplate() As Template.CTemplate
            ' Returns the plugin's template without copying it.
            Return m_CaldaLio.DeviceTemplate
        End Function

        ''' <summary>
        ''' 表示中の画面に編集メニュー・ボタンの有効状態を設定させる
        ''' </summary>
        Public Sub SetButtonsEnabled()
            ' The view may be Nothing when the selected tree item has no view class, so there is
            ' nothing to update.
            If m_ActiveView IsNot Nothing Then
                m_ActiveView.SetButtonsEnabled()
            End If
        End Sub

        ''' <summary>
        ''' 選択中の機能と装置情報からメニューの有効状態を設定する
        ''' </summary>
        Public Sub SetMenuEnabled()
            ' Passes both the DeviceData and DeviceDataB02 parts of the device along with the
            ' selected function. m_TargetDevice must already be set.
            CMenu.SetMenuEnabled(Me, m_SelectedFunction, m_TargetDevice.DeviceData, m_TargetDevice.DeviceDataB02)
        End Sub
#End Region

#Region "表示"
        ''' <summary>
        ''' Runs once, when the form first loads.
        ''' </summary>
        Private Sub FDeviceView_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            ' A caller that assigned TargetDevice beforehand gets it displayed directly. Otherwise
            ' the device is loaded with blnReload False, which also reads the main unit
            ' information.
            If m_TargetDevice IsNot Nothing Then
                Call DispDevice()
            ElseIf Not LoadDevice(False) Then
                ' 読込が終わってから閉じる(Load の中で閉じると表示処理が続けられない)
                Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            End If
        End Sub

        ''' <summary>
        ''' 装置情報から機能ツリーを作り直し、選択していた機能を表示する
        ''' </summary>
        Private Sub DispDevice()
            ' Receives the position of the previously selected function in FunctionValueArray, or
            ' -1.
            Dim intIndex As Integer

            ' Detaches the current view from the panel before the cached views are disposed, so no
            ' disposed control stays on screen.
            pnlView.Controls.Clear()
            ' Cleared so that nothing calls into a view about to be disposed.
            m_ActiveView = Nothing
            ' The array is Nothing on the first display, so there is nothing to dispose.
            If m_AbstractMfpView IsNot Nothing Then
                For Each objView As AbstractMfpView In m_AbstractMfpView
                    If objView IsNot Nothing Then
                        ' Every cached view was built for the old CParameterInfo and device, so
                        ' all of them are discarded.
                        objView.Dispose()
                    End If
                Next
            End If

            ' A new CParameterInfo gives the new tree fresh node arrays. It also recomputes the
            ' function list for the current management info and device.
            m_ParameterInfo = New CParameterInfo(m_TargetDeviceManagementInfo, m_CaldaLio.MessageBoxTitle, m_CaldaLio.DataFolderPath, _
                                                 m_CaldaLio.HelpFolderPath, m_TargetDevice)
            ' ReDim leaves every slot Nothing, with the same upper bound as FunctionValueArray.
            ' View slot n therefore belongs to tree item n, and views are recreated lazily on
            ' selection.
            ReDim m_AbstractMfpView(UBound(m_ParameterInfo.FunctionValueArray))
            ' The array reference is shared, so views placed in it by tvwFunction_AfterSelect are
            ' visible to CParameterInfo.
            m_ParameterInfo.AbstractMfpView = m_AbstractMfpView
            ' Gives CParameterInfo and the views it serves a way back to this form.
            m_ParameterInfo.FDeviceView = Me

            ' ツリーを展開すると選択が変わることがあるので、作る前の選択を覚えておく
            Dim enmSelected As CCaldaLioTypes.FunctionTreeNodeType = m_SelectedFunction
            ' Fills FunctionNodeArray, which UpdateTree and the reselection below depend on.
            Call CreateTree()
            ' Runs only after the nodes exist, because it updates them from the device.
            m_ParameterInfo.UpdateTree(m_TargetDevice)

            ' If no function was selected before, the search is skipped and the first root node is
            ' used.
            intIndex = -1
            If enmSelected <> CCaldaLioTypes.FunctionTreeNodeType.PanelTypeNone Then
                ' Looks up the enum value itself. If it sits at index 6 of FunctionValueArray,
                ' intIndex becomes 6, the same index as its node and view slot.
                intIndex = Array.IndexOf(m_ParameterInfo.FunctionValueArray, enmSelected)
            End If
            ' The node can be Nothing when the new settings hide that item in IsShowNode. Setting
            ' SelectedNode to a new node raises AfterSelect, which creates and docks the view.
            If intIndex >= 0 AndAlso m_ParameterInfo.FunctionNodeArray(intIndex) IsNot Nothing Then
                tvwFunction.SelectedNode = m_ParameterInfo.FunctionNodeArray(intIndex)
            ElseIf tvwFunction.Nodes.Count > 0 Then
                ' Falls back to the first root item. If the tree is empty, nothing is selected and
                ' m_ActiveView stays Nothing.
                tvwFunction.SelectedNode = tvwFunction.Nodes(0)
            End If
        End Sub

        ''' <summary>
        ''' 読み込んだ機能と認証の設定に従って機能ツリーを作る
        ''' </summary>
        Private Sub CreateTree()
            Dim intItem As Integer
            Dim intParent As Integer
            Dim objNode As TreeNode

            ' BeginUpdate and EndUpdate suppress redrawing while up to 64 nodes are added and
            ' expanded.
            tvwFunction.BeginUpdate()
            ' The old nodes are dropped here. AfterSelect ignores any event from them because they
            ' are absent from the new FunctionNodeArray.
            tvwFunction.Nodes.Clear()
            ' Icons come from the new CParameterInfo, keyed by function value as set below.
            tvwFunction.ImageList = m_ParameterInfo.IconImageLst
            ' TREE_LAYOUT lists every parent before its children, so the parent lookup below finds
            ' nodes already created. For example, if item 18 is hidden, FunctionNodeArray(18)
            ' stays Nothing, so items 19 and 49 are skipped and the whole subtree disappears.
            For i As Integer = 0 To TREE_LAYOUT.GetUpperBound(0)
                intItem = TREE_LAYOUT(i, 0)
                intParent = TREE_LAYOUT(i, 1)
                ' Relies on FunctionNodeArray entries being Nothing for items not added, which the
                ' fresh CParameterInfo provides. A row is added only if it is shown itself and its
                ' parent node exists.
                If IsShowNode(intItem) AndAlso (intParent = -1 OrElse m_ParameterInfo.FunctionNodeArray(intParent) IsNot Nothing) Then
                    objNode = New TreeNode(m_ParameterInfo.FunctionStringArray(intItem))
                    ' The enum value is kept on the node so that AfterSelect can read back the
                    ' selected function.
                    objNode.Tag = m_ParameterInfo.FunctionValueArray(intItem)
                    ' アイコンは機能ツリー種別の番号(ID<n>.png)
                    objNode.ImageKey = CInt(m_ParameterInfo.FunctionValueArray(intItem)).ToString
                    objNode.SelectedImageKey = objNode.ImageKey
                    ' 編集・エラーの表示で書体を変えるため、各ノードに書体を持たせる
                    objNode.NodeFont = tvwFunction.Font
                    ' Storing the node at its item index lets AfterSelect map a node to its view
                    ' slot and VIEW_CLASS_NAME entry.
                    m_ParameterInfo.FunctionNodeArray(intItem) = objNode
                    If intParent = -1 Then
                        tvwFunction.Nodes.Add(objNode)
                    Else
                        m_ParameterInfo.FunctionNodeArray(intParent).Nodes.Add(objNode)
                    End If
                End If
            Next
            ' Expands everything while updates are still suspended.
            tvwFunction.ExpandAll()
            tvwFunction.EndUpdate()
        End Sub

        ''' <summary>
        ''' ツリー項目を表示するか(読み込んだ機能と認証モードによる)
        ''' </summary>
        Private Function IsShowNode(ByVal intItem As Integer) As Boolean
            ' Reads authentication and admin settings from the DeviceData part of the device being
            ' shown.
            With m_TargetDevice.DeviceData
                ' Any item not listed here, including every child of a listed item, returns True.
                ' Children are still hidden when an ancestor is hidden, through the parent check
                ' in CreateTree.
                Select Case intItem
                    Case CParameterInfo.TreeItem_AuthSetting
                        ' The authentication branch appears only if the user authentication
                        ' function was loaded.
                        Return m_TargetDeviceManagementInfo.IsLoadFunction(CEnumDefine.EFunction.UserAuth)
                    Case CParameterInfo.TreeItem_TrackSetting
                        ' The track, user and auth server items each depend on the current
                        ' authentication setting, as judged by CParameterInfo.
                        Return m_ParameterInfo.DoTrackSetting(.Authentication.AuthSetting)
                    Case CParameterInfo.TreeItem_UserSetting
                        Return m_ParameterInfo.DoUserSetting(.Authentication.AuthSetting)
                    Case CParameterInfo.TreeItem_AuthModeServer
                        Return m_ParameterInfo.DoAuthServerSetting(.Authentication.AuthSetting)
                    Case CParameterInfo.TreeItem_AuthDeviceInfo
                        ' Depends on the permanent auth device setting under the admin settings.
                        Return m_ParameterInfo.ShowAuthDeviceInfo(.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting)
                    Case CParameterInfo.TreeItem_AddressInfo
                        ' The address branch appears only if the address book was loaded.
                        Return m_TargetDeviceManagementInfo.IsLoadFunction(CEnumDefine.EFunction.AddressBook)
                    ' The box and admin branches both depend on the admin function having been
                    ' loaded.
                    Case CParameterInfo.TreeItem_BoxInfo, CParameterInfo.TreeItem_AdminSetting
                        Return m_TargetDeviceManagementInfo.IsLoadFunction(CEnumDefine.EFunction.Admin)
                End Select
            End With
            Return True
        End Function

        Private Sub tvwFunction_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tvwFunction.AfterSelect
            ' Finds the node by reference, so its index is the tree item number.
            Dim intIndex As Integer = Array.IndexOf(m_ParameterInfo.FunctionNodeArray, e.Node)

            ' 作り直す前のツリーのノード
            If intIndex < 0 Then
                Return
            End If
            ' The Tag was set in CreateTree to the function enum value.
            m_SelectedFunction = CType(e.Node.Tag, CCaldaLioTypes.FunctionTreeNodeType)
            ' CParameterInfo also tracks the selection for the views that share it.
            m_ParameterInfo.SelectedFunction = m_SelectedFunction

            ' Views are cached per item. Returning to an item reuses the same instance and its
            ' state until the next DispDevice. Items without a class get Nothing and are looked up
            ' again on every selection.
            If m_AbstractMfpView(intIndex) Is Nothing Then
                m_AbstractMfpView(intIndex) = CreateView(intIndex)
            End If
            ' The panel is emptied even when the new item has no view, so an item without a class
            ' shows a blank panel.
            pnlView.Controls.Clear()
            m_ActiveView = m_AbstractMfpView(intIndex)
            If m_ActiveView IsNot Nothing Then
                ' The view is docked to fill the panel so it resizes with the form.
                m_ActiveView.Dock = DockStyle.Fill
                pnlView.Controls.Add(m_ActiveView)
            End If

            ' Menus are updated on every selection, including items with no view.
            Call SetMenuEnabled()
        End Sub

        ''' <summary>
        ''' ツリー項目の画面を作る(画面クラスがなければNothing)
        ''' </summary>
        Private Function CreateView(ByVal intItem As Integer) As AbstractMfpView
            Dim objType As Type = Nothing

            ' An empty entry means the item has no view. Otherwise the name is relative to
            ' AbstractMfpView's namespace: item 0 looks up that namespace plus
            ' ".DeviceInfo.MfpDeviceInfo". Items 39 to 43 share one class and each gets its own
            ' instance.
            If VIEW_CLASS_NAME(intItem) <> "" Then
                ' Assembly.GetType with only a name returns Nothing for an unknown type rather
                ' than throwing, so a missing class just shows no view.
                objType = GetType(AbstractMfpView).Assembly.GetType(GetType(AbstractMfpView).Namespace & "." & VIEW_CLASS_NAME(intItem))
            End If
            If objType Is Nothing Then
                Return Nothing
            End If
            ' The view class needs a public constructor taking (CDeviceManagementInfo, CDevice,
            ' CParameterInfo) in that order, or Activator.CreateInstance throws.
            Return CType(Activator.CreateInstance(objType, m_TargetDeviceManagementInfo, m_TargetDevice, m_ParameterInfo), AbstractMfpView)
        End Function
#End Region

#Region "読込・書込"
        ''' <summary>
        ''' 装置(ローカル管理ではローカルファイル)から読み込んで表示する
        ''' </summary>
        ''' <param name="blnReload">再読み込み(本体情報を読まず、エラーは呼び出し元で表示する)</param>
        Private Function LoadDevice(ByVal blnReload As Boolean) As Boolean
            ' blnReload True skips reading the main unit information and leaves error display to
            ' the caller. The form itself is passed to the load control.
            Dim objLoadControl As New MainControl.CMfpLoadControl(m_TargetDeviceManagementInfo, m_CaldaLio.DataFolderPath, m_LogFolderPath, _
                                                                  m_CaldaLio.HelpFolderPath, m_CaldaLio, Me, blnReload)

            ' A Nothing result is treated as failure. The management info and access date are then
            ' left unchanged.
            If objLoadControl.LoadDeviceSetting() Is Nothing Then
                Return False
            End If
            ' Only the management info is taken here. This method neither sets m_TargetDevice nor
            ' redisplays anything.
            m_TargetDeviceManagementInfo = objLoadControl.DeviceManagementInfo
            ' The last access date is reported only after a successful load.
            m_CaldaLio.NotifyLastAccessDate(m_TargetDeviceManagementInfo)
            Return True
        End Function

        ''' <summary>
        ''' Shared by the toolbar button and the menu item. Reloading passes True, so the error
        ''' message is shown here.
        ''' </summary>
        Private Sub btnLoad_AcsD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLoad_AcsD.Click, mnuLoadFromDevice.Click
            If Not LoadDevice(True) Then
                Call New CMessageBox(m_CaldaLio.MessageBoxTitle).ShowErrorMsg("Message_LoadError", "")
            End If
        End Sub

        ''' <summary>
        ''' The write control gets the current device, crypto key and this form. The two False
        ''' arguments are passed as they stand.
        ''' </summary>
        Private Sub btnWrite_AcsD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWrite_AcsD.Click, mnuWriteToDevice.Click
            Dim blnResult As Boolean
            Dim objWriteControl As New MainControl.CMfpWriteControl(m_TargetDeviceManagementInfo, m_TargetDevice, m_LogFolderPath, _
                                                                    m_CaldaLio.DataFolderPath, m_CaldaLio.CryptoKey, False, False, Me)
            Dim objDevice As CDevice = objWriteControl.WriteDeviceSetting(blnResult)

            ' On success, the device returned by the write is redisplayed through DeviceData,
            ' which rebuilds the tree and all views.
            If blnResult Then
                Me.DeviceData = objDevice
            Else
                Call New CMessageBox(m_CaldaLio.MessageBoxTitle).ShowErrorMsg("Message_WriteError", "")
            End If
        End Sub

        ''' <summary>
        ''' Shared by the Cancel button and File &gt; Close.
        ''' </summary>
        Private Sub btnCancel_AcsD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel_AcsD.Click, mnuFileClose.Click
            Me.Close()
        End Sub

        Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
            ' The help path is built by plain string concatenation, so any separator must come
            ' from one of the two parts.
            Help.ShowHelp(Me, m_CaldaLio.HelpFolderPath & CParameterInfo.HELP_FILE_NAME)
        End Sub
#End Region

#Region "インポート・エクスポート"
        ''' <summary>
        ''' 全機能と一括管理情報ファイルからアドレス帳をインポートする
        ''' </summary>
        Private Sub mnuFileImportFromFileAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFileImportFromFileAll.Click
            ' The device passed to the import is the one currently shown, and it is redisplayed
            ' afterwards.
            Dim objImport As New FileIO.CFileImport(Me)
            Dim objDevice As CDevice = m_TargetDevice

            ' Today's date is formatted with the current culture's default format before being
            ' handed to the import.
            If objImport.ExecuteImportAddress(objDevice, m_TargetDeviceManagementInfo, m_CaldaLio.HelpFolderPath, Date.Today.ToString) Then
                Me.DeviceData = objDevice
            ElseIf Not objImport.UserCancel Then
                Call New CMessageBox(m_CaldaLio.MessageBoxTitle).ShowErrorMsg("Error_FailedImport", "")
            End If
        End Sub

        ''' <summary>
        ''' バックアップファイルの認証設定を装置へ復元する
        ''' </summary>
        Private Sub mnuAuthRestore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAuthRestore.Click
            Dim objImport As New FileIO.CFileImport(Me)
            Dim objDevice As CDevice = Nothing
            ' Generic message, kept if no more specific conflict flag is set.
            Dim strError As String = "Error_FailedImport"

            If Not objImport.ExecuteImportAuthSetting(objDevice, m_TargetDevice, m_TargetDeviceManagementInfo, m_CaldaLio.HelpFolderPath) Then
                If Not objImport.UserCancel Then
                    ' The checks run in order of priority: device conflict, then option conflict,
                    ' then security level.
                    If objImport.bDeviceConflict Then
                        strError = "Error_DeviceConflict"
                    ElseIf objImport.bOptionConflict Then
                        strError = "Error_OptionConflict"
                    ElseIf objImport.OnSecurity Then
                        strError = "GUI.Main.AuthRestore.WarningMsg_SecurityLevel"
                    End If
                    Call New CMessageBox(m_CaldaLio.MessageBoxTitle).ShowErrorMsg(strError, "")
                End If
                Return
            End If

            ' bDeviceConflict is passed even after a successful import, so a device conflict does
            ' not by itself stop the restore.
            Dim objRestore As New AuthRestore.AuthRestoreControl(m_TargetDeviceManagementInfo, objDevice, Me, m_LogFolderPath, m_CaldaLio.DataFolderPath, _
                                                                 m_CaldaLio.CryptoKey, m_CaldaLio.MessageBoxTitle, m_CaldaLio.HelpFolderPath, _
                                                                 objImport.bDeviceConflict, objImport.CanUseAuthDevice)
            If objRestore.Execute() Then
                ' The management info is replaced before DeviceData, because the DispDevice
                ' triggered by DeviceData reads it.
                m_TargetDeviceManagementInfo = objRestore.ResultManagementInfo
                Me.DeviceData = objRestore.ResultDevice
            End If
        End Sub

        ''' <summary>
        ''' 別の装置から短縮アドレス・部門をインポートする
        ''' </summary>
        Private Sub mnuFileImportFromDevice_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFileImportFromDevice.Click
            ' The access object works with the current CParameterInfo.
            Dim objDeviceAccess As New Controls.CDeviceAccess(Me, m_ParameterInfo)
            Dim strError As String

            ' Tracks are imported only when the account type item is selected. Every other
            ' selection imports abbreviated addresses, with all three numeric arguments 0.
            If m_SelectedFunction = CCaldaLioTypes.FunctionTreeNodeType.AuthAccountType Then
                strError = objDeviceAccess.LoadTrackFromOldDevice(m_TargetDevice)
            Else
                strError = objDeviceAccess.LoadAbbrFromOldDevice(0, 0, m_TargetDevice, 0)
            End If

            ' An empty string means success. The shown list and the tree counts are then refreshed
            ' without rebuilding the views.
            If strError = "" Then
                If m_ActiveView IsNot Nothing Then
                    m_ActiveView.DispListView()
                End If
                m_ParameterInfo.UpdateTree(m_TargetDevice)
            ElseIf strError <> "Message_CancelDataLoad" Then
                Call New CMessageBox(m_CaldaLio.MessageBoxTitle).ShowErrorMsg(strError, "")
            End If
        End Sub

        ''' <summary>
        ''' 全機能と一括管理情報ファイルへエクスポートする
        ''' </summary>
        Private Sub mnuFileExportAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFileExportAll.Click
            ' The file name is chosen before the crypto key is asked for, and cancelling either
            ' dialog ends the export with no message.
            Dim dlgSave As New SaveFileDialog
            dlgSave.DefaultExt = Utility.CConst.MFP_FILE_EXT
            dlgSave.Filter = Utility.CConst.MFP_FILE_FILTER
            If dlgSave.ShowDialog(Me) <> DialogResult.OK Then
                Return
            End If

            ' EnableConfirm is set on the key dialog.
            Dim dlgKey As New FileIO.FInputCryptoKey(m_CaldaLio.HelpFolderPath, FileIO.FInputCryptoKey.OpenMode.DoRestore)
            dlgKey.EnableConfirm = True
            If dlgKey.ShowDialog(Me) <> DialogResult.OK Then
                Return
            End If

            ' The export receives the device and the result of Copy() on the management info, not
            ' the field itself. Only a False result shows the export error.
            If Not MainControl.CLocalFileConctol.ExportToFile(m_TargetDevice, m_TargetDeviceManagementInfo.Copy(), dlgSave.FileName, dlgKey.Key) Then
                Call New CMessageBox(m_CaldaLio.MessageBoxTitle).ShowErrorMsg("Error_FailedExport", "")
            End If
        End Sub

        ''' <summary>
        ''' ICカードのシリアル値を読み込む(ユーザー画面)
        ''' </summary>
        Private Sub mnuFileImportFromICCardFileSerial_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuFileImportFromICCardFileSerial.Click
            ' Works on whichever view is shown.
            m_ActiveView.CardIdSerialRead()
        End Sub
#End Region

#Region "編集"
        ''' <summary>
        ''' Each edit menu item clicks the same-named button on the shown view, so menu and button
        ''' share one code path. Names are matched exactly, for example "btnDelete_Acs".
        ''' </summary>
        Private Sub mnuEditAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEditAdd.Click
            Call PerformViewButton("btnAdd_AcsD")
        End Sub

        Private Sub mnuEditModify_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEditModify.Click
            Call PerformViewButton("btnEdit_AcsD")
        End Sub

        Private Sub mnuEditRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEditRemove.Click
            Call PerformViewButton("btnDelete_Acs")
        End Sub

        Private Sub mnuEditSetDefault_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEditSetDefault.Click
            Call PerformViewButton("btnDefaultSetting_Acs")
        End Sub

        Private Sub mnuListColumnSetting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuListColumnSetting.Click
            Call PerformViewButton("btnListColumnSetting_AcsD")
        End Sub

        Private Sub mnuEditCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEditCopy.Click
            ' Copy and paste are left to the view. The view stores data through the ClipBoardCopy
            ' methods and reads it back from the ClipBoardPaste properties.
            m_ActiveView.CopyProcess()
        End Sub

        Private Sub mnuEditPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuEditPaste.Click
            m_ActiveView.PasteProcess()
        End Sub

        ''' <summary>
        ''' The track and user menu items both route to the same view method.
        ''' </summary>
        Private Sub mnuSettingLimit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSettingLimitTrack.Click, mnuSettingLimitUser.Click
            m_ActiveView.CounterLimitSettingProcess()
        End Sub

        ''' <summary>
        ''' Both clear-counter menu items go to the shown view.
        ''' </summary>
        Private Sub mnuClearCounter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuClearCounterTrack.Click, mnuClearCounterUser.Click
            m_ActiveView.ClearCounterProcess()
        End Sub

        ''' <summary>
        ''' アドレス帳の全項目をクリアする
        ''' </summary>
        Private Sub mnuAddressSettingClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAddressSettingClear.Click
            ' Any answer other than Yes leaves the address book untouched.
            If New CMessageBox(m_CaldaLio.MessageBoxTitle).ShowYesNoMsg("Message_DeleteAllAddress") <> DialogResult.Yes Then
                Return
            End If
            ' Clears the address book in both the DeviceData and DeviceDataB02 parts of the
            ' device.
            Utility.CAddressSetting.AllClear(m_TargetDevice.DeviceData.Address, m_TargetDevice.DeviceDataB02.Address)
            ' The list and tree are refreshed in place without rebuilding the views.
            If m_ActiveView IsNot Nothing Then
                m_ActiveView.DispListView()
            End If
            m_ParameterInfo.UpdateTree(m_TargetDevice)
        End Sub

        ''' <summary>
        ''' 表示中の画面のボタンを押す(編集メニューは画面のボタンと同じ処理を行う)
        ''' </summary>
        Private Sub PerformViewButton(ByVal strButtonName As String)
            ' Nothing happens if no view is shown.
            If m_ActiveView Is Nothing Then
                Return
            End If
            ' Searches all nested child controls. Every control found is cast to Button and
            ' clicked, and if none match, nothing happens.
            For Each ctlButton As Control In m_ActiveView.Controls.Find(strButtonName, True)
                CType(ctlButton, Button).PerformClick()
            Next
        End Sub
#End Region

    End Class

End Namespace
