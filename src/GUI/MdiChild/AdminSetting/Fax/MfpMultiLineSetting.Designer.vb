Namespace GUI.MdiChild.AdminSetting.Fax
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MfpMultiLineSetting
    Inherits AbstractAdminView

    Friend WithEvents ctlLine2Setting As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlDialType2nd As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlNumberOfReceive2nd As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
    Friend WithEvents ctlTimeOfReceive2nd As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
    Friend WithEvents ctlSoundEnable2nd As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
    Friend WithEvents ctlFaxIDMulti As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ctlLine2Setting = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlDialType2nd = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlNumberOfReceive2nd = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
        Me.ctlTimeOfReceive2nd = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
        Me.ctlSoundEnable2nd = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
        Me.ctlFaxIDMulti = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
        Me.grpSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctlLine2Setting
        '
        Me.ctlLine2Setting.Location = New System.Drawing.Point(8, 20)
        Me.ctlLine2Setting.Name = "ctlLine2Setting"
        Me.ctlLine2Setting.Size = New System.Drawing.Size(480, 24)
        Me.ctlLine2Setting.TabIndex = 1
        '
        'ctlDialType2nd
        '
        Me.ctlDialType2nd.Location = New System.Drawing.Point(8, 48)
        Me.ctlDialType2nd.Name = "ctlDialType2nd"
        Me.ctlDialType2nd.Size = New System.Drawing.Size(480, 24)
        Me.ctlDialType2nd.TabIndex = 2
        '
        'ctlNumberOfReceive2nd
        '
        Me.ctlNumberOfReceive2nd.Location = New System.Drawing.Point(8, 76)
        Me.ctlNumberOfReceive2nd.Name = "ctlNumberOfReceive2nd"
        Me.ctlNumberOfReceive2nd.Size = New System.Drawing.Size(480, 24)
        Me.ctlNumberOfReceive2nd.TabIndex = 3
        '
        'ctlTimeOfReceive2nd
        '
        Me.ctlTimeOfReceive2nd.Location = New System.Drawing.Point(8, 104)
        Me.ctlTimeOfReceive2nd.Name = "ctlTimeOfReceive2nd"
        Me.ctlTimeOfReceive2nd.Size = New System.Drawing.Size(480, 24)
        Me.ctlTimeOfReceive2nd.TabIndex = 4
        '
        'ctlSoundEnable2nd
        '
        Me.ctlSoundEnable2nd.Location = New System.Drawing.Point(8, 132)
        Me.ctlSoundEnable2nd.Name = "ctlSoundEnable2nd"
        Me.ctlSoundEnable2nd.Size = New System.Drawing.Size(480, 24)
        Me.ctlSoundEnable2nd.TabIndex = 5
        '
        'ctlFaxIDMulti
        '
        Me.ctlFaxIDMulti.Location = New System.Drawing.Point(8, 160)
        Me.ctlFaxIDMulti.Name = "ctlFaxIDMulti"
        Me.ctlFaxIDMulti.Size = New System.Drawing.Size(480, 24)
        Me.ctlFaxIDMulti.TabIndex = 6
        '
        'grpSetting
        '
        Me.grpSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSetting.Controls.Add(Me.ctlFaxIDMulti)
        Me.grpSetting.Controls.Add(Me.ctlSoundEnable2nd)
        Me.grpSetting.Controls.Add(Me.ctlTimeOfReceive2nd)
        Me.grpSetting.Controls.Add(Me.ctlNumberOfReceive2nd)
        Me.grpSetting.Controls.Add(Me.ctlDialType2nd)
        Me.grpSetting.Controls.Add(Me.ctlLine2Setting)
        Me.grpSetting.Size = New System.Drawing.Size(496, 192)
        '
        'MfpMultiLineSetting
        '
        Me.Name = "MfpMultiLineSetting"
        Me.grpSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
