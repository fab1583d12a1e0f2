Namespace GUI.Main.SuperRestore
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FSuperRestoreWizard
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlHeader_No As System.Windows.Forms.Panel
    Friend WithEvents lblTitle_No As System.Windows.Forms.Label
    Friend WithEvents lblProcess_No As System.Windows.Forms.Label
    Friend WithEvents m_ConfirmPanel As SuperRestoreConfirmPanel
    Friend WithEvents pnlFooter_No As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnNext_Acs As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlHeader_No = New System.Windows.Forms.Panel
        Me.lblTitle_No = New System.Windows.Forms.Label
        Me.lblProcess_No = New System.Windows.Forms.Label
        Me.m_ConfirmPanel = New SuperRestoreConfirmPanel
        Me.pnlFooter_No = New System.Windows.Forms.Panel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.btnNext_Acs = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlHeader_No.SuspendLayout()
        Me.pnlFooter_No.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlHeader_No
        '
        Me.pnlHeader_No.BackColor = System.Drawing.SystemColors.Window
        Me.pnlHeader_No.Controls.Add(Me.lblTitle_No)
        Me.pnlHeader_No.Controls.Add(Me.lblProcess_No)
        Me.pnlHeader_No.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader_No.Name = "pnlHeader_No"
        Me.pnlHeader_No.Size = New System.Drawing.Size(464, 56)
        Me.pnlHeader_No.TabIndex = 0
        '
        'lblTitle_No
        '
        Me.lblTitle_No.Font = New System.Drawing.Font(System.Windows.Forms.Control.DefaultFont, System.Drawing.FontStyle.Bold)
        Me.lblTitle_No.Location = New System.Drawing.Point(12, 8)
        Me.lblTitle_No.Name = "lblTitle_No"
        Me.lblTitle_No.Size = New System.Drawing.Size(440, 20)
        Me.lblTitle_No.TabIndex = 0
        Me.lblTitle_No.Text = "Restore"
        '
        'lblProcess_No
        '
        Me.lblProcess_No.Location = New System.Drawing.Point(24, 30)
        Me.lblProcess_No.Name = "lblProcess_No"
        Me.lblProcess_No.Size = New System.Drawing.Size(428, 20)
        Me.lblProcess_No.TabIndex = 1
        Me.lblProcess_No.Text = "Process"
        '
        'm_ConfirmPanel
        '
        Me.m_ConfirmPanel.Location = New System.Drawing.Point(0, 56)
        Me.m_ConfirmPanel.Name = "m_ConfirmPanel"
        Me.m_ConfirmPanel.Size = New System.Drawing.Size(464, 230)
        Me.m_ConfirmPanel.TabIndex = 1
        '
        'pnlFooter_No
        '
        Me.pnlFooter_No.Controls.Add(Me.LinkLabel1)
        Me.pnlFooter_No.Controls.Add(Me.btnNext_Acs)
        Me.pnlFooter_No.Controls.Add(Me.btnCancel)
        Me.pnlFooter_No.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter_No.Name = "pnlFooter_No"
        Me.pnlFooter_No.Size = New System.Drawing.Size(464, 44)
        Me.pnlFooter_No.TabIndex = 2
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 14)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(100, 20)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Help"
        '
        'btnNext_Acs
        '
        Me.btnNext_Acs.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnNext_Acs.Location = New System.Drawing.Point(246, 10)
        Me.btnNext_Acs.Name = "btnNext_Acs"
        Me.btnNext_Acs.Size = New System.Drawing.Size(100, 25)
        Me.btnNext_Acs.TabIndex = 1
        Me.btnNext_Acs.Text = "Next"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(352, 10)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 25)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'FSuperRestoreWizard
        '
        Me.AcceptButton = Me.btnNext_Acs
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(464, 330)
        Me.Controls.Add(Me.m_ConfirmPanel)
        Me.Controls.Add(Me.pnlHeader_No)
        Me.Controls.Add(Me.pnlFooter_No)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FSuperRestoreWizard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Restore"
        Me.pnlHeader_No.ResumeLayout(False)
        Me.pnlFooter_No.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
