Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.MdiChild.AuthSetting

    ''' <summary>
    ''' 認証部デバイス情報画面
    ''' </summary>
    ''' <remarks>
    ''' 認証デバイス設定(DeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting)を表示する(変更はできない)。
    ''' 共通の設定、ICカードの設定(カード認証のとき)、生体認証の設定(生体認証のとき)を、項目名と値の一覧で表示する。
    ''' </remarks>
    Public Class MfpAuthDeviceInfo
        Inherits AbstractMfpView

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="_DeviceManagementInfo">装置管理情報</param>
        ''' <param name="_DeviceInfo">装置情報</param>
        ''' <param name="_ParameterInfo">パラメータ情報</param>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            ' DispData below reads m_DeviceInfo, which it relies on being available once this base
            ' constructor has run.
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            'この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            'InitializeComponent() 呼び出しの後で初期化を追加します。
            CFormUtility.SetControlStyle(Me, ToolTip1)
            ' Runs after InitializeComponent because it fills the designer-created list views and
            ' groups; the screen is filled once here, at construction.
            Call DispData()
        End Sub
#End Region

#Region "表示"
        ''' <summary>
        ''' 認証デバイス設定を表示する
        ''' </summary>
        Public Sub DispData()
            ' All three lists are read from this one object, so a Nothing anywhere in this chain
            ' raises NullReferenceException before any list is filled.
            Dim objAuthDeviceSetting As CAuthDeviceSetting = m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting

            ' The common list shows only the top-level fields; the nested card and biometric
            ' objects are not String or Boolean, so they are left out here and shown in their own
            ' lists.
            DispSetting(lstCommonSetting, objAuthDeviceSetting)
            ' Both detail lists are filled whatever the authentication kind; only their groups'
            ' visibility below depends on it.
            DispSetting(lstICCardDeviceSetting, objAuthDeviceSetting.CardAuthSetting)
            DispSetting(lstBioDeviceSetting, objAuthDeviceSetting.BiometricAuthSetting)
            ' The two flags are set independently, so both groups, one of them, or neither may be
            ' shown.
            grpICCardDeviceSetting.Visible = objAuthDeviceSetting.IsCardAuth
            grpBioDeviceSetting.Visible = objAuthDeviceSetting.IsBiometric
        End Sub

        ''' <summary>
        ''' 設定の値(装置とやり取りする文字・真偽値の項目)を項目名と値の一覧で表示する
        ''' </summary>
        ''' <param name="lstView">一覧</param>
        ''' <param name="objSetting">設定</param>
        Private Shared Sub DispSetting(ByVal lstView As ListView, ByVal objSetting As Object)
            Dim objValue As Object

            With lstView
                ' BeginUpdate holds off redrawing until EndUpdate, so adding many rows does not
                ' repaint the list each time.
                .BeginUpdate()
                ' Clearing first means calling DispData again replaces the rows instead of
                ' duplicating them.
                .Items.Clear()
                ' Every public property is examined; .NET does not guarantee the order
                ' GetProperties returns them in, so row order follows whatever the runtime gives.
                For Each objProperty As Reflection.PropertyInfo In objSetting.GetType().GetProperties()
                    ' A row is shown only for a writable String or Boolean property without
                    ' XmlIgnore (inherited attributes count); read-only properties and other types
                    ' such as numbers, enums or nested objects are skipped.
                    If objProperty.CanWrite AndAlso (objProperty.PropertyType Is GetType(String) OrElse objProperty.PropertyType Is GetType(Boolean)) _
                       AndAlso Not objProperty.IsDefined(GetType(XmlIgnoreAttribute), True) Then
                        ' Passing Nothing as the index arguments reads the property as a plain,
                        ' non-indexed one.
                        objValue = objProperty.GetValue(objSetting, Nothing)
                        ' The first column is the raw property name; a Boolean shows as "True" or
                        ' "False", and a Nothing string as an empty cell.
                        .Items.Add(objProperty.Name).SubItems.Add(If(objValue Is Nothing, "", objValue.ToString()))
                    End If
                Next
                ' Paired with BeginUpdate above to allow the list to redraw once with all rows.
                .EndUpdate()
            End With
        End Sub
#End Region

    End Class

End Namespace
