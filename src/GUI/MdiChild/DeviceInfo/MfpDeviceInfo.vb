Option Explicit On
Option Strict On

Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Status
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.DeviceInfo

   ''' <summary>
   ''' Shows one device's basic details, last access times and printer and scanner status in three
   ''' lists built by the designer.
   ''' </summary>
   Public Class MfpDeviceInfo
#Region "コンストラクタ"

      ''' <summary>
      ''' InitializeComponent must run before myInit, since myInit styles and fills the controls it
      ''' creates.
      ''' </summary>
      Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, _
                        ByVal _DeviceInfo As DRADEVIO.bt.psa.v4.DataObjectV422.CDevice, ByVal _ParameterInfo As CParameterInfo)
         MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

         'この呼び出しはデザイナーで必要です。
         InitializeComponent()

         '初期化処理 InitializeComponent() 呼び出しの後で追加します。
         myInit()
      End Sub

#End Region

#Region "初期化"

      Private Sub myInit()

         'fil19124用対応を取り込み
         CFormUtility.SetControlStyle(Me, ToolTip1)
         CFormUtility.SetListViewStyle(Me.lstDeviceBasicInfo, Nothing, Nothing, False)
         CFormUtility.SetListViewStyle(Me.lstLastAccess, Nothing, Nothing, False)
         CFormUtility.SetListViewStyle(Me.lstDeviceStatus, Nothing, Nothing, False)
         CDeviceBasicInfo.ResetListColumns(Me.m_ParameterInfo.DeviceBasicInfoColumn, Me.lstDeviceBasicInfo)
         CDeviceBasicInfo.ResetListColumns(Me.m_ParameterInfo.DeviceLastAccessInfoColumn, Me.lstLastAccess)
         CDeviceBasicInfo.ResetListColumns(Me.m_ParameterInfo.DeviceStatusInfoColumn, Me.lstDeviceStatus)
         ' The heading is stamped only here, so Refrash leaves the time from when the screen was
         ' built. The resource text needs a {0} slot for the time.
         Me.grpDeviceStatus.Text = String.Format(CResource.GetResource("Message_DeviceCurrentStatus", "現在のステータス({0}時点)", ""), Date.Now.ToString())
      End Sub
#End Region
#Region "イベント"


      Private Sub MfpDeviceInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
         Me.updateDisplay()
      End Sub

#End Region
      ''' <summary>
      ''' Adds exactly one sub-item either way, so the access-time column stays aligned.
      ''' </summary>
      Private Sub SetAccessTime(ByRef targetItem As ListViewItem, ByVal config As CLoadConfig)
         If config.IsNoAccess() Then
            targetItem.SubItems.Add(CResource.GetResource("Message_NoAccess", "(アクセスなし)", ""))
         Else
            targetItem.SubItems.Add(config.LastAccessDate.ToString())
         End If
      End Sub

      ''' <summary>
      ''' Results index into imgStatus, the state image list of lstDeviceStatus, so 0, 1 and 2 must
      ''' exist there. The ready states give 2, busy gives 1, and every other or unlisted status
      ''' gives 0.
      ''' </summary>
      Private Function getIconIndex(ByVal currentStatus As CPrinterStatus.EDevicePrinterStatus) As Integer
         '固定ステータスとアイコンとの関連
         Select Case currentStatus
            Case CPrinterStatus.EDevicePrinterStatus.I00_状態不明
               Return 0
            Case CPrinterStatus.EDevicePrinterStatus.I01_初期中
               Return 0
            Case CPrinterStatus.EDevicePrinterStatus.I02_左片面印刷可能
               Return 2
            Case CPrinterStatus.EDevicePrinterStatus.I03_左両面印刷可能
               Return 2
            Case CPrinterStatus.EDevicePrinterStatus.I04_中綴両面印刷可能
               Return 2
            Case CPrinterStatus.EDevicePrinterStatus.E90_オフライン
               Return 0
            Case CPrinterStatus.EDevicePrinterStatus.E91_ビジー
               Return 1
            Case CPrinterStatus.EDevicePrinterStatus.E93_消費品交換
               Return 0
            Case Else
               Return 0
         End Select
      End Function

      Private Function getIconIndex(ByVal currentStatus As CScannerStatus.EDeviceScannerStatus) As Integer
         '固定ステータスとアイコンとの関連
         Select Case currentStatus
            Case CScannerStatus.EDeviceScannerStatus.I00_状態不明
               Return 0
            Case CScannerStatus.EDeviceScannerStatus.I01_初期中
               Return 0
            Case CScannerStatus.EDeviceScannerStatus.I02_片面読可能
               Return 2
            Case CScannerStatus.EDeviceScannerStatus.I03_両面読可能
               Return 2
            Case CScannerStatus.EDeviceScannerStatus.I04_中綴蓋開可能
               Return 2
            Case CScannerStatus.EDeviceScannerStatus.E90_オフライン
               Return 0
            Case CScannerStatus.EDeviceScannerStatus.E91_ビジー
               Return 1
            Case CScannerStatus.EDeviceScannerStatus.E93_消費品交換
               Return 0
            Case Else
               Return 0
         End Select
      End Function

      Public Sub Refrash()

         ' All three lists are cleared first; otherwise the rows from updateDisplay would be added
         ' after the old ones.
         Me.lstDeviceBasicInfo.Items.Clear()
         Me.lstLastAccess.Items.Clear()
         Me.lstDeviceStatus.Items.Clear()

         updateDisplay()
      End Sub

   End Class

End Namespace
