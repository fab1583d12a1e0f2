Namespace GUI.Setting.Authentication.User
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FEdit
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblUserName_Acs As System.Windows.Forms.Label
    Friend WithEvents txtName As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
    Friend WithEvents lblServerName As System.Windows.Forms.Label
    Friend WithEvents txtDispUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
    Friend WithEvents txtMailAddress As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
    Friend WithEvents cmbTrackName As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
    Friend WithEvents tbFuncLimit As System.Windows.Forms.TabControl
    Friend WithEvents tabBasicInformation As System.Windows.Forms.TabPage
    Friend WithEvents lblSetPerFunc As System.Windows.Forms.Label
    Friend WithEvents chkColorPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkBwPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkCopy As System.Windows.Forms.CheckBox
    Friend WithEvents chkScan As System.Windows.Forms.CheckBox
    Friend WithEvents chkFaxSend As System.Windows.Forms.CheckBox
    Friend WithEvents chkBox As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintSend As System.Windows.Forms.CheckBox
    Friend WithEvents chkColorSend As System.Windows.Forms.CheckBox
    Friend WithEvents chkScanToUsb As System.Windows.Forms.CheckBox
    Friend WithEvents chkAuthDevice As System.Windows.Forms.CheckBox
    Friend WithEvents chkMobilePrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkWebBrowser As System.Windows.Forms.CheckBox
    Friend WithEvents chkUsbRead As System.Windows.Forms.CheckBox
    Friend WithEvents lblAddressManualInput As System.Windows.Forms.Label
    Friend WithEvents cmbAddressManualInput As System.Windows.Forms.ComboBox
    Friend WithEvents tabCounterLimit As System.Windows.Forms.TabPage
    Friend WithEvents ctlLimit As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlLimit
    Friend WithEvents tabNumberLimit As System.Windows.Forms.TabPage
    Friend WithEvents ctlBoxLimit As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlBoxLimit
    Friend WithEvents tabReference As System.Windows.Forms.TabPage
    Friend WithEvents ctlRefer As System.Windows.Forms.Panel
    Friend WithEvents chkReferLevelEnable_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents lblReferLevel_Acs As System.Windows.Forms.Label
    Friend WithEvents cmbReferLevel As System.Windows.Forms.ComboBox
    Friend WithEvents chkReferGroupEnable_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents lblReferGroup_Acs As System.Windows.Forms.Label
    Friend WithEvents clbReferGroup As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblDetail As System.Windows.Forms.Label
    Friend WithEvents tabAccountStop As System.Windows.Forms.TabPage
    Friend WithEvents ctlAccountStop As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents lblNecessary As System.Windows.Forms.Label
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblUserName_Acs = New System.Windows.Forms.Label
        Me.txtName = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
        Me.lblServerName = New System.Windows.Forms.Label
        Me.txtDispUserName = New System.Windows.Forms.TextBox
        Me.txtPassword = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
        Me.txtMailAddress = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
        Me.cmbTrackName = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
        Me.tbFuncLimit = New System.Windows.Forms.TabControl
        Me.tabBasicInformation = New System.Windows.Forms.TabPage
        Me.lblSetPerFunc = New System.Windows.Forms.Label
        Me.chkColorPrint = New System.Windows.Forms.CheckBox
        Me.chkBwPrint = New System.Windows.Forms.CheckBox
        Me.chkCopy = New System.Windows.Forms.CheckBox
        Me.chkScan = New System.Windows.Forms.CheckBox
        Me.chkFaxSend = New System.Windows.Forms.CheckBox
        Me.chkBox = New System.Windows.Forms.CheckBox
        Me.chkPrint = New System.Windows.Forms.CheckBox
        Me.chkPrintSend = New System.Windows.Forms.CheckBox
        Me.chkColorSend = New System.Windows.Forms.CheckBox
        Me.chkScanToUsb = New System.Windows.Forms.CheckBox
        Me.chkAuthDevice = New System.Windows.Forms.CheckBox
        Me.chkMobilePrint = New System.Windows.Forms.CheckBox
        Me.chkWebBrowser = New System.Windows.Forms.CheckBox
        Me.chkUsbRead = New System.Windows.Forms.CheckBox
        Me.lblAddressManualInput = New System.Windows.Forms.Label
        Me.cmbAddressManualInput = New System.Windows.Forms.ComboBox
        Me.tabCounterLimit = New System.Windows.Forms.TabPage
        Me.ctlLimit = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlLimit
        Me.tabNumberLimit = New System.Windows.Forms.TabPage
        Me.ctlBoxLimit = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlBoxLimit
        Me.tabReference = New System.Windows.Forms.TabPage
        Me.ctlRefer = New System.Windows.Forms.Panel
        Me.chkReferLevelEnable_Acs = New System.Windows.Forms.CheckBox
        Me.lblReferLevel_Acs = New System.Windows.Forms.Label
        Me.cmbReferLevel = New System.Windows.Forms.ComboBox
        Me.chkReferGroupEnable_Acs = New System.Windows.Forms.CheckBox
        Me.lblReferGroup_Acs = New System.Windows.Forms.Label
        Me.clbReferGroup = New System.Windows.Forms.CheckedListBox
        Me.lblDetail = New System.Windows.Forms.Label
        Me.tabAccountStop = New System.Windows.Forms.TabPage
        Me.ctlAccountStop = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.lblNecessary = New System.Windows.Forms.Label
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.tbFuncLimit.SuspendLayout()
        Me.tabBasicInformation.SuspendLayout()
        Me.tabCounterLimit.SuspendLayout()
        Me.tabNumberLimit.SuspendLayout()
        Me.tabReference.SuspendLayout()
        Me.ctlRefer.SuspendLayout()
        Me.tabAccountStop.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblUserName_Acs
        '
        Me.lblUserName_Acs.Location = New System.Drawing.Point(70, 14)
        Me.lblUserName_Acs.Name = "lblUserName_Acs"
        Me.lblUserName_Acs.Size = New System.Drawing.Size(110, 18)
        Me.lblUserName_Acs.TabIndex = 0
        Me.lblUserName_Acs.Text = "User name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(182, 12)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(236, 20)
        Me.txtName.TabIndex = 1
        '
        'lblServerName
        '
        Me.lblServerName.Location = New System.Drawing.Point(70, 40)
        Me.lblServerName.Name = "lblServerName"
        Me.lblServerName.Size = New System.Drawing.Size(110, 18)
        Me.lblServerName.TabIndex = 2
        Me.lblServerName.Text = "Server"
        '
        'txtDispUserName
        '
        Me.txtDispUserName.Location = New System.Drawing.Point(182, 38)
        Me.txtDispUserName.Name = "txtDispUserName"
        Me.txtDispUserName.Size = New System.Drawing.Size(236, 20)
        Me.txtDispUserName.TabIndex = 3
        Me.txtDispUserName.ReadOnly = True
        '
        'txtPassword
        '
        Me.txtPassword.DataType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem.ItemType.Text
        Me.txtPassword.Location = New System.Drawing.Point(12, 64)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(410, 24)
        Me.txtPassword.TabIndex = 4
        Me.txtPassword.lblTitle_Acs.Text = "Password"
        '
        'txtMailAddress
        '
        Me.txtMailAddress.DataType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem.ItemType.Text
        Me.txtMailAddress.Location = New System.Drawing.Point(12, 90)
        Me.txtMailAddress.Name = "txtMailAddress"
        Me.txtMailAddress.Size = New System.Drawing.Size(410, 24)
        Me.txtMailAddress.TabIndex = 5
        Me.txtMailAddress.lblTitle_Acs.Text = "Mail address"
        '
        'cmbTrackName
        '
        Me.cmbTrackName.DataType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem.ItemType.Combo
        Me.cmbTrackName.Location = New System.Drawing.Point(12, 116)
        Me.cmbTrackName.Name = "cmbTrackName"
        Me.cmbTrackName.Size = New System.Drawing.Size(410, 24)
        Me.cmbTrackName.TabIndex = 6
        Me.cmbTrackName.lblTitle_Acs.Text = "Account"
        '
        'tbFuncLimit
        '
        Me.tbFuncLimit.Controls.Add(Me.tabBasicInformation)
        Me.tbFuncLimit.Controls.Add(Me.tabCounterLimit)
        Me.tbFuncLimit.Controls.Add(Me.tabNumberLimit)
        Me.tbFuncLimit.Controls.Add(Me.tabReference)
        Me.tbFuncLimit.Controls.Add(Me.tabAccountStop)
        Me.tbFuncLimit.Location = New System.Drawing.Point(12, 146)
        Me.tbFuncLimit.Name = "tbFuncLimit"
        Me.tbFuncLimit.Size = New System.Drawing.Size(464, 226)
        Me.tbFuncLimit.TabIndex = 7
        Me.tbFuncLimit.SelectedIndex = 0
        '
        'tabBasicInformation
        '
        Me.tabBasicInformation.Controls.Add(Me.lblSetPerFunc)
        Me.tabBasicInformation.Controls.Add(Me.chkColorPrint)
        Me.tabBasicInformation.Controls.Add(Me.chkBwPrint)
        Me.tabBasicInformation.Controls.Add(Me.chkCopy)
        Me.tabBasicInformation.Controls.Add(Me.chkScan)
        Me.tabBasicInformation.Controls.Add(Me.chkFaxSend)
        Me.tabBasicInformation.Controls.Add(Me.chkBox)
        Me.tabBasicInformation.Controls.Add(Me.chkPrint)
        Me.tabBasicInformation.Controls.Add(Me.chkPrintSend)
        Me.tabBasicInformation.Controls.Add(Me.chkColorSend)
        Me.tabBasicInformation.Controls.Add(Me.chkScanToUsb)
        Me.tabBasicInformation.Controls.Add(Me.chkAuthDevice)
        Me.tabBasicInformation.Controls.Add(Me.chkMobilePrint)
        Me.tabBasicInformation.Controls.Add(Me.chkWebBrowser)
        Me.tabBasicInformation.Controls.Add(Me.chkUsbRead)
        Me.tabBasicInformation.Controls.Add(Me.lblAddressManualInput)
        Me.tabBasicInformation.Controls.Add(Me.cmbAddressManualInput)
        Me.tabBasicInformation.Location = New System.Drawing.Point(4, 22)
        Me.tabBasicInformation.Name = "tabBasicInformation"
        Me.tabBasicInformation.Size = New System.Drawing.Size(456, 200)
        Me.tabBasicInformation.TabIndex = 0
        Me.tabBasicInformation.Text = "Basic"
        '
        'lblSetPerFunc
        '
        Me.lblSetPerFunc.Location = New System.Drawing.Point(6, 6)
        Me.lblSetPerFunc.Name = "lblSetPerFunc"
        Me.lblSetPerFunc.Size = New System.Drawing.Size(440, 18)
        Me.lblSetPerFunc.TabIndex = 0
        Me.lblSetPerFunc.Text = "Functions"
        '
        'chkColorPrint
        '
        Me.chkColorPrint.Location = New System.Drawing.Point(12, 26)
        Me.chkColorPrint.Name = "chkColorPrint"
        Me.chkColorPrint.Size = New System.Drawing.Size(210, 20)
        Me.chkColorPrint.TabIndex = 1
        Me.chkColorPrint.Text = "Full colour"
        '
        'chkBwPrint
        '
        Me.chkBwPrint.Location = New System.Drawing.Point(12, 46)
        Me.chkBwPrint.Name = "chkBwPrint"
        Me.chkBwPrint.Size = New System.Drawing.Size(210, 20)
        Me.chkBwPrint.TabIndex = 2
        Me.chkBwPrint.Text = "Black and white"
        '
        'chkCopy
        '
        Me.chkCopy.Location = New System.Drawing.Point(12, 66)
        Me.chkCopy.Name = "chkCopy"
        Me.chkCopy.Size = New System.Drawing.Size(210, 20)
        Me.chkCopy.TabIndex = 3
        Me.chkCopy.Text = "Copy"
        '
        'chkScan
        '
        Me.chkScan.Location = New System.Drawing.Point(12, 86)
        Me.chkScan.Name = "chkScan"
        Me.chkScan.Size = New System.Drawing.Size(210, 20)
        Me.chkScan.TabIndex = 4
        Me.chkScan.Text = "Scan"
        '
        'chkFaxSend
        '
        Me.chkFaxSend.Location = New System.Drawing.Point(12, 106)
        Me.chkFaxSend.Name = "chkFaxSend"
        Me.chkFaxSend.Size = New System.Drawing.Size(210, 20)
        Me.chkFaxSend.TabIndex = 5
        Me.chkFaxSend.Text = "Fax send"
        '
        'chkBox
        '
        Me.chkBox.Location = New System.Drawing.Point(12, 126)
        Me.chkBox.Name = "chkBox"
        Me.chkBox.Size = New System.Drawing.Size(210, 20)
        Me.chkBox.TabIndex = 6
        Me.chkBox.Text = "Box"
        '
        'chkPrint
        '
        Me.chkPrint.Location = New System.Drawing.Point(12, 146)
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Size = New System.Drawing.Size(210, 20)
        Me.chkPrint.TabIndex = 7
        Me.chkPrint.Text = "Print"
        '
        'chkPrintSend
        '
        Me.chkPrintSend.Location = New System.Drawing.Point(230, 26)
        Me.chkPrintSend.Name = "chkPrintSend"
        Me.chkPrintSend.Size = New System.Drawing.Size(210, 20)
        Me.chkPrintSend.TabIndex = 8
        Me.chkPrintSend.Text = "Print release"
        '
        'chkColorSend
        '
        Me.chkColorSend.Location = New System.Drawing.Point(230, 46)
        Me.chkColorSend.Name = "chkColorSend"
        Me.chkColorSend.Size = New System.Drawing.Size(210, 20)
        Me.chkColorSend.TabIndex = 9
        Me.chkColorSend.Text = "Colour send"
        '
        'chkScanToUsb
        '
        Me.chkScanToUsb.Location = New System.Drawing.Point(230, 66)
        Me.chkScanToUsb.Name = "chkScanToUsb"
        Me.chkScanToUsb.Size = New System.Drawing.Size(210, 20)
        Me.chkScanToUsb.TabIndex = 10
        Me.chkScanToUsb.Text = "Scan to USB"
        '
        'chkAuthDevice
        '
        Me.chkAuthDevice.Location = New System.Drawing.Point(230, 86)
        Me.chkAuthDevice.Name = "chkAuthDevice"
        Me.chkAuthDevice.Size = New System.Drawing.Size(210, 20)
        Me.chkAuthDevice.TabIndex = 11
        Me.chkAuthDevice.Text = "Authentication device"
        '
        'chkMobilePrint
        '
        Me.chkMobilePrint.Location = New System.Drawing.Point(230, 106)
        Me.chkMobilePrint.Name = "chkMobilePrint"
        Me.chkMobilePrint.Size = New System.Drawing.Size(210, 20)
        Me.chkMobilePrint.TabIndex = 12
        Me.chkMobilePrint.Text = "Mobile print"
        '
        'chkWebBrowser
        '
        Me.chkWebBrowser.Location = New System.Drawing.Point(230, 126)
        Me.chkWebBrowser.Name = "chkWebBrowser"
        Me.chkWebBrowser.Size = New System.Drawing.Size(210, 20)
        Me.chkWebBrowser.TabIndex = 13
        Me.chkWebBrowser.Text = "Web browser"
        '
        'chkUsbRead
        '
        Me.chkUsbRead.Location = New System.Drawing.Point(230, 146)
        Me.chkUsbRead.Name = "chkUsbRead"
        Me.chkUsbRead.Size = New System.Drawing.Size(210, 20)
        Me.chkUsbRead.TabIndex = 14
        Me.chkUsbRead.Text = "USB read"
        '
        'lblAddressManualInput
        '
        Me.lblAddressManualInput.Location = New System.Drawing.Point(12, 172)
        Me.lblAddressManualInput.Name = "lblAddressManualInput"
        Me.lblAddressManualInput.Size = New System.Drawing.Size(200, 18)
        Me.lblAddressManualInput.TabIndex = 15
        Me.lblAddressManualInput.Text = "Manual address input"
        '
        'cmbAddressManualInput
        '
        Me.cmbAddressManualInput.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAddressManualInput.Location = New System.Drawing.Point(230, 170)
        Me.cmbAddressManualInput.Name = "cmbAddressManualInput"
        Me.cmbAddressManualInput.Size = New System.Drawing.Size(160, 21)
        Me.cmbAddressManualInput.TabIndex = 16
        '
        'tabCounterLimit
        '
        Me.tabCounterLimit.Controls.Add(Me.ctlLimit)
        Me.tabCounterLimit.Location = New System.Drawing.Point(4, 22)
        Me.tabCounterLimit.Name = "tabCounterLimit"
        Me.tabCounterLimit.Size = New System.Drawing.Size(456, 200)
        Me.tabCounterLimit.TabIndex = 1
        Me.tabCounterLimit.Text = "Counter limit"
        '
        'ctlLimit
        '
        Me.ctlLimit.Location = New System.Drawing.Point(4, 6)
        Me.ctlLimit.Name = "ctlLimit"
        Me.ctlLimit.Size = New System.Drawing.Size(446, 152)
        Me.ctlLimit.TabIndex = 0
        '
        'tabNumberLimit
        '
        Me.tabNumberLimit.Controls.Add(Me.ctlBoxLimit)
        Me.tabNumberLimit.Location = New System.Drawing.Point(4, 22)
        Me.tabNumberLimit.Name = "tabNumberLimit"
        Me.tabNumberLimit.Size = New System.Drawing.Size(456, 200)
        Me.tabNumberLimit.TabIndex = 2
        Me.tabNumberLimit.Text = "Box limit"
        '
        'ctlBoxLimit
        '
        Me.ctlBoxLimit.Location = New System.Drawing.Point(4, 6)
        Me.ctlBoxLimit.Name = "ctlBoxLimit"
        Me.ctlBoxLimit.Size = New System.Drawing.Size(446, 72)
        Me.ctlBoxLimit.TabIndex = 0
        '
        'tabReference
        '
        Me.tabReference.Controls.Add(Me.ctlRefer)
        Me.tabReference.Location = New System.Drawing.Point(4, 22)
        Me.tabReference.Name = "tabReference"
        Me.tabReference.Size = New System.Drawing.Size(456, 200)
        Me.tabReference.TabIndex = 3
        Me.tabReference.Text = "Reference"
        '
        'ctlRefer
        '
        Me.ctlRefer.Controls.Add(Me.chkReferLevelEnable_Acs)
        Me.ctlRefer.Controls.Add(Me.lblReferLevel_Acs)
        Me.ctlRefer.Controls.Add(Me.cmbReferLevel)
        Me.ctlRefer.Controls.Add(Me.chkReferGroupEnable_Acs)
        Me.ctlRefer.Controls.Add(Me.lblReferGroup_Acs)
        Me.ctlRefer.Controls.Add(Me.clbReferGroup)
        Me.ctlRefer.Controls.Add(Me.lblDetail)
        Me.ctlRefer.Location = New System.Drawing.Point(6, 6)
        Me.ctlRefer.Name = "ctlRefer"
        Me.ctlRefer.Size = New System.Drawing.Size(440, 190)
        Me.ctlRefer.TabIndex = 0
        '
        'chkReferLevelEnable_Acs
        '
        Me.chkReferLevelEnable_Acs.Location = New System.Drawing.Point(0, 0)
        Me.chkReferLevelEnable_Acs.Name = "chkReferLevelEnable_Acs"
        Me.chkReferLevelEnable_Acs.Size = New System.Drawing.Size(300, 20)
        Me.chkReferLevelEnable_Acs.TabIndex = 0
        Me.chkReferLevelEnable_Acs.Text = "Use the reference level"
        '
        'lblReferLevel_Acs
        '
        Me.lblReferLevel_Acs.Location = New System.Drawing.Point(20, 26)
        Me.lblReferLevel_Acs.Name = "lblReferLevel_Acs"
        Me.lblReferLevel_Acs.Size = New System.Drawing.Size(120, 18)
        Me.lblReferLevel_Acs.TabIndex = 1
        Me.lblReferLevel_Acs.Text = "Reference level"
        '
        'cmbReferLevel
        '
        Me.cmbReferLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReferLevel.Location = New System.Drawing.Point(150, 24)
        Me.cmbReferLevel.Name = "cmbReferLevel"
        Me.cmbReferLevel.Size = New System.Drawing.Size(200, 21)
        Me.cmbReferLevel.TabIndex = 2
        '
        'chkReferGroupEnable_Acs
        '
        Me.chkReferGroupEnable_Acs.Location = New System.Drawing.Point(0, 52)
        Me.chkReferGroupEnable_Acs.Name = "chkReferGroupEnable_Acs"
        Me.chkReferGroupEnable_Acs.Size = New System.Drawing.Size(300, 20)
        Me.chkReferGroupEnable_Acs.TabIndex = 3
        Me.chkReferGroupEnable_Acs.Text = "Use the reference groups"
        '
        'lblReferGroup_Acs
        '
        Me.lblReferGroup_Acs.Location = New System.Drawing.Point(20, 78)
        Me.lblReferGroup_Acs.Name = "lblReferGroup_Acs"
        Me.lblReferGroup_Acs.Size = New System.Drawing.Size(120, 18)
        Me.lblReferGroup_Acs.TabIndex = 4
        Me.lblReferGroup_Acs.Text = "Reference groups"
        '
        'clbReferGroup
        '
        Me.clbReferGroup.Location = New System.Drawing.Point(150, 76)
        Me.clbReferGroup.Name = "clbReferGroup"
        Me.clbReferGroup.Size = New System.Drawing.Size(200, 94)
        Me.clbReferGroup.TabIndex = 5
        Me.clbReferGroup.CheckOnClick = True
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(0, 172)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(440, 18)
        Me.lblDetail.TabIndex = 6
        '
        'tabAccountStop
        '
        Me.tabAccountStop.Controls.Add(Me.ctlAccountStop)
        Me.tabAccountStop.Location = New System.Drawing.Point(4, 22)
        Me.tabAccountStop.Name = "tabAccountStop"
        Me.tabAccountStop.Size = New System.Drawing.Size(456, 200)
        Me.tabAccountStop.TabIndex = 4
        Me.tabAccountStop.Text = "Account stop"
        '
        'ctlAccountStop
        '
        Me.ctlAccountStop.DataType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem.ItemType.Check
        Me.ctlAccountStop.Location = New System.Drawing.Point(6, 6)
        Me.ctlAccountStop.Name = "ctlAccountStop"
        Me.ctlAccountStop.Size = New System.Drawing.Size(410, 24)
        Me.ctlAccountStop.TabIndex = 0
        Me.ctlAccountStop.chkData_Acs.Text = "Stop the account"
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.lblNecessary)
        Me.pnlFooter.Controls.Add(Me.lnkHelp)
        Me.pnlFooter.Controls.Add(Me.btnOK)
        Me.pnlFooter.Controls.Add(Me.btnCancel)
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 380)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(488, 40)
        Me.pnlFooter.TabIndex = 8
        '
        'lblNecessary
        '
        Me.lblNecessary.Location = New System.Drawing.Point(12, 12)
        Me.lblNecessary.Name = "lblNecessary"
        Me.lblNecessary.Size = New System.Drawing.Size(130, 18)
        Me.lblNecessary.TabIndex = 0
        '
        'lnkHelp
        '
        Me.lnkHelp.Location = New System.Drawing.Point(146, 12)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(120, 18)
        Me.lnkHelp.TabIndex = 1
        Me.lnkHelp.TabStop = True
        Me.lnkHelp.Text = "Help"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(316, 7)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(76, 26)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(400, 7)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 26)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'FEdit
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(488, 420)
        Me.Controls.Add(Me.lblUserName_Acs)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblServerName)
        Me.Controls.Add(Me.txtDispUserName)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtMailAddress)
        Me.Controls.Add(Me.cmbTrackName)
        Me.Controls.Add(Me.tbFuncLimit)
        Me.Controls.Add(Me.pnlFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "User"
        Me.tbFuncLimit.ResumeLayout(False)
        Me.tabBasicInformation.ResumeLayout(False)
        Me.tabCounterLimit.ResumeLayout(False)
        Me.tabNumberLimit.ResumeLayout(False)
        Me.tabReference.ResumeLayout(False)
        Me.ctlRefer.ResumeLayout(False)
        Me.tabAccountStop.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
