Namespace GUI.MdiChild.AdminSetting.UserControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCtlAdminAutoCircuitChange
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

    Friend WithEvents chkOnOff_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents lblCallTime_Acs As System.Windows.Forms.Label
    Friend WithEvents txtCallTime As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
    Friend WithEvents lblDetail As System.Windows.Forms.Label

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkOnOff_Acs = New System.Windows.Forms.CheckBox
        Me.chkSound_Acs = New System.Windows.Forms.CheckBox
        Me.lblCallTime_Acs = New System.Windows.Forms.Label
        Me.txtCallTime = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
        Me.lblDetail = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'chkOnOff_Acs
        '
        Me.chkOnOff_Acs.Location = New System.Drawing.Point(0, 2)
        Me.chkOnOff_Acs.Name = "chkOnOff_Acs"
        Me.chkOnOff_Acs.Size = New System.Drawing.Size(344, 20)
        Me.chkOnOff_Acs.TabIndex = 0
        '
        'chkSound_Acs
        '
        Me.chkSound_Acs.Location = New System.Drawing.Point(16, 24)
        Me.chkSound_Acs.Name = "chkSound_Acs"
        Me.chkSound_Acs.Size = New System.Drawing.Size(328, 20)
        Me.chkSound_Acs.TabIndex = 1
        '
        'lblCallTime_Acs
        '
        Me.lblCallTime_Acs.Location = New System.Drawing.Point(16, 50)
        Me.lblCallTime_Acs.Name = "lblCallTime_Acs"
        Me.lblCallTime_Acs.Size = New System.Drawing.Size(164, 16)
        Me.lblCallTime_Acs.TabIndex = 2
        '
        'txtCallTime
        '
        Me.txtCallTime.Location = New System.Drawing.Point(184, 46)
        Me.txtCallTime.Name = "txtCallTime"
        Me.txtCallTime.Size = New System.Drawing.Size(160, 22)
        Me.txtCallTime.TabIndex = 3
        '
        'lblDetail
        '
        Me.lblDetail.Location = New System.Drawing.Point(350, 4)
        Me.lblDetail.Name = "lblDetail"
        Me.lblDetail.Size = New System.Drawing.Size(130, 16)
        Me.lblDetail.TabIndex = 4
        '
        'UCtlAdminAutoCircuitChange
        '
        Me.Controls.Add(Me.lblDetail)
        Me.Controls.Add(Me.txtCallTime)
        Me.Controls.Add(Me.lblCallTime_Acs)
        Me.Controls.Add(Me.chkSound_Acs)
        Me.Controls.Add(Me.chkOnOff_Acs)
        Me.Name = "UCtlAdminAutoCircuitChange"
        Me.Size = New System.Drawing.Size(480, 70)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
