Namespace GUI.Setting.Authentication.UserControl
Partial Class UCtlLimit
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
    Friend WithEvents lblCounterValue As System.Windows.Forms.Label
    Friend WithEvents lblCurrentMaxValue As System.Windows.Forms.Label
    Friend WithEvents lblMaxValue As System.Windows.Forms.Label
    Friend WithEvents ctlTotal As UCtlLimitItem
    Friend WithEvents ctlColor As UCtlLimitItem
    Friend WithEvents ctlBw As UCtlLimitItem
    Friend WithEvents chkClearCounter_Acs As System.Windows.Forms.CheckBox

    'メモ: 以下のプロシージャは Windows Form デザイナで必要です。
    'Windows Form デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkEdit_Acs = New System.Windows.Forms.CheckBox
        Me.lblCounterValue = New System.Windows.Forms.Label
        Me.lblCurrentMaxValue = New System.Windows.Forms.Label
        Me.lblMaxValue = New System.Windows.Forms.Label
        Me.ctlTotal = New UCtlLimitItem
        Me.ctlColor = New UCtlLimitItem
        Me.ctlBw = New UCtlLimitItem
        Me.chkClearCounter_Acs = New System.Windows.Forms.CheckBox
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
        'lblCounterValue
        '
        Me.lblCounterValue.Location = New System.Drawing.Point(152, 24)
        Me.lblCounterValue.Name = "lblCounterValue"
        Me.lblCounterValue.Size = New System.Drawing.Size(60, 18)
        Me.lblCounterValue.TabIndex = 1
        Me.lblCounterValue.Text = "Counter"
        '
        'lblCurrentMaxValue
        '
        Me.lblCurrentMaxValue.Location = New System.Drawing.Point(214, 24)
        Me.lblCurrentMaxValue.Name = "lblCurrentMaxValue"
        Me.lblCurrentMaxValue.Size = New System.Drawing.Size(70, 18)
        Me.lblCurrentMaxValue.TabIndex = 2
        Me.lblCurrentMaxValue.Text = "Current limit"
        '
        'lblMaxValue
        '
        Me.lblMaxValue.Location = New System.Drawing.Point(288, 24)
        Me.lblMaxValue.Name = "lblMaxValue"
        Me.lblMaxValue.Size = New System.Drawing.Size(150, 18)
        Me.lblMaxValue.TabIndex = 3
        Me.lblMaxValue.Text = "Limit"
        '
        'ctlTotal
        '
        Me.ctlTotal.Location = New System.Drawing.Point(0, 46)
        Me.ctlTotal.Name = "ctlTotal"
        Me.ctlTotal.Size = New System.Drawing.Size(446, 24)
        Me.ctlTotal.TabIndex = 4
        '
        'ctlColor
        '
        Me.ctlColor.Location = New System.Drawing.Point(0, 72)
        Me.ctlColor.Name = "ctlColor"
        Me.ctlColor.Size = New System.Drawing.Size(446, 24)
        Me.ctlColor.TabIndex = 5
        '
        'ctlBw
        '
        Me.ctlBw.Location = New System.Drawing.Point(0, 98)
        Me.ctlBw.Name = "ctlBw"
        Me.ctlBw.Size = New System.Drawing.Size(446, 24)
        Me.ctlBw.TabIndex = 6
        '
        'chkClearCounter_Acs
        '
        Me.chkClearCounter_Acs.Location = New System.Drawing.Point(0, 128)
        Me.chkClearCounter_Acs.Name = "chkClearCounter_Acs"
        Me.chkClearCounter_Acs.Size = New System.Drawing.Size(300, 20)
        Me.chkClearCounter_Acs.TabIndex = 7
        Me.chkClearCounter_Acs.Text = "Clear the counters"
        '
        'UCtlLimit
        '
        Me.Controls.Add(Me.chkEdit_Acs)
        Me.Controls.Add(Me.lblCounterValue)
        Me.Controls.Add(Me.lblCurrentMaxValue)
        Me.Controls.Add(Me.lblMaxValue)
        Me.Controls.Add(Me.ctlTotal)
        Me.Controls.Add(Me.ctlColor)
        Me.Controls.Add(Me.ctlBw)
        Me.Controls.Add(Me.chkClearCounter_Acs)
        Me.Name = "UCtlLimit"
        Me.Size = New System.Drawing.Size(446, 152)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
