Namespace GUI.MdiChild.AdminSetting
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MfpFaxSetting
    Inherits AbstractAdminView

    Friend WithEvents ctlFaxID As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
    Friend WithEvents ctlFaxIdName As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
    Friend WithEvents ctlTtiInfo As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlRtiInfo As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlPrintReceiversName As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
    Friend WithEvents ctlDialType As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlReceiveType As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
    Friend WithEvents ctlNumberOfReceive As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
    Friend WithEvents ctlTimeOfReceive As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
    Friend WithEvents ctlNumberOfRedial As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
    Friend WithEvents ctlIntervalOfRedial As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
    Friend WithEvents ctlAutoCircuitChange As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminAutoCircuitChange
    Friend WithEvents ctlAnsweringDevice As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
    Friend WithEvents ctlSoundEnable As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
    Friend WithEvents ctlSoundVolume As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
    Friend WithEvents ctlSoundVolumeSR As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminTextSR
    Friend WithEvents ctlExternalPhoneSeparation As DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ctlFaxID = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
        Me.ctlFaxIdName = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
        Me.ctlTtiInfo = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlRtiInfo = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlPrintReceiversName = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
        Me.ctlDialType = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlReceiveType = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCombo
        Me.ctlNumberOfReceive = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
        Me.ctlTimeOfReceive = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
        Me.ctlNumberOfRedial = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
        Me.ctlIntervalOfRedial = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
        Me.ctlAutoCircuitChange = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminAutoCircuitChange
        Me.ctlAnsweringDevice = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
        Me.ctlSoundEnable = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
        Me.ctlSoundVolume = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminText
        Me.ctlSoundVolumeSR = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminTextSR
        Me.ctlExternalPhoneSeparation = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl.UCtlAdminCheck
        Me.grpSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'ctlFaxID
        '
        Me.ctlFaxID.Location = New System.Drawing.Point(8, 20)
        Me.ctlFaxID.Name = "ctlFaxID"
        Me.ctlFaxID.Size = New System.Drawing.Size(480, 24)
        Me.ctlFaxID.TabIndex = 1
        '
        'ctlFaxIdName
        '
        Me.ctlFaxIdName.Location = New System.Drawing.Point(8, 48)
        Me.ctlFaxIdName.Name = "ctlFaxIdName"
        Me.ctlFaxIdName.Size = New System.Drawing.Size(480, 24)
        Me.ctlFaxIdName.TabIndex = 2
        '
        'ctlTtiInfo
        '
        Me.ctlTtiInfo.Location = New System.Drawing.Point(8, 76)
        Me.ctlTtiInfo.Name = "ctlTtiInfo"
        Me.ctlTtiInfo.Size = New System.Drawing.Size(480, 24)
        Me.ctlTtiInfo.TabIndex = 3
        '
        'ctlRtiInfo
        '
        Me.ctlRtiInfo.Location = New System.Drawing.Point(8, 104)
        Me.ctlRtiInfo.Name = "ctlRtiInfo"
        Me.ctlRtiInfo.Size = New System.Drawing.Size(480, 24)
        Me.ctlRtiInfo.TabIndex = 4
        '
        'ctlPrintReceiversName
        '
        Me.ctlPrintReceiversName.Location = New System.Drawing.Point(8, 132)
        Me.ctlPrintReceiversName.Name = "ctlPrintReceiversName"
        Me.ctlPrintReceiversName.Size = New System.Drawing.Size(480, 24)
        Me.ctlPrintReceiversName.TabIndex = 5
        '
        'ctlDialType
        '
        Me.ctlDialType.Location = New System.Drawing.Point(8, 160)
        Me.ctlDialType.Name = "ctlDialType"
        Me.ctlDialType.Size = New System.Drawing.Size(480, 24)
        Me.ctlDialType.TabIndex = 6
        '
        'ctlReceiveType
        '
        Me.ctlReceiveType.Location = New System.Drawing.Point(8, 188)
        Me.ctlReceiveType.Name = "ctlReceiveType"
        Me.ctlReceiveType.Size = New System.Drawing.Size(480, 24)
        Me.ctlReceiveType.TabIndex = 7
        '
        'ctlNumberOfReceive
        '
        Me.ctlNumberOfReceive.Location = New System.Drawing.Point(8, 216)
        Me.ctlNumberOfReceive.Name = "ctlNumberOfReceive"
        Me.ctlNumberOfReceive.Size = New System.Drawing.Size(480, 24)
        Me.ctlNumberOfReceive.TabIndex = 8
        '
        'ctlTimeOfReceive
        '
        Me.ctlTimeOfReceive.Location = New System.Drawing.Point(8, 244)
        Me.ctlTimeOfReceive.Name = "ctlTimeOfReceive"
        Me.ctlTimeOfReceive.Size = New System.Drawing.Size(480, 24)
        Me.ctlTimeOfReceive.TabIndex = 9
        '
        'ctlNumberOfRedial
        '
        Me.ctlNumberOfRedial.Location = New System.Drawing.Point(8, 272)
        Me.ctlNumberOfRedial.Name = "ctlNumberOfRedial"
        Me.ctlNumberOfRedial.Size = New System.Drawing.Size(480, 24)
        Me.ctlNumberOfRedial.TabIndex = 10
        '
        'ctlIntervalOfRedial
        '
        Me.ctlIntervalOfRedial.Location = New System.Drawing.Point(8, 300)
        Me.ctlIntervalOfRedial.Name = "ctlIntervalOfRedial"
        Me.ctlIntervalOfRedial.Size = New System.Drawing.Size(480, 24)
        Me.ctlIntervalOfRedial.TabIndex = 11
        '
        'ctlAutoCircuitChange
        '
        Me.ctlAutoCircuitChange.Location = New System.Drawing.Point(8, 328)
        Me.ctlAutoCircuitChange.Name = "ctlAutoCircuitChange"
        Me.ctlAutoCircuitChange.Size = New System.Drawing.Size(480, 70)
        Me.ctlAutoCircuitChange.TabIndex = 12
        '
        'ctlAnsweringDevice
        '
        Me.ctlAnsweringDevice.Location = New System.Drawing.Point(8, 402)
        Me.ctlAnsweringDevice.Name = "ctlAnsweringDevice"
        Me.ctlAnsweringDevice.Size = New System.Drawing.Size(480, 24)
        Me.ctlAnsweringDevice.TabIndex = 13
        '
        'ctlSoundEnable
        '
        Me.ctlSoundEnable.Location = New System.Drawing.Point(8, 430)
        Me.ctlSoundEnable.Name = "ctlSoundEnable"
        Me.ctlSoundEnable.Size = New System.Drawing.Size(480, 24)
        Me.ctlSoundEnable.TabIndex = 14
        '
        'ctlSoundVolume
        '
        Me.ctlSoundVolume.Location = New System.Drawing.Point(8, 458)
        Me.ctlSoundVolume.Name = "ctlSoundVolume"
        Me.ctlSoundVolume.Size = New System.Drawing.Size(480, 24)
        Me.ctlSoundVolume.TabIndex = 15
        '
        'ctlSoundVolumeSR
        '
        Me.ctlSoundVolumeSR.Location = New System.Drawing.Point(8, 486)
        Me.ctlSoundVolumeSR.Name = "ctlSoundVolumeSR"
        Me.ctlSoundVolumeSR.Size = New System.Drawing.Size(480, 70)
        Me.ctlSoundVolumeSR.TabIndex = 16
        '
        'ctlExternalPhoneSeparation
        '
        Me.ctlExternalPhoneSeparation.Location = New System.Drawing.Point(8, 560)
        Me.ctlExternalPhoneSeparation.Name = "ctlExternalPhoneSeparation"
        Me.ctlExternalPhoneSeparation.Size = New System.Drawing.Size(480, 24)
        Me.ctlExternalPhoneSeparation.TabIndex = 17
        '
        'grpSetting
        '
        Me.grpSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSetting.Controls.Add(Me.ctlExternalPhoneSeparation)
        Me.grpSetting.Controls.Add(Me.ctlSoundVolumeSR)
        Me.grpSetting.Controls.Add(Me.ctlSoundVolume)
        Me.grpSetting.Controls.Add(Me.ctlSoundEnable)
        Me.grpSetting.Controls.Add(Me.ctlAnsweringDevice)
        Me.grpSetting.Controls.Add(Me.ctlAutoCircuitChange)
        Me.grpSetting.Controls.Add(Me.ctlIntervalOfRedial)
        Me.grpSetting.Controls.Add(Me.ctlNumberOfRedial)
        Me.grpSetting.Controls.Add(Me.ctlTimeOfReceive)
        Me.grpSetting.Controls.Add(Me.ctlNumberOfReceive)
        Me.grpSetting.Controls.Add(Me.ctlReceiveType)
        Me.grpSetting.Controls.Add(Me.ctlDialType)
        Me.grpSetting.Controls.Add(Me.ctlPrintReceiversName)
        Me.grpSetting.Controls.Add(Me.ctlRtiInfo)
        Me.grpSetting.Controls.Add(Me.ctlTtiInfo)
        Me.grpSetting.Controls.Add(Me.ctlFaxIdName)
        Me.grpSetting.Controls.Add(Me.ctlFaxID)
        Me.grpSetting.Size = New System.Drawing.Size(496, 592)
        '
        'MfpFaxSetting
        '
        Me.Name = "MfpFaxSetting"
        Me.grpSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
