' Maps each scanner admin-setting item type to its child control on an MfpScannerSetting panel. A
' second class, CSecurityInfo, has the same methods for MfpSecurityInfo panels but maps no item
' types. Every public shared method takes the panel as a plain Control and casts it through
' GetControlType. It then selects on CConst.TypeAdminSetting to read the control's stored value
' (GetValue) or shown text (GetText), return the control, or make it visible. Defaults come from
' the initial device admin data under PermanentSetting.Scan. InitControl wires each control to its
' Validater definition item, a CAdmin choice list where one applies, the panel's shared ToolTip1
' and the parameter info, and saving is handed to the panel's own GUIToObject.
Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl

Namespace GUI.MdiChild.AdminSetting.Common.Process
	''' <summary>
	''' スキャナ設定処理クラス
	''' </summary>
	Public Class CScannerSetting
		''' <summary>
		''' コントロールのキャスト処理
		''' </summary>
		''' <param name="objControl">親コントロール</param>
		''' <returns>キャスト後のコントロール</returns>
		Private Shared Function GetControlType(ByVal objControl As Control) As MfpScannerSetting
			' CType raises InvalidCastException when the panel is not an MfpScannerSetting; a
			' Nothing panel passes the cast as Nothing, and the callers then fail with
			' NullReferenceException on their first member access.
			Return CType(objControl, MfpScannerSetting)
		End Function

		''' <summary>
		''' 表示データを返す
		''' </summary>
		''' <param name="objControl">設定画面のコントロール</param>
		''' <param name="enmType">設定するコントロール種別</param>
		''' <returns>設定する値</returns>
		''' <remarks></remarks>
		Public Shared Function GetDisplayData( _
			ByVal objControl As Control, _
			ByVal enmType As CConst.TypeAdminSetting _
			) As String

			' Starts empty so that any item type without a case below yields an empty string,
			' including ctlScanToUSB, which GetDefaultData and GetDefineItem do map.
			Dim strRetValue As String = ""
			Dim objMfpScannerSetting As MfpScannerSetting = GetControlType(objControl)
			Select Case enmType
				Case CConst.TypeAdminSetting.ctlTwainLockTime
					' GetValue is read here; GetDisplayValue goes through the same controls but
					' reads GetText instead.
					strRetValue = objMfpScannerSetting.ctlTwainLockTime.GetValue
				Case CConst.TypeAdminSetting.ctlCompressMono
					strRetValue = objMfpScannerSetting.ctlCompressMono.GetValue
				Case CConst.TypeAdminSetting.ctlCompressJPEG
					strRetValue = objMfpScannerSetting.ctlCompressJPEG.GetValue
				Case CConst.TypeAdminSetting.ctlCompressCompactPDF
					strRetValue = objMfpScannerSetting.ctlCompressCompactPDF.GetValue
				Case CConst.TypeAdminSetting.ctlOcrSetting
					strRetValue = objMfpScannerSetting.ctlOcrSetting.GetValue
				Case CConst.TypeAdminSetting.ctlGraphicOutline
					strRetValue = objMfpScannerSetting.ctlGraphicOutline.GetValue
			End Select
			' Clearing the local only drops this method's reference; the panel and its controls
			' are left as they are.
			objMfpScannerSetting = Nothing

			Return strRetValue

		End Function

		''' <summary>
		''' 表示データを返す
		''' </summary>
		''' <param name="objControl">設定画面のコントロール</param>
		''' <param name="enmType">設定するコントロール種別</param>
		''' <returns>設定する値</returns>
		''' <remarks></remarks>
		Public Shared Function GetDisplayValue( _
			ByVal objControl As Control, _
			ByVal enmType As CConst.TypeAdminSetting _
			) As String

			' Same dispatch as GetDisplayData but through GetText, so the result is the control's
			' text; unmapped item types again give an empty string.
			Dim strRetValue As String = ""
			Dim objMfpScannerSetting As MfpScannerSetting = GetControlType(objControl)
			Select Case enmType
				Case CConst.TypeAdminSetting.ctlTwainLockTime
					strRetValue = objMfpScannerSetting.ctlTwainLockTime.GetText
				Case CConst.TypeAdminSetting.ctlCompressMono
					strRetValue = objMfpScannerSetting.ctlCompressMono.GetText
				Case CConst.TypeAdminSetting.ctlCompressJPEG
					strRetValue = objMfpScannerSetting.ctlCompressJPEG.GetText
				Case CConst.TypeAdminSetting.ctlCompressCompactPDF
					strRetValue = objMfpScannerSetting.ctlCompressCompactPDF.GetText
				Case CConst.TypeAdminSetting.ctlOcrSetting
					strRetValue = objMfpScannerSetting.ctlOcrSetting.GetText
				Case CConst.TypeAdminSetting.ctlGraphicOutline
					strRetValue = objMfpScannerSetting.ctlGraphicOutline.GetText
			End Select
			objMfpScannerSetting = Nothing

			Return strRetValue

		End Function

		''' <summary>
		''' 対応するコントロールを返す
		''' </summary>
		''' <param name="objControl">設定画面のコントロール</param>
		''' <param name="enmType">設定するコントロール種別</param>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shared Function GetControl( _
			ByVal objControl As Control, _
			ByVal enmType As CConst.TypeAdminSetting _
			) As Control

			' Each matched case returns the child control at once, so the clearing and Return
			' Nothing below run only for unmapped item types, which yield Nothing.
			Dim objMfpScannerSetting As MfpScannerSetting = GetControlType(objControl)
			Select Case enmType
				Case CConst.TypeAdminSetting.ctlTwainLockTime
					Return objMfpScannerSetting.ctlTwainLockTime
				Case CConst.TypeAdminSetting.ctlCompressMono
					Return objMfpScannerSetting.ctlCompressMono
				Case CConst.TypeAdminSetting.ctlCompressJPEG
					Return objMfpScannerSetting.ctlCompressJPEG
				Case CConst.TypeAdminSetting.ctlCompressCompactPDF
					Return objMfpScannerSetting.ctlCompressCompactPDF
				Case CConst.TypeAdminSetting.ctlOcrSetting
					Return objMfpScannerSetting.ctlOcrSetting
				Case CConst.TypeAdminSetting.ctlGraphicOutline
					Return objMfpScannerSetting.ctlGraphicOutline
			End Select
			objMfpScannerSetting = Nothing
			Return Nothing

		End Function

		''' <summary>
		''' デフォルト値を返す
		''' </summary>
		''' <param name="objOriginalDeviceAdminSetting">機器情報（初期）</param>
		''' <param name="enmType">デフォルト値を取得する設定種別</param>
		''' <param name="objControl">設定するパネル</param>
		''' <returns>デフォルト値</returns>
		''' <remarks></remarks>
		Public Shared Function GetDefaultData( _
			ByVal objOriginalDeviceAdminSetting As DataObjectV422.Device.CDeviceAdminSetting, _
			ByVal enmType As CConst.TypeAdminSetting, _
			ByVal objControl As Control _
		) As String
			' Returned as an empty string for any item type without a case below.
			Dim strDefaultValue As String = ""

			' Reads the Scan branch of PermanentSetting from the initial device data passed in; a
			' Nothing argument or branch fails here before any case is matched.
			Dim objScan As DataObjectV422.Device.AdminSetting.Permanent.CScan = _
				objOriginalDeviceAdminSetting.PermanentSetting.Scan

			Select Case enmType
				Case CConst.TypeAdminSetting.ctlTwainLockTime
					' The lock time sits deeper, under ScanFunction.RealTwainDefault, while the
					' other scan items are direct members of Scan.
					strDefaultValue = objScan.ScanFunction.RealTwainDefault.PanelLockTimeOut
				Case CConst.TypeAdminSetting.ctlCompressMono
					strDefaultValue = objScan.CompressMono
				Case CConst.TypeAdminSetting.ctlCompressJPEG
					strDefaultValue = objScan.CompressJpeg
				Case CConst.TypeAdminSetting.ctlCompressCompactPDF
					strDefaultValue = objScan.CompactPdfQuality
				Case CConst.TypeAdminSetting.ctlScanToUSB
					' The only branch that converts: IsEnable goes through CStr, while the other
					' branches assign their values directly.
					strDefaultValue = CStr(objScan.ScanToUsb.IsEnable)
				Case CConst.TypeAdminSetting.ctlOcrSetting
					strDefaultValue = objScan.OcrSetting
				Case CConst.TypeAdminSetting.ctlGraphicOutline
					strDefaultValue = objScan.GraphicOutline
			End Select
			objScan = Nothing
			Return strDefaultValue
		End Function

		''' <summary>
		''' 一致する場合にフラグを立てる(管理者設定データ中に対象の値が入っている場合)
		''' </summary>
		''' <param name="objControl">設定するセクション</param>
		''' <param name="enmType">設定する項目</param>
		Public Shared Sub VisibleTargetPanel( _
			ByVal objControl As Control, _
			ByVal enmType As CConst.TypeAdminSetting _
			)

			' Only ever sets Visible to True; nothing here hides a control, and an unmapped item
			' type leaves the panel unchanged.
			Dim objMfpScannerSetting As MfpScannerSetting = GetControlType(objControl)
			Select Case enmType
				Case CConst.TypeAdminSetting.ctlTwainLockTime
					objMfpScannerSetting.ctlTwainLockTime.Visible = True
				Case CConst.TypeAdminSetting.ctlCompressMono
					objMfpScannerSetting.ctlCompressMono.Visible = True
				Case CConst.TypeAdminSetting.ctlCompressJPEG
					objMfpScannerSetting.ctlCompressJPEG.Visible = True
				Case CConst.TypeAdminSetting.ctlCompressCompactPDF
					objMfpScannerSetting.ctlCompressCompactPDF.Visible = True
				Case CConst.TypeAdminSetting.ctlOcrSetting
					objMfpScannerSetting.ctlOcrSetting.Visible = True
				Case CConst.TypeAdminSetting.ctlGraphicOutline
					objMfpScannerSetting.ctlGraphicOutline.Visible = True
			End Select
			objMfpScannerSetting = Nothing

		End Sub

		''' <summary>
		''' 入力された値をObjectへ保存する
		''' </summary>
		''' <param name="objControl"></param>
		''' <param name="objDeviceAdminSetting"></param>
		Public Shared Sub GUIToObject( _
			ByVal objControl As Control, _
			ByRef objDeviceAdminSetting As DataObjectV422.Device.CDeviceAdminSetting _
			)
			' Writing the entered values back is left entirely to the panel's own GUIToObject;
			' this class adds no per-item handling for saves.
			GetControlType(objControl).GUIToObject(objDeviceAdminSetting)

		End Sub

		''' <summary>
		'''  コントロールの初期化処理
		''' </summary>
		''' <param name="objControl">親コントロール</param>
		''' <param name="objParameterInfo">パラメータ情報</param>
		Public Shared Sub InitControl( _
			ByVal objControl As Control, _
			ByVal objParameterInfo As CParameterInfo)
			' Every scanner control gets the panel's shared ToolTip1, the same parameter info and
			' DoDispValueOnSpread.Yes; they differ only in definition item and in how input is
			' offered.
			Dim objMfpScannerSetting As MfpScannerSetting = GetControlType(objControl)
			' The TWAIN lock time is the one free-text entry, set up as an editable Text control
			' instead of from a choice list.
			objMfpScannerSetting.ctlTwainLockTime.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlTwainLockTime), UCtlAdminText.ControlType.Text, objMfpScannerSetting.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
			' The other four items are set up from CAdmin choice lists, one list per item,
			' together with their definition items.
			objMfpScannerSetting.ctlCompressMono.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlCompressMono), CAdmin.GetCompressMonoItemList, objMfpScannerSetting.ToolTip1, objParameterInfo, CConst.DoDispValueOnSpread.Yes)
			objMfpScannerSetting.ctlCompressJPEG.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlCompressJPEG), CAdmin.GetCompressJpegItemList, objMfpScannerSetting.ToolTip1, objParameterInfo, CConst.DoDispValueOnSpread.Yes)
			objMfpScannerSetting.ctlCompressCompactPDF.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlCompressCompactPDF), CAdmin.GetCompressCompactPDFItemList, objMfpScannerSetting.ToolTip1, objParameterInfo, CConst.DoDispValueOnSpread.Yes)
			objMfpScannerSetting.ctlOcrSetting.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlOcrSetting), CAdmin.GetOcrSettingItemList, objMfpScannerSetting.ToolTip1, objParameterInfo, CConst.DoDispValueOnSpread.Yes)
			objMfpScannerSetting.ctlGraphicOutline.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlGraphicOutline), CAdmin.GetGraphicOutlineItemList, objMfpScannerSetting.ToolTip1, objParameterInfo, CConst.DoDispValueOnSpread.Yes)
			objMfpScannerSetting = Nothing

		End Sub

		''' <summary>
		''' 項目定義を取得
		''' </summary>
		''' <param name="enmType">取得するコントロール種別</param>
		''' <returns>項目定義</returns>
		''' <remarks></remarks>
		Private Shared Function GetDefineItem(ByVal enmType As CConst.TypeAdminSetting) As Parameter.CDefineItem
			' Definition items, which carry limits such as Min and Max, come from Validater's scan
			' definitions, separate from the device values that GetDefaultData reads.
			Dim DefDevicePermanentSetting_Scan As DevicePermanentSetting.CScan = Validater.DefDevicePermanentSetting_Scan
			Select Case enmType
				Case CConst.TypeAdminSetting.ctlTwainLockTime
					' Path mirrors GetDefaultData's lock-time lookup, with FunctionInfo here in
					' place of ScanFunction.
					Return DefDevicePermanentSetting_Scan.FunctionInfo.RealTwainDefault.PanelLockTimeOut
				Case CConst.TypeAdminSetting.ctlCompressMono
					Return DefDevicePermanentSetting_Scan.CompressMono
				Case CConst.TypeAdminSetting.ctlCompressJPEG
					Return DefDevicePermanentSetting_Scan.CompressJpeg
				Case CConst.TypeAdminSetting.ctlCompressCompactPDF
					Return DefDevicePermanentSetting_Scan.CompactPdfQuality
				Case CConst.TypeAdminSetting.ctlScanToUSB
					Return DefDevicePermanentSetting_Scan.ScanToUsb.Enable
				Case CConst.TypeAdminSetting.ctlOcrSetting
					Return DefDevicePermanentSetting_Scan.OcrSetting
				Case CConst.TypeAdminSetting.ctlGraphicOutline
					Return DefDevicePermanentSetting_Scan.GraphicOutline
			End Select
			DefDevicePermanentSetting_Scan = Nothing
			' Reached only for item types not listed above, so callers receive Nothing for them.
			Return Nothing
		End Function
	End Class

	''' <summary>
	''' セキュリティ情報処理クラス
	''' </summary>
	Public Class CSecurityInfo

		''' <summary>
		''' コントロールのキャスト処理
		''' </summary>
		''' <param name="objControl">親コントロール</param>
		''' <returns>キャスト後のコントロール</returns>
		Private Shared Function GetControlType(ByVal objControl As Control) As MfpSecurityInfo
			' Same cast as the scanner class, so a panel of any other type raises
			' InvalidCastException even though no item is mapped.
			Return CType(objControl, MfpSecurityInfo)
		End Function

		''' <summary>
		''' 表示データを返す
		''' </summary>
		''' <param name="objControl">設定画面のコントロール</param>
		''' <param name="enmType">設定するコントロール種別</param>
		''' <returns>設定する値</returns>
		''' <remarks></remarks>
		Public Shared Function GetDisplayData( _
			ByVal objControl As Control, _
			ByVal enmType As CConst.TypeAdminSetting _
			) As String

			Dim strRetValue As String = ""
			Dim objMfpScannerSetting As MfpSecurityInfo = GetControlType(objControl)
			' No item types are listed, so every call returns the empty string after the cast.
			Select Case enmType
			End Select
			objMfpScannerSetting = Nothing

			Return strRetValue

		End Function

		''' <summary>
		''' 表示データを返す
		''' </summary>
		''' <param name="objControl">設定画面のコントロール</param>
		''' <param name="enmType">設定するコントロール種別</param>
		''' <returns>設定する値</returns>
		''' <remarks></remarks>
		Public Shared Function GetDisplayValue( _
			ByVal objControl As Control, _
			ByVal enmType As CConst.TypeAdminSetting _
			) As String

			Dim strRetValue As String = ""
			Dim objMfpScannerSetting As MfpSecurityInfo = GetControlType(objControl)
			' Likewise without cases: the text lookup yields an empty string for every item type.
			Select Case enmType
			End Select
			objMfpScannerSetting = Nothing

			Return strRetValue

		End Function

		''' <summary>
		''' 対応するコントロールを返す
		''' </summary>
		''' <param name="objControl">設定画面のコントロール</param>
		''' <param name="enmType">設定するコントロール種別</param>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shared Function GetControl( _
			ByVal objControl As Control, _
			ByVal enmType As CConst.TypeAdminSetting _
			) As Control

			Dim objMfpScannerSetting As MfpSecurityInfo = GetControlType(objControl)
			' No cases, so Nothing is returned for every item type.
			Select Case enmType
			End Select
			objMfpScannerSetting = Nothing
			Return Nothing

		End Function

		''' <summary>
		''' デフォルト値を返す
		''' </summary>
		''' <param name="objOriginalDeviceAdminSetting">機器情報（初期）</param>
		''' <param name="enmType">デフォルト値を取得する設定種別</param>
		''' <param name="objControl">設定するパネル</param>
		''' <returns>デフォルト値</returns>
		''' <remarks></remarks>
		Public Shared Function GetDefaultData( _
			ByVal objOriginalDeviceAdminSetting As DataObjectV422.Device.CDeviceAdminSetting, _
			ByVal enmType As CConst.TypeAdminSetting, _
			ByVal objControl As Control _
		) As String
			Dim strDefaultValue As String = ""
			' No member is read inside the block, so the empty string is returned for every item
			' type.
			With objOriginalDeviceAdminSetting
				Select Case enmType
				End Select
			End With
			Return strDefaultValue
		End Function

		''' <summary>
		''' 一致する場合にフラグを立てる(管理者設定データ中に対象の値が入っている場合)
		''' </summary>
		''' <param name="objControl">設定するセクション</param>
		''' <param name="enmType">設定する項目</param>
		Public Shared Sub VisibleTargetPanel( _
			ByVal objControl As Control, _
			ByVal enmType As CConst.TypeAdminSetting _
			)

			Dim objMfpScannerSetting As MfpSecurityInfo = GetControlType(objControl)
			' No cases, so no control's visibility changes.
			Select Case enmType
			End Select
			objMfpScannerSetting = Nothing

		End Sub

		''' <summary>
		''' 入力された値をObjectへ保存する
		''' </summary>
		''' <param name="objControl"></param>
		''' <param name="objDeviceAdminSetting"></param>
		Public Shared Sub GUIToObject( _
			ByVal objControl As Control, _
			ByRef objDeviceAdminSetting As DataObjectV422.Device.CDeviceAdminSetting _
			)

		End Sub

		''' <summary>
		'''  コントロールの初期化処理
		''' </summary>
		''' <param name="objControl">親コントロール</param>
		''' <param name="objParameterInfo">パラメータ情報</param>
		Public Shared Sub InitControl( _
			ByVal objControl As Control, _
			ByVal objParameterInfo As CParameterInfo)
			' Only the cast is performed; no child control is initialised for this panel.
			Dim objMfpScannerSetting As MfpSecurityInfo = GetControlType(objControl)
			objMfpScannerSetting = Nothing

		End Sub

		''' <summary>
		''' 項目定義を取得
		''' </summary>
		''' <param name="enmType">取得するコントロール種別</param>
		''' <returns>項目定義</returns>
		''' <remarks></remarks>
		Private Shared Function GetDefineItem(ByVal enmType As CConst.TypeAdminSetting) As Parameter.CDefineItem
			' No definitions are mapped, so Nothing is returned for every item type.
			Select Case enmType
			End Select
			Return Nothing
		End Function
	End Class
End Namespace
