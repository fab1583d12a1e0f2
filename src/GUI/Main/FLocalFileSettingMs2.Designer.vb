Namespace GUI.Main
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLocalFileSettingMs2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpAuth As System.Windows.Forms.GroupBox
    Friend WithEvents lblDeviceAuthMethod_Acs As System.Windows.Forms.Label
    Friend WithEvents cmbDeviceAuthMethod As System.Windows.Forms.ComboBox
    Friend WithEvents lblSecurityLevel_Acs As System.Windows.Forms.Label
    Friend WithEvents cmbSecurityLevel As System.Windows.Forms.ComboBox
    Friend WithEvents grpAddress As System.Windows.Forms.GroupBox
    Friend WithEvents lblUseSip As System.Windows.Forms.Label
    Friend WithEvents rdoSelectSIPFax_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSelectIPAddr_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSelectNothing_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.grpAuth = New System.Windows.Forms.GroupBox
        Me.lblDeviceAuthMethod_Acs = New System.Windows.Forms.Label
        Me.cmbDeviceAuthMethod = New System.Windows.Forms.ComboBox
        Me.lblSecurityLevel_Acs = New System.Windows.Forms.Label
        Me.cmbSecurityLevel = New System.Windows.Forms.ComboBox
        Me.grpAddress = New System.Windows.Forms.GroupBox
        Me.lblUseSip = New System.Windows.Forms.Label
        Me.rdoSelectSIPFax_Acs = New System.Windows.Forms.RadioButton
        Me.rdoSelectIPAddr_Acs = New System.Windows.Forms.RadioButton
        Me.rdoSelectNothing_Acs = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpAuth.SuspendLayout()
        Me.grpAddress.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpAuth
        '
        Me.grpAuth.Controls.Add(Me.lblDeviceAuthMethod_Acs)
        Me.grpAuth.Controls.Add(Me.cmbDeviceAuthMethod)
        Me.grpAuth.Controls.Add(Me.lblSecurityLevel_Acs)
        Me.grpAuth.Controls.Add(Me.cmbSecurityLevel)
        Me.grpAuth.Location = New System.Drawing.Point(12, 12)
        Me.grpAuth.Name = "grpAuth"
        Me.grpAuth.Size = New System.Drawing.Size(360, 80)
        Me.grpAuth.TabIndex = 0
        Me.grpAuth.TabStop = False
        Me.grpAuth.Text = "Auth"
        '
        'lblDeviceAuthMethod_Acs
        '
        Me.lblDeviceAuthMethod_Acs.Location = New System.Drawing.Point(10, 22)
        Me.lblDeviceAuthMethod_Acs.Name = "lblDeviceAuthMethod_Acs"
        Me.lblDeviceAuthMethod_Acs.Size = New System.Drawing.Size(150, 20)
        Me.lblDeviceAuthMethod_Acs.TabIndex = 0
        Me.lblDeviceAuthMethod_Acs.Text = "Device Auth Method"
        '
        'cmbDeviceAuthMethod
        '
        Me.cmbDeviceAuthMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeviceAuthMethod.Location = New System.Drawing.Point(166, 19)
        Me.cmbDeviceAuthMethod.Name = "cmbDeviceAuthMethod"
        Me.cmbDeviceAuthMethod.Size = New System.Drawing.Size(184, 20)
        Me.cmbDeviceAuthMethod.TabIndex = 1
        '
        'lblSecurityLevel_Acs
        '
        Me.lblSecurityLevel_Acs.Location = New System.Drawing.Point(10, 50)
        Me.lblSecurityLevel_Acs.Name = "lblSecurityLevel_Acs"
        Me.lblSecurityLevel_Acs.Size = New System.Drawing.Size(150, 20)
        Me.lblSecurityLevel_Acs.TabIndex = 2
        Me.lblSecurityLevel_Acs.Text = "Security Level"
        '
        'cmbSecurityLevel
        '
        Me.cmbSecurityLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSecurityLevel.Location = New System.Drawing.Point(166, 47)
        Me.cmbSecurityLevel.Name = "cmbSecurityLevel"
        Me.cmbSecurityLevel.Size = New System.Drawing.Size(184, 20)
        Me.cmbSecurityLevel.TabIndex = 3
        '
        'grpAddress
        '
        Me.grpAddress.Controls.Add(Me.lblUseSip)
        Me.grpAddress.Controls.Add(Me.rdoSelectSIPFax_Acs)
        Me.grpAddress.Controls.Add(Me.rdoSelectIPAddr_Acs)
        Me.grpAddress.Controls.Add(Me.rdoSelectNothing_Acs)
        Me.grpAddress.Location = New System.Drawing.Point(12, 100)
        Me.grpAddress.Name = "grpAddress"
        Me.grpAddress.Size = New System.Drawing.Size(360, 110)
        Me.grpAddress.TabIndex = 1
        Me.grpAddress.TabStop = False
        Me.grpAddress.Text = "Address"
        '
        'lblUseSip
        '
        Me.lblUseSip.Location = New System.Drawing.Point(10, 20)
        Me.lblUseSip.Name = "lblUseSip"
        Me.lblUseSip.Size = New System.Drawing.Size(340, 18)
        Me.lblUseSip.TabIndex = 0
        Me.lblUseSip.Text = "Use Sip"
        '
        'rdoSelectSIPFax_Acs
        '
        Me.rdoSelectSIPFax_Acs.Location = New System.Drawing.Point(16, 40)
        Me.rdoSelectSIPFax_Acs.Name = "rdoSelectSIPFax_Acs"
        Me.rdoSelectSIPFax_Acs.Size = New System.Drawing.Size(330, 20)
        Me.rdoSelectSIPFax_Acs.TabIndex = 1
        Me.rdoSelectSIPFax_Acs.Text = "SIP Fax"
        '
        'rdoSelectIPAddr_Acs
        '
        Me.rdoSelectIPAddr_Acs.Location = New System.Drawing.Point(16, 62)
        Me.rdoSelectIPAddr_Acs.Name = "rdoSelectIPAddr_Acs"
        Me.rdoSelectIPAddr_Acs.Size = New System.Drawing.Size(330, 20)
        Me.rdoSelectIPAddr_Acs.TabIndex = 2
        Me.rdoSelectIPAddr_Acs.Text = "IP Address Fax"
        '
        'rdoSelectNothing_Acs
        '
        Me.rdoSelectNothing_Acs.Checked = True
        Me.rdoSelectNothing_Acs.Location = New System.Drawing.Point(16, 84)
        Me.rdoSelectNothing_Acs.Name = "rdoSelectNothing_Acs"
        Me.rdoSelectNothing_Acs.Size = New System.Drawing.Size(330, 20)
        Me.rdoSelectNothing_Acs.TabIndex = 3
        Me.rdoSelectNothing_Acs.TabStop = True
        Me.rdoSelectNothing_Acs.Text = "Nothing"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(272, 220)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 25)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'FLocalFileSettingMs2
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(384, 257)
        Me.Controls.Add(Me.grpAuth)
        Me.Controls.Add(Me.grpAddress)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FLocalFileSettingMs2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Local File Setting"
        Me.grpAuth.ResumeLayout(False)
        Me.grpAddress.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
