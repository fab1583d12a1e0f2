Namespace GUI.Main.AuthRestore
Partial Class AuthRestoreStartPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents grpUserAuthData As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDoRestoreAuthData As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNotRestoreAuthData As System.Windows.Forms.RadioButton
    Friend WithEvents grpCounter As System.Windows.Forms.GroupBox
    Friend WithEvents rdoBackup As System.Windows.Forms.RadioButton
    Friend WithEvents rdoZero As System.Windows.Forms.RadioButton
    Friend WithEvents grpReferGroup As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDoRestore As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNotRestore As System.Windows.Forms.RadioButton
    Friend WithEvents grpAuthDevice As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDoRestoreAuthDevice As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNotRestoreAuthDevice As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    'メモ: 以下のプロシージャは Windows Form デザイナで必要です。
    'Windows Form デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblDescription = New System.Windows.Forms.Label
        Me.grpUserAuthData = New System.Windows.Forms.GroupBox
        Me.rdoDoRestoreAuthData = New System.Windows.Forms.RadioButton
        Me.rdoNotRestoreAuthData = New System.Windows.Forms.RadioButton
        Me.grpCounter = New System.Windows.Forms.GroupBox
        Me.rdoBackup = New System.Windows.Forms.RadioButton
        Me.rdoZero = New System.Windows.Forms.RadioButton
        Me.grpReferGroup = New System.Windows.Forms.GroupBox
        Me.rdoDoRestore = New System.Windows.Forms.RadioButton
        Me.rdoNotRestore = New System.Windows.Forms.RadioButton
        Me.grpAuthDevice = New System.Windows.Forms.GroupBox
        Me.rdoDoRestoreAuthDevice = New System.Windows.Forms.RadioButton
        Me.rdoNotRestoreAuthDevice = New System.Windows.Forms.RadioButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpUserAuthData.SuspendLayout()
        Me.grpCounter.SuspendLayout()
        Me.grpReferGroup.SuspendLayout()
        Me.grpAuthDevice.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDescription
        '
        Me.lblDescription.Location = New System.Drawing.Point(14, 10)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(566, 74)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "リストアする項目を選択してください。"
        '
        'grpUserAuthData
        '
        Me.grpUserAuthData.Controls.Add(Me.rdoDoRestoreAuthData)
        Me.grpUserAuthData.Controls.Add(Me.rdoNotRestoreAuthData)
        Me.grpUserAuthData.Location = New System.Drawing.Point(14, 90)
        Me.grpUserAuthData.Name = "grpUserAuthData"
        Me.grpUserAuthData.Size = New System.Drawing.Size(280, 100)
        Me.grpUserAuthData.TabIndex = 1
        Me.grpUserAuthData.TabStop = False
        Me.grpUserAuthData.Text = "ユーザー認証データ"
        '
        'rdoDoRestoreAuthData
        '
        Me.rdoDoRestoreAuthData.Location = New System.Drawing.Point(15, 25)
        Me.rdoDoRestoreAuthData.Name = "rdoDoRestoreAuthData"
        Me.rdoDoRestoreAuthData.Size = New System.Drawing.Size(250, 24)
        Me.rdoDoRestoreAuthData.TabIndex = 0
        Me.rdoDoRestoreAuthData.Text = "復元する"
        '
        'rdoNotRestoreAuthData
        '
        Me.rdoNotRestoreAuthData.Location = New System.Drawing.Point(15, 55)
        Me.rdoNotRestoreAuthData.Name = "rdoNotRestoreAuthData"
        Me.rdoNotRestoreAuthData.Size = New System.Drawing.Size(250, 24)
        Me.rdoNotRestoreAuthData.TabIndex = 1
        Me.rdoNotRestoreAuthData.Text = "復元しない"
        '
        'grpCounter
        '
        Me.grpCounter.Controls.Add(Me.rdoBackup)
        Me.grpCounter.Controls.Add(Me.rdoZero)
        Me.grpCounter.Location = New System.Drawing.Point(300, 90)
        Me.grpCounter.Name = "grpCounter"
        Me.grpCounter.Size = New System.Drawing.Size(280, 100)
        Me.grpCounter.TabIndex = 2
        Me.grpCounter.TabStop = False
        Me.grpCounter.Text = "カウンター"
        '
        'rdoBackup
        '
        Me.rdoBackup.Location = New System.Drawing.Point(15, 25)
        Me.rdoBackup.Name = "rdoBackup"
        Me.rdoBackup.Size = New System.Drawing.Size(250, 24)
        Me.rdoBackup.TabIndex = 0
        Me.rdoBackup.Text = "バックアップの値"
        '
        'rdoZero
        '
        Me.rdoZero.Location = New System.Drawing.Point(15, 55)
        Me.rdoZero.Name = "rdoZero"
        Me.rdoZero.Size = New System.Drawing.Size(250, 24)
        Me.rdoZero.TabIndex = 1
        Me.rdoZero.Text = "ゼロ"
        '
        'grpReferGroup
        '
        Me.grpReferGroup.Controls.Add(Me.rdoDoRestore)
        Me.grpReferGroup.Controls.Add(Me.rdoNotRestore)
        Me.grpReferGroup.Location = New System.Drawing.Point(14, 200)
        Me.grpReferGroup.Name = "grpReferGroup"
        Me.grpReferGroup.Size = New System.Drawing.Size(280, 100)
        Me.grpReferGroup.TabIndex = 3
        Me.grpReferGroup.TabStop = False
        Me.grpReferGroup.Text = "参照グループ"
        '
        'rdoDoRestore
        '
        Me.rdoDoRestore.Location = New System.Drawing.Point(15, 25)
        Me.rdoDoRestore.Name = "rdoDoRestore"
        Me.rdoDoRestore.Size = New System.Drawing.Size(250, 24)
        Me.rdoDoRestore.TabIndex = 0
        Me.rdoDoRestore.Text = "復元する"
        '
        'rdoNotRestore
        '
        Me.rdoNotRestore.Location = New System.Drawing.Point(15, 55)
        Me.rdoNotRestore.Name = "rdoNotRestore"
        Me.rdoNotRestore.Size = New System.Drawing.Size(250, 24)
        Me.rdoNotRestore.TabIndex = 1
        Me.rdoNotRestore.Text = "復元しない"
        '
        'grpAuthDevice
        '
        Me.grpAuthDevice.Controls.Add(Me.rdoDoRestoreAuthDevice)
        Me.grpAuthDevice.Controls.Add(Me.rdoNotRestoreAuthDevice)
        Me.grpAuthDevice.Location = New System.Drawing.Point(300, 200)
        Me.grpAuthDevice.Name = "grpAuthDevice"
        Me.grpAuthDevice.Size = New System.Drawing.Size(280, 100)
        Me.grpAuthDevice.TabIndex = 4
        Me.grpAuthDevice.TabStop = False
        Me.grpAuthDevice.Text = "認証デバイス"
        '
        'rdoDoRestoreAuthDevice
        '
        Me.rdoDoRestoreAuthDevice.Location = New System.Drawing.Point(15, 25)
        Me.rdoDoRestoreAuthDevice.Name = "rdoDoRestoreAuthDevice"
        Me.rdoDoRestoreAuthDevice.Size = New System.Drawing.Size(250, 24)
        Me.rdoDoRestoreAuthDevice.TabIndex = 0
        Me.rdoDoRestoreAuthDevice.Text = "復元する"
        '
        'rdoNotRestoreAuthDevice
        '
        Me.rdoNotRestoreAuthDevice.Location = New System.Drawing.Point(15, 55)
        Me.rdoNotRestoreAuthDevice.Name = "rdoNotRestoreAuthDevice"
        Me.rdoNotRestoreAuthDevice.Size = New System.Drawing.Size(250, 24)
        Me.rdoNotRestoreAuthDevice.TabIndex = 1
        Me.rdoNotRestoreAuthDevice.Text = "復元しない"
        '
        'AuthRestoreStartPanel
        '
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.grpUserAuthData)
        Me.Controls.Add(Me.grpCounter)
        Me.Controls.Add(Me.grpReferGroup)
        Me.Controls.Add(Me.grpAuthDevice)
        Me.Name = "AuthRestoreStartPanel"
        Me.Size = New System.Drawing.Size(594, 319)
        Me.grpUserAuthData.ResumeLayout(False)
        Me.grpCounter.ResumeLayout(False)
        Me.grpReferGroup.ResumeLayout(False)
        Me.grpAuthDevice.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
