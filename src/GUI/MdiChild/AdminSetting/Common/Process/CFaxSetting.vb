' Connects the fax-setting screen, an MfpFaxSetting user control, to the general admin-setting
' code, which names each fax item by a CConst.TypeAdminSetting value. Every method that touches
' the screen first casts the passed control to MfpFaxSetting. It then uses the type value to pick
' the matching child control, and reads its stored value or shown text, returns it, shows it, or
' initializes it. GetDefaultData answers the same type values from the device's original permanent
' fax settings rather than the screen. InitControl sets up every child with a validation
' definition from GetDefineItem, which first writes per-market upper limits into the shared fax
' definition.
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AdminSetting.Common.Process

    ''' <summary>
    ''' ファクス設定を操作するクラス
    ''' </summary>
    Public Class CFaxSetting

#Region "定数・変数の定義"
        ''' <summary>
        ''' Upper limits, kept as strings, that GetDefineItem writes into the redial-count
        ''' definition by fax market area: 7 by default, 2 for Japan, UK and Brazil, and 1 for
        ''' China, Russia, Middle East and Africa.
        ''' </summary>
        Private Const DEF_NUMBEROFREDIAL_7 As String = "7"
        Private Const DEF_NUMBEROFREDIAL_2 As String = "2"
        Private Const DEF_NUMBEROFREDIAL_1 As String = "1"
        ''' <summary>
        ''' Upper limits for the ring-count definition: 15 by default, 3 for Brazil and 2 for UK.
        ''' </summary>
        Private Const DEF_NUMBEROFRECIVE_15 As String = "15"
        Private Const DEF_NUMBEROFRECIVE_3 As String = "3"
        Private Const DEF_NUMBEROFRECIVE_2 As String = "2"

#End Region

#Region "ファクス設定の画面制御関数"
        ''' <summary>
        ''' Shared cast used wherever the screen is touched. DirectCast does no conversion, so a
        ''' control of any other type raises InvalidCastException. A Nothing control passes the cast
        ''' but fails at the first member access in the caller.
        ''' </summary>
        Private Shared Function GetControlType(ByVal objControl As Control) As MfpFaxSetting
            ' MFP画面用に変換
            Return DirectCast(objControl, MfpFaxSetting)
        End Function

        ''' <summary>
        ''' 表示データを出力するメソッド
        ''' </summary>
        ''' <param name="objControl">親画面用コントロール</param>
        ''' <param name="enmType">操作対象</param>
        ''' <returns>取得値</returns>
        Public Shared Function GetDisplayData( _
             ByVal objControl As Control, ByVal enmType As CConst.TypeAdminSetting) As String

            ' Returns the chosen child's stored value through GetValue, whereas GetDisplayValue
            ' returns the text it shows through GetText. A type with no case below, such as one
            ' that does not belong to the fax screen, leaves the result as an empty string.
            Dim strData As String = ""

            ' MFP画面用に変換
            Dim objFaxSetting As MfpFaxSetting = GetControlType(objControl)

            Select Case enmType
                Case CConst.TypeAdminSetting.ctlFaxID
                    strData = objFaxSetting.ctlFaxID.GetValue()
                Case CConst.TypeAdminSetting.ctlFaxIdName
                    strData = objFaxSetting.ctlFaxIdName.GetValue()
                Case CConst.TypeAdminSetting.ctlTtiInfo
                    strData = objFaxSetting.ctlTtiInfo.GetValue()
                Case CConst.TypeAdminSetting.ctlRtiInfo
                    strData = objFaxSetting.ctlRtiInfo.GetValue()
                Case CConst.TypeAdminSetting.ctlPrintReceiversName
                    strData = objFaxSetting.ctlPrintReceiversName.GetValue()
                Case CConst.TypeAdminSetting.ctlDialType
                    strData = objFaxSetting.ctlDialType.GetValue()
                Case CConst.TypeAdminSetting.ctlReceiveType
                    strData = objFaxSetting.ctlReceiveType.GetValue()
                Case CConst.TypeAdminSetting.ctlNumberOfReceive
                    strData = objFaxSetting.ctlNumberOfReceive.GetValue()
                Case CConst.TypeAdminSetting.ctlTimeOfReceive
                    strData = objFaxSetting.ctlTimeOfReceive.GetValue()
                Case CConst.TypeAdminSetting.ctlNumberOfRedial
                    strData = objFaxSetting.ctlNumberOfRedial.GetValue()
                Case CConst.TypeAdminSetting.ctlIntervalOfRedial
                    strData = objFaxSetting.ctlIntervalOfRedial.GetValue()
                Case CConst.TypeAdminSetting.ctlAutoCircuitChange
                    strData = objFaxSetting.ctlAutoCircuitChange.GetValue()
                Case CConst.TypeAdminSetting.ctlAnsweringDevice
                    strData = objFaxSetting.ctlAnsweringDevice.GetValue()
                Case CConst.TypeAdminSetting.ctlSoundEnable
                    strData = objFaxSetting.ctlSoundEnable.GetValue()
                Case CConst.TypeAdminSetting.ctlSoundVolume
                    strData = objFaxSetting.ctlSoundVolume.GetValue()
                Case CConst.TypeAdminSetting.ctlSoundVolumeSR
                    strData = objFaxSetting.ctlSoundVolumeSR.GetValue()
                Case CConst.TypeAdminSetting.ctlExternalPhoneSeparation
                    strData = objFaxSetting.ctlExternalPhoneSeparation.GetValue()

            End Select

            ' Only drops the local reference; the control itself stays on the screen unchanged.
            objFaxSetting = Nothing

            Return strData

        End Function

        ''' <summary>
        ''' 表示データを出力するメソッド
        ''' </summary>
        ''' <param name="objControl">親画面用コントロール</param>
        ''' <param name="enmType">操作対象</param>
        ''' <returns>取得値</returns>
        Public Shared Function GetDisplayValue( _
             ByVal objControl As Control, ByVal enmType As CConst.TypeAdminSetting) As String

            ' Same dispatch as GetDisplayData, but each child answers with GetText, the text it
            ' shows, instead of GetValue. Unlisted types again give an empty string.
            Dim strData As String = ""

            ' MFP画面用に変換
            Dim objFaxSetting As MfpFaxSetting = GetControlType(objControl)

            Select Case enmType
                Case CConst.TypeAdminSetting.ctlFaxID
                    strData = objFaxSetting.ctlFaxID.GetText()
                Case CConst.TypeAdminSetting.ctlFaxIdName
                    strData = objFaxSetting.ctlFaxIdName.GetText()
                Case CConst.TypeAdminSetting.ctlTtiInfo
                    strData = objFaxSetting.ctlTtiInfo.GetText()
                Case CConst.TypeAdminSetting.ctlRtiInfo
                    strData = objFaxSetting.ctlRtiInfo.GetText()
                Case CConst.TypeAdminSetting.ctlPrintReceiversName
                    strData = objFaxSetting.ctlPrintReceiversName.GetText()
                Case CConst.TypeAdminSetting.ctlDialType
                    strData = objFaxSetting.ctlDialType.GetText()
                Case CConst.TypeAdminSetting.ctlReceiveType
                    strData = objFaxSetting.ctlReceiveType.GetText()
                Case CConst.TypeAdminSetting.ctlNumberOfReceive
                    strData = objFaxSetting.ctlNumberOfReceive.GetText()
                Case CConst.TypeAdminSetting.ctlTimeOfReceive
                    strData = objFaxSetting.ctlTimeOfReceive.GetText()
                Case CConst.TypeAdminSetting.ctlNumberOfRedial
                    strData = objFaxSetting.ctlNumberOfRedial.GetText()
                Case CConst.TypeAdminSetting.ctlIntervalOfRedial
                    strData = objFaxSetting.ctlIntervalOfRedial.GetText()
                Case CConst.TypeAdminSetting.ctlAutoCircuitChange
                    strData = objFaxSetting.ctlAutoCircuitChange.GetText()
                Case CConst.TypeAdminSetting.ctlAnsweringDevice
                    strData = objFaxSetting.ctlAnsweringDevice.GetText()
                Case CConst.TypeAdminSetting.ctlSoundEnable
                    strData = objFaxSetting.ctlSoundEnable.GetText()
                Case CConst.TypeAdminSetting.ctlSoundVolume
                    strData = objFaxSetting.ctlSoundVolume.GetText()
                Case CConst.TypeAdminSetting.ctlSoundVolumeSR
                    strData = objFaxSetting.ctlSoundVolumeSR.GetText()
                Case CConst.TypeAdminSetting.ctlExternalPhoneSeparation
                    strData = objFaxSetting.ctlExternalPhoneSeparation.GetText()

            End Select

            objFaxSetting = Nothing

            Return strData

        End Function

        ''' <summary>
        ''' 親クラスのコントロールタイプを取得するメソッド
        ''' </summary>
        ''' <param name="objControl">親画面用コントロール</param>
        Public Shared Function GetControl( _
             ByVal objControl As Control, ByVal enmType As CConst.TypeAdminSetting) As System.Windows.Forms.Control

            ' MFP画面用に変換
            Dim objFaxSetting As MfpFaxSetting = GetControlType(objControl)

            ' Hands back the child control itself, typed as a plain Windows Forms control, so the
            ' caller needs no knowledge of its concrete class.
            Select Case enmType
                Case CConst.TypeAdminSetting.ctlFaxID
                    Return objFaxSetting.ctlFaxID
                Case CConst.TypeAdminSetting.ctlFaxIdName
                    Return objFaxSetting.ctlFaxIdName
                Case CConst.TypeAdminSetting.ctlTtiInfo
                    Return objFaxSetting.ctlTtiInfo
                Case CConst.TypeAdminSetting.ctlRtiInfo
                    Return objFaxSetting.ctlRtiInfo
                Case CConst.TypeAdminSetting.ctlPrintReceiversName
                    Return objFaxSetting.ctlPrintReceiversName
                Case CConst.TypeAdminSetting.ctlDialType
                    Return objFaxSetting.ctlDialType
                Case CConst.TypeAdminSetting.ctlReceiveType
                    Return objFaxSetting.ctlReceiveType
                Case CConst.TypeAdminSetting.ctlNumberOfReceive
                    Return objFaxSetting.ctlNumberOfReceive
                Case CConst.TypeAdminSetting.ctlTimeOfReceive
                    Return objFaxSetting.ctlTimeOfReceive
                Case CConst.TypeAdminSetting.ctlNumberOfRedial
                    Return objFaxSetting.ctlNumberOfRedial
                Case CConst.TypeAdminSetting.ctlIntervalOfRedial
                    Return objFaxSetting.ctlIntervalOfRedial
                Case CConst.TypeAdminSetting.ctlAutoCircuitChange
                    Return objFaxSetting.ctlAutoCircuitChange
                Case CConst.TypeAdminSetting.ctlAnsweringDevice
                    Return objFaxSetting.ctlAnsweringDevice
                Case CConst.TypeAdminSetting.ctlSoundEnable
                    Return objFaxSetting.ctlSoundEnable
                Case CConst.TypeAdminSetting.ctlSoundVolume
                    Return objFaxSetting.ctlSoundVolume
                Case CConst.TypeAdminSetting.ctlSoundVolumeSR
                    Return objFaxSetting.ctlSoundVolumeSR
                Case CConst.TypeAdminSetting.ctlExternalPhoneSeparation
                    Return objFaxSetting.ctlExternalPhoneSeparation
                ' Any type not on the fax screen ends here, so the caller receives Nothing rather
                ' than an exception and has to check for it before use.
                Case Else
                    Return Nothing
            End Select

        End Function

        ''' <summary>
        ''' オリジナルデータを出力するメソッド
        ''' </summary>
        ''' <param name="objOriginalDeviceAdminSetting">オリジナル機器管理情報</param>
        ''' <param name="enmType">操作対象</param>
        ''' <param name="objControl">親画面用コントロール</param>
        ''' <returns>オリジナルデータ</returns>
        Public Shared Function GetDefaultData(ByVal objOriginalDeviceAdminSetting As DRADEVIO.bt.psa.v4.DataObjectV422.Device.CDeviceAdminSetting, _
                 ByVal enmType As CConst.TypeAdminSetting, ByVal objControl As Control) As String

            ' Values come from the device's original settings, not from the screen. The exceptions
            ' are the sender name and the automatic circuit change, which go through the screen
            ' control. Unlisted types return an empty string.
            Dim strData As String = ""

            ' Read once for every type, so the permanent fax section of the passed setting must
            ' exist even for the two cases that only use the control.
            Dim objPermanetFax As bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.CPermanentFax = _
                                                    objOriginalDeviceAdminSetting.PermanentSetting.Fax

            Select Case enmType
                Case CConst.TypeAdminSetting.ctlFaxID
                    strData = objPermanetFax.FaxID.ID
                Case CConst.TypeAdminSetting.ctlFaxIdName
                    ' The sender name is taken from the control's own original value instead of
                    ' the device object, so objControl must be the fax screen for this case.
                    strData = GetControlType(objControl).ctlFaxIdName.GetOriginalValue()
                Case CConst.TypeAdminSetting.ctlTtiInfo
                    strData = objPermanetFax.Information.Tti
                Case CConst.TypeAdminSetting.ctlRtiInfo
                    strData = objPermanetFax.Information.Rti
                Case CConst.TypeAdminSetting.ctlPrintReceiversName
                    strData = objPermanetFax.Information.IsPrintReceiversName
                Case CConst.TypeAdminSetting.ctlDialType
                    strData = objPermanetFax.CircuitParameter.DialType
                Case CConst.TypeAdminSetting.ctlReceiveType
                    strData = objPermanetFax.CircuitParameter.ReceiveType
                Case CConst.TypeAdminSetting.ctlNumberOfReceive
                    strData = objPermanetFax.CircuitParameter.NumberOfReceive
                Case CConst.TypeAdminSetting.ctlTimeOfReceive
                    strData = objPermanetFax.CircuitParameter.TimeOfReceive
                Case CConst.TypeAdminSetting.ctlNumberOfRedial
                    strData = objPermanetFax.CircuitParameter.NumberOfReDial
                Case CConst.TypeAdminSetting.ctlIntervalOfRedial
                    strData = objPermanetFax.CircuitParameter.IntervalOfReDial
                Case CConst.TypeAdminSetting.ctlAutoCircuitChange
                    With objPermanetFax.CircuitParameter
                        ' Three device values are combined into one string by the control's
                        ' CreateValueList: the automatic-change flag, the outer telephone's sound
                        ' flag and its call time. The layout of that string is decided inside the
                        ' control, not here.
                        strData = GetControlType(objControl).ctlAutoCircuitChange.CreateValueList( _
                                                        .IsAutoCircuitChange, _
                                                        .OuterTelephone.IsSound, _
                                                        .OuterTelephone.CallTime)
                    End With
                Case CConst.TypeAdminSetting.ctlAnsweringDevice
                    ' Boolean flags become text through ToString, giving "True" or "False".
                    strData = objPermanetFax.CircuitParameter.IsAnsweringDevice.ToString()
                Case CConst.TypeAdminSetting.ctlSoundEnable
                    strData = objPermanetFax.CircuitParameter.CircuitMonitorSound.IsEnable.ToString()
                Case CConst.TypeAdminSetting.ctlSoundVolume
                    strData = objPermanetFax.CircuitParameter.CircuitMonitorSound.Volume
                Case CConst.TypeAdminSetting.ctlSoundVolumeSR
                    ' The two monitor volumes are joined with a colon, send first. A send volume
                    ' of 3 and a receive volume of 5 give "3:5".
                    strData = objPermanetFax.CircuitParameter.CircuitMonitorSound.SendVolume & ":" & _
                                        objPermanetFax.CircuitParameter.CircuitMonitorSound.ReceiveVolume
                Case CConst.TypeAdminSetting.ctlExternalPhoneSeparation
                    strData = objPermanetFax.CircuitParameter.IsExternalPhoneSeparation

            End Select

            objPermanetFax = Nothing

            Return strData

        End Function

        ''' <summary>
        ''' 親パネルを表示するメソッド
        ''' </summary>
        ''' <param name="objControl">親画面用コントロール</param>
        ''' <param name="enmType">操作対象</param>
        Public Shared Sub VisibleTargetPanel(ByVal objControl As Control, ByVal enmType As CConst.TypeAdminSetting)

            ' MFP画面用に変換
            Dim objFaxSetting As MfpFaxSetting = GetControlType(objControl)

            ' Only makes the chosen child visible. Nothing here hides the other children, and an
            ' unlisted type changes nothing.
            Select Case enmType
                Case CConst.TypeAdminSetting.ctlFaxID
                    objFaxSetting.ctlFaxID.Visible = True
                Case CConst.TypeAdminSetting.ctlFaxIdName
                    objFaxSetting.ctlFaxIdName.Visible = True
                Case CConst.TypeAdminSetting.ctlTtiInfo
                    objFaxSetting.ctlTtiInfo.Visible = True
                Case CConst.TypeAdminSetting.ctlRtiInfo
                    objFaxSetting.ctlRtiInfo.Visible = True
                Case CConst.TypeAdminSetting.ctlPrintReceiversName
                    objFaxSetting.ctlPrintReceiversName.Visible = True
                Case CConst.TypeAdminSetting.ctlDialType
                    objFaxSetting.ctlDialType.Visible = True
                Case CConst.TypeAdminSetting.ctlReceiveType
                    objFaxSetting.ctlReceiveType.Visible = True
                Case CConst.TypeAdminSetting.ctlNumberOfReceive
                    objFaxSetting.ctlNumberOfReceive.Visible = True
                Case CConst.TypeAdminSetting.ctlTimeOfReceive
                    objFaxSetting.ctlTimeOfReceive.Visible = True
                Case CConst.TypeAdminSetting.ctlNumberOfRedial
                    objFaxSetting.ctlNumberOfRedial.Visible = True
                Case CConst.TypeAdminSetting.ctlIntervalOfRedial
                    objFaxSetting.ctlIntervalOfRedial.Visible = True
                Case CConst.TypeAdminSetting.ctlAutoCircuitChange
                    objFaxSetting.ctlAutoCircuitChange.Visible = True
                Case CConst.TypeAdminSetting.ctlAnsweringDevice
                    objFaxSetting.ctlAnsweringDevice.Visible = True
                Case CConst.TypeAdminSetting.ctlSoundEnable
                    objFaxSetting.ctlSoundEnable.Visible = True
                Case CConst.TypeAdminSetting.ctlSoundVolume
                    objFaxSetting.ctlSoundVolume.Visible = True
                Case CConst.TypeAdminSetting.ctlSoundVolumeSR
                    objFaxSetting.ctlSoundVolumeSR.Visible = True
                Case CConst.TypeAdminSetting.ctlExternalPhoneSeparation
                    objFaxSetting.ctlExternalPhoneSeparation.Visible = True

            End Select

            objFaxSetting = Nothing

        End Sub

        ''' <summary>
        ''' GUI値をオブジェクトへ設定するメソッド
        ''' </summary>
        ''' <param name="objDeviceAdminSetting">機器管理情報オブジェクト</param>
        ''' <param name="objControl">親画面用コントロール</param>
        Public Shared Sub GUIToObject(ByVal objControl As Control, ByRef objDeviceAdminSetting As DataObjectV422.Device.CDeviceAdminSetting)

            ' Copying the screen values into the device setting is done entirely by the
            ' MfpFaxSetting control. The setting is passed on ByRef, so the control may replace
            ' the instance the caller holds.
            GetControlType(objControl).GUIToObject(objDeviceAdminSetting)

        End Sub

        ''' <summary>
        ''' 画面上のコントロールの初期化
        ''' </summary>
        ''' <param name="objControl">親画面用コントロール</param>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="objDevice">機器情報</param>
        Public Shared Sub InitControl(ByVal objControl As Control, ByVal objParameterInfo As CParameterInfo, ByVal objDevice As DataObjectV422.CDevice)

            ' Each child receives a validation definition or on/off texts, the screen's shared
            ' ToolTip1, the parameter info and the flag to show its value on the spread. Text
            ' inputs also get an input type and a read-only flag, which is No for every one of
            ' them here.
            Dim objFaxSetting As MfpFaxSetting = GetControlType(objControl)
            With objFaxSetting
                ' The fax ID input is limited to the ALPHABET_NUMBER input type, letters and
                ' digits.
                .ctlFaxID.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlFaxID), _
                                                            UserComponent.PsaInputText.ControlType.ALPHABET_NUMBER, _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.IsReadOnly.No, _
                                                            CConst.DoDispValueOnSpread.Yes)

                .ctlFaxIdName.InitControl(.ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.DoDispValueOnSpread.Yes)

                ' The TTI, RTI and dial type selection lists are built from objDevice, so they can
                ' differ per device. The receive-type list below is built without the device.
                .ctlTtiInfo.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlTtiInfo), _
                                                            CAdmin.GetTtiInfoItemList(objDevice), _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.DoDispValueOnSpread.Yes)

                .ctlRtiInfo.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlRtiInfo), _
                                                            CAdmin.GetRtiInfoItemList(objDevice), _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.DoDispValueOnSpread.Yes)

                ' On/off settings receive the ManageOnMessage and ManageOffMessage texts from the
                ' parameter info instead of a definition item. The answering device, monitor sound
                ' and external phone separation below follow the same pattern.
                .ctlPrintReceiversName.InitControl(objParameterInfo.ManageOnMessage, _
                                                            objParameterInfo.ManageOffMessage, _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.DoDispValueOnSpread.Yes)

                .ctlDialType.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlDialType), _
                                                            CAdmin.GetDialTypeItemList(objDevice), _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.DoDispValueOnSpread.Yes)

                .ctlReceiveType.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReceiveType), _
                                                            CAdmin.GetReceiveTypeItemList(), _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.DoDispValueOnSpread.Yes)

                ' Passing objDevice makes GetDefineItem write the market-specific Max into the
                ' shared ring-count definition before the control receives it. For a Brazil device
                ' the limit becomes 3, for a UK device 2.
                .ctlNumberOfReceive.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlNumberOfReceive, objDevice), _
                                                            UserComponent.PsaInputText.ControlType.NUMBER, _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.IsReadOnly.No, _
                                                            CConst.DoDispValueOnSpread.Yes)

                ' 2014/05/19 スプレッド値取得対応(不具合修正) Append Start
                Dim objTemp As Define.Objects.Defines.Parameter.CDefineItem = GetDefineItem(CConst.TypeAdminSetting.ctlTimeOfReceive, objDevice)
                ' The receive-time range is set per fax market area directly on the definition
                ' item obtained above. Every branch sets both Min and Max, so no limit from an
                ' earlier device remains. For a Netherlands device the accepted range becomes 4 to
                ' 29.
                Select Case objDevice.WhatIsMyFaxMarketArea()

                    Case CEnumDefine.FaxMarketAreaType.FaxType_Japan
                        objTemp.Min = "3"
                        objTemp.Max = "14"

                    Case CEnumDefine.FaxMarketAreaType.FaxType_Netherlands
                        objTemp.Min = "4"
                        objTemp.Max = "29"

                    Case CEnumDefine.FaxMarketAreaType.FaxType_Spain
                        objTemp.Min = "0"
                        objTemp.Max = "8"

                    Case CEnumDefine.FaxMarketAreaType.FaxType_Brazil_R2
                        objTemp.Min = "0"
                        objTemp.Max = "9"

                    ' UK, China and every other area not listed above share the widest range, 0 to
                    ' 45.
                    Case Else
                        objTemp.Min = "0"
                        objTemp.Max = "45"
                End Select

                ' objTemp, carrying the limits just set, is given to the control in place of a
                ' direct GetDefineItem call.
                .ctlTimeOfReceive.InitControl(objTemp, _
                                                            UserComponent.PsaInputText.ControlType.NUMBER, _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.IsReadOnly.No, _
                                                            CConst.DoDispValueOnSpread.Yes)
                ' 2014/05/19 スプレッド値取得対応(不具合修正) Append End
                .ctlNumberOfRedial.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlNumberOfRedial, objDevice), _
                                                            UserComponent.PsaInputText.ControlType.NUMBER, _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.IsReadOnly.No, _
                                                            CConst.DoDispValueOnSpread.Yes)

                ' The redial interval uses its definition as it stands, with no device-specific
                ' limit.
                .ctlIntervalOfRedial.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlIntervalOfRedial), _
                                                            UserComponent.PsaInputText.ControlType.NUMBER, _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.IsReadOnly.No, _
                                                            CConst.DoDispValueOnSpread.Yes)

                .ctlAutoCircuitChange.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlAutoCircuitChange), _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.DoDispValueOnSpread.Yes)

                .ctlAnsweringDevice.InitControl(objParameterInfo.ManageOnMessage, _
                                                            objParameterInfo.ManageOffMessage, _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.DoDispValueOnSpread.Yes)

                .ctlSoundEnable.InitControl(objParameterInfo.ManageOnMessage, _
                                                            objParameterInfo.ManageOffMessage, _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.DoDispValueOnSpread.Yes)

                .ctlSoundVolume.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlSoundVolume), _
                                                            UserComponent.PsaInputText.ControlType.NUMBER, _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.IsReadOnly.No, _
                                                            CConst.DoDispValueOnSpread.Yes)

                ' The send/receive volume control takes two definition items, one per direction,
                ' straight from the fax definition. GetDefineItem has no case for this type and
                ' would return Nothing.
                .ctlSoundVolumeSR.InitControl(Define.Validater.DefDevicePermanentSetting_Fax.CircuitParameter.CircuitMonitorSound.SendVolume, _
                                                            Define.Validater.DefDevicePermanentSetting_Fax.CircuitParameter.CircuitMonitorSound.ReceiveVolume, _
                                                            UserComponent.PsaInputText.ControlType.NUMBER, _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.IsReadOnly.No, _
                                                            CConst.DoDispValueOnSpread.Yes)

                .ctlExternalPhoneSeparation.InitControl(objParameterInfo.ManageOnMessage, _
                                                            objParameterInfo.ManageOffMessage, _
                                                            .ToolTip1, _
                                                            objParameterInfo, _
                                                            CConst.DoDispValueOnSpread.Yes)

            End With

            objFaxSetting = Nothing

        End Sub

        ''' <summary>
        ''' コントロールに対する項目定義(チェック用・名称取得用)
        ''' </summary>
        ''' <returns>チェック用項目定義</returns>
        Private Shared Function GetDefineItem(ByVal enmType As CConst.TypeAdminSetting, Optional ByVal objDevice As DataObjectV422.CDevice = Nothing) As Define.Objects.Defines.Parameter.CDefineItem

            ' Every item comes from the one fax permanent-setting definition, so the Max values
            ' written below stay on it. Later callers of the same item see them, including callers
            ' that pass no device. Without a device, the ring and redial items keep whatever Max
            ' the last device-aware call wrote.
            With Define.Validater.DefDevicePermanentSetting_Fax
                Select Case enmType
                    Case CConst.TypeAdminSetting.ctlFaxID
                        Return .FaxID.ID
                    Case CConst.TypeAdminSetting.ctlFaxIdName
                        Return .FaxSender.FaxSenderInfoList.FaxSenderInfo.Name
                    Case CConst.TypeAdminSetting.ctlTtiInfo
                        Return .Information.Tti
                    Case CConst.TypeAdminSetting.ctlRtiInfo
                        Return .Information.Rti
                    Case CConst.TypeAdminSetting.ctlPrintReceiversName
                        Return .Information.PrintReceiversName
                    Case CConst.TypeAdminSetting.ctlDialType
                        Return .CircuitParameter.DialType
                    Case CConst.TypeAdminSetting.ctlReceiveType
                        Return .CircuitParameter.ReceiveType
                    Case CConst.TypeAdminSetting.ctlNumberOfReceive
                        ' Limits are only adjusted when a device is given. A UK device, for
                        ' example, gets Max "2" here, and an area with no case gets back the
                        ' default 15.
                        If Not (objDevice Is Nothing) Then
                            Select Case objDevice.WhatIsMyFaxMarketArea
                                Case CEnumDefine.FaxMarketAreaType.FaxType_Brazil
                                    .CircuitParameter.NumberOfReceive.Max = DEF_NUMBEROFRECIVE_3
                                Case CEnumDefine.FaxMarketAreaType.FaxType_UK
                                    .CircuitParameter.NumberOfReceive.Max = DEF_NUMBEROFRECIVE_2
                                ' Other areas get the default Max, so a limit written by an
                                ' earlier call does not carry over.
                                Case Else
                                    .CircuitParameter.NumberOfReceive.Max = DEF_NUMBEROFRECIVE_15

                            End Select
                        End If
                        Return .CircuitParameter.NumberOfReceive
                    Case CConst.TypeAdminSetting.ctlTimeOfReceive
                        Return .CircuitParameter.TimeOfReceive
                    Case CConst.TypeAdminSetting.ctlNumberOfRedial
                        ' Redial limits by area: a China device gets Max "1", a Japan device "2",
                        ' and any area not listed "7".
                        If Not (objDevice Is Nothing) Then
                            Select Case objDevice.WhatIsMyFaxMarketArea
                                Case CEnumDefine.FaxMarketAreaType.FaxType_Japan, _
                                     CEnumDefine.FaxMarketAreaType.FaxType_UK, _
                                     CEnumDefine.FaxMarketAreaType.FaxType_Brazil
                                    .CircuitParameter.NumberOfReDial.Max = DEF_NUMBEROFREDIAL_2
                                Case CEnumDefine.FaxMarketAreaType.FaxType_China, _
                                     CEnumDefine.FaxMarketAreaType.FaxType_Russia, _
                                     CEnumDefine.FaxMarketAreaType.FaxType_MiddleEast, _
                                     CEnumDefine.FaxMarketAreaType.FaxType_Africa
                                    .CircuitParameter.NumberOfReDial.Max = DEF_NUMBEROFREDIAL_1
                                ' Unlisted areas get the default Max, as with the ring count.
                                Case Else
                                    .CircuitParameter.NumberOfReDial.Max = DEF_NUMBEROFREDIAL_7

                            End Select
                        End If
                        Return .CircuitParameter.NumberOfReDial
                    Case CConst.TypeAdminSetting.ctlIntervalOfRedial
                        Return .CircuitParameter.IntervalOfReDial
                    Case CConst.TypeAdminSetting.ctlAutoCircuitChange
                        Return .CircuitParameter.AutoCircuitChange
                    Case CConst.TypeAdminSetting.ctlAnsweringDevice
                        Return .CircuitParameter.AnsweringDevice
                    Case CConst.TypeAdminSetting.ctlSoundEnable
                        Return .CircuitParameter.CircuitMonitorSound.Enable
                    Case CConst.TypeAdminSetting.ctlSoundVolume
                        Return .CircuitParameter.CircuitMonitorSound.Volume
                    Case CConst.TypeAdminSetting.ctlExternalPhoneSeparation
                        Return .CircuitParameter.ExternalPhoneSeparation
                End Select
            End With

            ' Types without a case, such as the send/receive volume pair, fall through to Nothing,
            ' and the caller's InitControl receives no definition.
            Return Nothing

        End Function

#End Region

    End Class

End Namespace
