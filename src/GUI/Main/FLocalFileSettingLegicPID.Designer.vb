Namespace GUI.Main
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLocalFileSettingLegicPID
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblIdStamp As System.Windows.Forms.Label
    Friend WithEvents txtIdStamp As System.Windows.Forms.TextBox
    Friend WithEvents lblPidLength As System.Windows.Forms.Label
    Friend WithEvents txtPidLength As System.Windows.Forms.TextBox
    Friend WithEvents lblPidLength_Asc As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblIdStamp = New System.Windows.Forms.Label
        Me.txtIdStamp = New System.Windows.Forms.TextBox
        Me.lblPidLength = New System.Windows.Forms.Label
        Me.txtPidLength = New System.Windows.Forms.TextBox
        Me.lblPidLength_Asc = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblIdStamp
        '
        Me.lblIdStamp.Location = New System.Drawing.Point(12, 15)
        Me.lblIdStamp.Name = "lblIdStamp"
        Me.lblIdStamp.Size = New System.Drawing.Size(150, 20)
        Me.lblIdStamp.TabIndex = 0
        Me.lblIdStamp.Text = "Id Stamp"
        '
        'txtIdStamp
        '
        Me.txtIdStamp.Location = New System.Drawing.Point(168, 12)
        Me.txtIdStamp.Name = "txtIdStamp"
        Me.txtIdStamp.Size = New System.Drawing.Size(204, 20)
        Me.txtIdStamp.TabIndex = 1
        '
        'lblPidLength
        '
        Me.lblPidLength.Location = New System.Drawing.Point(12, 43)
        Me.lblPidLength.Name = "lblPidLength"
        Me.lblPidLength.Size = New System.Drawing.Size(150, 20)
        Me.lblPidLength.TabIndex = 2
        Me.lblPidLength.Text = "Pid Length"
        '
        'txtPidLength
        '
        Me.txtPidLength.Location = New System.Drawing.Point(168, 40)
        Me.txtPidLength.Name = "txtPidLength"
        Me.txtPidLength.Size = New System.Drawing.Size(60, 20)
        Me.txtPidLength.TabIndex = 3
        '
        'lblPidLength_Asc
        '
        Me.lblPidLength_Asc.Location = New System.Drawing.Point(234, 43)
        Me.lblPidLength_Asc.Name = "lblPidLength_Asc"
        Me.lblPidLength_Asc.Size = New System.Drawing.Size(138, 20)
        Me.lblPidLength_Asc.TabIndex = 4
        Me.lblPidLength_Asc.Text = "(1-16)"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(272, 78)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 25)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        '
        'FLocalFileSettingLegicPID
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(384, 115)
        Me.Controls.Add(Me.lblIdStamp)
        Me.Controls.Add(Me.txtIdStamp)
        Me.Controls.Add(Me.lblPidLength)
        Me.Controls.Add(Me.txtPidLength)
        Me.Controls.Add(Me.lblPidLength_Asc)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FLocalFileSettingLegicPID"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LegicPID"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
