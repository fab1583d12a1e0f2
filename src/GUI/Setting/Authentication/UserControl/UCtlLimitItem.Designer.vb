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
        Me.chkSetting_Acs.Location = New System.Drawing.Point(0, 2)
        Me.chkSetting_Acs.Name = "chkSetting_Acs"
        Me.chkSetting_Acs.Size = New System.Drawing.Size(20, 20)
        Me.chkSetting_Acs.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(22, 4)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(100, 18)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "合計"
        '
        'lblCounterValue
        '
        Me.lblCounterValue.Location = New System.Drawing.Point(124, 4)
        Me.lblCounterValue.Name = "lblCounterValue"
        Me.lblCounterValue.Size = New System.Drawing.Size(70, 18)
        Me.lblCounterValue.TabIndex = 2
        Me.lblCounterValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLimitValue
        '
        Me.lblLimitValue.Location = New System.Drawing.Point(198, 4)
        Me.lblLimitValue.Name = "lblLimitValue"
        Me.lblLimitValue.Size = New System.Drawing.Size(70, 18)
        Me.lblLimitValue.TabIndex = 3
        Me.lblLimitValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtLimit
        '
        Me.txtLimit.Location = New System.Drawing.Point(274, 1)
        Me.txtLimit.Name = "txtLimit"
        Me.txtLimit.Size = New System.Drawing.Size(70, 20)
        Me.txtLimit.TabIndex = 4
        '
        'lblMaxValue
        '
        Me.lblMaxValue.Location = New System.Drawing.Point(348, 4)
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
        Me.Size = New System.Drawing.Size(440, 24)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
