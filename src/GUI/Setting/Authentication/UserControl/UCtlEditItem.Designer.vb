Namespace GUI.Setting.Authentication.UserControl
Partial Class UCtlEditItem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkEdit_Acs As System.Windows.Forms.CheckBox
    Friend WithEvents lblTitle_Acs As System.Windows.Forms.Label
    Friend WithEvents txtData As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
    Friend WithEvents cmbData As System.Windows.Forms.ComboBox
    Friend WithEvents chkData_Acs As System.Windows.Forms.CheckBox

    'メモ: 以下のプロシージャは Windows Form デザイナで必要です。
    'Windows Form デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkEdit_Acs = New System.Windows.Forms.CheckBox
        Me.lblTitle_Acs = New System.Windows.Forms.Label
        Me.txtData = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
        Me.cmbData = New System.Windows.Forms.ComboBox
        Me.chkData_Acs = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'chkEdit_Acs
        '
        Me.chkEdit_Acs.Location = New System.Drawing.Point(0, 2)
        Me.chkEdit_Acs.Name = "chkEdit_Acs"
        Me.chkEdit_Acs.Size = New System.Drawing.Size(56, 20)
        Me.chkEdit_Acs.TabIndex = 0
        Me.chkEdit_Acs.Text = "Change"
        Me.chkEdit_Acs.Visible = False
        '
        'lblTitle_Acs
        '
        Me.lblTitle_Acs.Location = New System.Drawing.Point(58, 4)
        Me.lblTitle_Acs.Name = "lblTitle_Acs"
        Me.lblTitle_Acs.Size = New System.Drawing.Size(110, 18)
        Me.lblTitle_Acs.TabIndex = 1
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(170, 1)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(236, 20)
        Me.txtData.TabIndex = 2
        '
        'cmbData
        '
        Me.cmbData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbData.Location = New System.Drawing.Point(170, 1)
        Me.cmbData.Name = "cmbData"
        Me.cmbData.Size = New System.Drawing.Size(236, 21)
        Me.cmbData.TabIndex = 3
        Me.cmbData.Visible = False
        '
        'chkData_Acs
        '
        Me.chkData_Acs.Location = New System.Drawing.Point(58, 2)
        Me.chkData_Acs.Name = "chkData_Acs"
        Me.chkData_Acs.Size = New System.Drawing.Size(348, 20)
        Me.chkData_Acs.TabIndex = 4
        Me.chkData_Acs.Visible = False
        '
        'UCtlEditItem
        '
        Me.Controls.Add(Me.chkEdit_Acs)
        Me.Controls.Add(Me.lblTitle_Acs)
        Me.Controls.Add(Me.txtData)
        Me.Controls.Add(Me.cmbData)
        Me.Controls.Add(Me.chkData_Acs)
        Me.Name = "UCtlEditItem"
        Me.Size = New System.Drawing.Size(410, 24)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
