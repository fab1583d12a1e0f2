Namespace GUI.MdiChild.DeviceInfo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MfpSystemInOutDevInfo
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
    Friend WithEvents grpTrayUnit As System.Windows.Forms.GroupBox
    Friend WithEvents lstTrayUnit As System.Windows.Forms.ListView
    Friend WithEvents grpOutputFunction As System.Windows.Forms.GroupBox
    Friend WithEvents lstOutputFunction As System.Windows.Forms.ListView

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.lblSystemInfo = New System.Windows.Forms.Label
        Me.grpTrayUnit = New System.Windows.Forms.GroupBox
        Me.lstTrayUnit = New System.Windows.Forms.ListView
        Me.grpOutputFunction = New System.Windows.Forms.GroupBox
        Me.lstOutputFunction = New System.Windows.Forms.ListView
        Me.pnlTop.SuspendLayout()
        Me.grpTrayUnit.SuspendLayout()
        Me.grpOutputFunction.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblSystemInfo)
        Me.pnlTop.Controls.Add(Me.grpTrayUnit)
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
        Me.lblSystemInfo.Text = "入出力装置"
        '
        'grpTrayUnit
        '
        Me.grpTrayUnit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpTrayUnit.Controls.Add(Me.lstTrayUnit)
        Me.grpTrayUnit.Location = New System.Drawing.Point(8, 36)
        Me.grpTrayUnit.Name = "grpTrayUnit"
        Me.grpTrayUnit.Size = New System.Drawing.Size(512, 248)
        Me.grpTrayUnit.TabIndex = 1
        Me.grpTrayUnit.TabStop = False
        Me.grpTrayUnit.Text = "入力装置"
        '
        'lstTrayUnit
        '
        Me.lstTrayUnit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstTrayUnit.BackColor = System.Drawing.SystemColors.Control
        Me.lstTrayUnit.Location = New System.Drawing.Point(8, 16)
        Me.lstTrayUnit.Name = "lstTrayUnit"
        Me.lstTrayUnit.Size = New System.Drawing.Size(496, 224)
        Me.lstTrayUnit.TabIndex = 0
        '
        'grpOutputFunction
        '
        Me.grpOutputFunction.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpOutputFunction.Controls.Add(Me.lstOutputFunction)
        Me.grpOutputFunction.Location = New System.Drawing.Point(8, 292)
        Me.grpOutputFunction.Name = "grpOutputFunction"
        Me.grpOutputFunction.Size = New System.Drawing.Size(512, 130)
        Me.grpOutputFunction.TabIndex = 1
        Me.grpOutputFunction.TabStop = False
        Me.grpOutputFunction.Text = "出力機能"
        '
        'lstOutputFunction
        '
        Me.lstOutputFunction.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstOutputFunction.BackColor = System.Drawing.SystemColors.Control
        Me.lstOutputFunction.Location = New System.Drawing.Point(8, 16)
        Me.lstOutputFunction.Name = "lstOutputFunction"
        Me.lstOutputFunction.Size = New System.Drawing.Size(496, 106)
        Me.lstOutputFunction.TabIndex = 0
        '
        'MfpSystemInOutDevInfo
        '
        Me.Controls.Add(Me.grpOutputFunction)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "MfpSystemInOutDevInfo"
        Me.Size = New System.Drawing.Size(529, 429)
        Me.pnlTop.ResumeLayout(False)
        Me.grpTrayUnit.ResumeLayout(False)
        Me.grpOutputFunction.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
