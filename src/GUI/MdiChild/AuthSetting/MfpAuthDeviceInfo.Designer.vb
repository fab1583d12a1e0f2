Namespace GUI.MdiChild.AuthSetting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MfpAuthDeviceInfo
    Inherits AbstractMfpView

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblAuthDeviceInfo As System.Windows.Forms.Label
    Friend WithEvents grpCommonSetting As System.Windows.Forms.GroupBox
    Friend WithEvents lstCommonSetting As System.Windows.Forms.ListView
    Friend WithEvents grpICCardDeviceSetting As System.Windows.Forms.GroupBox
    Friend WithEvents lstICCardDeviceSetting As System.Windows.Forms.ListView
    Friend WithEvents grpBioDeviceSetting As System.Windows.Forms.GroupBox
    Friend WithEvents lstBioDeviceSetting As System.Windows.Forms.ListView

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlTop = New System.Windows.Forms.Panel
        Me.lblAuthDeviceInfo = New System.Windows.Forms.Label
        Me.grpCommonSetting = New System.Windows.Forms.GroupBox
        Me.lstCommonSetting = New System.Windows.Forms.ListView
        Me.grpICCardDeviceSetting = New System.Windows.Forms.GroupBox
        Me.lstICCardDeviceSetting = New System.Windows.Forms.ListView
        Me.grpBioDeviceSetting = New System.Windows.Forms.GroupBox
        Me.lstBioDeviceSetting = New System.Windows.Forms.ListView
        Me.pnlTop.SuspendLayout()
        Me.grpCommonSetting.SuspendLayout()
        Me.grpICCardDeviceSetting.SuspendLayout()
        Me.grpBioDeviceSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTop.Controls.Add(Me.grpCommonSetting)
        Me.pnlTop.Controls.Add(Me.lblAuthDeviceInfo)
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(528, 112)
        Me.pnlTop.TabIndex = 0
        '
        'lblAuthDeviceInfo
        '
        Me.lblAuthDeviceInfo.Location = New System.Drawing.Point(8, 8)
        Me.lblAuthDeviceInfo.Name = "lblAuthDeviceInfo"
        Me.lblAuthDeviceInfo.Size = New System.Drawing.Size(512, 20)
        Me.lblAuthDeviceInfo.TabIndex = 0
        '
        'grpCommonSetting
        '
        Me.grpCommonSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpCommonSetting.Controls.Add(Me.lstCommonSetting)
        Me.grpCommonSetting.Location = New System.Drawing.Point(8, 30)
        Me.grpCommonSetting.Name = "grpCommonSetting"
        Me.grpCommonSetting.Size = New System.Drawing.Size(512, 80)
        Me.grpCommonSetting.TabIndex = 1
        Me.grpCommonSetting.TabStop = False
        '
        'lstCommonSetting
        '
        Me.lstCommonSetting.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {New System.Windows.Forms.ColumnHeader With {.Width = 240}, New System.Windows.Forms.ColumnHeader With {.Width = 240}})
        Me.lstCommonSetting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCommonSetting.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstCommonSetting.Name = "lstCommonSetting"
        Me.lstCommonSetting.TabIndex = 0
        Me.lstCommonSetting.View = System.Windows.Forms.View.Details
        '
        'grpICCardDeviceSetting
        '
        Me.grpICCardDeviceSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpICCardDeviceSetting.Controls.Add(Me.lstICCardDeviceSetting)
        Me.grpICCardDeviceSetting.Location = New System.Drawing.Point(8, 116)
        Me.grpICCardDeviceSetting.Name = "grpICCardDeviceSetting"
        Me.grpICCardDeviceSetting.Size = New System.Drawing.Size(512, 120)
        Me.grpICCardDeviceSetting.TabIndex = 1
        Me.grpICCardDeviceSetting.TabStop = False
        '
        'lstICCardDeviceSetting
        '
        Me.lstICCardDeviceSetting.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {New System.Windows.Forms.ColumnHeader With {.Width = 240}, New System.Windows.Forms.ColumnHeader With {.Width = 240}})
        Me.lstICCardDeviceSetting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstICCardDeviceSetting.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstICCardDeviceSetting.Name = "lstICCardDeviceSetting"
        Me.lstICCardDeviceSetting.TabIndex = 0
        Me.lstICCardDeviceSetting.View = System.Windows.Forms.View.Details
        '
        'grpBioDeviceSetting
        '
        Me.grpBioDeviceSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpBioDeviceSetting.Controls.Add(Me.lstBioDeviceSetting)
        Me.grpBioDeviceSetting.Location = New System.Drawing.Point(8, 240)
        Me.grpBioDeviceSetting.Name = "grpBioDeviceSetting"
        Me.grpBioDeviceSetting.Size = New System.Drawing.Size(512, 120)
        Me.grpBioDeviceSetting.TabIndex = 2
        Me.grpBioDeviceSetting.TabStop = False
        '
        'lstBioDeviceSetting
        '
        Me.lstBioDeviceSetting.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {New System.Windows.Forms.ColumnHeader With {.Width = 240}, New System.Windows.Forms.ColumnHeader With {.Width = 240}})
        Me.lstBioDeviceSetting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstBioDeviceSetting.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstBioDeviceSetting.Name = "lstBioDeviceSetting"
        Me.lstBioDeviceSetting.TabIndex = 0
        Me.lstBioDeviceSetting.View = System.Windows.Forms.View.Details
        '
        'MfpAuthDeviceInfo
        '
        Me.Controls.Add(Me.grpBioDeviceSetting)
        Me.Controls.Add(Me.grpICCardDeviceSetting)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "MfpAuthDeviceInfo"
        Me.Size = New System.Drawing.Size(528, 430)
        Me.pnlTop.ResumeLayout(False)
        Me.grpCommonSetting.ResumeLayout(False)
        Me.grpICCardDeviceSetting.ResumeLayout(False)
        Me.grpBioDeviceSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
