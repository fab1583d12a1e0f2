Namespace GUI.Main
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLocalFileSettingMifarePID
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMifareKeyA As System.Windows.Forms.Label
    Friend WithEvents txtMifareKeyA As System.Windows.Forms.TextBox
    Friend WithEvents lblMifareKeyB As System.Windows.Forms.Label
    Friend WithEvents txtMifareKeyB As System.Windows.Forms.TextBox
    Friend WithEvents lblKeyNo As System.Windows.Forms.Label
    Friend WithEvents rdoKeyA As System.Windows.Forms.RadioButton
    Friend WithEvents rdoKeyB As System.Windows.Forms.RadioButton
    Friend WithEvents lblBlockNo As System.Windows.Forms.Label
    Friend WithEvents txtBlockNo As System.Windows.Forms.TextBox
    Friend WithEvents lblBlockNo_Asc As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblMifareKeyA = New System.Windows.Forms.Label
        Me.txtMifareKeyA = New System.Windows.Forms.TextBox
        Me.lblMifareKeyB = New System.Windows.Forms.Label
        Me.txtMifareKeyB = New System.Windows.Forms.TextBox
        Me.lblKeyNo = New System.Windows.Forms.Label
        Me.rdoKeyA = New System.Windows.Forms.RadioButton
        Me.rdoKeyB = New System.Windows.Forms.RadioButton
        Me.lblBlockNo = New System.Windows.Forms.Label
        Me.txtBlockNo = New System.Windows.Forms.TextBox
        Me.lblBlockNo_Asc = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblMifareKeyA
        '
        Me.lblMifareKeyA.Location = New System.Drawing.Point(12, 15)
        Me.lblMifareKeyA.Name = "lblMifareKeyA"
        Me.lblMifareKeyA.Size = New System.Drawing.Size(150, 20)
        Me.lblMifareKeyA.TabIndex = 0
        Me.lblMifareKeyA.Text = "Mifare Key A"
        '
        'txtMifareKeyA
        '
        Me.txtMifareKeyA.Location = New System.Drawing.Point(168, 12)
        Me.txtMifareKeyA.Name = "txtMifareKeyA"
        Me.txtMifareKeyA.Size = New System.Drawing.Size(204, 20)
        Me.txtMifareKeyA.TabIndex = 1
        '
        'lblMifareKeyB
        '
        Me.lblMifareKeyB.Location = New System.Drawing.Point(12, 43)
        Me.lblMifareKeyB.Name = "lblMifareKeyB"
        Me.lblMifareKeyB.Size = New System.Drawing.Size(150, 20)
        Me.lblMifareKeyB.TabIndex = 2
        Me.lblMifareKeyB.Text = "Mifare Key B"
        '
        'txtMifareKeyB
        '
        Me.txtMifareKeyB.Location = New System.Drawing.Point(168, 40)
        Me.txtMifareKeyB.Name = "txtMifareKeyB"
        Me.txtMifareKeyB.Size = New System.Drawing.Size(204, 20)
        Me.txtMifareKeyB.TabIndex = 3
        '
        'lblKeyNo
        '
        Me.lblKeyNo.Location = New System.Drawing.Point(12, 71)
        Me.lblKeyNo.Name = "lblKeyNo"
        Me.lblKeyNo.Size = New System.Drawing.Size(150, 20)
        Me.lblKeyNo.TabIndex = 4
        Me.lblKeyNo.Text = "Key No"
        '
        'rdoKeyA
        '
        Me.rdoKeyA.Location = New System.Drawing.Point(168, 69)
        Me.rdoKeyA.Name = "rdoKeyA"
        Me.rdoKeyA.Size = New System.Drawing.Size(100, 20)
        Me.rdoKeyA.TabIndex = 5
        Me.rdoKeyA.Text = "Key A"
        Me.rdoKeyA.Checked = True
        '
        'rdoKeyB
        '
        Me.rdoKeyB.Location = New System.Drawing.Point(272, 69)
        Me.rdoKeyB.Name = "rdoKeyB"
        Me.rdoKeyB.Size = New System.Drawing.Size(100, 20)
        Me.rdoKeyB.TabIndex = 6
        Me.rdoKeyB.Text = "Key B"
        '
        'lblBlockNo
        '
        Me.lblBlockNo.Location = New System.Drawing.Point(12, 99)
        Me.lblBlockNo.Name = "lblBlockNo"
        Me.lblBlockNo.Size = New System.Drawing.Size(150, 20)
        Me.lblBlockNo.TabIndex = 7
        Me.lblBlockNo.Text = "Block No"
        '
        'txtBlockNo
        '
        Me.txtBlockNo.Location = New System.Drawing.Point(168, 96)
        Me.txtBlockNo.Name = "txtBlockNo"
        Me.txtBlockNo.Size = New System.Drawing.Size(60, 20)
        Me.txtBlockNo.TabIndex = 8
        Me.txtBlockNo.Text = "0"
        '
        'lblBlockNo_Asc
        '
        Me.lblBlockNo_Asc.Location = New System.Drawing.Point(234, 99)
        Me.lblBlockNo_Asc.Name = "lblBlockNo_Asc"
        Me.lblBlockNo_Asc.Size = New System.Drawing.Size(138, 20)
        Me.lblBlockNo_Asc.TabIndex = 9
        Me.lblBlockNo_Asc.Text = "(0-255)"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(272, 133)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 25)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "OK"
        '
        'FLocalFileSettingMifarePID
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(384, 170)
        Me.Controls.Add(Me.lblMifareKeyA)
        Me.Controls.Add(Me.txtMifareKeyA)
        Me.Controls.Add(Me.lblMifareKeyB)
        Me.Controls.Add(Me.txtMifareKeyB)
        Me.Controls.Add(Me.lblKeyNo)
        Me.Controls.Add(Me.rdoKeyA)
        Me.Controls.Add(Me.rdoKeyB)
        Me.Controls.Add(Me.lblBlockNo)
        Me.Controls.Add(Me.txtBlockNo)
        Me.Controls.Add(Me.lblBlockNo_Asc)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FLocalFileSettingMifarePID"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MifarePID"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
