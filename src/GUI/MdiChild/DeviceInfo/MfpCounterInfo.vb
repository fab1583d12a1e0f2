' A device-information child window that lists a device's counters in a four-column list view:
' group label, function, detail or paper type, and value. The constructor hands the device and
' parameter objects to the base view, builds the controls, and then sizes the columns. Load and
' Refrash both fill the list through updateDisplay, which reads every counter list from the same
' CounterInfo object on m_DeviceInfo. Refrash clears the list first, but Load does not.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Counter
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Counter.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.DeviceInfo

	''' <summary>
	''' デバイス情報：カウンタ情報画面のクラス
	''' </summary>
	''' <remarks></remarks>
	Public Class MfpCounterInfo
		Inherits AbstractMfpView

#Region "コンストラクタ"
		'''<summary>
		''' コンストラクタ(Device Objectあり)
		'''</summary>
		Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As DRADEVIO.bt.psa.v4.DataObjectV422.CDevice, ByVal _ParameterInfo As CParameterInfo)
			MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

			' この呼び出しは Windows フォーム デザイナで必要です。
			InitializeComponent()

			' myInit uses lstCounter and m_ParameterInfo, so it runs only after the base
			' constructor and InitializeComponent have both finished.
			myInit()
		End Sub
#End Region

		''' <summary>
		''' Me の初期化
		''' </summary>
		''' <remarks></remarks>
		Private Sub myInit()
			'コントロールスタイルの設定
			CFormUtility.SetControlStyle(Me, Me.ToolTip1)
			'ListViewのスタイルを設定
			CFormUtility.SetListViewStyle(Me.lstCounter, Nothing, Nothing, False)
			'ListViewカラム設定
			CDeviceCounterInfo.ResetListColumns(Me.m_ParameterInfo.DeviceCounterInfoColumn, Me.lstCounter)
			'オーナードロでない列の合計幅を求める
			Dim swLeft As Integer = 0
			' The loop stops at Count - 2, so it sums every column except the last and adds 6
			' pixels of allowance for each one. For example, three columns of 100 give swLeft =
			' 318.
			For i As Integer = 0 To lstCounter.Columns.Count - 2
				swLeft += CInt(Me.lstCounter.Columns(i).Width + 6)
			Next
			'オーナードロ列の残り幅を求める
			Dim lastWidth As Integer = Me.lstCounter.Width - swLeft
			' The last column gets whatever width is left, with a floor of 20. With a 500-pixel
			' list and swLeft = 318 the last column is 182. If the other columns already exceed
			' the list width, the difference is negative and 20 is used instead.
			If lastWidth < 20 Then
				lastWidth = 20
			End If
			'オーナードロ列の幅設定
			Me.lstCounter.Columns(lstCounter.Columns.Count - 1).Width = lastWidth
		End Sub

		''' <summary>
		''' 表示内容を更新します
		''' </summary>
		Private Sub updateDisplay()
			Dim buf As CBySizeCounterInfoList
			Dim cpy_buf As CCopyCounterInfoList
			Dim md_buf As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Counter.Parameter.CModeCounterInfoList
			Dim prt_buf As CPrintCounterInfoList
			Dim scn_buf As CScanFaxCounterInfoList
			Dim ttl_buf As CTotalCounterInfoList = MyBase.m_DeviceInfo.AdminDeviceInfo.CounterInfo.TotalCounterInfoList
			cpy_buf = MyBase.m_DeviceInfo.AdminDeviceInfo.CounterInfo.CopyCounterInfoList
			prt_buf = MyBase.m_DeviceInfo.AdminDeviceInfo.CounterInfo.PrintCounterInfoList
			scn_buf = MyBase.m_DeviceInfo.AdminDeviceInfo.CounterInfo.ScanFaxCounterInfoList
			md_buf = MyBase.m_DeviceInfo.AdminDeviceInfo.CounterInfo.DetailCounterInfo.ModeCounterInfoList
			buf = m_DeviceInfo.AdminDeviceInfo.CounterInfo.DetailCounterInfo.BySizeCounterInfoList

			' ［＊ Counter ＊］
			Dim control As String
			Dim function_ As String
			Dim title As String
			Dim lvi As ListViewItem
			' In each group, only the first row carries the group label in the first column. Later
			' rows add an empty string, so the label appears once per group.
			control = CResource.GetResource("Message_Counter_TotalCounter", "", "")
			function_ = CResource.GetResource("Message_Counter_TotalCounter.Total", "", "")
			' The total rows have no detail value, so they show "-" in the third column.
			title = "-"
			lvi = lstCounter.Items.Add(control)
			lvi.SubItems.Add(function_)
			lvi.SubItems.Add(title)
			lvi.SubItems.Add(ttl_buf.GetByType(CTotalCounterInfoList.ETotalCounterType2.TotalType).ToString)
			lvi = lstCounter.Items.Add("")
			lvi.SubItems.Add(CResource.GetResource("Message_Counter_TotalCounter.DuplexTotal", "", ""))
			lvi.SubItems.Add(title)
			lvi.SubItems.Add(ttl_buf.GetByType(CTotalCounterInfoList.ETotalCounterType2.DuplexType).ToString)
			lvi = lstCounter.Items.Add("")
			lvi.SubItems.Add(CResource.GetResource("Message_Counter_TotalCounter.Document", "", ""))
			lvi.SubItems.Add(title)
			lvi.SubItems.Add(ttl_buf.GetByType(CTotalCounterInfoList.ETotalCounterType2.FuncDocType).ToString)
			lvi = lstCounter.Items.Add("")
			lvi.SubItems.Add(CResource.GetResource("Message_Counter_TotalCounter.Paper", "", ""))
			lvi.SubItems.Add(title)
			lvi.SubItems.Add(ttl_buf.GetByType(CTotalCounterInfoList.ETotalCounterType2.FuncPaperType).ToString)

			' ［＊＊ FunctionCounter ＊＊］
			function_ = CResource.GetResource("Message_Counter_Function", "", "")
			Dim cpy_function_ As String = CResource.GetResource("Message_Counter_Function.CopyCounter", "", "")
			Dim prt_function_ As String = CResource.GetResource("Message_Counter_Function.PrintCounter", "", "")
			Dim sfx_function_ As String = CResource.GetResource("Message_Counter_Function.ScanFaxCounter", "", "")
			Dim tgt As String = ""
			Dim val As Long = 0
			' Counters are listed in enum declaration order, and any counter whose value is
			' negative gets no row.
			For Each cpyTypeKey As CCopyCounterInfoList.ETotalCopyCounterType In [Enum].GetValues(GetType(CCopyCounterInfoList.ETotalCopyCounterType))
				val = cpy_buf.GetByType(cpyTypeKey)
				If val >= 0 Then
					lvi = lstCounter.Items.Add(function_)
					lvi.SubItems.Add(cpy_function_)
					' function_ is shared by the copy, print and scan/fax loops, while each group
					' label is cleared separately. As a result the "Function" heading appears only
					' on the first row added across all three loops. For example, if every copy
					' value is negative, the first printed row carries both the heading and the
					' print label.
					function_ = ""
					cpy_function_ = ""
					' The resource key is built from the enum member name, so renaming a member
					' also requires a matching resource entry.
					lvi.SubItems.Add(CResource.GetResource("Message_Counter_CopyCounter." & cpyTypeKey.ToString, "", ""))
					lvi.SubItems.Add(val.ToString)
				End If
			Next
			For Each prtTypeKey As CPrintCounterInfoList.ETotalPrintCounterType In [Enum].GetValues(GetType(CPrintCounterInfoList.ETotalPrintCounterType))
				val = prt_buf.GetByType(prtTypeKey)
				If val >= 0 Then
					lvi = lstCounter.Items.Add(function_)
					lvi.SubItems.Add(prt_function_)
					function_ = ""
					prt_function_ = ""
					lvi.SubItems.Add(CResource.GetResource("Message_Counter_PrintCounter." & prtTypeKey.ToString, "", ""))
					lvi.SubItems.Add(val.ToString)
				End If
			Next
			For Each sfxTypeKey As CScanFaxCounterInfoList.ETotalScanFaxCounterType In [Enum].GetValues(GetType(CScanFaxCounterInfoList.ETotalScanFaxCounterType))
				' These two members are skipped whatever their value is, so they never get a row.
				If sfxTypeKey = CScanFaxCounterInfoList.ETotalScanFaxCounterType.BAK_ScanCounter Then Continue For
				If sfxTypeKey = CScanFaxCounterInfoList.ETotalScanFaxCounterType.BAK_FaxCounter Then Continue For
				val = scn_buf.GetByType(sfxTypeKey)
				If val >= 0 Then
					lvi = lstCounter.Items.Add(function_)
					lvi.SubItems.Add(sfx_function_)
					function_ = ""
					sfx_function_ = ""
					lvi.SubItems.Add(CResource.GetResource("Message_Counter_ScanFaxCounter." & sfxTypeKey.ToString, "", ""))
					lvi.SubItems.Add(val.ToString)
				End If
			Next

			' ［＊＊ Page ＊＊］
			Dim bysize_function_ As String = CResource.GetResource("Message_Counter_BySizeCounter", "", "")
			Dim _99Enum As String
			Dim paper As String
			For i As Integer = 0 To buf.Count - 1
				' The size and paper-type text are looked up using keys built from each entry's
				' SizeCode and PaperType.
				_99Enum = CResource.GetResource("Message_Counter_BySize." & buf.Item(i).SizeCode, "", "")
				paper = CResource.GetResource("Message_Counter_PaperType." & buf.Item(i).PaperType, "", "")
				' A by-size row is added only when both lookups return text that is not Nothing
				' and does not contain the namespace string. Entries that fail this check are left
				' out silently.
				If _99Enum IsNot Nothing AndAlso paper IsNot Nothing _
					AndAlso paper.IndexOf("DRADEVIO.bt.psa.v4.Plugin.CaldaLio") < 0 _
					AndAlso _99Enum.IndexOf("DRADEVIO.bt.psa.v4.Plugin.CaldaLio") < 0 Then
					' Only the first by-size row that is shown carries the group label.
					lvi = lstCounter.Items.Add(bysize_function_)
					bysize_function_ = ""
					lvi.SubItems.Add(_99Enum)
					lvi.SubItems.Add(paper)
					lvi.SubItems.Add(buf.Item(i).Count)
				End If
			Next

		End Sub

		''' <summary>
		''' 画面表示更新
		''' </summary>
		Public Overrides Sub Refrash()
			' updateDisplay only appends rows, so the list must be cleared first to keep rows from
			' being duplicated on each refresh.
			Me.lstCounter.Items.Clear()
			Me.updateDisplay()
		End Sub

#Region "イベントハンドラメソッド"

        ''' <summary>
        ''' Loadイベント
        ''' </summary>
        ''' <param name="sender">イベント通知元オブジェクト</param>
        ''' <param name="e">イベント引数</param>
        ''' <remarks></remarks>
        Private Sub MfpCounterInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
			' Load fills the list without clearing it, so it relies on the list still being empty
			' when the form first loads.
			Me.updateDisplay()
		End Sub

#End Region

	End Class
End Namespace
