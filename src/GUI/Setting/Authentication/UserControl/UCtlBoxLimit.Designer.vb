Namespace GUI.Setting.Authentication.UserControl
Partial Class UCtlBoxLimit
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkEdit_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents lblCurrentValue As System.Windows.Forms.Label
    Friend WithEvents lblMaxValue As System.Windows.Forms.Label
    Friend WithEvents ctlBox As UCtlLimitItem

    'メモ: 以下のプロシージャは Windows Form デザイナで必要です。
    'Windows Form デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkEdit_Acs = New System.Windows.Forms.CheckBox
        Me.lblCurrentValue = New System.Windows.Forms.Label
        Me.lblMaxValue = New System.Windows.Forms.Label
        Me.ctlBox = New UCtlLimitItem
        Me.SuspendLayout()
        '
        'chkEdit_Acs
        '
        Me.chkEdit_Acs.Location = New System.Drawing.Point(0, 0)
        Me.chkEdit_Acs.Name = "chkEdit_Acs"
        Me.chkEdit_Acs.Size = New System.Drawing.Size(240, 20)
        Me.chkEdit_Acs.TabIndex = 0
        Me.chkEdit_Acs.Text = "Change"
        Me.chkEdit_Acs.Visible = False
        '
        'lblCurrentValue
        '
        Me.lblCurrentValue.Location = New System.Drawing.Point(152, 24)
        Me.lblCurrentValue.Name = "lblCurrentValue"
        Me.lblCurrentValue.Size = New System.Drawing.Size(60, 18)
        Me.lblCurrentValue.TabIndex = 1
        Me.lblCurrentValue.Text = "Boxes"
        '
        'lblMaxValue
        '
        Me.lblMaxValue.Location = New System.Drawing.Point(288, 24)
        Me.lblMaxValue.Name = "lblMaxValue"
        Me.lblMaxValue.Size = New System.Drawing.Size(150, 18)
        Me.lblMaxValue.TabIndex = 2
        Me.lblMaxValue.Text = "Limit"
        '
        'ctlBox
        '
        Me.ctlBox.Location = New System.Drawing.Point(0, 46)
        Me.ctlBox.Name = "ctlBox"
        Me.ctlBox.Size = New System.Drawing.Size(446, 24)
        Me.ctlBox.TabIndex = 3
        '
        'UCtlBoxLimit
        '
        Me.Controls.Add(Me.chkEdit_Acs)
        Me.Controls.Add(Me.lblCurrentValue)
        Me.Controls.Add(Me.lblMaxValue)
        Me.Controls.Add(Me.ctlBox)
        Me.Name = "UCtlBoxLimit"
        Me.Size = New System.Drawing.Size(446, 72)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
