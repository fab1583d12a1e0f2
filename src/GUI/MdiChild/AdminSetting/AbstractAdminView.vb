Imports System.ComponentModel
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.Common.ErrorList
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.MdiChild.AdminSetting

    ''' <summary>
    ''' 管理者設定の画面の基底クラス
    ''' </summary>
    ''' <remarks>
    ''' 機能ツリーの管理者設定の1項目を表示する。GetSettingが返す設定(DeviceData.DeviceAdminSettingの一部)は
    ''' プロパティグリッドで編集する。入力部品(UCtlAdminBase)を持つ画面は、値が変わると定義に合うときだけStoreSettingで保存する。
    ''' ReviewSubItemは、定義に合わなければError、読込時(DeviceDataB02)から変わっていればModifiedを返す。
    ''' 派生クラスはコンストラクタの最後にInitViewを呼ぶ。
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
            ' The base constructor receives the device-management, device and parameter
            ' information; m_DeviceInfo and m_ParameterInfo, used throughout this class, are
            ' reached through the base class.
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            ' この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' 画面の初期化(文字列の設定、入力部品の変更通知、設定の表示)
        ''' </summary>
        Protected Sub InitView()
            ' Derived classes call InitView as the last step of their constructor, so every
            ' designer control already exists when the styles are applied and the input controls
            ' are scanned.
            CFormUtility.SetControlStyle(Me, Me.ToolTip1)
            ' The handlers are attached before the first ResetObjectToGUI, so any ValueChanged
            ' raised while values are being shown also runs AdminControl_ValueChanged.
            For Each ctlAdmin As UCtlAdminBase In AdminControls()
                AddHandler ctlAdmin.ValueChanged, AddressOf AdminControl_ValueChanged
            Next
            ' Without a device nothing is shown; ReviewSubItem likewise reports NoModified in that
            ' case.
            If m_DeviceInfo IsNot Nothing Then
                ' The editing copy DeviceData is shown, not the read-time copy DeviceDataB02 that
                ' IsModified compares against.
                Call ResetObjectToGUI(m_DeviceInfo.DeviceData.DeviceAdminSetting)
            End If
        End Sub
#End Region

#Region "派生クラスが決める処理"
        ''' <summary>
        ''' 画面が編集する設定を取得する
        ''' </summary>
        ''' <param name="objAdminSetting">装置の管理者設定(DeviceData または DeviceDataB02 の)</param>
        ''' <returns>設定(プロパティグリッドで編集する設定がない画面はNothing)</returns>
        Protected Overridable Function GetSetting(ByVal objAdminSetting As CDeviceAdminSetting) As Object
            ' Returning Nothing hides the grid, makes the base IsModified return False and leaves
            ' IsValidSetting to check only the input controls.
            Return Nothing
        End Function

        ''' <summary>
        ''' 入力部品の値を装置の設定(DeviceData)に保存する
        ''' </summary>
        Protected Overridable Sub StoreSetting()
        End Sub

        ''' <summary>
        ''' 読込時から変わっているか
        ''' </summary>
        Protected Overridable Function IsModified() As Boolean
            ' The same part is taken from the editing copy and from the read-time copy, and the
            ' setting type's Equals decides; with default reference equality two distinct objects
            ' always count as modified.
            Dim objSetting As Object = GetSetting(m_DeviceInfo.DeviceData.DeviceAdminSetting)
            ' A view whose GetSetting returns Nothing never reports Modified here, so views that
            ' edit through input controls override IsModified.
            Return objSetting IsNot Nothing AndAlso Not objSetting.Equals(GetSetting(m_DeviceInfo.DeviceDataB02.DeviceAdminSetting))
        End Function
#End Region

#Region "CParameterInfoから呼ばれる処理"
        ''' <summary>
        ''' 画面の編集状態を取得する
        ''' </summary>
        ''' <returns>定義に合わなければError、読込時から変わっていればModified、変わっていなければNoModified</returns>
        Public Overridable Function ReviewSubItem() As CEnumDefine.EEditFlag
            ' Returning early also guards the m_DeviceInfo dereferences in IsValidSetting and
            ' IsModified.
            If m_DeviceInfo Is Nothing Then
                Return CEnumDefine.EEditFlag.NoModified
            End If
            ' Validity is checked first, so a setting that is both changed and invalid reports
            ' Error rather than Modified.
            If Not IsValidSetting() Then
                Return CEnumDefine.EEditFlag.Error
            End If
            If IsModified() Then
                Return CEnumDefine.EEditFlag.Modified
            End If
            Return CEnumDefine.EEditFlag.NoModified
        End Function

        ''' <summary>
        ''' 管理者設定の内容を画面に表示する
        ''' </summary>
        ''' <param name="objAdminSetting">装置の管理者設定</param>
        Public Overridable Sub ResetObjectToGUI(ByVal objAdminSetting As CDeviceAdminSetting)
            Dim objSetting As Object = GetSetting(objAdminSetting)

            If objSetting IsNot Nothing Then
                ' Converters are registered before SelectedObject is assigned, so the grid finds
                ' them when it builds its property rows.
                setExpandable(objSetting.GetType())
            End If
            ' The grid writes edits straight into this object; because GetSetting hands back an
            ' object reached through objAdminSetting, editing changes DeviceData in place without
            ' StoreSetting.
            pgdSetting.SelectedObject = objSetting
            pgdSetting.Visible = (objSetting IsNot Nothing)
        End Sub
#End Region

#Region "内部処理"
        ''' <summary>
        ''' 画面の入力部品
        ''' </summary>
        Protected Function AdminControls() As IEnumerable(Of UCtlAdminBase)
            ' Only direct children of grpSetting are found; an input control inside a panel within
            ' the group is not validated, watched or stored. The query is evaluated again on each
            ' enumeration.
            Return grpSetting.Controls.OfType(Of UCtlAdminBase)()
        End Function

        ''' <summary>
        ''' 入力部品の値と設定が定義に合っているか
        ''' </summary>
        Private Function IsValidSetting() As Boolean
            Dim objSetting As Object = GetSetting(m_DeviceInfo.DeviceData.DeviceAdminSetting)

            ' One invalid input control is enough for False; the grid setting is not checked then.
            If AdminControls().Any(Function(ctlAdmin) Not ctlAdmin.IsValidValue()) Then
                Return False
            End If
            ' With no grid setting only the controls count; otherwise
            ' CErrorItemCollection.IsValidSetting checks by type and returns True for types it
            ' does not know.
            Return objSetting Is Nothing OrElse CErrorItemCollection.IsValidSetting(objSetting)
        End Function

        ''' <summary>
        ''' 設定の中の設定(クラスの値)をプロパティグリッドで開けるようにする
        ''' </summary>
        Private Shared Sub setExpandable(ByVal objType As Type)
            Dim objPropertyType As Type

            ' GetProperties with no flags lists public instance properties only.
            For Each objProperty As Reflection.PropertyInfo In objType.GetProperties()
                objPropertyType = objProperty.PropertyType
                ' A property type qualifies if it is a class, not String, not a collection and
                ' still has the plain TypeConverter; for example a nested settings class with no
                ' converter qualifies, while an array fails the IEnumerable test.
                If objPropertyType.IsClass AndAlso objPropertyType IsNot GetType(String) AndAlso _
                    Not GetType(IEnumerable).IsAssignableFrom(objPropertyType) AndAlso _
                    TypeDescriptor.GetConverter(objPropertyType).GetType() Is GetType(TypeConverter) Then
                    ' The attribute is registered for the type itself, so every later grid showing
                    ' that type sees it too; GetConverter then no longer returns the plain
                    ' TypeConverter, so the type fails the test on later visits.
                    TypeDescriptor.AddAttributes(objPropertyType, New TypeConverterAttribute(GetType(ExpandableObjectConverter)))
                    ' Registering before recursing means a type that refers to itself is handled
                    ' once and the recursion ends.
                    setExpandable(objPropertyType)
                End If
            Next
        End Sub
#End Region

#Region "イベント"
        ''' <summary>
        ''' 入力部品の値が変わったら、定義に合うときは保存し、機能ツリーと書込ボタンの状態を更新する
        ''' </summary>
        Private Sub AdminControl_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
            ' Values are stored only when every control is valid, so DeviceData keeps its last
            ' valid values while an entry is wrong.
            If Not AdminControls().Any(Function(ctlAdmin) Not ctlAdmin.IsValidValue()) Then
                Call StoreSetting()
            End If
            ' The tree is refreshed even when nothing was stored, so ReviewSubItem can show Error
            ' for the invalid entry.
            m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
        End Sub

        ''' <summary>
        ''' 設定値が変わったら機能ツリーと書込ボタンの状態を更新する
        ''' </summary>
        Private Sub pgdSetting_PropertyValueChanged(ByVal s As Object, ByVal e As PropertyValueChangedEventArgs) Handles pgdSetting.PropertyValueChanged
            ' The grid has already written the value into the setting object, so only the tree and
            ' the write button need refreshing.
            m_ParameterInfo.UpdateTree(m_DeviceInfo, False, False)
        End Sub
#End Region

    End Class

End Namespace
