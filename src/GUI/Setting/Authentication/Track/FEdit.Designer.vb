Namespace GUI.Setting.Authentication.Track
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
    Friend WithEvents lblTrackName_Acs As System.Windows.Forms.Label
    Friend WithEvents txtTrackName As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
    Friend WithEvents txtPassword As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
    Friend WithEvents txtTrackInfo As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
    Friend WithEvents lblSetByFunc As System.Windows.Forms.Label
    Friend WithEvents chkColorPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkBwPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkColorSend As System.Windows.Forms.CheckBox
    Friend WithEvents tbFuncLimit As System.Windows.Forms.TabControl
    Friend WithEvents tabCounterLimit As System.Windows.Forms.TabPage
    Friend WithEvents ctlLimit As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlLimit
    Friend WithEvents tabBoxLimit As System.Windows.Forms.TabPage
    Friend WithEvents ctlBoxLimit As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlBoxLimit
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
        Me.lblTrackName_Acs = New System.Windows.Forms.Label
        Me.txtTrackName = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
        Me.txtPassword = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
        Me.txtTrackInfo = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
        Me.lblSetByFunc = New System.Windows.Forms.Label
        Me.chkColorPrint = New System.Windows.Forms.CheckBox
        Me.chkBwPrint = New System.Windows.Forms.CheckBox
        Me.chkColorSend = New System.Windows.Forms.CheckBox
        Me.tbFuncLimit = New System.Windows.Forms.TabControl
        Me.tabCounterLimit = New System.Windows.Forms.TabPage
        Me.ctlLimit = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlLimit
        Me.tabBoxLimit = New System.Windows.Forms.TabPage
        Me.ctlBoxLimit = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlBoxLimit
        Me.tabAccountStop = New System.Windows.Forms.TabPage
        Me.ctlAccountStop = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.lblNecessary = New System.Windows.Forms.Label
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.tbFuncLimit.SuspendLayout()
        Me.tabCounterLimit.SuspendLayout()
        Me.tabBoxLimit.SuspendLayout()
        Me.tabAccountStop.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTrackName_Acs
        '
        Me.lblTrackName_Acs.Location = New System.Drawing.Point(70, 14)
        Me.lblTrackName_Acs.Name = "lblTrackName_Acs"
        Me.lblTrackName_Acs.Size = New System.Drawing.Size(110, 18)
        Me.lblTrackName_Acs.TabIndex = 0
        Me.lblTrackName_Acs.Text = "Account name"
        '
        'txtTrackName
        '
        Me.txtTrackName.Location = New System.Drawing.Point(182, 12)
        Me.txtTrackName.Name = "txtTrackName"
        Me.txtTrackName.Size = New System.Drawing.Size(236, 20)
        Me.txtTrackName.TabIndex = 1
        '
        'txtPassword
        '
        Me.txtPassword.DataType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem.ItemType.Text
        Me.txtPassword.Location = New System.Drawing.Point(12, 40)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(410, 24)
        Me.txtPassword.TabIndex = 2
        Me.txtPassword.lblTitle_Acs.Text = "Password"
        '
        'txtTrackInfo
        '
        Me.txtTrackInfo.DataType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem.ItemType.Text
        Me.txtTrackInfo.Location = New System.Drawing.Point(12, 66)
        Me.txtTrackInfo.Name = "txtTrackInfo"
        Me.txtTrackInfo.Size = New System.Drawing.Size(410, 24)
        Me.txtTrackInfo.TabIndex = 3
        Me.txtTrackInfo.lblTitle_Acs.Text = "Account information"
        '
        'lblSetByFunc
        '
        Me.lblSetByFunc.Location = New System.Drawing.Point(12, 98)
        Me.lblSetByFunc.Name = "lblSetByFunc"
        Me.lblSetByFunc.Size = New System.Drawing.Size(400, 18)
        Me.lblSetByFunc.TabIndex = 4
        Me.lblSetByFunc.Text = "Functions"
        '
        'chkColorPrint
        '
        Me.chkColorPrint.Location = New System.Drawing.Point(34, 118)
        Me.chkColorPrint.Name = "chkColorPrint"
        Me.chkColorPrint.Size = New System.Drawing.Size(200, 20)
        Me.chkColorPrint.TabIndex = 5
        Me.chkColorPrint.Text = "Full colour"
        '
        'chkBwPrint
        '
        Me.chkBwPrint.Location = New System.Drawing.Point(34, 140)
        Me.chkBwPrint.Name = "chkBwPrint"
        Me.chkBwPrint.Size = New System.Drawing.Size(200, 20)
        Me.chkBwPrint.TabIndex = 6
        Me.chkBwPrint.Text = "Black and white"
        '
        'chkColorSend
        '
        Me.chkColorSend.Location = New System.Drawing.Point(34, 162)
        Me.chkColorSend.Name = "chkColorSend"
        Me.chkColorSend.Size = New System.Drawing.Size(200, 20)
        Me.chkColorSend.TabIndex = 7
        Me.chkColorSend.Text = "Scan"
        '
        'tbFuncLimit
        '
        Me.tbFuncLimit.Controls.Add(Me.tabCounterLimit)
        Me.tbFuncLimit.Controls.Add(Me.tabBoxLimit)
        Me.tbFuncLimit.Controls.Add(Me.tabAccountStop)
        Me.tbFuncLimit.Location = New System.Drawing.Point(12, 190)
        Me.tbFuncLimit.Name = "tbFuncLimit"
        Me.tbFuncLimit.Size = New System.Drawing.Size(464, 190)
        Me.tbFuncLimit.TabIndex = 8
        Me.tbFuncLimit.SelectedIndex = 0
        '
        'tabCounterLimit
        '
        Me.tabCounterLimit.Controls.Add(Me.ctlLimit)
        Me.tabCounterLimit.Location = New System.Drawing.Point(4, 22)
        Me.tabCounterLimit.Name = "tabCounterLimit"
        Me.tabCounterLimit.Size = New System.Drawing.Size(456, 164)
        Me.tabCounterLimit.TabIndex = 0
        Me.tabCounterLimit.Text = "Counter limit"
        '
        'ctlLimit
        '
        Me.ctlLimit.Location = New System.Drawing.Point(4, 6)
        Me.ctlLimit.Name = "ctlLimit"
        Me.ctlLimit.Size = New System.Drawing.Size(446, 152)
        Me.ctlLimit.TabIndex = 0
        '
        'tabBoxLimit
        '
        Me.tabBoxLimit.Controls.Add(Me.ctlBoxLimit)
        Me.tabBoxLimit.Location = New System.Drawing.Point(4, 22)
        Me.tabBoxLimit.Name = "tabBoxLimit"
        Me.tabBoxLimit.Size = New System.Drawing.Size(456, 164)
        Me.tabBoxLimit.TabIndex = 1
        Me.tabBoxLimit.Text = "Box limit"
        '
        'ctlBoxLimit
        '
        Me.ctlBoxLimit.Location = New System.Drawing.Point(4, 6)
        Me.ctlBoxLimit.Name = "ctlBoxLimit"
        Me.ctlBoxLimit.Size = New System.Drawing.Size(446, 72)
        Me.ctlBoxLimit.TabIndex = 0
        '
        'tabAccountStop
        '
        Me.tabAccountStop.Controls.Add(Me.ctlAccountStop)
        Me.tabAccountStop.Location = New System.Drawing.Point(4, 22)
        Me.tabAccountStop.Name = "tabAccountStop"
        Me.tabAccountStop.Size = New System.Drawing.Size(456, 164)
        Me.tabAccountStop.TabIndex = 2
        Me.tabAccountStop.Text = "Account stop"
        '
        'ctlAccountStop
        '
        Me.ctlAccountStop.DataType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl.UCtlEditItem.ItemType.Check
        Me.ctlAccountStop.Location = New System.Drawing.Point(4, 6)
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
        Me.pnlFooter.Location = New System.Drawing.Point(0, 388)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(488, 40)
        Me.pnlFooter.TabIndex = 9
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
        Me.ClientSize = New System.Drawing.Size(488, 428)
        Me.Controls.Add(Me.lblTrackName_Acs)
        Me.Controls.Add(Me.txtTrackName)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtTrackInfo)
        Me.Controls.Add(Me.lblSetByFunc)
        Me.Controls.Add(Me.chkColorPrint)
        Me.Controls.Add(Me.chkBwPrint)
        Me.Controls.Add(Me.chkColorSend)
        Me.Controls.Add(Me.tbFuncLimit)
        Me.Controls.Add(Me.pnlFooter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Account"
        Me.tbFuncLimit.ResumeLayout(False)
        Me.tabCounterLimit.ResumeLayout(False)
        Me.tabBoxLimit.ResumeLayout(False)
        Me.tabAccountStop.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
