Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.DeviceInfo

    ''' <summary>
    ''' デバイス情報：システム情報画面のクラス(装着オプション・ファームウェアバージョン)
    ''' </summary>
    ''' <remarks>読み込んだ装置(DeviceDataB02)の詳細情報を表示するだけで、編集はない。</remarks>
    Public Class MfpSystemInfo
        Inherits AbstractMfpView

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="_DeviceManagementInfo">装置管理情報</param>
        ''' <param name="_DeviceInfo">装置情報</param>
        ''' <param name="_ParameterInfo">パラメータ情報</param>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As DRADEVIO.bt.psa.v4.DataObjectV422.CDevice, ByVal _ParameterInfo As CParameterInfo)
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            'この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()

            'InitializeComponent() 呼び出しの後で初期化を追加します。
            myInit()
        End Sub
#End Region

#Region "初期化"
        ''' <summary>
        ''' Me の初期化(コントロールスタイル・一覧の列)
        ''' </summary>
        Private Sub myInit()
            CFormUtility.SetControlStyle(Me, ToolTip1)
            CFormUtility.SetListViewStyle(Me.lstDeviceOption, Nothing, Nothing, False)
            CFormUtility.SetListViewStyle(Me.lstFirmwareVersion, Nothing, Nothing, False)
            CDeviceBasicInfo.ResetListColumns(Me.m_ParameterInfo.DeviceOptionInfoColumn, Me.lstDeviceOption)
            ' The firmware list gets its own column definition, DeviceFWVersionInfoColumn, while
            ' the option list uses DeviceOptionInfoColumn like the input/output screen.
            CDeviceBasicInfo.ResetListColumns(Me.m_ParameterInfo.DeviceFWVersionInfoColumn, Me.lstFirmwareVersion)
        End Sub
#End Region

#Region "表示"
        ''' <summary>
        ''' 表示内容を更新する
        ''' </summary>
        Private Sub updateDisplay()
            Dim lvi As ListViewItem

            '装着オプション
            With m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo
                ' Each option row pairs a resource label with the installed or not-installed text
                ' for one Boolean flag. The list shows the rows in the order of these calls.
                AddItemValue(Me.lstDeviceOption, "Message_DeviceOption_Fax1", GetInstalledText(.SupportFunction.IsSupportFax))
                AddItemValue(Me.lstDeviceOption, "Message_DeviceOption_Fax2", GetInstalledText(.SupportFunction.IsSupportFax2nd))
                AddItemValue(Me.lstDeviceOption, "Message_DeviceOption_InternetFax", GetInstalledText(.SupportFunction.IsSupportIfax))
                AddItemValue(Me.lstDeviceOption, "Message_DeviceOption_SIPFAX", GetInstalledText(.SupportFunction.IsSupportSipAdapter))
                ' The HDD flag comes from LoadingOption and the prefix/suffix flag on the next
                ' line comes from SystemConnection, unlike the fax rows, which are read from
                ' SupportFunction.
                AddItemValue(Me.lstDeviceOption, "Message_DeviceOption_HDD", GetInstalledText(.LoadingOption.Hdd.IsInstalled))
                AddItemValue(Me.lstDeviceOption, "Message_SystemConnection_PrefixSuffix", GetInstalledText(.SystemConnection.IsPrefixSuffix))
            End With

            'ファームウェアバージョン(本体)
            lvi = Me.lstFirmwareVersion.Items.Add(m_DeviceManagementInfo.ModelName)
            ' The firmware list gets exactly one row per fill. Its first cell is the model name
            ' from the management info, and its sub-item is the FWVersion of the device object.
            lvi.SubItems.Add(m_DeviceInfo.FWVersion)
        End Sub

        ''' <summary>
        ''' 項目名(リソース)と値の行を追加する
        ''' </summary>
        ''' <param name="lstView">一覧</param>
        ''' <param name="strItemResource">項目名のリソースキー</param>
        ''' <param name="strValue">値</param>
        Friend Shared Function AddItemValue(ByVal lstView As ListView, ByVal strItemResource As String, ByVal strValue As String) As ListViewItem
            ' This is Friend Shared so the input/output screen can add rows the same way. The
            ' label is looked up through CResource with empty extra arguments, and the value
            ' becomes the first sub-item. The row is returned so a caller can add further
            ' sub-items.
            Dim lvi As ListViewItem = lstView.Items.Add(CResource.GetResource(strItemResource, "", ""))
            lvi.SubItems.Add(strValue)
            Return lvi
        End Function

        ''' <summary>
        ''' 装着あり・なしの表示名
        ''' </summary>
        ''' <param name="blnInstalled">装着あり</param>
        Friend Shared Function GetInstalledText(ByVal blnInstalled As Boolean) As String
            ' This is Shared so MfpSystemInOutDevInfo can use the not-installed text as the
            ' default for its card-reader and biometric rows.
            If blnInstalled Then
                Return CResource.GetResource("Message_DeviceOption_Installed", "", "")
            End If
            Return CResource.GetResource("Message_DeviceOption_NotInstalled", "", "")
        End Function

        ''' <summary>
        ''' 画面表示更新
        ''' </summary>
        Public Overrides Sub Refrash()
            ' updateDisplay は行を足すだけなので、先に消す
            Me.lstDeviceOption.Items.Clear()
            ' Both lists are emptied before the refill. Clearing only Items keeps the columns set
            ' up in myInit.
            Me.lstFirmwareVersion.Items.Clear()
            Me.updateDisplay()
        End Sub
#End Region

#Region "イベントハンドラメソッド"
        Private Sub MfpSystemInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' Load fills the lists once on first show. Refreshes after that go through Refrash,
            ' which clears the lists first.
            Me.updateDisplay()
        End Sub
#End Region

    End Class
End Namespace
