Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device

Namespace GUI.MdiChild.AdminSetting.Network

    ''' <summary>
    ''' 管理者設定：IPsec設定画面
    ''' </summary>
    Public Class MfpIpSecSetting
        Inherits AbstractAdminView

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            ' The three objects go unchanged to AbstractAdminView. Visual Basic requires this base
            ' call to be the constructor's first statement.
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)
            ' InitView is called only after base construction has finished.
            Call InitView()
        End Sub

        ''' <summary>
        ''' 画面が編集する設定を取得する
        ''' </summary>
        Protected Overrides Function GetSetting(ByVal objAdminSetting As CDeviceAdminSetting) As Object
            ' Returns Ipsec from under TcpipGeneral, the same parent that MfpDnsSetting uses. A
            ' Nothing NetworkSetting or TcpipGeneral raises NullReferenceException.
            Return objAdminSetting.NetworkSetting.TcpipGeneral.Ipsec
        End Function

    End Class

End Namespace
