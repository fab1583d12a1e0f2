Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.MdiChild.AuthSetting

    ''' <summary>
    ''' 操作禁止設定画面
    ''' </summary>
    ''' <remarks>
    ''' 操作レベル(DeviceData.DeviceAdminSetting.PermanentSetting.OperationLevel)の禁止・許可を表示し、変更はそのまま装置情報に保存する。
    ''' 読込時(DeviceDataB02)から変わっていればModifyにして機能ツリーを更新する(CParameterInfoがCAuthProhibitionSettingで編集状態を読む)。
    ''' </remarks>
    Public Class MfpAuthProhibitionSetting
        Inherits AbstractMfpView

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="_DeviceManagementInfo">装置管理情報</param>
        ''' <param name="_DeviceInfo">装置情報</param>
        ''' <param name="_ParameterInfo">パラメータ情報</param>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            ' The base view is built first, because myInit reads the inherited m_ParameterInfo and
            ' m_DeviceInfo.
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            'この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            'InitializeComponent() 呼び出しの後で初期化を追加します。
            myInit()
        End Sub

        ''' <summary>
        ''' 初期化処理(文字列、選択肢、変更通知、設定の表示)
        ''' </summary>
        Private Sub myInit()
            CFormUtility.SetControlStyle(Me, ToolTip1)
            ' Each lock control takes its choices from CAuthProhibitionSetting and shows no value
            ' on a spread. These seven calls match the seven properties that DispData and
            ' GUIToObject map, so a new lock needs a line in all three places.
            ctlPriorityJobChangeLock.InitControl(Nothing, Utility.CAuthProhibitionSetting.GetPriorityJobChangeLockItemList(), ToolTip1, m_ParameterInfo, Utility.CConst.DoDispValueOnSpread.No)
            ctlDeleteJobLock.InitControl(Nothing, Utility.CAuthProhibitionSetting.GetDeleteJobLockItemList(), ToolTip1, m_ParameterInfo, Utility.CConst.DoDispValueOnSpread.No)
            ctlAddressLock.InitControl(Nothing, Utility.CAuthProhibitionSetting.GetAddressLockItemList(), ToolTip1, m_ParameterInfo, Utility.CConst.DoDispValueOnSpread.No)
            ctlMagnificationLock.InitControl(Nothing, Utility.CAuthProhibitionSetting.GetMagnificationLockItemList(), ToolTip1, m_ParameterInfo, Utility.CConst.DoDispValueOnSpread.No)
            ctlFromAddressLock.InitControl(Nothing, Utility.CAuthProhibitionSetting.GetFromAddressLockItemList(), ToolTip1, m_ParameterInfo, Utility.CConst.DoDispValueOnSpread.No)
            ctlOverlayLock.InitControl(Nothing, Utility.CAuthProhibitionSetting.GetOverlayLockItemList(), ToolTip1, m_ParameterInfo, Utility.CConst.DoDispValueOnSpread.No)
            ctlAuthDataRegisterLock.InitControl(Nothing, Utility.CAuthProhibitionSetting.GetAuthDataRegisterLockItemList(), ToolTip1, m_ParameterInfo, Utility.CConst.DoDispValueOnSpread.No)

            ' OfType only looks at direct children of grpSetting, so a UCtlAdminBase placed inside
            ' a nested container would not raise Setting_Changed.
            For Each ctlAdmin As UCtlAdminBase In grpSetting.Controls.OfType(Of UCtlAdminBase)()
                AddHandler ctlAdmin.ValueChanged, AddressOf Setting_Changed
            Next
            ' The current operation levels are shown as the last step of setup, after every
            ' control has its choice list and its change handler.
            Call DispData()
        End Sub
#End Region

#Region "表示・保存"
        ''' <summary>操作レベル(編集中)</summary>
        Private ReadOnly Property OperationLevel() As COperationLevel
            Get
                ' This is the live editing copy in DeviceData, not the loaded snapshot in
                ' DeviceDataB02. Every read and write on this screen goes through it, so an edit
                ' reaches the device data at once, with no separate save step.
                Return m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.OperationLevel
            End Get
        End Property

        ''' <summary>
        ''' 操作レベルを表示する
        ''' </summary>
        Public Sub DispData()
            ' Each control shows one property, one to one. The address-origin control is backed by
            ' FromAddressLock2, and GUIToObject writes it back to the same property.
            With OperationLevel
                ctlPriorityJobChangeLock.SetValue(.PriorityJobChangeLock)
                ctlDeleteJobLock.SetValue(.DeleteJobLock)
                ctlAddressLock.SetValue(.AddressLock)
                ctlMagnificationLock.SetValue(.MagnificationLock)
                ctlFromAddressLock.SetValue(.FromAddressLock2)
                ctlOverlayLock.SetValue(.OverlayLock)
                ctlAuthDataRegisterLock.SetValue(.AuthDataRegisterLock)
            End With
        End Sub

        ''' <summary>
        ''' 画面の値を操作レベルに設定する
        ''' </summary>
        ''' <param name="objOperationLevel">操作レベル</param>
        Public Sub GUIToObject(ByVal objOperationLevel As COperationLevel)
            ' All seven values are overwritten in the given object from the controls' current
            ' values. Setting_Changed passes the live OperationLevel, so a single changed control
            ' still rewrites every lock with what the screen shows.
            With objOperationLevel
                .PriorityJobChangeLock = ctlPriorityJobChangeLock.GetValue()
                .DeleteJobLock = ctlDeleteJobLock.GetValue()
                .AddressLock = ctlAddressLock.GetValue()
                .MagnificationLock = ctlMagnificationLock.GetValue()
                .FromAddressLock2 = ctlFromAddressLock.GetValue()
                .OverlayLock = ctlOverlayLock.GetValue()
                .AuthDataRegisterLock = ctlAuthDataRegisterLock.GetValue()
            End With
        End Sub
#End Region

#Region "イベント"
        ''' <summary>
        ''' 設定が変わったら装置情報に保存し、読込時と違えば編集にして、機能ツリーと書込ボタンの状態を更新する
        ''' </summary>
        Private Sub Setting_Changed(ByVal sender As Object, ByVal e As EventArgs)
            ' The loaded snapshot is only read here, never changed, so it stays the baseline that
            ' each edit is compared against.
            Dim objOriginal As COperationLevel = m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.OperationLevel

            ' The screen values go into the live copy before comparing, so the comparison sees the
            ' change that raised this event.
            Call GUIToObject(OperationLevel)
            ' 編集状態も比べるので、読込時の状態にしてから比べる
            OperationLevel.EditFlag = objOriginal.EditFlag
            ' Now that EditFlag matches, Equals fails only when a lock value differs. If the user
            ' changes a lock and then sets it back, the objects are equal again and EditFlag keeps
            ' its loaded value, so the screen stops counting as edited.
            If Not OperationLevel.Equals(objOriginal) Then
                OperationLevel.EditFlag = CEnumDefine.EEditFlag.Modify
            End If
            ' The tree is refreshed after EditFlag is final, so the function tree and the write
            ' button reflect this edit.
            m_ParameterInfo.UpdateTree(m_DeviceInfo)
        End Sub
#End Region

    End Class

End Namespace
