Namespace GUI.MdiChild.AddressSetting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MfpTitleSetting
    Inherits AbstractMfpView

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlTitle As System.Windows.Forms.Panel
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents lblTextDefault As System.Windows.Forms.Label
    Friend WithEvents pnlButton As System.Windows.Forms.Panel
    Friend WithEvents btnEdit_AcsD As System.Windows.Forms.Button
    Friend WithEvents btnDelete_Acs As System.Windows.Forms.Button
    Friend WithEvents btnDefaultSetting_Acs As System.Windows.Forms.Button
    Friend WithEvents lstData As System.Windows.Forms.ListView
    Friend WithEvents EditContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents ctmDelete As System.Windows.Forms.MenuItem
    Friend WithEvents ctmDefaultSetting As System.Windows.Forms.MenuItem

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlTitle = New System.Windows.Forms.Panel()
        Me.lblText = New System.Windows.Forms.Label()
        Me.lblTextDefault = New System.Windows.Forms.Label()
        Me.pnlButton = New System.Windows.Forms.Panel()
        Me.btnEdit_AcsD = New System.Windows.Forms.Button()
        Me.btnDelete_Acs = New System.Windows.Forms.Button()
        Me.btnDefaultSetting_Acs = New System.Windows.Forms.Button()
        Me.lstData = New System.Windows.Forms.ListView()
        Me.EditContextMenu = New System.Windows.Forms.ContextMenu()
        Me.ctmDelete = New System.Windows.Forms.MenuItem()
        Me.ctmDefaultSetting = New System.Windows.Forms.MenuItem()
        Me.pnlTitle.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTitle
        '
        Me.pnlTitle.Controls.Add(Me.lblText)
        Me.pnlTitle.Controls.Add(Me.lblTextDefault)
        Me.pnlTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTitle.Location = New System.Drawing.Point(0, 0)
        Me.pnlTitle.Name = "pnlTitle"
        Me.pnlTitle.Size = New System.Drawing.Size(529, 32)
        Me.pnlTitle.TabIndex = 0
        '
        'lblText
        '
        Me.lblText.Location = New System.Drawing.Point(4, 6)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(200, 24)
        Me.lblText.TabIndex = 0
        Me.lblText.Text = "件名"
        '
        'lblTextDefault
        '
        Me.lblTextDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTextDefault.Location = New System.Drawing.Point(269, 6)
        Me.lblTextDefault.Name = "lblTextDefault"
        Me.lblTextDefault.Size = New System.Drawing.Size(252, 24)
        Me.lblTextDefault.TabIndex = 1
        Me.lblTextDefault.Text = "既定の件名"
        '
        'pnlButton
        '
        Me.pnlButton.Controls.Add(Me.btnEdit_AcsD)
        Me.pnlButton.Controls.Add(Me.btnDelete_Acs)
        Me.pnlButton.Controls.Add(Me.btnDefaultSetting_Acs)
        Me.pnlButton.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlButton.Location = New System.Drawing.Point(369, 32)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(160, 397)
        Me.pnlButton.TabIndex = 2
        '
        'btnEdit_AcsD
        '
        Me.btnEdit_AcsD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit_AcsD.Enabled = False
        Me.btnEdit_AcsD.Location = New System.Drawing.Point(8, 4)
        Me.btnEdit_AcsD.Name = "btnEdit_AcsD"
        Me.btnEdit_AcsD.Size = New System.Drawing.Size(144, 29)
        Me.btnEdit_AcsD.TabIndex = 0
        Me.btnEdit_AcsD.Text = "編集"
        '
        'btnDelete_Acs
        '
        Me.btnDelete_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete_Acs.Location = New System.Drawing.Point(8, 36)
        Me.btnDelete_Acs.Name = "btnDelete_Acs"
        Me.btnDelete_Acs.Size = New System.Drawing.Size(144, 29)
        Me.btnDelete_Acs.TabIndex = 1
        Me.btnDelete_Acs.Text = "削除"
        '
        'btnDefaultSetting_Acs
        '
        Me.btnDefaultSetting_Acs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDefaultSetting_Acs.Location = New System.Drawing.Point(8, 68)
        Me.btnDefaultSetting_Acs.Name = "btnDefaultSetting_Acs"
        Me.btnDefaultSetting_Acs.Size = New System.Drawing.Size(144, 29)
        Me.btnDefaultSetting_Acs.TabIndex = 2
        Me.btnDefaultSetting_Acs.Text = "既定に設定"
        '
        'lstData
        '
        Me.lstData.ContextMenu = Me.EditContextMenu
        Me.lstData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstData.Location = New System.Drawing.Point(0, 32)
        Me.lstData.Name = "lstData"
        Me.lstData.Size = New System.Drawing.Size(369, 397)
        Me.lstData.TabIndex = 1
        '
        'EditContextMenu
        '
        Me.EditContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctmDelete, Me.ctmDefaultSetting})
        '
        'ctmDelete
        '
        Me.ctmDelete.Index = 0
        Me.ctmDelete.Text = "削除"
        '
        'ctmDefaultSetting
        '
        Me.ctmDefaultSetting.Index = 1
        Me.ctmDefaultSetting.Text = "既定に設定"
        '
        'MfpTitleSetting
        '
        Me.Controls.Add(Me.lstData)
        Me.Controls.Add(Me.pnlButton)
        Me.Controls.Add(Me.pnlTitle)
        Me.Name = "MfpTitleSetting"
        Me.Size = New System.Drawing.Size(529, 429)
        Me.pnlTitle.ResumeLayout(False)
        Me.pnlButton.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
