Namespace GUI.Setting.Address.PrefixSuffix
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FSingleEdit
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
    Friend WithEvents lblNo As System.Windows.Forms.Label
    Friend WithEvents lblNumber As System.Windows.Forms.Label
    Friend WithEvents lblPrefix_Acs As System.Windows.Forms.Label
    Friend WithEvents txtPrefix As GUI.UserComponent.PsaInputText
    Friend WithEvents lblSuffix_Acs As System.Windows.Forms.Label
    Friend WithEvents txtSuffix As GUI.UserComponent.PsaInputText
    Friend WithEvents lblNecessary As System.Windows.Forms.Label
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
        Me.lblNo = New System.Windows.Forms.Label
        Me.lblNumber = New System.Windows.Forms.Label
        Me.lblPrefix_Acs = New System.Windows.Forms.Label
        Me.txtPrefix = New GUI.UserComponent.PsaInputText
        Me.lblSuffix_Acs = New System.Windows.Forms.Label
        Me.txtSuffix = New GUI.UserComponent.PsaInputText
        Me.lblNecessary = New System.Windows.Forms.Label
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNo
        '
        Me.lblNo.Location = New System.Drawing.Point(12, 14)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.Size = New System.Drawing.Size(120, 20)
        Me.lblNo.TabIndex = 0
        Me.lblNo.Text = "No."
        '
        'lblNumber
        '
        Me.lblNumber.Location = New System.Drawing.Point(140, 14)
        Me.lblNumber.Name = "lblNumber"
        Me.lblNumber.Size = New System.Drawing.Size(60, 20)
        Me.lblNumber.TabIndex = 1
        Me.lblNumber.Text = "01"
        '
        'lblPrefix_Acs
        '
        Me.lblPrefix_Acs.Location = New System.Drawing.Point(12, 44)
        Me.lblPrefix_Acs.Name = "lblPrefix_Acs"
        Me.lblPrefix_Acs.Size = New System.Drawing.Size(120, 20)
        Me.lblPrefix_Acs.TabIndex = 2
        Me.lblPrefix_Acs.Text = "接頭語:"
        '
        'txtPrefix
        '
        Me.txtPrefix.Location = New System.Drawing.Point(140, 42)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(300, 20)
        Me.txtPrefix.TabIndex = 3
        '
        'lblSuffix_Acs
        '
        Me.lblSuffix_Acs.Location = New System.Drawing.Point(12, 74)
        Me.lblSuffix_Acs.Name = "lblSuffix_Acs"
        Me.lblSuffix_Acs.Size = New System.Drawing.Size(120, 20)
        Me.lblSuffix_Acs.TabIndex = 4
        Me.lblSuffix_Acs.Text = "接尾語:"
        '
        'txtSuffix
        '
        Me.txtSuffix.Location = New System.Drawing.Point(140, 72)
        Me.txtSuffix.Name = "txtSuffix"
        Me.txtSuffix.Size = New System.Drawing.Size(300, 20)
        Me.txtSuffix.TabIndex = 5
        '
        'lblNecessary
        '
        Me.lblNecessary.Location = New System.Drawing.Point(12, 102)
        Me.lblNecessary.Name = "lblNecessary"
        Me.lblNecessary.Size = New System.Drawing.Size(428, 20)
        Me.lblNecessary.TabIndex = 6
        Me.lblNecessary.Text = "*は必須項目です。"
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.lnkHelp)
        Me.pnlButtons.Controls.Add(Me.btnOK)
        Me.pnlButtons.Controls.Add(Me.btnCancel)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Location = New System.Drawing.Point(0, 128)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(452, 40)
        Me.pnlButtons.TabIndex = 7
        '
        'lnkHelp
        '
        Me.lnkHelp.Location = New System.Drawing.Point(12, 12)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(100, 18)
        Me.lnkHelp.TabIndex = 0
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "ヘルプ"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(280, 7)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(76, 26)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(364, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 26)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "キャンセル"
        '
        'FSingleEdit
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(452, 168)
        Me.Controls.Add(Me.lblNo)
        Me.Controls.Add(Me.lblNumber)
        Me.Controls.Add(Me.lblPrefix_Acs)
        Me.Controls.Add(Me.txtPrefix)
        Me.Controls.Add(Me.lblSuffix_Acs)
        Me.Controls.Add(Me.txtSuffix)
        Me.Controls.Add(Me.lblNecessary)
        Me.Controls.Add(Me.pnlButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FSingleEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "接頭語／接尾語の編集"
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
