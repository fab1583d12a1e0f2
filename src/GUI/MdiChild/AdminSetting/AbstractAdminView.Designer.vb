Namespace GUI.MdiChild.AdminSetting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AbstractAdminView
    Inherits AbstractMfpView

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pgdSetting As System.Windows.Forms.PropertyGrid

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    '     Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblTitle = New System.Windows.Forms.Label
        Me.pgdSetting = New System.Windows.Forms.PropertyGrid
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(512, 23)
        Me.lblTitle.TabIndex = 0
        '
        'pgdSetting
        '
        Me.pgdSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pgdSetting.Location = New System.Drawing.Point(8, 36)
        Me.pgdSetting.Name = "pgdSetting"
        Me.pgdSetting.Size = New System.Drawing.Size(512, 386)
        Me.pgdSetting.TabIndex = 1
        Me.pgdSetting.ToolbarVisible = False
        '
        'AbstractAdminView
        '
        Me.Controls.Add(Me.pgdSetting)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "AbstractAdminView"
        Me.Size = New System.Drawing.Size(528, 430)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
