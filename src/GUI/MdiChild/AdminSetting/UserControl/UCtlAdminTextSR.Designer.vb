Namespace GUI.MdiChild.AdminSetting.UserControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCtlAdminTextSR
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

    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents lblTitle_Acs As System.Windows.Forms.Label
    Friend WithEvents txtData As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
    Friend WithEvents lblTitle2_Acs As System.Windows.Forms.Label
    Friend WithEvents txtData2 As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
    Friend WithEvents lblDetail As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpTitle = New System.Windows.Forms.GroupBox
        Me.lblTitle_Acs = New System.Windows.Forms.Label
        Me.txtData = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
        Me.lblTitle2_Acs = New System.Windows.Forms.Label
        Me.txtData2 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
        Me.lblDetail = New System.Windows.Forms.Label
        Me.grpTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpTitle
        '
        Me.grpTitle.Controls.Add(Me.txtData2)
        Me.grpTitle.Controls.Add(Me.txtData)
        Me.grpTitle.Location = New System.Drawing.Point(0, 0)
        Me.grpTitle.Name = "grpTitle"
        Me.grpTitle.Size = New System.Drawing.Size(344, 68)
        Me.grpTitle.TabIndex = 0
        Me.grpTitle.TabStop = False
        '
        'lblTitle_Acs
        '
        Me.lblTitle_Acs.Location = New System.Drawing.Point(8, 20)
        Me.lblTitle_Acs.Name = "lblTitle_Acs"
        Me.lblTitle_Acs.Size = New System.Drawing.Size(168, 16)
        Me.lblTitle_Acs.TabIndex = 0
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(184, 16)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(152, 22)
        Me.txtData.TabIndex = 1
        '
        'lblTitle2_Acs
        '
        Me.lblTitle2_Acs.Location = New System.Drawing.Point(8, 44)
        Me.lblTitle2_Acs.Name = "lblTitle2_Acs"
        Me.lblTitle2_Acs.Size = New System.Drawing.Size(168, 16)
        Me.lblTitle2_Acs.TabIndex = 2
        '
        'txtData2
        '
        Me.txtData2.Location = New System.Drawing.Point(184, 40)
        Me.txtData2.Name = "txtData2"
        Me.txtData2.Size = New System.Drawing.Size(152, 22)
        Me.txtData2.TabIndex = 3
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(350, 20)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(130, 16)
        Me.lblDetail.TabIndex = 1
        '
        'UCtlAdminTextSR
        '
        Me.Controls.Add(Me.lblDetail)
        Me.Controls.Add(Me.lblTitle_Acs)
        Me.Controls.Add(Me.lblTitle2_Acs)
        Me.Controls.Add(Me.grpTitle)
        Me.Name = "UCtlAdminTextSR"
        Me.Size = New System.Drawing.Size(480, 70)
        Me.grpTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
