Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace GUI.MdiChild.AdminSetting

    ''' <summary>
    ''' 管理者設定の画面の基底クラス
    ''' </summary>
    ''' <remarks>
    ''' 機能ツリーの管理者設定の1項目を表示する。GetSettingが返す設定(DeviceData.DeviceAdminSetting の一部)を
    ''' プロパティグリッドで編集し、ReviewSubItemで読込時(DeviceDataB02)と比べた編集状態を返す。
    ''' </remarks>
    Public Class AbstractAdminView
        Inherits AbstractMfpView

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="_DeviceManagementInfo">装置管理情報</param>
        ''' <param name="_DeviceInfo">装置情報(編集対象)</param>
        ''' <param name="_ParameterInfo">パラメータ情報</param>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            ' この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()

            If m_DeviceInfo IsNot Nothing Then
                Call ResetObjectToGUI(m_DeviceInfo.DeviceData.DeviceAdminSetting)
            End If
        End Sub
#End Region

#Region "派生クラスが決める処理"
        ''' <summary>
        ''' 画面が編集する設定を取得する
        ''' </summary>
        ''' <param name="objDeviceData">装置の設定(DeviceData または DeviceDataB02)</param>
        ''' <returns>設定(編集する設定がない画面はNothing)</returns>
        Protected Overridable Function GetSetting(ByVal objAdminSetting As CDeviceAdminSetting) As Object
            Return Nothing
        End Function

        ''' <summary>
        ''' 設定値が定義に合っているか
        ''' </summary>
        ''' <returns>合っていればTrue</returns>
        Protected Overridable Function IsValidSetting() As Boolean
            Return True
        End Function
#End Region

#Region "CParameterInfoから呼ばれる処理"
        ''' <summary>
        ''' 画面の編集状態を取得する
        ''' </summary>
        ''' <returns>定義に合わなければError、読込時から変わっていればModified、変わっていなければNoModified</returns>
        Public Overridable Function ReviewSubItem() As CEnumDefine.EEditFlag
            Dim objSetting As Object = Nothing

            If m_DeviceInfo IsNot Nothing Then
                objSetting = GetSetting(m_DeviceInfo.DeviceData.DeviceAdminSetting)
            End If
            If objSetting Is Nothing Then
                Return CEnumDefine.EEditFlag.NoModified
            End If
            If Not IsValidSetting() Then
                Return CEnumDefine.EEditFlag.Error
            End If
            If objSetting.Equals(GetSetting(m_DeviceInfo.DeviceDataB02.DeviceAdminSetting)) Then
                Return CEnumDefine.EEditFlag.NoModified
            End If
            Return CEnumDefine.EEditFlag.Modified
        End Function

        ''' <summary>
        ''' 管理者設定の内容を画面に表示する
        ''' </summary>
        ''' <param name="objAdminSetting">装置の管理者設定</param>
        Public Sub ResetObjectToGUI(ByVal objAdminSetting As CDeviceAdminSetting)
            pgdSetting.SelectedObject = GetSetting(objAdminSetting)
            pgdSetting.Visible = (pgdSetting.SelectedObject IsNot Nothing)
        End Sub
#End Region

#Region "イベント"
        ''' <summary>
        ''' 設定値が変わったら機能ツリーと書込ボタンの状態を更新する
        ''' </summary>
        Private Sub pgdSetting_PropertyValueChanged(ByVal s As Object, ByVal e As PropertyValueChangedEventArgs) Handles pgdSetting.PropertyValueChanged
            m_ParameterInfo.UpdateTree_Admin(m_DeviceInfo)
        End Sub
#End Region

    End Class

End Namespace
