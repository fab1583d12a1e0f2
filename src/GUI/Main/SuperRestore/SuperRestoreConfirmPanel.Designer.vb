Namespace GUI.Main.SuperRestore
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SuperRestoreConfirmPanel
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblGroupLabel As System.Windows.Forms.Label
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents lblRegistnameLabel As System.Windows.Forms.Label
    Friend WithEvents lblRegistname As System.Windows.Forms.Label
    Friend WithEvents lblMfpAddressLabel As System.Windows.Forms.Label
    Friend WithEvents lblMfpAddress As System.Windows.Forms.Label
    Friend WithEvents lblFunctionNameLabel As System.Windows.Forms.Label
    Friend WithEvents lblFunctionName As System.Windows.Forms.Label
    Friend WithEvents lblBackupDateLabel As System.Windows.Forms.Label
    Friend WithEvents lblBackupDate As System.Windows.Forms.Label
    Friend WithEvents grpSelectProcess As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDoSuperRestore_Acs As System.Windows.Forms.RadioButton
    Friend WithEvents rdoWontSuperRestore_Acs As System.Windows.Forms.RadioButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblGroupLabel = New System.Windows.Forms.Label
        Me.lblGroup = New System.Windows.Forms.Label
        Me.lblRegistnameLabel = New System.Windows.Forms.Label
        Me.lblRegistname = New System.Windows.Forms.Label
        Me.lblMfpAddressLabel = New System.Windows.Forms.Label
        Me.lblMfpAddress = New System.Windows.Forms.Label
        Me.lblFunctionNameLabel = New System.Windows.Forms.Label
        Me.lblFunctionName = New System.Windows.Forms.Label
        Me.lblBackupDateLabel = New System.Windows.Forms.Label
        Me.lblBackupDate = New System.Windows.Forms.Label
        Me.grpSelectProcess = New System.Windows.Forms.GroupBox
        Me.rdoDoSuperRestore_Acs = New System.Windows.Forms.RadioButton
        Me.rdoWontSuperRestore_Acs = New System.Windows.Forms.RadioButton
        Me.grpSelectProcess.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblGroupLabel
        '
        Me.lblGroupLabel.Location = New System.Drawing.Point(12, 8)
        Me.lblGroupLabel.Name = "lblGroupLabel"
        Me.lblGroupLabel.Size = New System.Drawing.Size(150, 20)
        Me.lblGroupLabel.TabIndex = 0
        Me.lblGroupLabel.Text = "Group"
        '
        'lblGroup
        '
        Me.lblGroup.Location = New System.Drawing.Point(168, 8)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(284, 20)
        Me.lblGroup.TabIndex = 1
        Me.lblGroup.Text = ""
        '
        'lblRegistnameLabel
        '
        Me.lblRegistnameLabel.Location = New System.Drawing.Point(12, 32)
        Me.lblRegistnameLabel.Name = "lblRegistnameLabel"
        Me.lblRegistnameLabel.Size = New System.Drawing.Size(150, 20)
        Me.lblRegistnameLabel.TabIndex = 2
        Me.lblRegistnameLabel.Text = "Registname"
        '
        'lblRegistname
        '
        Me.lblRegistname.Location = New System.Drawing.Point(168, 32)
        Me.lblRegistname.Name = "lblRegistname"
        Me.lblRegistname.Size = New System.Drawing.Size(284, 20)
        Me.lblRegistname.TabIndex = 3
        Me.lblRegistname.Text = ""
        '
        'lblMfpAddressLabel
        '
        Me.lblMfpAddressLabel.Location = New System.Drawing.Point(12, 56)
        Me.lblMfpAddressLabel.Name = "lblMfpAddressLabel"
        Me.lblMfpAddressLabel.Size = New System.Drawing.Size(150, 20)
        Me.lblMfpAddressLabel.TabIndex = 4
        Me.lblMfpAddressLabel.Text = "MfpAddress"
        '
        'lblMfpAddress
        '
        Me.lblMfpAddress.Location = New System.Drawing.Point(168, 56)
        Me.lblMfpAddress.Name = "lblMfpAddress"
        Me.lblMfpAddress.Size = New System.Drawing.Size(284, 20)
        Me.lblMfpAddress.TabIndex = 5
        Me.lblMfpAddress.Text = ""
        '
        'lblFunctionNameLabel
        '
        Me.lblFunctionNameLabel.Location = New System.Drawing.Point(12, 80)
        Me.lblFunctionNameLabel.Name = "lblFunctionNameLabel"
        Me.lblFunctionNameLabel.Size = New System.Drawing.Size(150, 20)
        Me.lblFunctionNameLabel.TabIndex = 6
        Me.lblFunctionNameLabel.Text = "FunctionName"
        '
        'lblFunctionName
        '
        Me.lblFunctionName.Location = New System.Drawing.Point(168, 80)
        Me.lblFunctionName.Name = "lblFunctionName"
        Me.lblFunctionName.Size = New System.Drawing.Size(284, 20)
        Me.lblFunctionName.TabIndex = 7
        Me.lblFunctionName.Text = ""
        '
        'lblBackupDateLabel
        '
        Me.lblBackupDateLabel.Location = New System.Drawing.Point(12, 104)
        Me.lblBackupDateLabel.Name = "lblBackupDateLabel"
        Me.lblBackupDateLabel.Size = New System.Drawing.Size(150, 20)
        Me.lblBackupDateLabel.TabIndex = 8
        Me.lblBackupDateLabel.Text = "BackupDate"
        '
        'lblBackupDate
        '
        Me.lblBackupDate.Location = New System.Drawing.Point(168, 104)
        Me.lblBackupDate.Name = "lblBackupDate"
        Me.lblBackupDate.Size = New System.Drawing.Size(284, 20)
        Me.lblBackupDate.TabIndex = 9
        Me.lblBackupDate.Text = ""
        '
        'grpSelectProcess
        '
        Me.grpSelectProcess.Controls.Add(Me.rdoDoSuperRestore_Acs)
        Me.grpSelectProcess.Controls.Add(Me.rdoWontSuperRestore_Acs)
        Me.grpSelectProcess.Location = New System.Drawing.Point(12, 136)
        Me.grpSelectProcess.Name = "grpSelectProcess"
        Me.grpSelectProcess.Size = New System.Drawing.Size(440, 80)
        Me.grpSelectProcess.TabIndex = 10
        Me.grpSelectProcess.TabStop = False
        Me.grpSelectProcess.Text = "Select Process"
        '
        'rdoDoSuperRestore_Acs
        '
        Me.rdoDoSuperRestore_Acs.Checked = True
        Me.rdoDoSuperRestore_Acs.Location = New System.Drawing.Point(16, 22)
        Me.rdoDoSuperRestore_Acs.Name = "rdoDoSuperRestore_Acs"
        Me.rdoDoSuperRestore_Acs.Size = New System.Drawing.Size(410, 20)
        Me.rdoDoSuperRestore_Acs.TabIndex = 0
        Me.rdoDoSuperRestore_Acs.TabStop = True
        Me.rdoDoSuperRestore_Acs.Text = "Do Super Restore"
        '
        'rdoWontSuperRestore_Acs
        '
        Me.rdoWontSuperRestore_Acs.Location = New System.Drawing.Point(16, 48)
        Me.rdoWontSuperRestore_Acs.Name = "rdoWontSuperRestore_Acs"
        Me.rdoWontSuperRestore_Acs.Size = New System.Drawing.Size(410, 20)
        Me.rdoWontSuperRestore_Acs.TabIndex = 1
        Me.rdoWontSuperRestore_Acs.Text = "Wont Super Restore"
        '
        'SuperRestoreConfirmPanel
        '
        Me.Controls.Add(Me.lblGroupLabel)
        Me.Controls.Add(Me.lblGroup)
        Me.Controls.Add(Me.lblRegistnameLabel)
        Me.Controls.Add(Me.lblRegistname)
        Me.Controls.Add(Me.lblMfpAddressLabel)
        Me.Controls.Add(Me.lblMfpAddress)
        Me.Controls.Add(Me.lblFunctionNameLabel)
        Me.Controls.Add(Me.lblFunctionName)
        Me.Controls.Add(Me.lblBackupDateLabel)
        Me.Controls.Add(Me.lblBackupDate)
        Me.Controls.Add(Me.grpSelectProcess)
        Me.Name = "SuperRestoreConfirmPanel"
        Me.Size = New System.Drawing.Size(464, 230)
        Me.grpSelectProcess.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
