Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device

Namespace GUI.MdiChild.AdminSetting.Network.LDAP

    ''' <summary>
    ''' 管理者設定：LDAPサーバー設定画面
    ''' </summary>
    ''' <remarks>
    ''' サーバー1～5の機能ツリー項目が同じクラスで、作られたときに選択されていた項目のサーバーを表示する。
    ''' </remarks>
    Public Class MfpServerSetting
        Inherits AbstractAdminView

        ' 表示するサーバー(ServerListの位置)
        Private m_ServerIndex As Integer = 0

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            ' The base constructor comes first, as Visual Basic requires. The tree lookup below
            ' then guards each link against Nothing, so a missing view or selection keeps server
            ' index 0.
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            ' FDeviceViewは選択された機能ツリー項目の画面を作る
            If _ParameterInfo IsNot Nothing AndAlso _ParameterInfo.FDeviceView IsNot Nothing AndAlso _
                _ParameterInfo.FDeviceView.tvwFunction.SelectedNode IsNot Nothing Then
                ' The selected node's Tag minus AdminLdapServer1Type gives a zero-based server
                ' position. A node tagged AdminLdapServer1Type + 2 yields 2, the third server.
                ' CInt throws if Tag cannot be converted.
                Dim intIndex As Integer = CInt(_ParameterInfo.FDeviceView.tvwFunction.SelectedNode.Tag) - CInt(CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer1Type)
                ' Only 0 to 4, meaning servers 1 to 5, are accepted. A node outside that range
                ' leaves the default of 0.
                If intIndex >= 0 AndAlso intIndex <= 4 Then
                    m_ServerIndex = intIndex
                End If
            End If
            ' The index is settled before InitView. Nothing else in this class writes it
            ' afterwards.
            Call InitView()
        End Sub

        ''' <summary>
        ''' 画面が編集する設定を取得する
        ''' </summary>
        Protected Overrides Function GetSetting(ByVal objAdminSetting As CDeviceAdminSetting) As Object
            ' Indexes ServerList with the index fixed at construction. Showing another server
            ' therefore needs another instance of this screen.
            Return objAdminSetting.NetworkSetting.Ldap.ServerList(m_ServerIndex)
        End Function

    End Class

End Namespace
