Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.DeviceInfo

    ''' <summary>
    ''' デバイス情報：入出力装置画面のクラス(入力側の装置・出力機能)
    ''' </summary>
    ''' <remarks>読み込んだ装置(DeviceDataB02)の詳細情報を表示するだけで、編集はない。</remarks>
    Public Class MfpSystemInOutDevInfo
        Inherits AbstractMfpView

#Region "定数"
        ''' <summary>カード種別(CEnableCardTypeの並び)ごとの表示名のリソースキー</summary>
        Private Shared ReadOnly CARD_TYPE_RESOURCE As String() = { _
            "DeviceAuthMethod_CardTypeFelica", "DeviceAuthMethod_CardTypeFelicaPrivate", "DeviceAuthMethod_CardTypeMifare", _
            "DeviceAuthMethod_CardTypeMifare_PID", "DeviceAuthMethod_CardTypeHid", "DeviceAuthMethod_CardTypeHidiClass", _
            "DeviceAuthMethod_CardTypeLegic_PID", "DeviceAuthMethod_CardTypeFcfGeneral", "DeviceAuthMethod_CardTypeFcfCampus", _
            "DeviceAuthMethod_CardTypeSsfc"}
#End Region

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
        ''' Me の初期化(コントロールスタイル・一覧の列は装着オプションと同じ項目名・値)
        ''' </summary>
        Private Sub myInit()
            ' The form and both lists are styled before their columns are built, and both
            ' SetListViewStyle calls take the same arguments so the input and output lists look
            ' alike.
            CFormUtility.SetControlStyle(Me, ToolTip1)
            CFormUtility.SetListViewStyle(Me.lstTrayUnit, Nothing, Nothing, False)
            CFormUtility.SetListViewStyle(Me.lstOutputFunction, Nothing, Nothing, False)
            ' Both lists take their columns from DeviceOptionInfoColumn, the same definition
            ' MfpSystemInfo uses for its option list. Every row here is added through
            ' MfpSystemInfo.AddItemValue as a name cell plus one value sub-item, so the rows fit
            ' those columns.
            CDeviceBasicInfo.ResetListColumns(Me.m_ParameterInfo.DeviceOptionInfoColumn, Me.lstTrayUnit)
            CDeviceBasicInfo.ResetListColumns(Me.m_ParameterInfo.DeviceOptionInfoColumn, Me.lstOutputFunction)
        End Sub
#End Region

#Region "表示"
        ''' <summary>
        ''' 表示内容を更新する
        ''' </summary>
        Private Sub updateDisplay()
            ' Holds the value cell for the card-reader row and then for the biometric row. It is
            ' reset to the not-installed text before each row, so a value from the first row
            ' cannot carry into the second.
            Dim strValue As String

            ' Rows are appended in call order, so the input list reads scan, card reader,
            ' biometric device and the output list reads copy, print.
            With m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo
                '入力側：スキャナ・カードリーダー(読めるカード種別)・生体認証装置(型番)
                MfpSystemInfo.AddItemValue(Me.lstTrayUnit, "ColumnName_AuthSetting_Scan", getFunctionText(.SupportFunction.Scan))
                strValue = MfpSystemInfo.GetInstalledText(False)
                ' The card-type list is built only when the reader flag equals "On". Any other
                ' value leaves the not-installed text set on the line above.
                If .LoadingOption.CardAuthenticationDevice = "On" Then
                    With .LoadingOption.EnableCardType
                        ' Flag i and resource key CARD_TYPE_RESOURCE(i) describe the same card
                        ' type. This array and the constant must therefore keep the same order and
                        ' length, and a new type goes into both at the same index.
                        Dim ablnEnable As Boolean() = {.EnableFelica, .EnableFelicaPrivate, .EnableMifare, .EnableMifarePid, .EnableHid, _
                                                       .EnableHidiClass, .EnableLegicPid, .EnableFcfGeneral, .EnableFcfCampus, .EnableSsfc}
                        ' Example: if only EnableMifare and EnableHid are True, indexes 2 and 4
                        ' pass the filter and the cell shows the Mifare and HID names joined by ",
                        ' ". If the reader is on but no type is enabled, joining an empty array
                        ' gives an empty cell, not the not-installed text.
                        strValue = String.Join(", ", Enumerable.Range(0, ablnEnable.Length).Where(Function(i) ablnEnable(i)) _
                                                     .Select(Function(i) CResource.GetResource(CARD_TYPE_RESOURCE(i), "", "")).ToArray())
                    End With
                End If
                MfpSystemInfo.AddItemValue(Me.lstTrayUnit, "Message_DeviceOption_CardAuth_Type", strValue)
                strValue = MfpSystemInfo.GetInstalledText(False)
                ' Replace removes every "Au" in the model string, not only a leading one. The
                ' remainder is appended to the resource key exactly as it stands.
                If .LoadingOption.BiometricAuthenticationDevice = "On" Then
                    ' 型番 "Au101" -> DeviceAuthMethod_BiometricAuth101
                    strValue = CResource.GetResource("DeviceAuthMethod_BiometricAuth" & .LoadingOption.BiometricAuthDeviceType.Replace("Au", ""), "", "")
                End If
                MfpSystemInfo.AddItemValue(Me.lstTrayUnit, "Message_DeviceOption_AuthDevice_Type", strValue)

                '出力機能：コピー・プリント
                MfpSystemInfo.AddItemValue(Me.lstOutputFunction, "ColumnName_AuthSetting_Copy", getFunctionText(.SupportFunction.CopyInfo))
                MfpSystemInfo.AddItemValue(Me.lstOutputFunction, "ColumnName_AuthSetting_Print", getFunctionText(.SupportFunction.Print))
            End With
        End Sub

        ''' <summary>
        ''' 機能あり・なし("True"/"False")の表示名
        ''' </summary>
        ''' <param name="strSupport">サポート機能の値</param>
        Private Function getFunctionText(ByVal strSupport As String) As String
            ' The comparison with Boolean.TrueString is ordinal and ignores case, so "True" and
            ' "true" both give the on label. Any other text, Nothing or an empty string gives the
            ' off label.
            If String.Equals(strSupport, Boolean.TrueString, StringComparison.OrdinalIgnoreCase) Then
                Return CResource.GetResource("Function_On", "", "")
            End If
            Return CResource.GetResource("Function_Off", "", "")
        End Function

        ''' <summary>
        ''' 画面表示更新
        ''' </summary>
        Public Overrides Sub Refrash()
            ' updateDisplay は行を足すだけなので、先に消す
            Me.lstTrayUnit.Items.Clear()
            ' Only Items are cleared, so the columns built in myInit stay in place.
            Me.lstOutputFunction.Items.Clear()
            Me.updateDisplay()
        End Sub
#End Region

#Region "イベントハンドラメソッド"
        Private Sub MfpSystemInOutDevInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' The first fill happens on Load without clearing, which relies on both lists being
            ' empty at that point. Later fills go through Refrash.
            Me.updateDisplay()
        End Sub
#End Region

    End Class
End Namespace
