Namespace GUI.Setting.Authentication.Track
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCounterClear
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
    Friend WithEvents lblCounterClear As System.Windows.Forms.Label
    Friend WithEvents grpClearTarget As System.Windows.Forms.GroupBox
    Friend WithEvents rdoAllClear_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSelectClear_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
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
        Me.lblCounterClear = New System.Windows.Forms.Label
        Me.grpClearTarget = New System.Windows.Forms.GroupBox
        Me.rdoAllClear_Acs = New System.Windows.Forms.RadioButton
        Me.rdoSelectClear_Acs = New System.Windows.Forms.RadioButton
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpClearTarget.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCounterClear
        '
        Me.lblCounterClear.Location = New System.Drawing.Point(12, 10)
        Me.lblCounterClear.Name = "lblCounterClear"
        Me.lblCounterClear.Size = New System.Drawing.Size(340, 36)
        Me.lblCounterClear.TabIndex = 0
        Me.lblCounterClear.Text = "Clears the counters."
        '
        'grpClearTarget
        '
        Me.grpClearTarget.Controls.Add(Me.rdoAllClear_Acs)
        Me.grpClearTarget.Controls.Add(Me.rdoSelectClear_Acs)
        Me.grpClearTarget.Location = New System.Drawing.Point(12, 50)
        Me.grpClearTarget.Name = "grpClearTarget"
        Me.grpClearTarget.Size = New System.Drawing.Size(340, 76)
        Me.grpClearTarget.TabIndex = 1
        Me.grpClearTarget.TabStop = False
        Me.grpClearTarget.Text = "Target"
        '
        'rdoAllClear_Acs
        '
        Me.rdoAllClear_Acs.Location = New System.Drawing.Point(12, 20)
        Me.rdoAllClear_Acs.Name = "rdoAllClear_Acs"
        Me.rdoAllClear_Acs.Size = New System.Drawing.Size(310, 20)
        Me.rdoAllClear_Acs.TabIndex = 0
        Me.rdoAllClear_Acs.Text = "All"
        '
        'rdoSelectClear_Acs
        '
        Me.rdoSelectClear_Acs.Location = New System.Drawing.Point(12, 46)
        Me.rdoSelectClear_Acs.Name = "rdoSelectClear_Acs"
        Me.rdoSelectClear_Acs.Size = New System.Drawing.Size(310, 20)
        Me.rdoSelectClear_Acs.TabIndex = 1
        Me.rdoSelectClear_Acs.Text = "Selected"
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.lnkHelp)
        Me.pnlButtons.Controls.Add(Me.btnOK)
        Me.pnlButtons.Controls.Add(Me.btnCancel)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Location = New System.Drawing.Point(0, 134)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(364, 40)
        Me.pnlButtons.TabIndex = 2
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
        Me.btnOK.Location = New System.Drawing.Point(192, 7)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(76, 26)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(276, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 26)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'FCounterClear
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(364, 174)
        Me.Controls.Add(Me.lblCounterClear)
        Me.Controls.Add(Me.grpClearTarget)
        Me.Controls.Add(Me.pnlButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FCounterClear"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Counter clear"
        Me.grpClearTarget.ResumeLayout(False)
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
