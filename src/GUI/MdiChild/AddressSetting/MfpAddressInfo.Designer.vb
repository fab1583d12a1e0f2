Namespace GUI.MdiChild.AddressSetting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MfpAddressInfo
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
    Friend WithEvents grpMain As System.Windows.Forms.GroupBox
    Friend WithEvents lblTitleAbbr As System.Windows.Forms.Label
    Friend WithEvents lblEntryAbbr As System.Windows.Forms.Label
    Friend WithEvents lblUnitEntryAbbr As System.Windows.Forms.Label
    Friend WithEvents lblSepAbbr As System.Windows.Forms.Label
    Friend WithEvents lblMaxAbbr As System.Windows.Forms.Label
    Friend WithEvents lblUnitMaxAbbr As System.Windows.Forms.Label
    Friend WithEvents lblErrorTitleAbbr As System.Windows.Forms.Label
    Friend WithEvents lblErrorAbbr As System.Windows.Forms.Label
    Friend WithEvents lblUnitErrorAbbr As System.Windows.Forms.Label
    Friend WithEvents lblTitleGroup As System.Windows.Forms.Label
    Friend WithEvents lblEntryGroup As System.Windows.Forms.Label
    Friend WithEvents lblUnitEntryGroup As System.Windows.Forms.Label
    Friend WithEvents lblSepGroup As System.Windows.Forms.Label
    Friend WithEvents lblMaxGroup As System.Windows.Forms.Label
    Friend WithEvents lblUnitMaxGroup As System.Windows.Forms.Label
    Friend WithEvents lblErrorTitleGroup As System.Windows.Forms.Label
    Friend WithEvents lblErrorGroup As System.Windows.Forms.Label
    Friend WithEvents lblUnitErrorGroup As System.Windows.Forms.Label
    Friend WithEvents lblTitleProgram As System.Windows.Forms.Label
    Friend WithEvents lblEntryProgram As System.Windows.Forms.Label
    Friend WithEvents lblUnitEntryProgram As System.Windows.Forms.Label
    Friend WithEvents lblSepProgram As System.Windows.Forms.Label
    Friend WithEvents lblMaxProgram As System.Windows.Forms.Label
    Friend WithEvents lblUnitMaxProgram As System.Windows.Forms.Label
    Friend WithEvents lblErrorTitleProgram As System.Windows.Forms.Label
    Friend WithEvents lblErrorProgram As System.Windows.Forms.Label
    Friend WithEvents lblUnitErrorProgram As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpMain = New System.Windows.Forms.GroupBox()
        Me.lblTitleAbbr = New System.Windows.Forms.Label()
        Me.lblEntryAbbr = New System.Windows.Forms.Label()
        Me.lblUnitEntryAbbr = New System.Windows.Forms.Label()
        Me.lblSepAbbr = New System.Windows.Forms.Label()
        Me.lblMaxAbbr = New System.Windows.Forms.Label()
        Me.lblUnitMaxAbbr = New System.Windows.Forms.Label()
        Me.lblErrorTitleAbbr = New System.Windows.Forms.Label()
        Me.lblErrorAbbr = New System.Windows.Forms.Label()
        Me.lblUnitErrorAbbr = New System.Windows.Forms.Label()
        Me.lblTitleGroup = New System.Windows.Forms.Label()
        Me.lblEntryGroup = New System.Windows.Forms.Label()
        Me.lblUnitEntryGroup = New System.Windows.Forms.Label()
        Me.lblSepGroup = New System.Windows.Forms.Label()
        Me.lblMaxGroup = New System.Windows.Forms.Label()
        Me.lblUnitMaxGroup = New System.Windows.Forms.Label()
        Me.lblErrorTitleGroup = New System.Windows.Forms.Label()
        Me.lblErrorGroup = New System.Windows.Forms.Label()
        Me.lblUnitErrorGroup = New System.Windows.Forms.Label()
        Me.lblTitleProgram = New System.Windows.Forms.Label()
        Me.lblEntryProgram = New System.Windows.Forms.Label()
        Me.lblUnitEntryProgram = New System.Windows.Forms.Label()
        Me.lblSepProgram = New System.Windows.Forms.Label()
        Me.lblMaxProgram = New System.Windows.Forms.Label()
        Me.lblUnitMaxProgram = New System.Windows.Forms.Label()
        Me.lblErrorTitleProgram = New System.Windows.Forms.Label()
        Me.lblErrorProgram = New System.Windows.Forms.Label()
        Me.lblUnitErrorProgram = New System.Windows.Forms.Label()
        Me.grpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMain
        '
        Me.grpMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpMain.Controls.Add(Me.lblTitleAbbr)
        Me.grpMain.Controls.Add(Me.lblEntryAbbr)
        Me.grpMain.Controls.Add(Me.lblUnitEntryAbbr)
        Me.grpMain.Controls.Add(Me.lblSepAbbr)
        Me.grpMain.Controls.Add(Me.lblMaxAbbr)
        Me.grpMain.Controls.Add(Me.lblUnitMaxAbbr)
        Me.grpMain.Controls.Add(Me.lblErrorTitleAbbr)
        Me.grpMain.Controls.Add(Me.lblErrorAbbr)
        Me.grpMain.Controls.Add(Me.lblUnitErrorAbbr)
        Me.grpMain.Controls.Add(Me.lblTitleGroup)
        Me.grpMain.Controls.Add(Me.lblEntryGroup)
        Me.grpMain.Controls.Add(Me.lblUnitEntryGroup)
        Me.grpMain.Controls.Add(Me.lblSepGroup)
        Me.grpMain.Controls.Add(Me.lblMaxGroup)
        Me.grpMain.Controls.Add(Me.lblUnitMaxGroup)
        Me.grpMain.Controls.Add(Me.lblErrorTitleGroup)
        Me.grpMain.Controls.Add(Me.lblErrorGroup)
        Me.grpMain.Controls.Add(Me.lblUnitErrorGroup)
        Me.grpMain.Controls.Add(Me.lblTitleProgram)
        Me.grpMain.Controls.Add(Me.lblEntryProgram)
        Me.grpMain.Controls.Add(Me.lblUnitEntryProgram)
        Me.grpMain.Controls.Add(Me.lblSepProgram)
        Me.grpMain.Controls.Add(Me.lblMaxProgram)
        Me.grpMain.Controls.Add(Me.lblUnitMaxProgram)
        Me.grpMain.Controls.Add(Me.lblErrorTitleProgram)
        Me.grpMain.Controls.Add(Me.lblErrorProgram)
        Me.grpMain.Controls.Add(Me.lblUnitErrorProgram)
        Me.grpMain.Location = New System.Drawing.Point(8, 8)
        Me.grpMain.Name = "grpMain"
        Me.grpMain.Size = New System.Drawing.Size(512, 120)
        Me.grpMain.TabIndex = 0
        Me.grpMain.TabStop = False
        Me.grpMain.Text = "登録状況"
        '
        'lblTitleAbbr
        '
        Me.lblTitleAbbr.Location = New System.Drawing.Point(32, 24)
        Me.lblTitleAbbr.Name = "lblTitleAbbr"
        Me.lblTitleAbbr.Size = New System.Drawing.Size(120, 20)
        Me.lblTitleAbbr.TabIndex = 1
        Me.lblTitleAbbr.Text = "短縮ダイヤル"
        '
        'lblEntryAbbr
        '
        Me.lblEntryAbbr.Location = New System.Drawing.Point(156, 24)
        Me.lblEntryAbbr.Name = "lblEntryAbbr"
        Me.lblEntryAbbr.Size = New System.Drawing.Size(48, 20)
        Me.lblEntryAbbr.TabIndex = 2
        Me.lblEntryAbbr.Text = "0"
        Me.lblEntryAbbr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnitEntryAbbr
        '
        Me.lblUnitEntryAbbr.Location = New System.Drawing.Point(206, 24)
        Me.lblUnitEntryAbbr.Name = "lblUnitEntryAbbr"
        Me.lblUnitEntryAbbr.Size = New System.Drawing.Size(24, 20)
        Me.lblUnitEntryAbbr.TabIndex = 3
        Me.lblUnitEntryAbbr.Text = "件"
        '
        'lblSepAbbr
        '
        Me.lblSepAbbr.Location = New System.Drawing.Point(232, 24)
        Me.lblSepAbbr.Name = "lblSepAbbr"
        Me.lblSepAbbr.Size = New System.Drawing.Size(16, 20)
        Me.lblSepAbbr.TabIndex = 4
        Me.lblSepAbbr.Text = "/"
        '
        'lblMaxAbbr
        '
        Me.lblMaxAbbr.Location = New System.Drawing.Point(250, 24)
        Me.lblMaxAbbr.Name = "lblMaxAbbr"
        Me.lblMaxAbbr.Size = New System.Drawing.Size(48, 20)
        Me.lblMaxAbbr.TabIndex = 5
        Me.lblMaxAbbr.Text = "0"
        Me.lblMaxAbbr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnitMaxAbbr
        '
        Me.lblUnitMaxAbbr.Location = New System.Drawing.Point(300, 24)
        Me.lblUnitMaxAbbr.Name = "lblUnitMaxAbbr"
        Me.lblUnitMaxAbbr.Size = New System.Drawing.Size(24, 20)
        Me.lblUnitMaxAbbr.TabIndex = 6
        Me.lblUnitMaxAbbr.Text = "件"
        '
        'lblErrorTitleAbbr
        '
        Me.lblErrorTitleAbbr.Location = New System.Drawing.Point(336, 24)
        Me.lblErrorTitleAbbr.Name = "lblErrorTitleAbbr"
        Me.lblErrorTitleAbbr.Size = New System.Drawing.Size(60, 20)
        Me.lblErrorTitleAbbr.TabIndex = 7
        Me.lblErrorTitleAbbr.Text = "エラー"
        '
        'lblErrorAbbr
        '
        Me.lblErrorAbbr.Location = New System.Drawing.Point(398, 24)
        Me.lblErrorAbbr.Name = "lblErrorAbbr"
        Me.lblErrorAbbr.Size = New System.Drawing.Size(48, 20)
        Me.lblErrorAbbr.TabIndex = 8
        Me.lblErrorAbbr.Text = "0"
        Me.lblErrorAbbr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnitErrorAbbr
        '
        Me.lblUnitErrorAbbr.Location = New System.Drawing.Point(448, 24)
        Me.lblUnitErrorAbbr.Name = "lblUnitErrorAbbr"
        Me.lblUnitErrorAbbr.Size = New System.Drawing.Size(24, 20)
        Me.lblUnitErrorAbbr.TabIndex = 9
        Me.lblUnitErrorAbbr.Text = "件"
        '
        'lblTitleGroup
        '
        Me.lblTitleGroup.Location = New System.Drawing.Point(32, 56)
        Me.lblTitleGroup.Name = "lblTitleGroup"
        Me.lblTitleGroup.Size = New System.Drawing.Size(120, 20)
        Me.lblTitleGroup.TabIndex = 11
        Me.lblTitleGroup.Text = "グループ"
        '
        'lblEntryGroup
        '
        Me.lblEntryGroup.Location = New System.Drawing.Point(156, 56)
        Me.lblEntryGroup.Name = "lblEntryGroup"
        Me.lblEntryGroup.Size = New System.Drawing.Size(48, 20)
        Me.lblEntryGroup.TabIndex = 12
        Me.lblEntryGroup.Text = "0"
        Me.lblEntryGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnitEntryGroup
        '
        Me.lblUnitEntryGroup.Location = New System.Drawing.Point(206, 56)
        Me.lblUnitEntryGroup.Name = "lblUnitEntryGroup"
        Me.lblUnitEntryGroup.Size = New System.Drawing.Size(24, 20)
        Me.lblUnitEntryGroup.TabIndex = 13
        Me.lblUnitEntryGroup.Text = "件"
        '
        'lblSepGroup
        '
        Me.lblSepGroup.Location = New System.Drawing.Point(232, 56)
        Me.lblSepGroup.Name = "lblSepGroup"
        Me.lblSepGroup.Size = New System.Drawing.Size(16, 20)
        Me.lblSepGroup.TabIndex = 14
        Me.lblSepGroup.Text = "/"
        '
        'lblMaxGroup
        '
        Me.lblMaxGroup.Location = New System.Drawing.Point(250, 56)
        Me.lblMaxGroup.Name = "lblMaxGroup"
        Me.lblMaxGroup.Size = New System.Drawing.Size(48, 20)
        Me.lblMaxGroup.TabIndex = 15
        Me.lblMaxGroup.Text = "0"
        Me.lblMaxGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnitMaxGroup
        '
        Me.lblUnitMaxGroup.Location = New System.Drawing.Point(300, 56)
        Me.lblUnitMaxGroup.Name = "lblUnitMaxGroup"
        Me.lblUnitMaxGroup.Size = New System.Drawing.Size(24, 20)
        Me.lblUnitMaxGroup.TabIndex = 16
        Me.lblUnitMaxGroup.Text = "件"
        '
        'lblErrorTitleGroup
        '
        Me.lblErrorTitleGroup.Location = New System.Drawing.Point(336, 56)
        Me.lblErrorTitleGroup.Name = "lblErrorTitleGroup"
        Me.lblErrorTitleGroup.Size = New System.Drawing.Size(60, 20)
        Me.lblErrorTitleGroup.TabIndex = 17
        Me.lblErrorTitleGroup.Text = "エラー"
        '
        'lblErrorGroup
        '
        Me.lblErrorGroup.Location = New System.Drawing.Point(398, 56)
        Me.lblErrorGroup.Name = "lblErrorGroup"
        Me.lblErrorGroup.Size = New System.Drawing.Size(48, 20)
        Me.lblErrorGroup.TabIndex = 18
        Me.lblErrorGroup.Text = "0"
        Me.lblErrorGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnitErrorGroup
        '
        Me.lblUnitErrorGroup.Location = New System.Drawing.Point(448, 56)
        Me.lblUnitErrorGroup.Name = "lblUnitErrorGroup"
        Me.lblUnitErrorGroup.Size = New System.Drawing.Size(24, 20)
        Me.lblUnitErrorGroup.TabIndex = 19
        Me.lblUnitErrorGroup.Text = "件"
        '
        'lblTitleProgram
        '
        Me.lblTitleProgram.Location = New System.Drawing.Point(32, 88)
        Me.lblTitleProgram.Name = "lblTitleProgram"
        Me.lblTitleProgram.Size = New System.Drawing.Size(120, 20)
        Me.lblTitleProgram.TabIndex = 21
        Me.lblTitleProgram.Text = "プログラムキー"
        '
        'lblEntryProgram
        '
        Me.lblEntryProgram.Location = New System.Drawing.Point(156, 88)
        Me.lblEntryProgram.Name = "lblEntryProgram"
        Me.lblEntryProgram.Size = New System.Drawing.Size(48, 20)
        Me.lblEntryProgram.TabIndex = 22
        Me.lblEntryProgram.Text = "0"
        Me.lblEntryProgram.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnitEntryProgram
        '
        Me.lblUnitEntryProgram.Location = New System.Drawing.Point(206, 88)
        Me.lblUnitEntryProgram.Name = "lblUnitEntryProgram"
        Me.lblUnitEntryProgram.Size = New System.Drawing.Size(24, 20)
        Me.lblUnitEntryProgram.TabIndex = 23
        Me.lblUnitEntryProgram.Text = "件"
        '
        'lblSepProgram
        '
        Me.lblSepProgram.Location = New System.Drawing.Point(232, 88)
        Me.lblSepProgram.Name = "lblSepProgram"
        Me.lblSepProgram.Size = New System.Drawing.Size(16, 20)
        Me.lblSepProgram.TabIndex = 24
        Me.lblSepProgram.Text = "/"
        '
        'lblMaxProgram
        '
        Me.lblMaxProgram.Location = New System.Drawing.Point(250, 88)
        Me.lblMaxProgram.Name = "lblMaxProgram"
        Me.lblMaxProgram.Size = New System.Drawing.Size(48, 20)
        Me.lblMaxProgram.TabIndex = 25
        Me.lblMaxProgram.Text = "0"
        Me.lblMaxProgram.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnitMaxProgram
        '
        Me.lblUnitMaxProgram.Location = New System.Drawing.Point(300, 88)
        Me.lblUnitMaxProgram.Name = "lblUnitMaxProgram"
        Me.lblUnitMaxProgram.Size = New System.Drawing.Size(24, 20)
        Me.lblUnitMaxProgram.TabIndex = 26
        Me.lblUnitMaxProgram.Text = "件"
        '
        'lblErrorTitleProgram
        '
        Me.lblErrorTitleProgram.Location = New System.Drawing.Point(336, 88)
        Me.lblErrorTitleProgram.Name = "lblErrorTitleProgram"
        Me.lblErrorTitleProgram.Size = New System.Drawing.Size(60, 20)
        Me.lblErrorTitleProgram.TabIndex = 27
        Me.lblErrorTitleProgram.Text = "エラー"
        '
        'lblErrorProgram
        '
        Me.lblErrorProgram.Location = New System.Drawing.Point(398, 88)
        Me.lblErrorProgram.Name = "lblErrorProgram"
        Me.lblErrorProgram.Size = New System.Drawing.Size(48, 20)
        Me.lblErrorProgram.TabIndex = 28
        Me.lblErrorProgram.Text = "0"
        Me.lblErrorProgram.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnitErrorProgram
        '
        Me.lblUnitErrorProgram.Location = New System.Drawing.Point(448, 88)
        Me.lblUnitErrorProgram.Name = "lblUnitErrorProgram"
        Me.lblUnitErrorProgram.Size = New System.Drawing.Size(24, 20)
        Me.lblUnitErrorProgram.TabIndex = 29
        Me.lblUnitErrorProgram.Text = "件"
        '
        'MfpAddressInfo
        '
        Me.Controls.Add(Me.grpMain)
        Me.Name = "MfpAddressInfo"
        Me.Size = New System.Drawing.Size(529, 429)
        Me.grpMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
