Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.Common.Process
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AdminSetting

    ''' <summary>
    ''' 管理者設定：スキャナ設定画面
    ''' </summary>
    ''' <remarks>表示・読込時との比較・保存はCScannerSettingを通して行う。</remarks>
    Public Class MfpScannerSetting
        Inherits AbstractAdminView

        ''' <summary>
        ''' 画面の設定項目
        ''' </summary>
        Private Shared ReadOnly TARGET_TYPE As CConst.TypeAdminSetting() = { _
            CConst.TypeAdminSetting.ctlTwainLockTime, CConst.TypeAdminSetting.ctlCompressMono, CConst.TypeAdminSetting.ctlCompressJPEG, _
            CConst.TypeAdminSetting.ctlCompressCompactPDF, CConst.TypeAdminSetting.ctlOcrSetting, CConst.TypeAdminSetting.ctlGraphicOutline}

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            ' The base constructor comes first, as Visual Basic requires. m_ParameterInfo, used
            ' below, is inherited from the base.
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            ' この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' Runs after InitializeComponent, so the designer-created controls exist before
            ' CScannerSetting receives this form. It also runs before InitView.
            CScannerSetting.InitControl(Me, m_ParameterInfo)
            Call InitView()
        End Sub
#End Region

#Region "表示・保存"
        ''' <summary>
        ''' スキャナ設定を画面に表示する
        ''' </summary>
        ''' <param name="objAdminSetting">装置の管理者設定</param>
        Public Overrides Sub ResetObjectToGUI(ByVal objAdminSetting As CDeviceAdminSetting)
            ' The base display runs first. The six controls listed in TARGET_TYPE are then set, in
            ' array order.
            MyBase.ResetObjectToGUI(objAdminSetting)
            For Each enmType As CConst.TypeAdminSetting In TARGET_TYPE
                ' Unlike the reference group screen, GetDefaultData receives the whole admin
                ' setting rather than a sub-branch. DirectCast fails if the control is not a
                ' UCtlAdminBase.
                DirectCast(CScannerSetting.GetControl(Me, enmType), UCtlAdminBase).SetValue(CScannerSetting.GetDefaultData(objAdminSetting, enmType, Me))
            Next
        End Sub

        ''' <summary>
        ''' 画面の値が読込時(DeviceDataB02)と違うか
        ''' </summary>
        Protected Overrides Function IsModified() As Boolean
            ' Any stops at the first item whose displayed value differs from the value derived
            ' from DeviceDataB02. It returns False only when all six match.
            Return TARGET_TYPE.Any(Function(enmType) CScannerSetting.GetDisplayData(Me, enmType) <> _
                                       CScannerSetting.GetDefaultData(m_DeviceInfo.DeviceDataB02.DeviceAdminSetting, enmType, Me))
        End Function

        ''' <summary>
        ''' 画面の値を装置の設定(DeviceData)に保存する
        ''' </summary>
        Protected Overrides Sub StoreSetting()
            ' Writes into DeviceData, keeping DeviceDataB02 as the baseline that IsModified
            ' compares against.
            CScannerSetting.GUIToObject(Me, m_DeviceInfo.DeviceData.DeviceAdminSetting)
        End Sub

        ''' <summary>
        ''' 画面の値を管理者設定に設定する
        ''' </summary>
        ''' <param name="objDeviceAdminSetting">管理者設定</param>
        Public Sub GUIToObject(ByRef objDeviceAdminSetting As CDeviceAdminSetting)
            ' Each TARGET_TYPE entry has a same-named control assigned in this block. Adding a
            ' scanner item means extending both the array and this block.
            With objDeviceAdminSetting.PermanentSetting.Scan
                ' The TWAIN lock timeout is stored two levels deeper, under
                ' ScanFunction.RealTwainDefault. The other five values are direct members of Scan.
                .ScanFunction.RealTwainDefault.PanelLockTimeOut = ctlTwainLockTime.GetValue()
                .CompressMono = ctlCompressMono.GetValue()
                .CompressJpeg = ctlCompressJPEG.GetValue()
                .CompactPdfQuality = ctlCompressCompactPDF.GetValue()
                .OcrSetting = ctlOcrSetting.GetValue()
                .GraphicOutline = ctlGraphicOutline.GetValue()
            End With
        End Sub
#End Region

    End Class

End Namespace
