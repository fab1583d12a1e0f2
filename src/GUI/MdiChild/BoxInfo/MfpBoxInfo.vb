Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.BoxInfo

    ''' <summary>
    ''' ボックス情報：ユーザーボックス一覧画面のクラス
    ''' </summary>
    ''' <remarks>ボックスの一覧(番号・名前・属性・作成者・部門)と件数を表示するだけで、編集はない。</remarks>
    Public Class MfpBoxInfo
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

            'この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()

            'InitializeComponent() 呼び出しの後で初期化を追加します。
            myInit()
        End Sub

        ''' <summary>
        ''' 初期化処理
        ''' </summary>
        Private Sub myInit()
            CFormUtility.SetControlStyle(Me, ToolTip1)
            ' The list gets no context menu because this screen only displays data.
            CFormUtility.SetListViewStyle(lstData, Nothing, Nothing, False)
            ' Columns come from BoxListColumn, and DispListView reads the same definitions to fill
            ' rows.
            CBox.ResetListColumns(m_ParameterInfo.BoxListColumn, lstData)
        End Sub
#End Region

#Region "データ"
        ''' <summary>ユーザーボックス</summary>
        Private ReadOnly Property UserBoxList() As Device.Box.CUserBoxList
            Get
                ' The box list is read from the live DeviceData, and nothing on this screen
                ' changes it.
                Return m_DeviceInfo.DeviceData.DeviceBox.UserBoxList
            End Get
        End Property

        ''' <summary>
        ''' データ取得
        ''' </summary>
        ''' <param name="intIndex">データインデックス</param>
        ''' <param name="intItemNo">項目番号(CBox.SUBITEM_*)</param>
        Private Function GetItemData(ByVal intIndex As Integer, ByVal intItemNo As Integer) As String
            With UserBoxList(intIndex)
                Select Case intItemNo
                    Case CBox.SUBITEM_BOX_ID
                        Return .BoxID
                    Case CBox.SUBITEM_BOX_NAME
                        Return .ComInf.BoxName
                    Case CBox.SUBITEM_BOX_ATTRIBUTE
                        ' The resource key is "BoxAttribute_" plus the attribute, with the raw
                        ' attribute also passed to the lookup. For example, attribute "Public"
                        ' gives the key "BoxAttribute_Public", the same label GetDataCount uses.
                        Return CResource.GetResource("BoxAttribute_" & .ComInf.BoxAttribute.Attribute, .ComInf.BoxAttribute.Attribute, "")
                    Case CBox.SUBITEM_OWNER
                        Return .CreateInf.UserName
                    Case CBox.SUBITEM_TRACK_ID
                        Return .TrackID
                    ' Unknown item numbers give an empty cell.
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
                For intLoop As Integer = 0 To UserBoxList.Count - 1
                    ' The first column always uses BoxListColumn(0), whether or not it is marked
                    ' visible. Only columns from index 1 on are skipped when hidden.
                    lstItem = .Items.Add(GetItemData(intLoop, m_ParameterInfo.BoxListColumn(0).ItemNo))
                    For intColumn As Integer = 1 To m_ParameterInfo.BoxListColumn.Count - 1
                        If m_ParameterInfo.BoxListColumn(intColumn).ColumnVisible Then
                            lstItem.SubItems.Add(GetItemData(intLoop, m_ParameterInfo.BoxListColumn(intColumn).ItemNo))
                        End If
                    Next intColumn
                Next intLoop
                .EndUpdate()
            End With

            ' The count label is refreshed every time the list is rebuilt, so the two always
            ' match.
            GetDataCount()
        End Sub

        ''' <summary>
        ''' 件数を表示する(全ボックス数とパブリックボックス数)
        ''' </summary>
        Public Sub GetDataCount()
            ' The public box count depends on whether the auth type is server-based, so the same
            ' boxes can give a different count after the auth method changes.
            Dim intPublicCount As Integer = CUser.GetPublicBoxCount(UserBoxList, m_DeviceInfo.DeviceData.Authentication.AuthSetting.AuthMode.IsAuthTypeServer)

            ' The label reads "total (public label: public count)". For example, 12 boxes with 3
            ' public give "12 (" + label + ": 3)".
            lblBoxItemCount.Text = UserBoxList.Count.ToString() & " (" & CResource.GetResource("BoxAttribute_Public", "", "") & ": " & intPublicCount.ToString() & ")"
        End Sub

        ''' <summary>
        ''' 画面表示更新
        ''' </summary>
        Public Overrides Sub Refrash()
            ' A refresh rebuilds the whole list and the count from the current device data.
            Me.DispListView()
        End Sub

        Private Sub MfpBoxInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' The list is first filled on Load, after myInit has set up the columns.
            Me.DispListView()
        End Sub
#End Region

    End Class
End Namespace
