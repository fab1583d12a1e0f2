Namespace GUI.MdiChild.BoxInfo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MfpBoxInfo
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
    Friend WithEvents pnlTitle As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblBoxItemCount As System.Windows.Forms.Label
    Friend WithEvents lstData As System.Windows.Forms.ListView

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblBoxItemCount = New System.Windows.Forms.Label
        Me.lstData = New System.Windows.Forms.ListView
        Me.pnlTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTitle
        '
        Me.pnlTitle.Controls.Add(Me.lblTitle)
        Me.pnlTitle.Controls.Add(Me.lblBoxItemCount)
        Me.pnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitle.Name = "pnlTitle"
        Me.pnlTitle.Size = New System.Drawing.Size(529, 32)
        Me.pnlTitle.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(4, 6)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(300, 24)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "ボックス"
        '
        'lblBoxItemCount
        '
        Me.lblBoxItemCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBoxItemCount.Location = New System.Drawing.Point(369, 6)
        Me.lblBoxItemCount.Name = "lblBoxItemCount"
        Me.lblBoxItemCount.Size = New System.Drawing.Size(152, 24)
        Me.lblBoxItemCount.TabIndex = 1
        Me.lblBoxItemCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lstData
        '
        Me.lstData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstData.Location = New System.Drawing.Point(0, 32)
        Me.lstData.Name = "lstData"
        Me.lstData.Size = New System.Drawing.Size(529, 397)
        Me.lstData.TabIndex = 1
        '
        'MfpBoxInfo
        '
        Me.Controls.Add(Me.lstData)
        Me.Controls.Add(Me.pnlTitle)
        Me.Name = "MfpBoxInfo"
        Me.Size = New System.Drawing.Size(529, 429)
        Me.pnlTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
