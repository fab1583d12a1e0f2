Namespace GUI.MdiChild.AuthSetting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MfpAuthSetting
    Inherits AbstractMfpView

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblTitle_Acs As System.Windows.Forms.Label
    Friend WithEvents pnlMode As System.Windows.Forms.Panel
    Friend WithEvents lblSettingMode As System.Windows.Forms.Label
    Friend WithEvents pnlDispMode As System.Windows.Forms.Panel
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents pnlDetail As System.Windows.Forms.Panel
    Friend WithEvents lblDetail As System.Windows.Forms.Label
    Friend WithEvents grpSetting As System.Windows.Forms.GroupBox
    Friend WithEvents ctlUserMethod As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlNetworkServer As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlSmbName As System.Windows.Forms.Panel
    Friend WithEvents lblSmbNameTitle As System.Windows.Forms.Label
    Friend WithEvents txtSmbName As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
    Friend WithEvents lblSmbNameDetail As System.Windows.Forms.Label
    Friend WithEvents ctlADReusableTime As System.Windows.Forms.Panel
    Friend WithEvents lblADReusableTimeTitle As System.Windows.Forms.Label
    Friend WithEvents txtADReusableTime As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
    Friend WithEvents lblADReusableTimeDetail As System.Windows.Forms.Label
    Friend WithEvents ctlUserCounter As System.Windows.Forms.Panel
    Friend WithEvents lblUserCounterTitle As System.Windows.Forms.Label
    Friend WithEvents lblUserCounterData As System.Windows.Forms.Label
    Friend WithEvents lblUserCounterDetail As System.Windows.Forms.Label
    Friend WithEvents ctlCounterLimitAction As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlUandTColorManage As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlUserList As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
    Friend WithEvents ctlPublicUser As System.Windows.Forms.Panel
    Friend WithEvents chkPublicUser As System.Windows.Forms.CheckBox
    Friend WithEvents chkPublicUserLogin As System.Windows.Forms.CheckBox
    Friend WithEvents lblPublicUserDetail As System.Windows.Forms.Label
    Friend WithEvents ctlNotSpecify As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
    Friend WithEvents ctlEnableHomeAddress As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
    Friend WithEvents ctlSendAddressLimit As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
    Friend WithEvents ctlAuthAndPrintSetting As System.Windows.Forms.Panel
    Friend WithEvents chkAuthAndPrint As System.Windows.Forms.CheckBox
    Friend WithEvents lblAuthAndPrintAction As System.Windows.Forms.Label
    Friend WithEvents cmbAuthAndPrintAction As System.Windows.Forms.ComboBox
    Friend WithEvents lblAuthDefaultAction As System.Windows.Forms.Label
    Friend WithEvents cmbAuthDefaultAction As System.Windows.Forms.ComboBox
    Friend WithEvents lblPublicUserJob As System.Windows.Forms.Label
    Friend WithEvents cmbPublicUserJob As System.Windows.Forms.ComboBox
    Friend WithEvents lblAuthAndPrintDetail As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblTitle_Acs = New System.Windows.Forms.Label
        Me.pnlMode = New System.Windows.Forms.Panel
        Me.lblSettingMode = New System.Windows.Forms.Label
        Me.pnlDispMode = New System.Windows.Forms.Panel
        Me.lblMode = New System.Windows.Forms.Label
        Me.pnlDetail = New System.Windows.Forms.Panel
        Me.lblDetail = New System.Windows.Forms.Label
        Me.grpSetting = New System.Windows.Forms.GroupBox
        Me.ctlUserMethod = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlNetworkServer = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlSmbName = New System.Windows.Forms.Panel
        Me.lblSmbNameTitle = New System.Windows.Forms.Label
        Me.txtSmbName = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
        Me.lblSmbNameDetail = New System.Windows.Forms.Label
        Me.ctlADReusableTime = New System.Windows.Forms.Panel
        Me.lblADReusableTimeTitle = New System.Windows.Forms.Label
        Me.txtADReusableTime = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
        Me.lblADReusableTimeDetail = New System.Windows.Forms.Label
        Me.ctlUserCounter = New System.Windows.Forms.Panel
        Me.lblUserCounterTitle = New System.Windows.Forms.Label
        Me.lblUserCounterData = New System.Windows.Forms.Label
        Me.lblUserCounterDetail = New System.Windows.Forms.Label
        Me.ctlCounterLimitAction = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlUandTColorManage = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlUserList = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
        Me.ctlPublicUser = New System.Windows.Forms.Panel
        Me.chkPublicUser = New System.Windows.Forms.CheckBox
        Me.chkPublicUserLogin = New System.Windows.Forms.CheckBox
        Me.lblPublicUserDetail = New System.Windows.Forms.Label
        Me.ctlNotSpecify = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
        Me.ctlEnableHomeAddress = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
        Me.ctlSendAddressLimit = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
        Me.ctlAuthAndPrintSetting = New System.Windows.Forms.Panel
        Me.chkAuthAndPrint = New System.Windows.Forms.CheckBox
        Me.lblAuthAndPrintAction = New System.Windows.Forms.Label
        Me.cmbAuthAndPrintAction = New System.Windows.Forms.ComboBox
        Me.lblAuthDefaultAction = New System.Windows.Forms.Label
        Me.cmbAuthDefaultAction = New System.Windows.Forms.ComboBox
        Me.lblPublicUserJob = New System.Windows.Forms.Label
        Me.cmbPublicUserJob = New System.Windows.Forms.ComboBox
        Me.lblAuthAndPrintDetail = New System.Windows.Forms.Label
        Me.pnlMode.SuspendLayout()
        Me.pnlDispMode.SuspendLayout()
        Me.pnlDetail.SuspendLayout()
        Me.grpSetting.SuspendLayout()
        Me.ctlSmbName.SuspendLayout()
        Me.ctlADReusableTime.SuspendLayout()
        Me.ctlUserCounter.SuspendLayout()
        Me.ctlPublicUser.SuspendLayout()
        Me.ctlAuthAndPrintSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle_Acs
        '
        Me.lblTitle_Acs.Location = New System.Drawing.Point(8, 8)
        Me.lblTitle_Acs.Name = "lblTitle_Acs"
        Me.lblTitle_Acs.Size = New System.Drawing.Size(512, 20)
        Me.lblTitle_Acs.TabIndex = 0
        '
        'pnlMode
        '
        Me.pnlMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMode.Controls.Add(Me.pnlDispMode)
        Me.pnlMode.Controls.Add(Me.lblSettingMode)
        Me.pnlMode.Location = New System.Drawing.Point(8, 30)
        Me.pnlMode.Name = "pnlMode"
        Me.pnlMode.Size = New System.Drawing.Size(512, 22)
        Me.pnlMode.TabIndex = 1
        '
        'lblSettingMode
        '
        Me.lblSettingMode.Location = New System.Drawing.Point(0, 4)
        Me.lblSettingMode.Name = "lblSettingMode"
        Me.lblSettingMode.Size = New System.Drawing.Size(180, 16)
        Me.lblSettingMode.TabIndex = 0
        '
        'pnlDispMode
        '
        Me.pnlDispMode.Controls.Add(Me.lblMode)
        Me.pnlDispMode.Location = New System.Drawing.Point(184, 0)
        Me.pnlDispMode.Name = "pnlDispMode"
        Me.pnlDispMode.Size = New System.Drawing.Size(320, 22)
        Me.pnlDispMode.TabIndex = 1
        '
        'lblMode
        '
        Me.lblMode.Location = New System.Drawing.Point(0, 4)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(320, 16)
        Me.lblMode.TabIndex = 0
        '
        'pnlDetail
        '
        Me.pnlDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDetail.AutoScroll = True
        Me.pnlDetail.Controls.Add(Me.grpSetting)
        Me.pnlDetail.Controls.Add(Me.lblDetail)
        Me.pnlDetail.Location = New System.Drawing.Point(8, 54)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(536, 368)
        Me.pnlDetail.TabIndex = 2
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(0, 0)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(512, 20)
        Me.lblDetail.TabIndex = 0
        '
        'grpSetting
        '
        Me.grpSetting.Controls.Add(Me.ctlAuthAndPrintSetting)
        Me.grpSetting.Controls.Add(Me.ctlSendAddressLimit)
        Me.grpSetting.Controls.Add(Me.ctlEnableHomeAddress)
        Me.grpSetting.Controls.Add(Me.ctlNotSpecify)
        Me.grpSetting.Controls.Add(Me.ctlPublicUser)
        Me.grpSetting.Controls.Add(Me.ctlUserList)
        Me.grpSetting.Controls.Add(Me.ctlUandTColorManage)
        Me.grpSetting.Controls.Add(Me.ctlCounterLimitAction)
        Me.grpSetting.Controls.Add(Me.ctlUserCounter)
        Me.grpSetting.Controls.Add(Me.ctlADReusableTime)
        Me.grpSetting.Controls.Add(Me.ctlSmbName)
        Me.grpSetting.Controls.Add(Me.ctlNetworkServer)
        Me.grpSetting.Controls.Add(Me.ctlUserMethod)
        Me.grpSetting.Location = New System.Drawing.Point(0, 24)
        Me.grpSetting.Name = "grpSetting"
        Me.grpSetting.Size = New System.Drawing.Size(512, 480)
        Me.grpSetting.TabIndex = 1
        Me.grpSetting.TabStop = False
        '
        'ctlUserMethod
        '
        Me.ctlUserMethod.Location = New System.Drawing.Point(8, 20)
        Me.ctlUserMethod.Name = "ctlUserMethod"
        Me.ctlUserMethod.Size = New System.Drawing.Size(480, 24)
        Me.ctlUserMethod.TabIndex = 0
        '
        'ctlNetworkServer
        '
        Me.ctlNetworkServer.Location = New System.Drawing.Point(8, 48)
        Me.ctlNetworkServer.Name = "ctlNetworkServer"
        Me.ctlNetworkServer.Size = New System.Drawing.Size(480, 24)
        Me.ctlNetworkServer.TabIndex = 1
        '
        'ctlSmbName
        '
        Me.ctlSmbName.Controls.Add(Me.lblSmbNameDetail)
        Me.ctlSmbName.Controls.Add(Me.txtSmbName)
        Me.ctlSmbName.Controls.Add(Me.lblSmbNameTitle)
        Me.ctlSmbName.Location = New System.Drawing.Point(8, 76)
        Me.ctlSmbName.Name = "ctlSmbName"
        Me.ctlSmbName.Size = New System.Drawing.Size(480, 24)
        Me.ctlSmbName.TabIndex = 2
        '
        'lblSmbNameTitle
        '
        Me.lblSmbNameTitle.Location = New System.Drawing.Point(0, 4)
        Me.lblSmbNameTitle.Name = "lblTitle"
        Me.lblSmbNameTitle.Size = New System.Drawing.Size(180, 16)
        Me.lblSmbNameTitle.TabIndex = 0
        '
        'txtSmbName
        '
        Me.txtSmbName.Location = New System.Drawing.Point(184, 0)
        Me.txtSmbName.Name = "txtData"
        Me.txtSmbName.Size = New System.Drawing.Size(160, 20)
        Me.txtSmbName.TabIndex = 1
        '
        'lblSmbNameDetail
        '
        Me.lblSmbNameDetail.Location = New System.Drawing.Point(350, 4)
        Me.lblSmbNameDetail.Name = "lblDetail"
        Me.lblSmbNameDetail.Size = New System.Drawing.Size(130, 16)
        Me.lblSmbNameDetail.TabIndex = 2
        '
        'ctlADReusableTime
        '
        Me.ctlADReusableTime.Controls.Add(Me.lblADReusableTimeDetail)
        Me.ctlADReusableTime.Controls.Add(Me.txtADReusableTime)
        Me.ctlADReusableTime.Controls.Add(Me.lblADReusableTimeTitle)
        Me.ctlADReusableTime.Location = New System.Drawing.Point(8, 104)
        Me.ctlADReusableTime.Name = "ctlADReusableTime"
        Me.ctlADReusableTime.Size = New System.Drawing.Size(480, 24)
        Me.ctlADReusableTime.TabIndex = 3
        '
        'lblADReusableTimeTitle
        '
        Me.lblADReusableTimeTitle.Location = New System.Drawing.Point(0, 4)
        Me.lblADReusableTimeTitle.Name = "lblTitle"
        Me.lblADReusableTimeTitle.Size = New System.Drawing.Size(180, 16)
        Me.lblADReusableTimeTitle.TabIndex = 0
        '
        'txtADReusableTime
        '
        Me.txtADReusableTime.Location = New System.Drawing.Point(184, 0)
        Me.txtADReusableTime.Name = "txtData"
        Me.txtADReusableTime.Size = New System.Drawing.Size(160, 20)
        Me.txtADReusableTime.TabIndex = 1
        '
        'lblADReusableTimeDetail
        '
        Me.lblADReusableTimeDetail.Location = New System.Drawing.Point(350, 4)
        Me.lblADReusableTimeDetail.Name = "lblDetail"
        Me.lblADReusableTimeDetail.Size = New System.Drawing.Size(130, 16)
        Me.lblADReusableTimeDetail.TabIndex = 2
        '
        'ctlUserCounter
        '
        Me.ctlUserCounter.Controls.Add(Me.lblUserCounterDetail)
        Me.ctlUserCounter.Controls.Add(Me.lblUserCounterData)
        Me.ctlUserCounter.Controls.Add(Me.lblUserCounterTitle)
        Me.ctlUserCounter.Location = New System.Drawing.Point(8, 132)
        Me.ctlUserCounter.Name = "ctlUserCounter"
        Me.ctlUserCounter.Size = New System.Drawing.Size(480, 24)
        Me.ctlUserCounter.TabIndex = 4
        '
        'lblUserCounterTitle
        '
        Me.lblUserCounterTitle.Location = New System.Drawing.Point(0, 4)
        Me.lblUserCounterTitle.Name = "lblTitle"
        Me.lblUserCounterTitle.Size = New System.Drawing.Size(180, 16)
        Me.lblUserCounterTitle.TabIndex = 0
        '
        'lblUserCounterData
        '
        Me.lblUserCounterData.Location = New System.Drawing.Point(184, 4)
        Me.lblUserCounterData.Name = "lblData"
        Me.lblUserCounterData.Size = New System.Drawing.Size(160, 16)
        Me.lblUserCounterData.TabIndex = 1
        '
        'lblUserCounterDetail
        '
        Me.lblUserCounterDetail.Location = New System.Drawing.Point(350, 4)
        Me.lblUserCounterDetail.Name = "lblDetail"
        Me.lblUserCounterDetail.Size = New System.Drawing.Size(130, 16)
        Me.lblUserCounterDetail.TabIndex = 2
        '
        'ctlCounterLimitAction
        '
        Me.ctlCounterLimitAction.Location = New System.Drawing.Point(8, 160)
        Me.ctlCounterLimitAction.Name = "ctlCounterLimitAction"
        Me.ctlCounterLimitAction.Size = New System.Drawing.Size(480, 24)
        Me.ctlCounterLimitAction.TabIndex = 5
        '
        'ctlUandTColorManage
        '
        Me.ctlUandTColorManage.Location = New System.Drawing.Point(8, 188)
        Me.ctlUandTColorManage.Name = "ctlUandTColorManage"
        Me.ctlUandTColorManage.Size = New System.Drawing.Size(480, 24)
        Me.ctlUandTColorManage.TabIndex = 6
        '
        'ctlUserList
        '
        Me.ctlUserList.Location = New System.Drawing.Point(8, 216)
        Me.ctlUserList.Name = "ctlUserList"
        Me.ctlUserList.Size = New System.Drawing.Size(480, 24)
        Me.ctlUserList.TabIndex = 7
        '
        'ctlPublicUser
        '
        Me.ctlPublicUser.Controls.Add(Me.lblPublicUserDetail)
        Me.ctlPublicUser.Controls.Add(Me.chkPublicUserLogin)
        Me.ctlPublicUser.Controls.Add(Me.chkPublicUser)
        Me.ctlPublicUser.Location = New System.Drawing.Point(8, 244)
        Me.ctlPublicUser.Name = "ctlPublicUser"
        Me.ctlPublicUser.Size = New System.Drawing.Size(480, 24)
        Me.ctlPublicUser.TabIndex = 8
        '
        'chkPublicUser
        '
        Me.chkPublicUser.Location = New System.Drawing.Point(0, 2)
        Me.chkPublicUser.Name = "chkData_Acs"
        Me.chkPublicUser.Size = New System.Drawing.Size(180, 20)
        Me.chkPublicUser.TabIndex = 0
        '
        'chkPublicUserLogin
        '
        Me.chkPublicUserLogin.Location = New System.Drawing.Point(184, 2)
        Me.chkPublicUserLogin.Name = "chkLogin_Acs"
        Me.chkPublicUserLogin.Size = New System.Drawing.Size(160, 20)
        Me.chkPublicUserLogin.TabIndex = 1
        '
        'lblPublicUserDetail
        '
        Me.lblPublicUserDetail.Location = New System.Drawing.Point(350, 4)
        Me.lblPublicUserDetail.Name = "lblDetail"
        Me.lblPublicUserDetail.Size = New System.Drawing.Size(130, 16)
        Me.lblPublicUserDetail.TabIndex = 2
        '
        'ctlNotSpecify
        '
        Me.ctlNotSpecify.Location = New System.Drawing.Point(8, 272)
        Me.ctlNotSpecify.Name = "ctlNotSpecify"
        Me.ctlNotSpecify.Size = New System.Drawing.Size(480, 24)
        Me.ctlNotSpecify.TabIndex = 9
        '
        'ctlEnableHomeAddress
        '
        Me.ctlEnableHomeAddress.Location = New System.Drawing.Point(8, 300)
        Me.ctlEnableHomeAddress.Name = "ctlEnableHomeAddress"
        Me.ctlEnableHomeAddress.Size = New System.Drawing.Size(480, 24)
        Me.ctlEnableHomeAddress.TabIndex = 10
        '
        'ctlSendAddressLimit
        '
        Me.ctlSendAddressLimit.Location = New System.Drawing.Point(8, 328)
        Me.ctlSendAddressLimit.Name = "ctlSendAddressLimit"
        Me.ctlSendAddressLimit.Size = New System.Drawing.Size(480, 24)
        Me.ctlSendAddressLimit.TabIndex = 11
        '
        'ctlAuthAndPrintSetting
        '
        Me.ctlAuthAndPrintSetting.Controls.Add(Me.lblAuthAndPrintDetail)
        Me.ctlAuthAndPrintSetting.Controls.Add(Me.cmbPublicUserJob)
        Me.ctlAuthAndPrintSetting.Controls.Add(Me.lblPublicUserJob)
        Me.ctlAuthAndPrintSetting.Controls.Add(Me.cmbAuthDefaultAction)
        Me.ctlAuthAndPrintSetting.Controls.Add(Me.lblAuthDefaultAction)
        Me.ctlAuthAndPrintSetting.Controls.Add(Me.cmbAuthAndPrintAction)
        Me.ctlAuthAndPrintSetting.Controls.Add(Me.lblAuthAndPrintAction)
        Me.ctlAuthAndPrintSetting.Controls.Add(Me.chkAuthAndPrint)
        Me.ctlAuthAndPrintSetting.Location = New System.Drawing.Point(8, 356)
        Me.ctlAuthAndPrintSetting.Name = "ctlAuthAndPrintSetting"
        Me.ctlAuthAndPrintSetting.Size = New System.Drawing.Size(480, 100)
        Me.ctlAuthAndPrintSetting.TabIndex = 12
        '
        'chkAuthAndPrint
        '
        Me.chkAuthAndPrint.Location = New System.Drawing.Point(0, 2)
        Me.chkAuthAndPrint.Name = "chkData_Acs"
        Me.chkAuthAndPrint.Size = New System.Drawing.Size(344, 20)
        Me.chkAuthAndPrint.TabIndex = 0
        '
        'lblAuthAndPrintAction
        '
        Me.lblAuthAndPrintAction.Location = New System.Drawing.Point(16, 28)
        Me.lblAuthAndPrintAction.Name = "lblAuthAndPrintAction_Asc"
        Me.lblAuthAndPrintAction.Size = New System.Drawing.Size(164, 16)
        Me.lblAuthAndPrintAction.TabIndex = 1
        '
        'cmbAuthAndPrintAction
        '
        Me.cmbAuthAndPrintAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAuthAndPrintAction.Location = New System.Drawing.Point(184, 24)
        Me.cmbAuthAndPrintAction.Name = "cmbAuthAndPrintAction"
        Me.cmbAuthAndPrintAction.Size = New System.Drawing.Size(160, 21)
        Me.cmbAuthAndPrintAction.TabIndex = 2
        '
        'lblAuthDefaultAction
        '
        Me.lblAuthDefaultAction.Location = New System.Drawing.Point(16, 52)
        Me.lblAuthDefaultAction.Name = "lblAuthDefaultAction_Asc"
        Me.lblAuthDefaultAction.Size = New System.Drawing.Size(164, 16)
        Me.lblAuthDefaultAction.TabIndex = 3
        '
        'cmbAuthDefaultAction
        '
        Me.cmbAuthDefaultAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAuthDefaultAction.Location = New System.Drawing.Point(184, 48)
        Me.cmbAuthDefaultAction.Name = "cmbAuthDefaultAction"
        Me.cmbAuthDefaultAction.Size = New System.Drawing.Size(160, 21)
        Me.cmbAuthDefaultAction.TabIndex = 4
        '
        'lblPublicUserJob
        '
        Me.lblPublicUserJob.Location = New System.Drawing.Point(16, 76)
        Me.lblPublicUserJob.Name = "lblPublicUserJob_Asc"
        Me.lblPublicUserJob.Size = New System.Drawing.Size(164, 16)
        Me.lblPublicUserJob.TabIndex = 5
        '
        'cmbPublicUserJob
        '
        Me.cmbPublicUserJob.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPublicUserJob.Location = New System.Drawing.Point(184, 72)
        Me.cmbPublicUserJob.Name = "cmbPublicUserJob"
        Me.cmbPublicUserJob.Size = New System.Drawing.Size(160, 21)
        Me.cmbPublicUserJob.TabIndex = 6
        '
        'lblAuthAndPrintDetail
        '
        Me.lblAuthAndPrintDetail.Location = New System.Drawing.Point(350, 4)
        Me.lblAuthAndPrintDetail.Name = "lblDetail"
        Me.lblAuthAndPrintDetail.Size = New System.Drawing.Size(130, 16)
        Me.lblAuthAndPrintDetail.TabIndex = 7
        '
        'MfpAuthSetting
        '
        Me.Controls.Add(Me.pnlDetail)
        Me.Controls.Add(Me.pnlMode)
        Me.Controls.Add(Me.lblTitle_Acs)
        Me.Name = "MfpAuthSetting"
        Me.Size = New System.Drawing.Size(552, 430)
        Me.pnlMode.ResumeLayout(False)
        Me.pnlDispMode.ResumeLayout(False)
        Me.pnlDetail.ResumeLayout(False)
        Me.grpSetting.ResumeLayout(False)
        Me.ctlSmbName.ResumeLayout(False)
        Me.ctlADReusableTime.ResumeLayout(False)
        Me.ctlUserCounter.ResumeLayout(False)
        Me.ctlPublicUser.ResumeLayout(False)
        Me.ctlAuthAndPrintSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
