Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.Common.Process

Namespace GUI.MdiChild.AdminSetting

    ''' <summary>
    ''' 管理者設定：セキュリティ画面
    ''' </summary>
    Public Class MfpSecurityInfo
        Inherits AbstractAdminView

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            ' The three objects go to AbstractAdminView first, as Visual Basic requires.
            ' m_ParameterInfo, used next, is inherited from the base.
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            ' No InitializeComponent call precedes this, unlike on the reference group and scanner
            ' screens. Control setup therefore happens straight after base construction and before
            ' InitView.
            CSecurityInfo.InitControl(Me, m_ParameterInfo)
            Call InitView()
        End Sub

    End Class

End Namespace
