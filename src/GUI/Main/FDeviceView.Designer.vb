Namespace GUI.Main
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDeviceView
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLoadFromDevice As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWriteToDevice As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileLine1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImportFromFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImportFromLDAP As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImportFromDevice As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImportFromOldDeviceFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImportLine1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImportICCard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImportFromICCardFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImportFromICCardFileSerial As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImportFromHidICCardFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImportRtua As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImportLine2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileImportFromFileAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExportTrack As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExportUser As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExportAddress As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExportRtua As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExportAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileLine2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAuthRestore As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileLine3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditAdd As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditModify As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditRemove As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditLine1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditPaste As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditLine2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditSearch As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditSetDefault As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditLine3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuListColumnSetting As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditLine4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSettingLimit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSettingLimitTrack As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSettingLimitUser As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClearCounter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClearCounterTrack As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClearCounterUser As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAuthSetting As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAuthModeChange As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAuthCounterDivisionChange As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbbrSetting As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddressSettingClear As System.Windows.Forms.MenuItem
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents lblSelectFunction_Acs As System.Windows.Forms.Label
    Friend WithEvents tvwFunction As System.Windows.Forms.TreeView
    Friend WithEvents splLeft As System.Windows.Forms.Splitter
    Friend WithEvents pnlView As System.Windows.Forms.Panel
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents btnLoad_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnWrite_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnCancel_AcsD As System.Windows.Forms.Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuLoadFromDevice = New System.Windows.Forms.MenuItem
        Me.mnuWriteToDevice = New System.Windows.Forms.MenuItem
        Me.mnuFileLine1 = New System.Windows.Forms.MenuItem
        Me.mnuFileImport = New System.Windows.Forms.MenuItem
        Me.mnuFileImportFromFile = New System.Windows.Forms.MenuItem
        Me.mnuFileImportFromLDAP = New System.Windows.Forms.MenuItem
        Me.mnuFileImportFromDevice = New System.Windows.Forms.MenuItem
        Me.mnuFileImportFromOldDeviceFile = New System.Windows.Forms.MenuItem
        Me.mnuFileImportLine1 = New System.Windows.Forms.MenuItem
        Me.mnuFileImportICCard = New System.Windows.Forms.MenuItem
        Me.mnuFileImportFromICCardFile = New System.Windows.Forms.MenuItem
        Me.mnuFileImportFromICCardFileSerial = New System.Windows.Forms.MenuItem
        Me.mnuFileImportFromHidICCardFile = New System.Windows.Forms.MenuItem
        Me.mnuFileImportRtua = New System.Windows.Forms.MenuItem
        Me.mnuFileImportLine2 = New System.Windows.Forms.MenuItem
        Me.mnuFileImportFromFileAll = New System.Windows.Forms.MenuItem
        Me.mnuFileExport = New System.Windows.Forms.MenuItem
        Me.mnuFileExportTrack = New System.Windows.Forms.MenuItem
        Me.mnuFileExportUser = New System.Windows.Forms.MenuItem
        Me.mnuFileExportAddress = New System.Windows.Forms.MenuItem
        Me.mnuFileExportRtua = New System.Windows.Forms.MenuItem
        Me.mnuFileExportAll = New System.Windows.Forms.MenuItem
        Me.mnuFileLine2 = New System.Windows.Forms.MenuItem
        Me.mnuAuthRestore = New System.Windows.Forms.MenuItem
        Me.mnuFileLine3 = New System.Windows.Forms.MenuItem
        Me.mnuFileClose = New System.Windows.Forms.MenuItem
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuEditAdd = New System.Windows.Forms.MenuItem
        Me.mnuEditModify = New System.Windows.Forms.MenuItem
        Me.mnuEditRemove = New System.Windows.Forms.MenuItem
        Me.mnuEditLine1 = New System.Windows.Forms.MenuItem
        Me.mnuEditCopy = New System.Windows.Forms.MenuItem
        Me.mnuEditPaste = New System.Windows.Forms.MenuItem
        Me.mnuEditLine2 = New System.Windows.Forms.MenuItem
        Me.mnuEditSearch = New System.Windows.Forms.MenuItem
        Me.mnuEditSetDefault = New System.Windows.Forms.MenuItem
        Me.mnuEditLine3 = New System.Windows.Forms.MenuItem
        Me.mnuListColumnSetting = New System.Windows.Forms.MenuItem
        Me.mnuEditLine4 = New System.Windows.Forms.MenuItem
        Me.mnuSettingLimit = New System.Windows.Forms.MenuItem
        Me.mnuSettingLimitTrack = New System.Windows.Forms.MenuItem
        Me.mnuSettingLimitUser = New System.Windows.Forms.MenuItem
        Me.mnuClearCounter = New System.Windows.Forms.MenuItem
        Me.mnuClearCounterTrack = New System.Windows.Forms.MenuItem
        Me.mnuClearCounterUser = New System.Windows.Forms.MenuItem
        Me.mnuAuthSetting = New System.Windows.Forms.MenuItem
        Me.mnuAuthModeChange = New System.Windows.Forms.MenuItem
        Me.mnuAuthCounterDivisionChange = New System.Windows.Forms.MenuItem
        Me.mnuAbbrSetting = New System.Windows.Forms.MenuItem
        Me.mnuAddressSettingClear = New System.Windows.Forms.MenuItem
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.pnlLeft = New System.Windows.Forms.Panel
        Me.lblSelectFunction_Acs = New System.Windows.Forms.Label
        Me.tvwFunction = New System.Windows.Forms.TreeView
        Me.splLeft = New System.Windows.Forms.Splitter
        Me.pnlView = New System.Windows.Forms.Panel
        Me.pnlButton = New System.Windows.Forms.Panel
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.btnLoad_AcsD = New System.Windows.Forms.Button
        Me.btnWrite_AcsD = New System.Windows.Forms.Button
        Me.btnCancel_AcsD = New System.Windows.Forms.Button
        Me.pnlMain.SuspendLayout()
        Me.pnlLeft.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.SuspendLayout()
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuEdit})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLoadFromDevice, Me.mnuWriteToDevice, Me.mnuFileLine1, Me.mnuFileImport, Me.mnuFileExport, Me.mnuFileLine2, Me.mnuAuthRestore, Me.mnuFileLine3, Me.mnuFileClose})
        '
        'mnuLoadFromDevice
        '
        Me.mnuLoadFromDevice.Index = 0
        '
        'mnuWriteToDevice
        '
        Me.mnuWriteToDevice.Index = 1
        '
        'mnuFileLine1
        '
        Me.mnuFileLine1.Index = 2
        Me.mnuFileLine1.Text = "-"
        '
        'mnuFileImport
        '
        Me.mnuFileImport.Index = 3
        Me.mnuFileImport.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileImportFromFile, Me.mnuFileImportFromLDAP, Me.mnuFileImportFromDevice, Me.mnuFileImportFromOldDeviceFile, Me.mnuFileImportLine1, Me.mnuFileImportICCard, Me.mnuFileImportRtua, Me.mnuFileImportLine2, Me.mnuFileImportFromFileAll})
        '
        'mnuFileImportFromFile
        '
        Me.mnuFileImportFromFile.Index = 0
        '
        'mnuFileImportFromLDAP
        '
        Me.mnuFileImportFromLDAP.Index = 1
        '
        'mnuFileImportFromDevice
        '
        Me.mnuFileImportFromDevice.Index = 2
        '
        'mnuFileImportFromOldDeviceFile
        '
        Me.mnuFileImportFromOldDeviceFile.Index = 3
        '
        'mnuFileImportLine1
        '
        Me.mnuFileImportLine1.Index = 4
        Me.mnuFileImportLine1.Text = "-"
        '
        'mnuFileImportICCard
        '
        Me.mnuFileImportICCard.Index = 5
        Me.mnuFileImportICCard.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileImportFromICCardFile, Me.mnuFileImportFromICCardFileSerial, Me.mnuFileImportFromHidICCardFile})
        '
        'mnuFileImportFromICCardFile
        '
        Me.mnuFileImportFromICCardFile.Index = 0
        '
        'mnuFileImportFromICCardFileSerial
        '
        Me.mnuFileImportFromICCardFileSerial.Index = 1
        '
        'mnuFileImportFromHidICCardFile
        '
        Me.mnuFileImportFromHidICCardFile.Index = 2
        '
        'mnuFileImportRtua
        '
        Me.mnuFileImportRtua.Index = 6
        '
        'mnuFileImportLine2
        '
        Me.mnuFileImportLine2.Index = 7
        Me.mnuFileImportLine2.Text = "-"
        '
        'mnuFileImportFromFileAll
        '
        Me.mnuFileImportFromFileAll.Index = 8
        '
        'mnuFileExport
        '
        Me.mnuFileExport.Index = 4
        Me.mnuFileExport.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileExportTrack, Me.mnuFileExportUser, Me.mnuFileExportAddress, Me.mnuFileExportRtua, Me.mnuFileExportAll})
        '
        'mnuFileExportTrack
        '
        Me.mnuFileExportTrack.Index = 0
        '
        'mnuFileExportUser
        '
        Me.mnuFileExportUser.Index = 1
        '
        'mnuFileExportAddress
        '
        Me.mnuFileExportAddress.Index = 2
        '
        'mnuFileExportRtua
        '
        Me.mnuFileExportRtua.Index = 3
        '
        'mnuFileExportAll
        '
        Me.mnuFileExportAll.Index = 4
        '
        'mnuFileLine2
        '
        Me.mnuFileLine2.Index = 5
        Me.mnuFileLine2.Text = "-"
        '
        'mnuAuthRestore
        '
        Me.mnuAuthRestore.Index = 6
        '
        'mnuFileLine3
        '
        Me.mnuFileLine3.Index = 7
        Me.mnuFileLine3.Text = "-"
        '
        'mnuFileClose
        '
        Me.mnuFileClose.Index = 8
        '
        'mnuEdit
        '
        Me.mnuEdit.Index = 1
        Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditAdd, Me.mnuEditModify, Me.mnuEditRemove, Me.mnuEditLine1, Me.mnuEditCopy, Me.mnuEditPaste, Me.mnuEditLine2, Me.mnuEditSearch, Me.mnuEditSetDefault, Me.mnuEditLine3, Me.mnuListColumnSetting, Me.mnuEditLine4, Me.mnuSettingLimit, Me.mnuClearCounter, Me.mnuAuthSetting, Me.mnuAbbrSetting})
        '
        'mnuEditAdd
        '
        Me.mnuEditAdd.Index = 0
        '
        'mnuEditModify
        '
        Me.mnuEditModify.Index = 1
        '
        'mnuEditRemove
        '
        Me.mnuEditRemove.Index = 2
        '
        'mnuEditLine1
        '
        Me.mnuEditLine1.Index = 3
        Me.mnuEditLine1.Text = "-"
        '
        'mnuEditCopy
        '
        Me.mnuEditCopy.Index = 4
        '
        'mnuEditPaste
        '
        Me.mnuEditPaste.Index = 5
        '
        'mnuEditLine2
        '
        Me.mnuEditLine2.Index = 6
        Me.mnuEditLine2.Text = "-"
        '
        'mnuEditSearch
        '
        Me.mnuEditSearch.Index = 7
        '
        'mnuEditSetDefault
        '
        Me.mnuEditSetDefault.Index = 8
        '
        'mnuEditLine3
        '
        Me.mnuEditLine3.Index = 9
        Me.mnuEditLine3.Text = "-"
        '
        'mnuListColumnSetting
        '
        Me.mnuListColumnSetting.Index = 10
        '
        'mnuEditLine4
        '
        Me.mnuEditLine4.Index = 11
        Me.mnuEditLine4.Text = "-"
        '
        'mnuSettingLimit
        '
        Me.mnuSettingLimit.Index = 12
        Me.mnuSettingLimit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSettingLimitTrack, Me.mnuSettingLimitUser})
        '
        'mnuSettingLimitTrack
        '
        Me.mnuSettingLimitTrack.Index = 0
        '
        'mnuSettingLimitUser
        '
        Me.mnuSettingLimitUser.Index = 1
        '
        'mnuClearCounter
        '
        Me.mnuClearCounter.Index = 13
        Me.mnuClearCounter.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuClearCounterTrack, Me.mnuClearCounterUser})
        '
        'mnuClearCounterTrack
        '
        Me.mnuClearCounterTrack.Index = 0
        '
        'mnuClearCounterUser
        '
        Me.mnuClearCounterUser.Index = 1
        '
        'mnuAuthSetting
        '
        Me.mnuAuthSetting.Index = 14
        Me.mnuAuthSetting.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAuthModeChange, Me.mnuAuthCounterDivisionChange})
        '
        'mnuAuthModeChange
        '
        Me.mnuAuthModeChange.Index = 0
        '
        'mnuAuthCounterDivisionChange
        '
        Me.mnuAuthCounterDivisionChange.Index = 1
        '
        'mnuAbbrSetting
        '
        Me.mnuAbbrSetting.Index = 15
        Me.mnuAbbrSetting.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddressSettingClear})
        '
        'mnuAddressSettingClear
        '
        Me.mnuAddressSettingClear.Index = 0
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.pnlView)
        Me.pnlMain.Controls.Add(Me.splLeft)
        Me.pnlMain.Controls.Add(Me.pnlLeft)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(792, 512)
        Me.pnlMain.TabIndex = 0
        '
        'pnlLeft
        '
        Me.pnlLeft.Controls.Add(Me.tvwFunction)
        Me.pnlLeft.Controls.Add(Me.lblSelectFunction_Acs)
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(220, 512)
        Me.pnlLeft.TabIndex = 0
        '
        'lblSelectFunction_Acs
        '
        Me.lblSelectFunction_Acs.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelectFunction_Acs.Location = New System.Drawing.Point(0, 0)
        Me.lblSelectFunction_Acs.Name = "lblSelectFunction_Acs"
        Me.lblSelectFunction_Acs.Size = New System.Drawing.Size(220, 20)
        Me.lblSelectFunction_Acs.TabIndex = 0
        Me.lblSelectFunction_Acs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tvwFunction
        '
        Me.tvwFunction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvwFunction.HideSelection = False
        Me.tvwFunction.Location = New System.Drawing.Point(0, 20)
        Me.tvwFunction.Name = "tvwFunction"
        Me.tvwFunction.Size = New System.Drawing.Size(220, 492)
        Me.tvwFunction.TabIndex = 1
        '
        'splLeft
        '
        Me.splLeft.Location = New System.Drawing.Point(220, 0)
        Me.splLeft.Name = "splLeft"
        Me.splLeft.Size = New System.Drawing.Size(3, 512)
        Me.splLeft.TabIndex = 1
        Me.splLeft.TabStop = False
        '
        'pnlView
        '
        Me.pnlView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlView.Location = New System.Drawing.Point(223, 0)
        Me.pnlView.Name = "pnlView"
        Me.pnlView.Size = New System.Drawing.Size(569, 512)
        Me.pnlView.TabIndex = 2
        '
        'pnlButton
        '
        Me.pnlButton.Controls.Add(Me.lnkHelp)
        Me.pnlButton.Controls.Add(Me.btnLoad_AcsD)
        Me.pnlButton.Controls.Add(Me.btnWrite_AcsD)
        Me.pnlButton.Controls.Add(Me.btnCancel_AcsD)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButton.Location = New System.Drawing.Point(0, 512)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(792, 40)
        Me.pnlButton.TabIndex = 1
        '
        'lnkHelp
        '
        Me.lnkHelp.Location = New System.Drawing.Point(12, 12)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(120, 18)
        Me.lnkHelp.TabIndex = 3
        '
        'btnLoad_AcsD
        '
        Me.btnLoad_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLoad_AcsD.Location = New System.Drawing.Point(456, 8)
        Me.btnLoad_AcsD.Name = "btnLoad_AcsD"
        Me.btnLoad_AcsD.Size = New System.Drawing.Size(104, 24)
        Me.btnLoad_AcsD.TabIndex = 0
        '
        'btnWrite_AcsD
        '
        Me.btnWrite_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWrite_AcsD.Enabled = False
        Me.btnWrite_AcsD.Location = New System.Drawing.Point(568, 8)
        Me.btnWrite_AcsD.Name = "btnWrite_AcsD"
        Me.btnWrite_AcsD.Size = New System.Drawing.Size(104, 24)
        Me.btnWrite_AcsD.TabIndex = 1
        '
        'btnCancel_AcsD
        '
        Me.btnCancel_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel_AcsD.Location = New System.Drawing.Point(680, 8)
        Me.btnCancel_AcsD.Name = "btnCancel_AcsD"
        Me.btnCancel_AcsD.Size = New System.Drawing.Size(104, 24)
        Me.btnCancel_AcsD.TabIndex = 2
        '
        'FDeviceView
        '
        Me.ClientSize = New System.Drawing.Size(792, 552)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlButton)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(640, 480)
        Me.Name = "FDeviceView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.pnlMain.ResumeLayout(False)
        Me.pnlLeft.ResumeLayout(False)
        Me.pnlButton.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
