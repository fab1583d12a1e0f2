Namespace GUI.Setting.Authentication.Track.Template
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FList
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblExplain As System.Windows.Forms.Label
    Friend WithEvents rdoUseDefault As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUseTemplate As System.Windows.Forms.RadioButton
    Friend WithEvents lstTemplate As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblExplain = New System.Windows.Forms.Label
        Me.rdoUseDefault = New System.Windows.Forms.RadioButton
        Me.rdoUseTemplate = New System.Windows.Forms.RadioButton
        Me.lstTemplate = New System.Windows.Forms.ListBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblExplain
        '
        Me.lblExplain.Location = New System.Drawing.Point(12, 10)
        Me.lblExplain.Name = "lblExplain"
        Me.lblExplain.Size = New System.Drawing.Size(360, 36)
        Me.lblExplain.TabIndex = 0
        Me.lblExplain.Text = "Choose the template of the new account."
        '
        'rdoUseDefault
        '
        Me.rdoUseDefault.Location = New System.Drawing.Point(12, 50)
        Me.rdoUseDefault.Name = "rdoUseDefault"
        Me.rdoUseDefault.Size = New System.Drawing.Size(360, 20)
        Me.rdoUseDefault.TabIndex = 1
        Me.rdoUseDefault.Text = "Use the default template"
        '
        'rdoUseTemplate
        '
        Me.rdoUseTemplate.Location = New System.Drawing.Point(12, 74)
        Me.rdoUseTemplate.Name = "rdoUseTemplate"
        Me.rdoUseTemplate.Size = New System.Drawing.Size(360, 20)
        Me.rdoUseTemplate.TabIndex = 2
        Me.rdoUseTemplate.Text = "Choose a template"
        '
        'lstTemplate
        '
        Me.lstTemplate.Location = New System.Drawing.Point(32, 98)
        Me.lstTemplate.Name = "lstTemplate"
        Me.lstTemplate.Size = New System.Drawing.Size(340, 121)
        Me.lstTemplate.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lnkHelp)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 228)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(384, 40)
        Me.Panel1.TabIndex = 4
        '
        'lnkHelp
        '
        Me.lnkHelp.Location = New System.Drawing.Point(12, 12)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 18)
        Me.lnkHelp.TabIndex = 0
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "Help"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(212, 7)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(76, 26)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(296, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 26)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'FList
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(384, 268)
        Me.Controls.Add(Me.lblExplain)
        Me.Controls.Add(Me.rdoUseDefault)
        Me.Controls.Add(Me.rdoUseTemplate)
        Me.Controls.Add(Me.lstTemplate)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FList"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Template"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
