Namespace GUI.MdiChild.AdminSetting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MfpReferGroupSetting
    Inherits AbstractAdminView

    Friend WithEvents ctlReferLevel01 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel02 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel03 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel04 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel05 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel06 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel07 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel08 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel09 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel10 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel11 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel12 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel13 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel14 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel15 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel16 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel17 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel18 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel19 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
    Friend WithEvents ctlReferLevel20 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ctlReferLevel01 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel02 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel03 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel04 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel05 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel06 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel07 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel08 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel09 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel10 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel11 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel12 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel13 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel14 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel15 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel16 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel17 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel18 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel19 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.ctlReferLevel20 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminReferLevel
        Me.grpSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctlReferLevel01
        '
        Me.ctlReferLevel01.Location = New System.Drawing.Point(8, 20)
        Me.ctlReferLevel01.Name = "ctlReferLevel01"
        Me.ctlReferLevel01.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel01.TabIndex = 1
        '
        'ctlReferLevel02
        '
        Me.ctlReferLevel02.Location = New System.Drawing.Point(8, 48)
        Me.ctlReferLevel02.Name = "ctlReferLevel02"
        Me.ctlReferLevel02.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel02.TabIndex = 2
        '
        'ctlReferLevel03
        '
        Me.ctlReferLevel03.Location = New System.Drawing.Point(8, 76)
        Me.ctlReferLevel03.Name = "ctlReferLevel03"
        Me.ctlReferLevel03.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel03.TabIndex = 3
        '
        'ctlReferLevel04
        '
        Me.ctlReferLevel04.Location = New System.Drawing.Point(8, 104)
        Me.ctlReferLevel04.Name = "ctlReferLevel04"
        Me.ctlReferLevel04.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel04.TabIndex = 4
        '
        'ctlReferLevel05
        '
        Me.ctlReferLevel05.Location = New System.Drawing.Point(8, 132)
        Me.ctlReferLevel05.Name = "ctlReferLevel05"
        Me.ctlReferLevel05.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel05.TabIndex = 5
        '
        'ctlReferLevel06
        '
        Me.ctlReferLevel06.Location = New System.Drawing.Point(8, 160)
        Me.ctlReferLevel06.Name = "ctlReferLevel06"
        Me.ctlReferLevel06.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel06.TabIndex = 6
        '
        'ctlReferLevel07
        '
        Me.ctlReferLevel07.Location = New System.Drawing.Point(8, 188)
        Me.ctlReferLevel07.Name = "ctlReferLevel07"
        Me.ctlReferLevel07.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel07.TabIndex = 7
        '
        'ctlReferLevel08
        '
        Me.ctlReferLevel08.Location = New System.Drawing.Point(8, 216)
        Me.ctlReferLevel08.Name = "ctlReferLevel08"
        Me.ctlReferLevel08.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel08.TabIndex = 8
        '
        'ctlReferLevel09
        '
        Me.ctlReferLevel09.Location = New System.Drawing.Point(8, 244)
        Me.ctlReferLevel09.Name = "ctlReferLevel09"
        Me.ctlReferLevel09.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel09.TabIndex = 9
        '
        'ctlReferLevel10
        '
        Me.ctlReferLevel10.Location = New System.Drawing.Point(8, 272)
        Me.ctlReferLevel10.Name = "ctlReferLevel10"
        Me.ctlReferLevel10.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel10.TabIndex = 10
        '
        'ctlReferLevel11
        '
        Me.ctlReferLevel11.Location = New System.Drawing.Point(8, 300)
        Me.ctlReferLevel11.Name = "ctlReferLevel11"
        Me.ctlReferLevel11.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel11.TabIndex = 11
        '
        'ctlReferLevel12
        '
        Me.ctlReferLevel12.Location = New System.Drawing.Point(8, 328)
        Me.ctlReferLevel12.Name = "ctlReferLevel12"
        Me.ctlReferLevel12.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel12.TabIndex = 12
        '
        'ctlReferLevel13
        '
        Me.ctlReferLevel13.Location = New System.Drawing.Point(8, 356)
        Me.ctlReferLevel13.Name = "ctlReferLevel13"
        Me.ctlReferLevel13.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel13.TabIndex = 13
        '
        'ctlReferLevel14
        '
        Me.ctlReferLevel14.Location = New System.Drawing.Point(8, 384)
        Me.ctlReferLevel14.Name = "ctlReferLevel14"
        Me.ctlReferLevel14.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel14.TabIndex = 14
        '
        'ctlReferLevel15
        '
        Me.ctlReferLevel15.Location = New System.Drawing.Point(8, 412)
        Me.ctlReferLevel15.Name = "ctlReferLevel15"
        Me.ctlReferLevel15.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel15.TabIndex = 15
        '
        'ctlReferLevel16
        '
        Me.ctlReferLevel16.Location = New System.Drawing.Point(8, 440)
        Me.ctlReferLevel16.Name = "ctlReferLevel16"
        Me.ctlReferLevel16.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel16.TabIndex = 16
        '
        'ctlReferLevel17
        '
        Me.ctlReferLevel17.Location = New System.Drawing.Point(8, 468)
        Me.ctlReferLevel17.Name = "ctlReferLevel17"
        Me.ctlReferLevel17.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel17.TabIndex = 17
        '
        'ctlReferLevel18
        '
        Me.ctlReferLevel18.Location = New System.Drawing.Point(8, 496)
        Me.ctlReferLevel18.Name = "ctlReferLevel18"
        Me.ctlReferLevel18.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel18.TabIndex = 18
        '
        'ctlReferLevel19
        '
        Me.ctlReferLevel19.Location = New System.Drawing.Point(8, 524)
        Me.ctlReferLevel19.Name = "ctlReferLevel19"
        Me.ctlReferLevel19.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel19.TabIndex = 19
        '
        'ctlReferLevel20
        '
        Me.ctlReferLevel20.Location = New System.Drawing.Point(8, 552)
        Me.ctlReferLevel20.Name = "ctlReferLevel20"
        Me.ctlReferLevel20.Size = New System.Drawing.Size(480, 24)
        Me.ctlReferLevel20.TabIndex = 20
        '
        'grpSetting
        '
        Me.grpSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel20)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel19)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel18)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel17)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel16)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel15)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel14)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel13)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel12)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel11)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel10)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel09)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel08)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel07)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel06)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel05)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel04)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel03)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel02)
        Me.grpSetting.Controls.Add(Me.ctlReferLevel01)
        Me.grpSetting.Size = New System.Drawing.Size(496, 584)
        '
        'MfpReferGroupSetting
        '
        Me.Name = "MfpReferGroupSetting"
        Me.grpSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
