Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.Common.Process
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AdminSetting

    ''' <summary>
    ''' 管理者設定：参照権限グループ設定画面
    ''' </summary>
    ''' <remarks>
    ''' グループ番号 "1"～"20" のグループ名と参照可能レベルを表示する(ctlReferLevel01～20)。
    ''' 表示・読込時との比較・保存はCReferGroupSettingを通して行う。
    ''' </remarks>
    Public Class MfpReferGroupSetting
        Inherits AbstractAdminView

        ''' <summary>
        ''' 参照権限グループの数
        ''' </summary>
        Private Const GROUP_COUNT As Integer = 20

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            ' The base constructor runs first, as Visual Basic requires. m_ParameterInfo, used
            ' below, is not declared in this class, so it comes from the base.
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            ' この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' Runs after InitializeComponent, so the designer-built ctlReferLevel controls exist
            ' before this form is handed to CReferGroupSetting. It also runs before InitView.
            CReferGroupSetting.InitControl(Me, m_ParameterInfo)
            Call InitView()
        End Sub
#End Region

#Region "表示・保存"
        ''' <summary>
        ''' 参照権限グループを画面に表示する
        ''' </summary>
        ''' <param name="objAdminSetting">装置の管理者設定</param>
        Public Overrides Sub ResetObjectToGUI(ByVal objAdminSetting As CDeviceAdminSetting)
            ' The base display runs first. The loop then sets each of the 20 group controls from
            ' the ReferLicenceSetting branch of the passed setting.
            MyBase.ResetObjectToGUI(objAdminSetting)
            ' Group numbers 1 to GROUP_COUNT map one-to-one to controls through GetTargetType.
            For intGroupNo As Integer = 1 To GROUP_COUNT
                ' Each control is fetched as UCtlAdminBase and given the value that GetDefaultData
                ' derives for its group. DirectCast raises InvalidCastException if the control is
                ' of another type.
                DirectCast(CReferGroupSetting.GetControl(Me, GetTargetType(intGroupNo)), UCtlAdminBase).SetValue( _
                    CReferGroupSetting.GetDefaultData(objAdminSetting.PermanentSetting.ReferLicenceSetting, GetTargetType(intGroupNo), Me))
            Next
        End Sub

        ''' <summary>
        ''' 画面の値が読込時(DeviceDataB02)と違うか
        ''' </summary>
        Protected Overrides Function IsModified() As Boolean
            ' Each displayed group is compared with the baseline built from DeviceDataB02, not
            ' with DeviceData, which is what StoreSetting writes to.
            For intGroupNo As Integer = 1 To GROUP_COUNT
                If CReferGroupSetting.GetDisplayData(Me, GetTargetType(intGroupNo)) <> _
                    CReferGroupSetting.GetDefaultData(m_DeviceInfo.DeviceDataB02.DeviceAdminSetting.PermanentSetting.ReferLicenceSetting, GetTargetType(intGroupNo), Me) Then
                    ' Stops at the first group that differs, so later groups are not checked.
                    Return True
                End If
            Next
            ' Reached only when all 20 displayed values equal their baseline values.
            Return False
        End Function

        ''' <summary>
        ''' 画面の値を装置の設定(DeviceData)に保存する
        ''' </summary>
        Protected Overrides Sub StoreSetting()
            ' Writes into DeviceData, which leaves DeviceDataB02 unchanged as the baseline for
            ' IsModified.
            CReferGroupSetting.GUIToObject(Me, m_DeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.ReferLicenceSetting)
        End Sub

        ''' <summary>
        ''' 画面の値を参照権限設定に設定する
        ''' </summary>
        ''' <param name="objReferLicenceSetting">参照権限設定</param>
        Public Sub GUIToObject(ByRef objReferLicenceSetting As CReferLicenceSetting)
            Dim objGroup As CReferLicenceGroup
            Dim ctlLevel As UCtlAdminReferLevel

            ' Groups are looked up by the strings "1" to "20", not by list position.
            For intGroupNo As Integer = 1 To GROUP_COUNT
                objGroup = objReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex(intGroupNo.ToString())
                ' When no group has that number, a new one carrying the same number string is
                ' added. The control's name and level are then still stored.
                If objGroup Is Nothing Then
                    objGroup = New CReferLicenceGroup With {.ReferGroupNo = intGroupNo.ToString()}
                    objReferLicenceSetting.ReferLicenceGroupList.Add(objGroup)
                End If
                ' Cast to the narrower UCtlAdminReferLevel type, because name and level are read
                ' separately here. Display only needs UCtlAdminBase.
                ctlLevel = DirectCast(CReferGroupSetting.GetControl(Me, GetTargetType(intGroupNo)), UCtlAdminReferLevel)
                ' The group name and level are overwritten on both existing and newly added
                ' groups.
                objGroup.ReferGroupName = ctlLevel.GetName()
                objGroup.ReferPossibleLevel = ctlLevel.GetLevel()
            Next
        End Sub
#End Region

        ''' <summary>
        ''' グループ番号の設定項目(ctlReferLevel01～20)
        ''' </summary>
        Private Shared Function GetTargetType(ByVal intGroupNo As Integer) As CConst.TypeAdminSetting
            ' Relies on ctlReferLevel01 to ctlReferLevel20 being consecutive enum values. Group 1
            ' gives ctlReferLevel01 + 0, and group 5 gives the member four after ctlReferLevel01.
            ' The number is not range-checked.
            Return CType(CConst.TypeAdminSetting.ctlReferLevel01 + intGroupNo - 1, CConst.TypeAdminSetting)
        End Function

    End Class

End Namespace
