Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace GUI.MdiChild.AddressSetting

    Public Class MfpProgramKeySetting
        Inherits AbstractMfpView

        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)
        End Sub

        Public Sub ReDispListView()
        End Sub

        Public Sub GetDataCount()
        End Sub

    End Class

End Namespace
