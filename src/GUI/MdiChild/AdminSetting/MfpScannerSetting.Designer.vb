Namespace GUI.MdiChild.AdminSetting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MfpScannerSetting
    Inherits AbstractAdminView

    Friend WithEvents ctlTwainLockTime As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
    Friend WithEvents ctlCompressMono As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlCompressJPEG As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlCompressCompactPDF As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlOcrSetting As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlGraphicOutline As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ctlTwainLockTime = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
        Me.ctlCompressMono = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlCompressJPEG = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlCompressCompactPDF = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlOcrSetting = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlGraphicOutline = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.grpSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctlTwainLockTime
        '
        Me.ctlTwainLockTime.Location = New System.Drawing.Point(8, 20)
        Me.ctlTwainLockTime.Name = "ctlTwainLockTime"
        Me.ctlTwainLockTime.Size = New System.Drawing.Size(480, 24)
        Me.ctlTwainLockTime.TabIndex = 1
        '
        'ctlCompressMono
        '
        Me.ctlCompressMono.Location = New System.Drawing.Point(8, 48)
        Me.ctlCompressMono.Name = "ctlCompressMono"
        Me.ctlCompressMono.Size = New System.Drawing.Size(480, 24)
        Me.ctlCompressMono.TabIndex = 2
        '
        'ctlCompressJPEG
        '
        Me.ctlCompressJPEG.Location = New System.Drawing.Point(8, 76)
        Me.ctlCompressJPEG.Name = "ctlCompressJPEG"
        Me.ctlCompressJPEG.Size = New System.Drawing.Size(480, 24)
        Me.ctlCompressJPEG.TabIndex = 3
        '
        'ctlCompressCompactPDF
        '
        Me.ctlCompressCompactPDF.Location = New System.Drawing.Point(8, 104)
        Me.ctlCompressCompactPDF.Name = "ctlCompressCompactPDF"
        Me.ctlCompressCompactPDF.Size = New System.Drawing.Size(480, 24)
        Me.ctlCompressCompactPDF.TabIndex = 4
        '
        'ctlOcrSetting
        '
        Me.ctlOcrSetting.Location = New System.Drawing.Point(8, 132)
        Me.ctlOcrSetting.Name = "ctlOcrSetting"
        Me.ctlOcrSetting.Size = New System.Drawing.Size(480, 24)
        Me.ctlOcrSetting.TabIndex = 5
        '
        'ctlGraphicOutline
        '
        Me.ctlGraphicOutline.Location = New System.Drawing.Point(8, 160)
        Me.ctlGraphicOutline.Name = "ctlGraphicOutline"
        Me.ctlGraphicOutline.Size = New System.Drawing.Size(480, 24)
        Me.ctlGraphicOutline.TabIndex = 6
        '
        'grpSetting
        '
        Me.grpSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSetting.Controls.Add(Me.ctlGraphicOutline)
        Me.grpSetting.Controls.Add(Me.ctlOcrSetting)
        Me.grpSetting.Controls.Add(Me.ctlCompressCompactPDF)
        Me.grpSetting.Controls.Add(Me.ctlCompressJPEG)
        Me.grpSetting.Controls.Add(Me.ctlCompressMono)
        Me.grpSetting.Controls.Add(Me.ctlTwainLockTime)
        Me.grpSetting.Size = New System.Drawing.Size(496, 192)
        '
        'MfpScannerSetting
        '
        Me.Name = "MfpScannerSetting"
        Me.grpSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
