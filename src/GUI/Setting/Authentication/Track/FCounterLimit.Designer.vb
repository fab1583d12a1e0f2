Namespace GUI.Setting.Authentication.Track
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCounterLimit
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
    Friend WithEvents lblCntLmtSetting_No As System.Windows.Forms.Label
    Friend WithEvents grpLmtTarget_No As System.Windows.Forms.GroupBox
    Friend WithEvents rdoAllLimit_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSelectLimit_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents grpSetMethod As System.Windows.Forms.GroupBox
    Friend WithEvents rdoAddToCounter_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAddToLimit_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents grpAddValue As System.Windows.Forms.GroupBox
    Friend WithEvents chkLimitTotal_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLimitTotal As System.Windows.Forms.ComboBox
    Friend WithEvents lblLimitTotalMaxLength As System.Windows.Forms.Label
    Friend WithEvents chkLimitColor_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLimitColor As System.Windows.Forms.ComboBox
    Friend WithEvents lblLimitColorMaxLength As System.Windows.Forms.Label
    Friend WithEvents chkLimitBw_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents cmbLimitBw As System.Windows.Forms.ComboBox
    Friend WithEvents lblLimitBwMaxLength As System.Windows.Forms.Label
    Friend WithEvents chkForceUpdateSetting_Acs As System.Windows.Forms.CheckBox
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
        Me.lblCntLmtSetting_No = New System.Windows.Forms.Label
        Me.grpLmtTarget_No = New System.Windows.Forms.GroupBox
        Me.rdoAllLimit_Acs = New System.Windows.Forms.RadioButton
        Me.rdoSelectLimit_Acs = New System.Windows.Forms.RadioButton
        Me.grpSetMethod = New System.Windows.Forms.GroupBox
        Me.rdoAddToCounter_Acs = New System.Windows.Forms.RadioButton
        Me.rdoAddToLimit_Acs = New System.Windows.Forms.RadioButton
        Me.grpAddValue = New System.Windows.Forms.GroupBox
        Me.chkLimitTotal_Acs = New System.Windows.Forms.CheckBox
        Me.cmbLimitTotal = New System.Windows.Forms.ComboBox
        Me.lblLimitTotalMaxLength = New System.Windows.Forms.Label
        Me.chkLimitColor_Acs = New System.Windows.Forms.CheckBox
        Me.cmbLimitColor = New System.Windows.Forms.ComboBox
        Me.lblLimitColorMaxLength = New System.Windows.Forms.Label
        Me.chkLimitBw_Acs = New System.Windows.Forms.CheckBox
        Me.cmbLimitBw = New System.Windows.Forms.ComboBox
        Me.lblLimitBwMaxLength = New System.Windows.Forms.Label
        Me.chkForceUpdateSetting_Acs = New System.Windows.Forms.CheckBox
        Me.pnlButtons = New System.Windows.Forms.Panel
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpLmtTarget_No.SuspendLayout()
        Me.grpSetMethod.SuspendLayout()
        Me.grpAddValue.SuspendLayout()
        Me.pnlButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCntLmtSetting_No
        '
        Me.lblCntLmtSetting_No.Location = New System.Drawing.Point(12, 10)
        Me.lblCntLmtSetting_No.Name = "lblCntLmtSetting_No"
        Me.lblCntLmtSetting_No.Size = New System.Drawing.Size(440, 36)
        Me.lblCntLmtSetting_No.TabIndex = 0
        Me.lblCntLmtSetting_No.Text = "Sets the counter limits."
        '
        'grpLmtTarget_No
        '
        Me.grpLmtTarget_No.Controls.Add(Me.rdoAllLimit_Acs)
        Me.grpLmtTarget_No.Controls.Add(Me.rdoSelectLimit_Acs)
        Me.grpLmtTarget_No.Location = New System.Drawing.Point(12, 50)
        Me.grpLmtTarget_No.Name = "grpLmtTarget_No"
        Me.grpLmtTarget_No.Size = New System.Drawing.Size(440, 50)
        Me.grpLmtTarget_No.TabIndex = 1
        Me.grpLmtTarget_No.TabStop = False
        Me.grpLmtTarget_No.Text = "Target"
        '
        'rdoAllLimit_Acs
        '
        Me.rdoAllLimit_Acs.Location = New System.Drawing.Point(12, 20)
        Me.rdoAllLimit_Acs.Name = "rdoAllLimit_Acs"
        Me.rdoAllLimit_Acs.Size = New System.Drawing.Size(200, 20)
        Me.rdoAllLimit_Acs.TabIndex = 0
        Me.rdoAllLimit_Acs.Text = "All"
        '
        'rdoSelectLimit_Acs
        '
        Me.rdoSelectLimit_Acs.Location = New System.Drawing.Point(220, 20)
        Me.rdoSelectLimit_Acs.Name = "rdoSelectLimit_Acs"
        Me.rdoSelectLimit_Acs.Size = New System.Drawing.Size(200, 20)
        Me.rdoSelectLimit_Acs.TabIndex = 1
        Me.rdoSelectLimit_Acs.Text = "Selected"
        '
        'grpSetMethod
        '
        Me.grpSetMethod.Controls.Add(Me.rdoAddToCounter_Acs)
        Me.grpSetMethod.Controls.Add(Me.rdoAddToLimit_Acs)
        Me.grpSetMethod.Location = New System.Drawing.Point(12, 106)
        Me.grpSetMethod.Name = "grpSetMethod"
        Me.grpSetMethod.Size = New System.Drawing.Size(440, 50)
        Me.grpSetMethod.TabIndex = 2
        Me.grpSetMethod.TabStop = False
        Me.grpSetMethod.Text = "Method"
        '
        'rdoAddToCounter_Acs
        '
        Me.rdoAddToCounter_Acs.Location = New System.Drawing.Point(12, 20)
        Me.rdoAddToCounter_Acs.Name = "rdoAddToCounter_Acs"
        Me.rdoAddToCounter_Acs.Size = New System.Drawing.Size(200, 20)
        Me.rdoAddToCounter_Acs.TabIndex = 0
        Me.rdoAddToCounter_Acs.Text = "Add to the counter"
        '
        'rdoAddToLimit_Acs
        '
        Me.rdoAddToLimit_Acs.Location = New System.Drawing.Point(220, 20)
        Me.rdoAddToLimit_Acs.Name = "rdoAddToLimit_Acs"
        Me.rdoAddToLimit_Acs.Size = New System.Drawing.Size(200, 20)
        Me.rdoAddToLimit_Acs.TabIndex = 1
        Me.rdoAddToLimit_Acs.Text = "Add to the limit"
        '
        'grpAddValue
        '
        Me.grpAddValue.Controls.Add(Me.chkLimitTotal_Acs)
        Me.grpAddValue.Controls.Add(Me.cmbLimitTotal)
        Me.grpAddValue.Controls.Add(Me.lblLimitTotalMaxLength)
        Me.grpAddValue.Controls.Add(Me.chkLimitColor_Acs)
        Me.grpAddValue.Controls.Add(Me.cmbLimitColor)
        Me.grpAddValue.Controls.Add(Me.lblLimitColorMaxLength)
        Me.grpAddValue.Controls.Add(Me.chkLimitBw_Acs)
        Me.grpAddValue.Controls.Add(Me.cmbLimitBw)
        Me.grpAddValue.Controls.Add(Me.lblLimitBwMaxLength)
        Me.grpAddValue.Location = New System.Drawing.Point(12, 162)
        Me.grpAddValue.Name = "grpAddValue"
        Me.grpAddValue.Size = New System.Drawing.Size(440, 102)
        Me.grpAddValue.TabIndex = 3
        Me.grpAddValue.TabStop = False
        Me.grpAddValue.Text = "Value to add"
        '
        'chkLimitTotal_Acs
        '
        Me.chkLimitTotal_Acs.Location = New System.Drawing.Point(12, 20)
        Me.chkLimitTotal_Acs.Name = "chkLimitTotal_Acs"
        Me.chkLimitTotal_Acs.Size = New System.Drawing.Size(160, 20)
        Me.chkLimitTotal_Acs.TabIndex = 0
        Me.chkLimitTotal_Acs.Text = "Total"
        '
        'cmbLimitTotal
        '
        Me.cmbLimitTotal.Location = New System.Drawing.Point(180, 19)
        Me.cmbLimitTotal.Name = "cmbLimitTotal"
        Me.cmbLimitTotal.Size = New System.Drawing.Size(120, 21)
        Me.cmbLimitTotal.TabIndex = 1
        '
        'lblLimitTotalMaxLength
        '
        Me.lblLimitTotalMaxLength.Location = New System.Drawing.Point(308, 22)
        Me.lblLimitTotalMaxLength.Name = "lblLimitTotalMaxLength"
        Me.lblLimitTotalMaxLength.Size = New System.Drawing.Size(124, 18)
        Me.lblLimitTotalMaxLength.TabIndex = 2
        '
        'chkLimitColor_Acs
        '
        Me.chkLimitColor_Acs.Location = New System.Drawing.Point(12, 46)
        Me.chkLimitColor_Acs.Name = "chkLimitColor_Acs"
        Me.chkLimitColor_Acs.Size = New System.Drawing.Size(160, 20)
        Me.chkLimitColor_Acs.TabIndex = 3
        Me.chkLimitColor_Acs.Text = "Colour"
        '
        'cmbLimitColor
        '
        Me.cmbLimitColor.Location = New System.Drawing.Point(180, 45)
        Me.cmbLimitColor.Name = "cmbLimitColor"
        Me.cmbLimitColor.Size = New System.Drawing.Size(120, 21)
        Me.cmbLimitColor.TabIndex = 4
        '
        'lblLimitColorMaxLength
        '
        Me.lblLimitColorMaxLength.Location = New System.Drawing.Point(308, 48)
        Me.lblLimitColorMaxLength.Name = "lblLimitColorMaxLength"
        Me.lblLimitColorMaxLength.Size = New System.Drawing.Size(124, 18)
        Me.lblLimitColorMaxLength.TabIndex = 5
        '
        'chkLimitBw_Acs
        '
        Me.chkLimitBw_Acs.Location = New System.Drawing.Point(12, 72)
        Me.chkLimitBw_Acs.Name = "chkLimitBw_Acs"
        Me.chkLimitBw_Acs.Size = New System.Drawing.Size(160, 20)
        Me.chkLimitBw_Acs.TabIndex = 6
        Me.chkLimitBw_Acs.Text = "Black and white"
        '
        'cmbLimitBw
        '
        Me.cmbLimitBw.Location = New System.Drawing.Point(180, 71)
        Me.cmbLimitBw.Name = "cmbLimitBw"
        Me.cmbLimitBw.Size = New System.Drawing.Size(120, 21)
        Me.cmbLimitBw.TabIndex = 7
        '
        'lblLimitBwMaxLength
        '
        Me.lblLimitBwMaxLength.Location = New System.Drawing.Point(308, 74)
        Me.lblLimitBwMaxLength.Name = "lblLimitBwMaxLength"
        Me.lblLimitBwMaxLength.Size = New System.Drawing.Size(124, 18)
        Me.lblLimitBwMaxLength.TabIndex = 8
        '
        'chkForceUpdateSetting_Acs
        '
        Me.chkForceUpdateSetting_Acs.Location = New System.Drawing.Point(12, 270)
        Me.chkForceUpdateSetting_Acs.Name = "chkForceUpdateSetting_Acs"
        Me.chkForceUpdateSetting_Acs.Size = New System.Drawing.Size(440, 20)
        Me.chkForceUpdateSetting_Acs.TabIndex = 4
        Me.chkForceUpdateSetting_Acs.Text = "Also set where there is no limit"
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.lnkHelp)
        Me.pnlButtons.Controls.Add(Me.btnOK)
        Me.pnlButtons.Controls.Add(Me.btnCancel)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtons.Location = New System.Drawing.Point(0, 298)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(464, 40)
        Me.pnlButtons.TabIndex = 5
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
        Me.btnOK.Location = New System.Drawing.Point(292, 7)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(76, 26)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(376, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 26)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'FCounterLimit
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(464, 338)
        Me.Controls.Add(Me.lblCntLmtSetting_No)
        Me.Controls.Add(Me.grpLmtTarget_No)
        Me.Controls.Add(Me.grpSetMethod)
        Me.Controls.Add(Me.grpAddValue)
        Me.Controls.Add(Me.chkForceUpdateSetting_Acs)
        Me.Controls.Add(Me.pnlButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FCounterLimit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Counter limit"
        Me.grpLmtTarget_No.ResumeLayout(False)
        Me.grpSetMethod.ResumeLayout(False)
        Me.grpAddValue.ResumeLayout(False)
        Me.pnlButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
