' Links each multi-line fax admin-setting item to its child control on an MfpMultiLineSetting
' panel, using the same dispatch as the scanner process class. Each public method casts the
' Control through GetControlType, then selects on CConst.TypeAdminSetting. GetDisplayData and
' GetDefaultData both lowercase the monitor-sound setting, so both give lower-case text for it,
' while GetDisplayValue returns it as shown. InitControl takes the device, so that the dial-type
' list and the numeric limits follow its fax market area. GetDefineItem adjusts the receive-count
' maximum, InitControl itself sets the receive-time range, and saving is handed to the panel's
' GUIToObject.
Option Explicit On
Option Strict On

Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.Fax
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AdminSetting.Common.Process.Fax

	''' <summary>
	''' 複数回線設定処理クラス
	''' </summary>
	''' <remarks></remarks>
	Public Class CMultiLineSetting

        ''' <summary>
        ''' 国際呼受信回数の値：15
        ''' </summary>
        ''' <remarks></remarks>
        Private Const DEF_NUMBEROFRECIVE_15 As String = "15"

        ''' <summary>
        ''' 国際呼受信回数の値：3
        ''' </summary>
        ''' <remarks></remarks>
        Private Const DEF_NUMBEROFRECIVE_3 As String = "3"

        ''' <summary>
        ''' 国際呼受信回数の値：2
        ''' </summary>
        ''' <remarks></remarks>
        Private Const DEF_NUMBEROFRECIVE_2 As String = "2"

		''' <summary>
        ''' コントロールのキャスト処理
        ''' </summary>
        ''' <param name="objControl">親コントロール</param>
        ''' <returns>キャスト後のコントロール</returns>
		Private Shared Function GetControlType(ByVal objControl As Control) As MfpMultiLineSetting
			' A panel of any other type raises InvalidCastException here; Nothing passes the cast
			' and fails later on the first member access.
			Return CType(objControl, MfpMultiLineSetting)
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

			' Stays empty for any item type outside the six cases below.
			Dim strRetValue As String = ""
			Dim objMfpMultiLineSetting As MfpMultiLineSetting = GetControlType(objControl)

			Select Case enmType
				Case CConst.TypeAdminSetting.ctlLine2Setting
					strRetValue = objMfpMultiLineSetting.ctlLine2Setting.GetValue
				Case CConst.TypeAdminSetting.ctlDialType2nd
					strRetValue = objMfpMultiLineSetting.ctlDialType2nd.GetValue
				Case CConst.TypeAdminSetting.ctlNumberOfReceive2nd
					strRetValue = objMfpMultiLineSetting.ctlNumberOfReceive2nd.GetValue
				Case CConst.TypeAdminSetting.ctlTimeOfReceive2nd
					strRetValue = objMfpMultiLineSetting.ctlTimeOfReceive2nd.GetValue
				Case CConst.TypeAdminSetting.ctlSoundEnable2nd
					' GetDefaultData lowercases the stored Enable value too, so two values
					' differing only in case, such as "Yes" against "yes", end up identical on
					' both sides.
					strRetValue = objMfpMultiLineSetting.ctlSoundEnable2nd.GetValue.ToLower
				Case CConst.TypeAdminSetting.ctlFaxIDMulti
					strRetValue = objMfpMultiLineSetting.ctlFaxIDMulti.GetValue
			End Select

			objMfpMultiLineSetting = Nothing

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
			Dim objMfpMultiLineSetting As MfpMultiLineSetting = GetControlType(objControl)

			' Mirrors GetDisplayData through GetText, but here the monitor-sound text keeps its
			' original case.
			Select Case enmType
				Case CConst.TypeAdminSetting.ctlLine2Setting
					strRetValue = objMfpMultiLineSetting.ctlLine2Setting.GetText
				Case CConst.TypeAdminSetting.ctlDialType2nd
					strRetValue = objMfpMultiLineSetting.ctlDialType2nd.GetText
				Case CConst.TypeAdminSetting.ctlNumberOfReceive2nd
					strRetValue = objMfpMultiLineSetting.ctlNumberOfReceive2nd.GetText
				Case CConst.TypeAdminSetting.ctlTimeOfReceive2nd
					strRetValue = objMfpMultiLineSetting.ctlTimeOfReceive2nd.GetText
				Case CConst.TypeAdminSetting.ctlSoundEnable2nd
					strRetValue = objMfpMultiLineSetting.ctlSoundEnable2nd.GetText
				Case CConst.TypeAdminSetting.ctlFaxIDMulti
					strRetValue = objMfpMultiLineSetting.ctlFaxIDMulti.GetText
			End Select

			objMfpMultiLineSetting = Nothing

			Return strRetValue

		End Function

		''' <summary>
		''' 対応するコントロールを返す
		''' </summary>
		''' <param name="objControl">設定画面のコントロール</param>
		''' <param name="enmType">設定するコントロール種別</param>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Shared Function GetControl(ByVal objControl As Control, ByVal enmType As CConst.TypeAdminSetting) As Control
			' Matched item types return the child control at once; only unmapped types reach the
			' Nothing return below.
			Dim objMfpMultiLineSetting As MfpMultiLineSetting = GetControlType(objControl)

			Select Case enmType
				Case CConst.TypeAdminSetting.ctlLine2Setting
					Return objMfpMultiLineSetting.ctlLine2Setting
				Case CConst.TypeAdminSetting.ctlDialType2nd
					Return objMfpMultiLineSetting.ctlDialType2nd
				Case CConst.TypeAdminSetting.ctlNumberOfReceive2nd
					Return objMfpMultiLineSetting.ctlNumberOfReceive2nd
				Case CConst.TypeAdminSetting.ctlTimeOfReceive2nd
					Return objMfpMultiLineSetting.ctlTimeOfReceive2nd
				Case CConst.TypeAdminSetting.ctlSoundEnable2nd
					Return objMfpMultiLineSetting.ctlSoundEnable2nd
				Case CConst.TypeAdminSetting.ctlFaxIDMulti
					Return objMfpMultiLineSetting.ctlFaxIDMulti
			End Select

			objMfpMultiLineSetting = Nothing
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

			' All defaults come from the Fax MultiLinesSetting branch of the initial device data;
			' a Nothing branch fails with NullReferenceException before any case runs.
			Dim objMultiLinesSetting As DataObjectV422.Device.AdminSetting.Permanent.Parameter.CMultiLinesSetting = _
				objOriginalDeviceAdminSetting.PermanentSetting.Fax.MultiLinesSetting

			Select Case enmType
				Case CConst.TypeAdminSetting.ctlLine2Setting
					strDefaultValue = objMultiLinesSetting.LineSetting.Line2Setting
				Case CConst.TypeAdminSetting.ctlDialType2nd
					' Dial type, receive count, receive time and monitor sound all sit under
					' CircuitParameter, while the line setting and fax ID come from LineSetting
					' and MultiLinesFaxID.
					strDefaultValue = objMultiLinesSetting.CircuitParameter.DialType
				Case CConst.TypeAdminSetting.ctlNumberOfReceive2nd
					strDefaultValue = objMultiLinesSetting.CircuitParameter.NumberOfReceive
				Case CConst.TypeAdminSetting.ctlTimeOfReceive2nd
					strDefaultValue = objMultiLinesSetting.CircuitParameter.TimeOfReceive
				Case CConst.TypeAdminSetting.ctlSoundEnable2nd
					strDefaultValue = objMultiLinesSetting.CircuitParameter.CircuitMonitorSound.Enable.ToLower
				Case CConst.TypeAdminSetting.ctlFaxIDMulti
					strDefaultValue = objMultiLinesSetting.MultiLinesFaxID
			End Select
			objMultiLinesSetting = Nothing
			Return strDefaultValue
		End Function

        ''' <summary>
		''' 一致する場合にフラグを立てる(管理者設定データ中に対象の値が入っている場合)
		''' </summary>
		''' <param name="objControl">設定するセクション</param>
		''' <param name="enmType">設定する項目</param>
		''' <remarks></remarks>
		Public Shared Sub VisibleTargetPanel( _
			ByVal objControl As Control, _
			ByVal enmType As CConst.TypeAdminSetting _
			)
			' Only sets Visible to True; an unmapped item type leaves the panel unchanged.
			Dim objMfpMultiLineSetting As MfpMultiLineSetting = GetControlType(objControl)

			Select Case enmType
				Case CConst.TypeAdminSetting.ctlLine2Setting
					objMfpMultiLineSetting.ctlLine2Setting.Visible = True
				Case CConst.TypeAdminSetting.ctlDialType2nd
					objMfpMultiLineSetting.ctlDialType2nd.Visible = True
				Case CConst.TypeAdminSetting.ctlNumberOfReceive2nd
					objMfpMultiLineSetting.ctlNumberOfReceive2nd.Visible = True
				Case CConst.TypeAdminSetting.ctlTimeOfReceive2nd
					objMfpMultiLineSetting.ctlTimeOfReceive2nd.Visible = True
				Case CConst.TypeAdminSetting.ctlSoundEnable2nd
					objMfpMultiLineSetting.ctlSoundEnable2nd.Visible = True
				Case CConst.TypeAdminSetting.ctlFaxIDMulti
					objMfpMultiLineSetting.ctlFaxIDMulti.Visible = True
			End Select

			objMfpMultiLineSetting = Nothing
		End Sub

		''' <summary>
		''' 入力された値をObjectへ保存する
		''' </summary>
		''' <param name="objControl">コントロール</param>
		''' <param name="objDeviceAdminSetting">機器管理者設定情報</param>
		''' <remarks></remarks>
		Public Shared Sub GUIToObject(ByVal objControl As Control, ByRef objDeviceAdminSetting As DataObjectV422.Device.CDeviceAdminSetting)
			' Writing the entered values back is done entirely by the panel's own GUIToObject.
			GetControlType(objControl).GUIToObject(objDeviceAdminSetting)
		End Sub

        ''' <summary>
        '''  コントロールの初期化処理
        ''' </summary>
		''' <param name="objControl">コントロール</param>
		''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="objDevice">機器情報</param>
        ''' <remarks></remarks>
        Public Shared Sub InitControl(ByVal objControl As Control, ByVal objParameterInfo As CParameterInfo, ByVal objDevice As DataObjectV422.CDevice)
            ' Holds the receive-time definition item, whose Min and Max are overwritten below
            ' before the control is initialised with it.
            Dim enmType As Parameter.CDefineItem

            Dim objMfpMultiLineSetting As MfpMultiLineSetting = GetControlType(objControl)
            ' All six controls share the panel's ToolTip1, the same parameter info and
            ' DoDispValueOnSpread.Yes.
            objMfpMultiLineSetting.ctlLine2Setting.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlLine2Setting), CAdmin.GetLine2SettingItemList, objMfpMultiLineSetting.ToolTip1, objParameterInfo, CConst.DoDispValueOnSpread.Yes)
            ' The dial-type choices depend on the device, so CAdmin builds the list from
            ' objDevice.
            objMfpMultiLineSetting.ctlDialType2nd.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlDialType2nd), CAdmin.GetDialType2ndItemList(objDevice), objMfpMultiLineSetting.ToolTip1, objParameterInfo, CConst.DoDispValueOnSpread.Yes)
            ' objDevice is passed so that GetDefineItem sets the receive-count Max for the market
            ' area before this control is given the definition.
            objMfpMultiLineSetting.ctlNumberOfReceive2nd.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlNumberOfReceive2nd, objDevice), UCtlAdminText.ControlType.Text, objMfpMultiLineSetting.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            ' objDevice is passed here too, but GetDefineItem changes nothing for the receive-time
            ' item; its range is set by the Select below.
            enmType = GetDefineItem(CConst.TypeAdminSetting.ctlTimeOfReceive2nd, objDevice)
            ' Min and Max are written as strings per market area: for example, a Japan-area device
            ' gets 4 to 29, and a Canada-area device gets 0 to 9.
            Select Case objDevice.WhatIsMyFaxMarketArea()
                Case DataObjectV422.Device.Common.CEnumDefine.FaxMarketAreaType.Export '海外
                    enmType.Min = "3"
                    enmType.Max = "14"
                Case DataObjectV422.Device.Common.CEnumDefine.FaxMarketAreaType.Japan '日本
                    enmType.Min = "4"
                    enmType.Max = "29"
                Case DataObjectV422.Device.Common.CEnumDefine.FaxMarketAreaType.US_Area '北中南アメリカ
                    enmType.Min = "0"
                    enmType.Max = "8"
                Case DataObjectV422.Device.Common.CEnumDefine.FaxMarketAreaType.Canada '北中南アメリカ
                    enmType.Min = "0"
                    enmType.Max = "9"
				' Any market area not listed above falls back to the widest range, 0 to 45.
				Case Else
					enmType.Min = "0"
					enmType.Max = "45"
            End Select
            ' Must come after the Select, so that the control is initialised with the adjusted
            ' limits.
            objMfpMultiLineSetting.ctlTimeOfReceive2nd.InitControl(enmType, UCtlAdminText.ControlType.Text, objMfpMultiLineSetting.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            ' Unlike the others, the monitor-sound control takes two messages from
            ' objParameterInfo, MsgFuncSetting and MsgFuncNoSetting, instead of a definition item
            ' and choice list.
            objMfpMultiLineSetting.ctlSoundEnable2nd.InitControl(objParameterInfo.MsgFuncSetting, objParameterInfo.MsgFuncNoSetting, objMfpMultiLineSetting.ToolTip1, objParameterInfo, CConst.DoDispValueOnSpread.Yes)
            ' The fax ID is a Tel-type text entry rather than plain Text.
            objMfpMultiLineSetting.ctlFaxIDMulti.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlFaxIDMulti), UCtlAdminText.ControlType.Tel, objMfpMultiLineSetting.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)

            objMfpMultiLineSetting = Nothing

        End Sub


        ''' <summary>
        ''' 項目定義を取得
        ''' </summary>
        ''' <param name="enmType">取得するコントロール種別</param>
        ''' <returns>項目定義</returns>
        ''' <remarks></remarks>
        Private Shared Function GetDefineItem(ByVal enmType As CConst.TypeAdminSetting, Optional ByVal objDevice As DataObjectV422.CDevice = Nothing) As Parameter.CDefineItem
			' Definitions come from Validater's fax MultiLinesSetting, separate from the device
			' values read by GetDefaultData.
			Dim DefDevicePermanentSetting_Fax_MultiLinesSetting As DevicePermanentSetting.Parameter.Fax.CMultiLinesSetting = Validater.DefDevicePermanentSetting_Fax.MultiLinesSetting
			Select Case enmType
				Case CConst.TypeAdminSetting.ctlLine2Setting
					Return DefDevicePermanentSetting_Fax_MultiLinesSetting.LineSetting.Line2Setting
				Case CConst.TypeAdminSetting.ctlDialType2nd
					Return DefDevicePermanentSetting_Fax_MultiLinesSetting.CircuitParameter.DialType
				Case CConst.TypeAdminSetting.ctlNumberOfReceive2nd
                    '機器が"ヨーロッパ"の場合、最大値を3に設定
                    If Not objDevice Is Nothing Then
                        ' Only Max is changed: EuropeLike (3), Korea_Taiwan (2), other areas (15).
                        ' Calls without objDevice keep the definition's current
                        ' limits. The new Max is written onto the definition itself before it is
                        ' returned.
                        Select Case objDevice.WhatIsMyFaxMarketArea()
                            Case DataObjectV422.Device.Common.CEnumDefine.FaxMarketAreaType.EuropeLike
                                DefDevicePermanentSetting_Fax_MultiLinesSetting.CircuitParameter.NumberOfReceive.Max = DEF_NUMBEROFRECIVE_3
                            Case DataObjectV422.Device.Common.CEnumDefine.FaxMarketAreaType.Korea_Taiwan
                                DefDevicePermanentSetting_Fax_MultiLinesSetting.CircuitParameter.NumberOfReceive.Max = DEF_NUMBEROFRECIVE_2
                            Case Else
                                DefDevicePermanentSetting_Fax_MultiLinesSetting.CircuitParameter.NumberOfReceive.Max = DEF_NUMBEROFRECIVE_15
                        End Select
                    End If
                    Return DefDevicePermanentSetting_Fax_MultiLinesSetting.CircuitParameter.NumberOfReceive
                Case CConst.TypeAdminSetting.ctlTimeOfReceive2nd
                    ' Returned without change; the receive-time Min and Max are set by InitControl
                    ' on the returned item.
                    Return DefDevicePermanentSetting_Fax_MultiLinesSetting.CircuitParameter.TimeOfReceive
                Case CConst.TypeAdminSetting.ctlSoundEnable2nd
                    Return DefDevicePermanentSetting_Fax_MultiLinesSetting.CircuitParameter.CircuitMonitorSound.Enable
                Case CConst.TypeAdminSetting.ctlFaxIDMulti
                    Return DefDevicePermanentSetting_Fax_MultiLinesSetting.MultiLinesFaxID
            End Select
            ' Reached only for unmapped item types, which get Nothing.
            DefDevicePermanentSetting_Fax_MultiLinesSetting = Nothing
            Return Nothing
        End Function
    End Class
End Namespace
