Namespace GUI.MdiChild.AdminSetting.UserControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCtlAdminReferLevel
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

    Friend WithEvents lblName_Acs As System.Windows.Forms.Label
    Friend WithEvents txtData As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
    Friend WithEvents lblLevel_Acs As System.Windows.Forms.Label
    Friend WithEvents cmbLevel As System.Windows.Forms.ComboBox
    Friend WithEvents lblDetail As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblName_Acs = New System.Windows.Forms.Label
        Me.txtData = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
        Me.lblLevel_Acs = New System.Windows.Forms.Label
        Me.cmbLevel = New System.Windows.Forms.ComboBox
        Me.lblDetail = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblName_Acs
        '
        Me.lblName_Acs.Location = New System.Drawing.Point(0, 4)
        Me.lblName_Acs.Name = "lblName_Acs"
        Me.lblName_Acs.Size = New System.Drawing.Size(60, 16)
        Me.lblName_Acs.TabIndex = 0
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(64, 0)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(160, 22)
        Me.txtData.TabIndex = 1
        '
        'lblLevel_Acs
        '
        Me.lblLevel_Acs.Location = New System.Drawing.Point(230, 4)
        Me.lblLevel_Acs.Name = "lblLevel_Acs"
        Me.lblLevel_Acs.Size = New System.Drawing.Size(60, 16)
        Me.lblLevel_Acs.TabIndex = 2
        '
        'cmbLevel
        '
        Me.cmbLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLevel.Location = New System.Drawing.Point(294, 0)
        Me.cmbLevel.Name = "cmbLevel"
        Me.cmbLevel.Size = New System.Drawing.Size(110, 21)
        Me.cmbLevel.TabIndex = 3
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(410, 4)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(70, 16)
        Me.lblDetail.TabIndex = 4
        '
        'UCtlAdminReferLevel
        '
        Me.Controls.Add(Me.lblDetail)
        Me.Controls.Add(Me.cmbLevel)
        Me.Controls.Add(Me.lblLevel_Acs)
        Me.Controls.Add(Me.txtData)
        Me.Controls.Add(Me.lblName_Acs)
        Me.Name = "UCtlAdminReferLevel"
        Me.Size = New System.Drawing.Size(480, 24)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
