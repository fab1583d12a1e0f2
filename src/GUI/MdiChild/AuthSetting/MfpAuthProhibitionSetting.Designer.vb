Namespace GUI.MdiChild.AuthSetting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MfpAuthProhibitionSetting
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
    Friend WithEvents lblTitle_Acs As System.Windows.Forms.Label
    Friend WithEvents pnlDetail As System.Windows.Forms.Panel
    Friend WithEvents lblDetail As System.Windows.Forms.Label
    Friend WithEvents grpSetting As System.Windows.Forms.GroupBox
    Friend WithEvents ctlPriorityJobChangeLock As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlDeleteJobLock As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlAddressLock As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlMagnificationLock As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlFromAddressLock As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlOverlayLock As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlAuthDataRegisterLock As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblTitle_Acs = New System.Windows.Forms.Label
        Me.pnlDetail = New System.Windows.Forms.Panel
        Me.lblDetail = New System.Windows.Forms.Label
        Me.grpSetting = New System.Windows.Forms.GroupBox
        Me.ctlPriorityJobChangeLock = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlDeleteJobLock = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlAddressLock = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlMagnificationLock = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlFromAddressLock = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlOverlayLock = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlAuthDataRegisterLock = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.pnlDetail.SuspendLayout()
        Me.grpSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle_Acs
        '
        Me.lblTitle_Acs.Location = New System.Drawing.Point(8, 8)
        Me.lblTitle_Acs.Name = "lblTitle_Acs"
        Me.lblTitle_Acs.Size = New System.Drawing.Size(512, 20)
        Me.lblTitle_Acs.TabIndex = 0
        '
        'pnlDetail
        '
        Me.pnlDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDetail.AutoScroll = True
        Me.pnlDetail.Controls.Add(Me.grpSetting)
        Me.pnlDetail.Controls.Add(Me.lblDetail)
        Me.pnlDetail.Location = New System.Drawing.Point(8, 30)
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(536, 392)
        Me.pnlDetail.TabIndex = 1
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
        Me.grpSetting.Controls.Add(Me.ctlAuthDataRegisterLock)
        Me.grpSetting.Controls.Add(Me.ctlOverlayLock)
        Me.grpSetting.Controls.Add(Me.ctlFromAddressLock)
        Me.grpSetting.Controls.Add(Me.ctlMagnificationLock)
        Me.grpSetting.Controls.Add(Me.ctlAddressLock)
        Me.grpSetting.Controls.Add(Me.ctlDeleteJobLock)
        Me.grpSetting.Controls.Add(Me.ctlPriorityJobChangeLock)
        Me.grpSetting.Location = New System.Drawing.Point(0, 24)
        Me.grpSetting.Name = "grpSetting"
        Me.grpSetting.Size = New System.Drawing.Size(512, 220)
        Me.grpSetting.TabIndex = 1
        Me.grpSetting.TabStop = False
        '
        'ctlPriorityJobChangeLock
        '
        Me.ctlPriorityJobChangeLock.Location = New System.Drawing.Point(8, 20)
        Me.ctlPriorityJobChangeLock.Name = "ctlPriorityJobChangeLock"
        Me.ctlPriorityJobChangeLock.Size = New System.Drawing.Size(480, 24)
        Me.ctlPriorityJobChangeLock.TabIndex = 0
        '
        'ctlDeleteJobLock
        '
        Me.ctlDeleteJobLock.Location = New System.Drawing.Point(8, 48)
        Me.ctlDeleteJobLock.Name = "ctlDeleteJobLock"
        Me.ctlDeleteJobLock.Size = New System.Drawing.Size(480, 24)
        Me.ctlDeleteJobLock.TabIndex = 1
        '
        'ctlAddressLock
        '
        Me.ctlAddressLock.Location = New System.Drawing.Point(8, 76)
        Me.ctlAddressLock.Name = "ctlAddressLock"
        Me.ctlAddressLock.Size = New System.Drawing.Size(480, 24)
        Me.ctlAddressLock.TabIndex = 2
        '
        'ctlMagnificationLock
        '
        Me.ctlMagnificationLock.Location = New System.Drawing.Point(8, 104)
        Me.ctlMagnificationLock.Name = "ctlMagnificationLock"
        Me.ctlMagnificationLock.Size = New System.Drawing.Size(480, 24)
        Me.ctlMagnificationLock.TabIndex = 3
        '
        'ctlFromAddressLock
        '
        Me.ctlFromAddressLock.Location = New System.Drawing.Point(8, 132)
        Me.ctlFromAddressLock.Name = "ctlFromAddressLock"
        Me.ctlFromAddressLock.Size = New System.Drawing.Size(480, 24)
        Me.ctlFromAddressLock.TabIndex = 4
        '
        'ctlOverlayLock
        '
        Me.ctlOverlayLock.Location = New System.Drawing.Point(8, 160)
        Me.ctlOverlayLock.Name = "ctlOverlayLock"
        Me.ctlOverlayLock.Size = New System.Drawing.Size(480, 24)
        Me.ctlOverlayLock.TabIndex = 5
        '
        'ctlAuthDataRegisterLock
        '
        Me.ctlAuthDataRegisterLock.Location = New System.Drawing.Point(8, 188)
        Me.ctlAuthDataRegisterLock.Name = "ctlAuthDataRegisterLock"
        Me.ctlAuthDataRegisterLock.Size = New System.Drawing.Size(480, 24)
        Me.ctlAuthDataRegisterLock.TabIndex = 6
        '
        'MfpAuthProhibitionSetting
        '
        Me.Controls.Add(Me.pnlDetail)
        Me.Controls.Add(Me.lblTitle_Acs)
        Me.Name = "MfpAuthProhibitionSetting"
        Me.Size = New System.Drawing.Size(552, 430)
        Me.pnlDetail.ResumeLayout(False)
        Me.grpSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
