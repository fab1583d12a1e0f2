Namespace GUI.Main.AuthRestore
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AuthRestoreWizard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlHeader_No As System.Windows.Forms.Panel
    Friend WithEvents lblTitle_No As System.Windows.Forms.Label
    Friend WithEvents lblProcess_No As System.Windows.Forms.Label
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlFooter_No As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnBack_Acs As System.Windows.Forms.Button
    Friend WithEvents btnNext_Acs As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    'メモ: 以下のプロシージャは Windows Form デザイナで必要です。
    'Windows Form デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.pnlHeader_No = New System.Windows.Forms.Panel
        Me.lblTitle_No = New System.Windows.Forms.Label
        Me.lblProcess_No = New System.Windows.Forms.Label
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.pnlFooter_No = New System.Windows.Forms.Panel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.btnBack_Acs = New System.Windows.Forms.Button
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
        Me.pnlHeader_No.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader_No.Name = "pnlHeader_No"
        Me.pnlHeader_No.Size = New System.Drawing.Size(594, 60)
        Me.pnlHeader_No.TabIndex = 0
        '
        'lblTitle_No
        '
        Me.lblTitle_No.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.lblTitle_No.Location = New System.Drawing.Point(12, 8)
        Me.lblTitle_No.Name = "lblTitle_No"
        Me.lblTitle_No.Size = New System.Drawing.Size(570, 20)
        Me.lblTitle_No.TabIndex = 0
        Me.lblTitle_No.Text = "認証設定のリストア"
        '
        'lblProcess_No
        '
        Me.lblProcess_No.Location = New System.Drawing.Point(24, 32)
        Me.lblProcess_No.Name = "lblProcess_No"
        Me.lblProcess_No.Size = New System.Drawing.Size(558, 20)
        Me.lblProcess_No.TabIndex = 1
        '
        'pnlMain
        '
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 60)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(594, 319)
        Me.pnlMain.TabIndex = 1
        '
        'pnlFooter_No
        '
        Me.pnlFooter_No.Controls.Add(Me.LinkLabel1)
        Me.pnlFooter_No.Controls.Add(Me.btnBack_Acs)
        Me.pnlFooter_No.Controls.Add(Me.btnNext_Acs)
        Me.pnlFooter_No.Controls.Add(Me.btnCancel)
        Me.pnlFooter_No.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter_No.Location = New System.Drawing.Point(0, 379)
        Me.pnlFooter_No.Name = "pnlFooter_No"
        Me.pnlFooter_No.Size = New System.Drawing.Size(594, 50)
        Me.pnlFooter_No.TabIndex = 2
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 17)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(120, 20)
        Me.LinkLabel1.TabIndex = 3
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "ヘルプ"
        '
        'btnBack_Acs
        '
        Me.btnBack_Acs.Location = New System.Drawing.Point(252, 11)
        Me.btnBack_Acs.Name = "btnBack_Acs"
        Me.btnBack_Acs.Size = New System.Drawing.Size(104, 29)
        Me.btnBack_Acs.TabIndex = 0
        Me.btnBack_Acs.Text = "< 戻る(&B)"
        '
        'btnNext_Acs
        '
        Me.btnNext_Acs.Location = New System.Drawing.Point(362, 11)
        Me.btnNext_Acs.Name = "btnNext_Acs"
        Me.btnNext_Acs.Size = New System.Drawing.Size(104, 29)
        Me.btnNext_Acs.TabIndex = 1
        Me.btnNext_Acs.Text = "次へ(&N) >"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(478, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(104, 29)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "キャンセル"
        '
        'AuthRestoreWizard
        '
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(594, 429)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlHeader_No)
        Me.Controls.Add(Me.pnlFooter_No)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AuthRestoreWizard"
        Me.ShowInTaskbar = False
        Me.Text = "認証設定のリストア"
        Me.pnlHeader_No.ResumeLayout(False)
        Me.pnlFooter_No.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
