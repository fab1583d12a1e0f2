Namespace GUI.Setting.Authentication.UserControl
Partial Class UCtlLimitItem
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

    Friend WithEvents chkSetting_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblCounterValue As System.Windows.Forms.Label
    Friend WithEvents lblLimitValue As System.Windows.Forms.Label
    Friend WithEvents txtLimit As System.Windows.Forms.TextBox
    Friend WithEvents lblMaxValue As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows Form デザイナで必要です。
    'Windows Form デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkSetting_Acs = New System.Windows.Forms.CheckBox
        Me.lblName = New System.Windows.Forms.Label
        Me.lblCounterValue = New System.Windows.Forms.Label
        Me.lblLimitValue = New System.Windows.Forms.Label
        Me.txtLimit = New System.Windows.Forms.TextBox
        Me.lblMaxValue = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'chkSetting_Acs
        '
        Me.chkSetting_Acs.Location = New System.Drawing.Point(78, 2)
        Me.chkSetting_Acs.Name = "chkSetting_Acs"
        Me.chkSetting_Acs.Size = New System.Drawing.Size(72, 20)
        Me.chkSetting_Acs.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(0, 4)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(76, 18)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Total"
        '
        'lblCounterValue
        '
        Me.lblCounterValue.Location = New System.Drawing.Point(152, 4)
        Me.lblCounterValue.Name = "lblCounterValue"
        Me.lblCounterValue.Size = New System.Drawing.Size(60, 18)
        Me.lblCounterValue.TabIndex = 2
        Me.lblCounterValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLimitValue
        '
        Me.lblLimitValue.Location = New System.Drawing.Point(214, 4)
        Me.lblLimitValue.Name = "lblLimitValue"
        Me.lblLimitValue.Size = New System.Drawing.Size(70, 18)
        Me.lblLimitValue.TabIndex = 3
        Me.lblLimitValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtLimit
        '
        Me.txtLimit.Location = New System.Drawing.Point(288, 1)
        Me.txtLimit.Name = "txtLimit"
        Me.txtLimit.Size = New System.Drawing.Size(64, 20)
        Me.txtLimit.TabIndex = 4
        '
        'lblMaxValue
        '
        Me.lblMaxValue.Location = New System.Drawing.Point(356, 4)
        Me.lblMaxValue.Name = "lblMaxValue"
        Me.lblMaxValue.Size = New System.Drawing.Size(90, 18)
        Me.lblMaxValue.TabIndex = 5
        '
        'UCtlLimitItem
        '
        Me.Controls.Add(Me.chkSetting_Acs)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblCounterValue)
        Me.Controls.Add(Me.lblLimitValue)
        Me.Controls.Add(Me.txtLimit)
        Me.Controls.Add(Me.lblMaxValue)
        Me.Name = "UCtlLimitItem"
        Me.Size = New System.Drawing.Size(446, 24)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
