Namespace GUI.MdiChild.AdminSetting.UserControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCtlAdminText
    Inherits UCtlAdminBase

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

    Friend WithEvents lblTitle_Acs As System.Windows.Forms.Label
    Friend WithEvents txtData As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
    Friend WithEvents lblDetail As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle_Acs = New System.Windows.Forms.Label
        Me.txtData = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
        Me.lblDetail = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblTitle_Acs
        '
        Me.lblTitle_Acs.Location = New System.Drawing.Point(0, 4)
        Me.lblTitle_Acs.Name = "lblTitle_Acs"
        Me.lblTitle_Acs.Size = New System.Drawing.Size(180, 16)
        Me.lblTitle_Acs.TabIndex = 0
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(184, 0)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(160, 22)
        Me.txtData.TabIndex = 1
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(350, 4)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(130, 16)
        Me.lblDetail.TabIndex = 2
        '
        'UCtlAdminText
        '
        Me.Controls.Add(Me.lblDetail)
        Me.Controls.Add(Me.txtData)
        Me.Controls.Add(Me.lblTitle_Acs)
        Me.Name = "UCtlAdminText"
        Me.Size = New System.Drawing.Size(480, 24)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
