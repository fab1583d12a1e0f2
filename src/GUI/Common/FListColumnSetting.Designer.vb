Namespace GUI.Common
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FListColumnSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstHide As System.Windows.Forms.ListBox
    Friend WithEvents lstShow As System.Windows.Forms.ListBox
    Friend WithEvents btnSet As System.Windows.Forms.Button
    Friend WithEvents btnUnset As System.Windows.Forms.Button
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lnkHelp As System.Windows.Forms.LinkLabel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.lstHide = New System.Windows.Forms.ListBox
        Me.lstShow = New System.Windows.Forms.ListBox
        Me.btnSet = New System.Windows.Forms.Button
        Me.btnUnset = New System.Windows.Forms.Button
        Me.btnUp = New System.Windows.Forms.Button
        Me.btnDown = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lnkHelp = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(440, 18)
        Me.Label1.TabIndex = 0
        '
        'lstHide
        '
        Me.lstHide.Location = New System.Drawing.Point(12, 32)
        Me.lstHide.Name = "lstHide"
        Me.lstHide.Size = New System.Drawing.Size(160, 186)
        Me.lstHide.TabIndex = 1
        '
        'btnSet
        '
        Me.btnSet.Location = New System.Drawing.Point(180, 80)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(80, 24)
        Me.btnSet.TabIndex = 2
        '
        'btnUnset
        '
        Me.btnUnset.Location = New System.Drawing.Point(180, 112)
        Me.btnUnset.Name = "btnUnset"
        Me.btnUnset.Size = New System.Drawing.Size(80, 24)
        Me.btnUnset.TabIndex = 3
        '
        'lstShow
        '
        Me.lstShow.Location = New System.Drawing.Point(268, 32)
        Me.lstShow.Name = "lstShow"
        Me.lstShow.Size = New System.Drawing.Size(160, 186)
        Me.lstShow.TabIndex = 4
        '
        'btnUp
        '
        Me.btnUp.Location = New System.Drawing.Point(436, 80)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(64, 24)
        Me.btnUp.TabIndex = 5
        '
        'btnDown
        '
        Me.btnDown.Location = New System.Drawing.Point(436, 112)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(64, 24)
        Me.btnDown.TabIndex = 6
        '
        'lnkHelp
        '
        Me.lnkHelp.Location = New System.Drawing.Point(12, 236)
        Me.lnkHelp.Name = "lnkHelp"
        Me.lnkHelp.Size = New System.Drawing.Size(120, 18)
        Me.lnkHelp.TabIndex = 9
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(340, 232)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(76, 24)
        Me.btnOK.TabIndex = 7
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(424, 232)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 24)
        Me.btnCancel.TabIndex = 8
        '
        'FListColumnSetting
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(512, 266)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstHide)
        Me.Controls.Add(Me.btnSet)
        Me.Controls.Add(Me.btnUnset)
        Me.Controls.Add(Me.lstShow)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lnkHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FListColumnSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
