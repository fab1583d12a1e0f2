Namespace GUI.MdiChild.DeviceInfo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MfpSystemInfo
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
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblSystemInfo As System.Windows.Forms.Label
    Friend WithEvents grpDeviceOption As System.Windows.Forms.GroupBox
    Friend WithEvents lstDeviceOption As System.Windows.Forms.ListView
    Friend WithEvents grpFirmwareVersion As System.Windows.Forms.GroupBox
    Friend WithEvents lstFirmwareVersion As System.Windows.Forms.ListView

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.lblSystemInfo = New System.Windows.Forms.Label
        Me.grpDeviceOption = New System.Windows.Forms.GroupBox
        Me.lstDeviceOption = New System.Windows.Forms.ListView
        Me.grpFirmwareVersion = New System.Windows.Forms.GroupBox
        Me.lstFirmwareVersion = New System.Windows.Forms.ListView
        Me.pnlTop.SuspendLayout()
        Me.grpDeviceOption.SuspendLayout()
        Me.grpFirmwareVersion.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblSystemInfo)
        Me.pnlTop.Controls.Add(Me.grpDeviceOption)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(529, 288)
        Me.pnlTop.TabIndex = 0
        '
        'lblSystemInfo
        '
        Me.lblSystemInfo.Location = New System.Drawing.Point(8, 8)
        Me.lblSystemInfo.Name = "lblSystemInfo"
        Me.lblSystemInfo.Size = New System.Drawing.Size(484, 23)
        Me.lblSystemInfo.TabIndex = 0
        Me.lblSystemInfo.Text = "システム情報"
        '
        'grpDeviceOption
        '
        Me.grpDeviceOption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpDeviceOption.Controls.Add(Me.lstDeviceOption)
        Me.grpDeviceOption.Location = New System.Drawing.Point(8, 36)
        Me.grpDeviceOption.Name = "grpDeviceOption"
        Me.grpDeviceOption.Size = New System.Drawing.Size(512, 248)
        Me.grpDeviceOption.TabIndex = 1
        Me.grpDeviceOption.TabStop = False
        Me.grpDeviceOption.Text = "装着オプション"
        '
        'lstDeviceOption
        '
        Me.lstDeviceOption.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstDeviceOption.BackColor = System.Drawing.SystemColors.Control
        Me.lstDeviceOption.Location = New System.Drawing.Point(8, 16)
        Me.lstDeviceOption.Name = "lstDeviceOption"
        Me.lstDeviceOption.Size = New System.Drawing.Size(496, 224)
        Me.lstDeviceOption.TabIndex = 0
        '
        'grpFirmwareVersion
        '
        Me.grpFirmwareVersion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpFirmwareVersion.Controls.Add(Me.lstFirmwareVersion)
        Me.grpFirmwareVersion.Location = New System.Drawing.Point(8, 292)
        Me.grpFirmwareVersion.Name = "grpFirmwareVersion"
        Me.grpFirmwareVersion.Size = New System.Drawing.Size(512, 130)
        Me.grpFirmwareVersion.TabIndex = 1
        Me.grpFirmwareVersion.TabStop = False
        Me.grpFirmwareVersion.Text = "ファームウェアバージョン"
        '
        'lstFirmwareVersion
        '
        Me.lstFirmwareVersion.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstFirmwareVersion.BackColor = System.Drawing.SystemColors.Control
        Me.lstFirmwareVersion.Location = New System.Drawing.Point(8, 16)
        Me.lstFirmwareVersion.Name = "lstFirmwareVersion"
        Me.lstFirmwareVersion.Size = New System.Drawing.Size(496, 106)
        Me.lstFirmwareVersion.TabIndex = 0
        '
        'MfpSystemInfo
        '
        Me.Controls.Add(Me.grpFirmwareVersion)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "MfpSystemInfo"
        Me.Size = New System.Drawing.Size(529, 429)
        Me.pnlTop.ResumeLayout(False)
        Me.grpDeviceOption.ResumeLayout(False)
        Me.grpFirmwareVersion.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
