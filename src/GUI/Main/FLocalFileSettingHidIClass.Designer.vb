Namespace GUI.Main
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLocalFileSettingHidIClass
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblIdLength As System.Windows.Forms.Label
    Friend WithEvents txtIdLength As System.Windows.Forms.TextBox
    Friend WithEvents lblPidLength_Asc As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblIdLength = New System.Windows.Forms.Label
        Me.txtIdLength = New System.Windows.Forms.TextBox
        Me.lblPidLength_Asc = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblIdLength
        '
        Me.lblIdLength.Location = New System.Drawing.Point(12, 15)
        Me.lblIdLength.Name = "lblIdLength"
        Me.lblIdLength.Size = New System.Drawing.Size(150, 20)
        Me.lblIdLength.TabIndex = 0
        Me.lblIdLength.Text = "Id Length"
        '
        'txtIdLength
        '
        Me.txtIdLength.Location = New System.Drawing.Point(168, 12)
        Me.txtIdLength.Name = "txtIdLength"
        Me.txtIdLength.Size = New System.Drawing.Size(60, 20)
        Me.txtIdLength.TabIndex = 1
        '
        'lblPidLength_Asc
        '
        Me.lblPidLength_Asc.Location = New System.Drawing.Point(234, 15)
        Me.lblPidLength_Asc.Name = "lblPidLength_Asc"
        Me.lblPidLength_Asc.Size = New System.Drawing.Size(138, 20)
        Me.lblPidLength_Asc.TabIndex = 2
        Me.lblPidLength_Asc.Text = "(1-64)"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(272, 50)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 25)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        '
        'FLocalFileSettingHidIClass
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(384, 87)
        Me.Controls.Add(Me.lblIdLength)
        Me.Controls.Add(Me.txtIdLength)
        Me.Controls.Add(Me.lblPidLength_Asc)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FLocalFileSettingHidIClass"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HidIClass"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
