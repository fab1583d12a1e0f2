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

      ''' <summary>
      ''' Styles the form and its three lists, then sets each list's columns from the parameter
      ''' info. This runs from the constructor, before Load, so the columns exist by the time
      ''' updateDisplay adds rows.
      ''' </summary>
      Private Sub myInit()

         'fil19124用対応を取り込み
         CFormUtility.SetControlStyle(Me, ToolTip1)
         CFormUtility.SetListViewStyle(Me.lstDeviceBasicInfo, Nothing, Nothing, False)
         CFormUtility.SetListViewStyle(Me.lstLastAccess, Nothing, Nothing, False)
         CFormUtility.SetListViewStyle(Me.lstDeviceStatus, Nothing, Nothing, False)
         ' Every row added later is a label followed by one value sub-item, so a value appears
         ' only if the column settings give the list a second column.
         CDeviceBasicInfo.ResetListColumns(Me.m_ParameterInfo.DeviceBasicInfoColumn, Me.lstDeviceBasicInfo)
         CDeviceBasicInfo.ResetListColumns(Me.m_ParameterInfo.DeviceLastAccessInfoColumn, Me.lstLastAccess)
         CDeviceBasicInfo.ResetListColumns(Me.m_ParameterInfo.DeviceStatusInfoColumn, Me.lstDeviceStatus)
         ' The heading is stamped here and again by Refrash. The resource text needs a {0} slot
         ' for the time.
         Me.grpDeviceStatus.Text = String.Format(CResource.GetResource("Message_DeviceCurrentStatus", "現在のステータス({0}時点)", ""), Date.Now.ToString())
      End Sub
#End Region
#Region "イベント"


      Private Sub MfpDeviceInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
         ' On first load the lists are still empty, so nothing is cleared here. Later rebuilds go
         ' through Refrash, which clears the lists first.
         Me.updateDisplay()
      End Sub

#End Region

      ''' <summary>
      ''' 表示内容を更新する(基本情報・最終アクセス日時・プリンタ/スキャナのステータス)
      ''' </summary>
      Private Sub updateDisplay()
         ' lvi is reused for each section in turn and only ever holds the row just added.
         Dim lvi As ListViewItem
         Dim objConfig As CLoadConfig

         '基本情報
         With m_DeviceManagementInfo
            ' Each basic field becomes one row, with the resource text for the key as the label
            ' and the raw value beside it.
            addItemValue(Me.lstDeviceBasicInfo, "Message_ModelName", .ModelName)
            addItemValue(Me.lstDeviceBasicInfo, "Message_DeviceAddress", .HostAddress)
            addItemValue(Me.lstDeviceBasicInfo, "Message_GroupName", .GroupName)
            addItemValue(Me.lstDeviceBasicInfo, "Message_RegistName", .RegisterName)
         End With

         '最終アクセス日時(読み込み対象の機能ごと)
         Dim astrFunction As String() = {"Message_LastAccess_AuthSetting", "Message_LastAccess_AddressSetting", "Message_LastAccess_AdminSetting"}
         ' This array is paired with astrFunction by index: entry i is the function whose config
         ' gives the access time for label i. Both arrays must keep the same length and order, or
         ' the loop will mislabel rows or run past the end of this array.
         Dim aenmFunction As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine.EFunction() = { _
            DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine.EFunction.AUTH, _
            DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine.EFunction.ADDRESS, _
            DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine.EFunction.Admin}
         For i As Integer = 0 To astrFunction.Length - 1
            objConfig = m_DeviceManagementInfo.LoadConfigList.ItemByFunction(aenmFunction(i))
            ' A function with no config, or whose config is not set to load, gets no row at all,
            ' so lstLastAccess can show fewer than three rows.
            If objConfig IsNot Nothing AndAlso objConfig.DoLoad Then
               lvi = Me.lstLastAccess.Items.Add(CResource.GetResource(astrFunction(i), "", ""))
               SetAccessTime(lvi, objConfig)
            End If
         Next

         'プリンタ・スキャナのステータス(状態名は状態コードの後の部分)
         With m_DeviceInfo.AdminDeviceInfo
            ' Status.ToString() gives the enum member name, such as E91_ビジー, which getStatusName
            ' trims to ビジー. The row is kept so its state icon can be set next.
            lvi = addItemValue(Me.lstDeviceStatus, "Message_DeviceStatus_Printer", getStatusName(.PrinterStatus.Status.ToString()))
            ' The type of Status chooses the getIconIndex overload: the printer enum here and the
            ' scanner enum for the next row.
            lvi.StateImageIndex = getIconIndex(.PrinterStatus.Status)
            lvi = addItemValue(Me.lstDeviceStatus, "Message_DeviceStatus_Scanner", getStatusName(.ScannerStatus.Status.ToString()))
            lvi.StateImageIndex = getIconIndex(.ScannerStatus.Status)
         End With
      End Sub

      ''' <summary>
      ''' 項目名(リソース)と値の行を追加する
      ''' </summary>
      Private Function addItemValue(ByVal lstView As ListView, ByVal strItemResource As String, ByVal strValue As String) As ListViewItem
         ' Items.Add returns the new row with the label in its first column. Returning it lets
         ' callers set the row's icon.
         Dim lvi As ListViewItem = lstView.Items.Add(CResource.GetResource(strItemResource, "", ""))
         lvi.SubItems.Add(strValue)
         Return lvi
      End Function

      ''' <summary>
      ''' ステータスの表示名("I02_左片面印刷可能" -> "左片面印刷可能")
      ''' </summary>
      Private Function getStatusName(ByVal strStatus As String) As String
         ' The name is everything after the first underscore. For I02_左片面印刷可能, IndexOf gives 3 and
         ' Substring(4) gives 左片面印刷可能. With no underscore, IndexOf gives -1, so Substring(0)
         ' returns the whole string, as when ToString yields a bare number for a value that is not
         ' a named member.
         Return strStatus.Substring(strStatus.IndexOf("_"c) + 1)
      End Function

      ''' <summary>
      ''' Adds exactly one sub-item either way, so the access-time column stays aligned.
      ''' </summary>
      Private Sub SetAccessTime(ByRef targetItem As ListViewItem, ByVal config As CLoadConfig)
         ' IsNoAccess decides which text is shown. Otherwise the date is formatted with the
         ' current culture's default.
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
            ' Covers any value not named above, so an unknown status shows icon 0.
            Case Else
               Return 0
         End Select
      End Function

      ''' <summary>
      ''' This scanner counterpart uses the same mapping as the printer overload: ready states give
      ''' 2, busy gives 1 and the rest give 0. The two enums are distinct types, so each status row
      ''' resolves to its own overload.
      ''' </summary>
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

      ''' <summary>
      ''' Rebuilds all three lists from whatever m_DeviceManagementInfo and m_DeviceInfo hold now
      ''' and restamps the heading with the current time.
      ''' </summary>
      Public Overrides Sub Refrash()

         ' All three lists are cleared first; otherwise the rows from updateDisplay would be added
         ' after the old ones.
         Me.lstDeviceBasicInfo.Items.Clear()
         Me.lstLastAccess.Items.Clear()
         Me.lstDeviceStatus.Items.Clear()

         Me.grpDeviceStatus.Text = String.Format(CResource.GetResource("Message_DeviceCurrentStatus", "現在のステータス({0}時点)", ""), Date.Now.ToString())
         updateDisplay()
      End Sub

   End Class

End Namespace
