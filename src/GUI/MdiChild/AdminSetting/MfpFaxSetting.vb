Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.Common.Process
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AdminSetting

    ''' <summary>
    ''' 管理者設定：ファクス設定画面
    ''' </summary>
    ''' <remarks>表示・読込時との比較・保存はCFaxSettingを通して行う。</remarks>
    Public Class MfpFaxSetting
        Inherits AbstractAdminView

        ''' <summary>
        ''' 画面の設定項目(発信元名称以外はCFaxSetting.GetDefaultDataで表示する)
        ''' </summary>
        Private Shared ReadOnly TARGET_TYPE As CConst.TypeAdminSetting() = { _
            CConst.TypeAdminSetting.ctlFaxID, CConst.TypeAdminSetting.ctlFaxIdName, CConst.TypeAdminSetting.ctlTtiInfo, _
            CConst.TypeAdminSetting.ctlRtiInfo, CConst.TypeAdminSetting.ctlPrintReceiversName, CConst.TypeAdminSetting.ctlDialType, _
            CConst.TypeAdminSetting.ctlReceiveType, CConst.TypeAdminSetting.ctlNumberOfReceive, CConst.TypeAdminSetting.ctlTimeOfReceive, _
            CConst.TypeAdminSetting.ctlNumberOfRedial, CConst.TypeAdminSetting.ctlIntervalOfRedial, CConst.TypeAdminSetting.ctlAutoCircuitChange, _
            CConst.TypeAdminSetting.ctlAnsweringDevice, CConst.TypeAdminSetting.ctlSoundEnable, CConst.TypeAdminSetting.ctlSoundVolume, _
            CConst.TypeAdminSetting.ctlSoundVolumeSR, CConst.TypeAdminSetting.ctlExternalPhoneSeparation}

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            ' この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' InitControl must come before InitView, which attaches ValueChanged handlers and
            ' shows values through these controls.
            CFaxSetting.InitControl(Me, m_ParameterInfo, m_DeviceInfo)
            ' The name is read from the read-time copy DeviceDataB02 with GetFaxIdName, before
            ' InitView shows the current value.
            ctlFaxIdName.SetOriginalValue(GetFaxIdName(m_DeviceInfo.DeviceDataB02.DeviceAdminSetting))
            Call InitView()
        End Sub
#End Region

#Region "表示・保存"
        ''' <summary>
        ''' ファクス設定を画面に表示する
        ''' </summary>
        ''' <param name="objAdminSetting">装置の管理者設定</param>
        Public Overrides Sub ResetObjectToGUI(ByVal objAdminSetting As CDeviceAdminSetting)
            ' GetSetting is not overridden, so the base call hides the grid and all editing goes
            ' through the input controls.
            MyBase.ResetObjectToGUI(objAdminSetting)
            For Each enmType As CConst.TypeAdminSetting In TARGET_TYPE
                ' The name is skipped here because it comes from the sender list and is set
                ' separately below.
                If enmType <> CConst.TypeAdminSetting.ctlFaxIdName Then
                    DirectCast(CFaxSetting.GetControl(Me, enmType), UCtlAdminBase).SetValue(CFaxSetting.GetDefaultData(objAdminSetting, enmType, Me))
                End If
            Next
            ' An empty sender list shows an empty name.
            ctlFaxIdName.SetValue(GetFaxIdName(objAdminSetting))
        End Sub

        ''' <summary>
        ''' 画面の値が読込時(DeviceDataB02)と違うか
        ''' </summary>
        Protected Overrides Function IsModified() As Boolean
            ' Every item, including the name, is compared with the read-time copy; the first
            ' difference makes the result True.
            Return TARGET_TYPE.Any(Function(enmType) CFaxSetting.GetDisplayData(Me, enmType) <> _
                                       CFaxSetting.GetDefaultData(m_DeviceInfo.DeviceDataB02.DeviceAdminSetting, enmType, Me))
        End Function

        ''' <summary>
        ''' 画面の値を装置の設定(DeviceData)に保存する
        ''' </summary>
        Protected Overrides Sub StoreSetting()
            ' Only the editing copy DeviceData is written; DeviceDataB02 stays as it was read.
            CFaxSetting.GUIToObject(Me, m_DeviceInfo.DeviceData.DeviceAdminSetting)
        End Sub

        ''' <summary>
        ''' 画面の値を管理者設定に設定する
        ''' </summary>
        ''' <param name="objDeviceAdminSetting">管理者設定</param>
        Public Sub GUIToObject(ByRef objDeviceAdminSetting As CDeviceAdminSetting)
            Dim strValues As String()

            With objDeviceAdminSetting.PermanentSetting.Fax
                .FaxID.ID = ctlFaxID.GetValue()
                ' The name goes into the first sender entry; SetFaxIdName creates that entry only
                ' when it is missing and the name is not empty.
                SetFaxIdName(.FaxSender.FaxSenderInfoList, ctlFaxIdName.GetValue())
                .Information.Tti = ctlTtiInfo.GetValue()
                .Information.Rti = ctlRtiInfo.GetValue()
                .Information.IsPrintReceiversName = CBool(ctlPrintReceiversName.GetValue())
                With .CircuitParameter
                    .DialType = ctlDialType.GetValue()
                    .ReceiveType = ctlReceiveType.GetValue()
                    .NumberOfReceive = ctlNumberOfReceive.GetValue()
                    .TimeOfReceive = ctlTimeOfReceive.GetValue()
                    .NumberOfReDial = ctlNumberOfRedial.GetValue()
                    .IntervalOfReDial = ctlIntervalOfRedial.GetValue()
                    ' This control packs three values separated by colons; for example
                    ' "True:False:30" sets IsAutoCircuitChange True, IsSound False and CallTime
                    ' "30". Fewer than three parts throw IndexOutOfRangeException.
                    strValues = ctlAutoCircuitChange.GetValue().Split(":"c)
                    .IsAutoCircuitChange = CBool(strValues(0))
                    .OuterTelephone.IsSound = CBool(strValues(1))
                    ' CallTime is stored as text, without conversion.
                    .OuterTelephone.CallTime = strValues(2)
                    .IsAnsweringDevice = CBool(ctlAnsweringDevice.GetValue())
                    .CircuitMonitorSound.IsEnable = CBool(ctlSoundEnable.GetValue())
                    .CircuitMonitorSound.Volume = ctlSoundVolume.GetValue()
                    ' Send and receive volumes come from one control as two parts; for example
                    ' "3:5" gives SendVolume "3" and ReceiveVolume "5".
                    strValues = ctlSoundVolumeSR.GetValue().Split(":"c)
                    .CircuitMonitorSound.SendVolume = strValues(0)
                    .CircuitMonitorSound.ReceiveVolume = strValues(1)
                    .IsExternalPhoneSeparation = CBool(ctlExternalPhoneSeparation.GetValue())
                End With
            End With
        End Sub
#End Region

#Region "発信元名称"
        ''' <summary>
        ''' 発信元名称(発信元情報の1件目)を取得する
        ''' </summary>
        Private Shared Function GetFaxIdName(ByVal objAdminSetting As CDeviceAdminSetting) As String
            Dim objList As CFaxSenderInfoList = objAdminSetting.PermanentSetting.Fax.FaxSender.FaxSenderInfoList

            ' The check guards against an empty sender list, where the name counts as "".
            If objList.Count = 0 Then
                Return ""
            End If
            ' Only the first entry is used; any other entries are ignored.
            Return objList(0).Name
        End Function

        ''' <summary>
        ''' 発信元名称(発信元情報の1件目)を設定する
        ''' </summary>
        Private Shared Sub SetFaxIdName(ByVal objList As CFaxSenderInfoList, ByVal strName As String)
            ' With an empty list and an empty name nothing is added, so GetFaxIdName still reads
            ' "" and the value matches the read-time copy.
            If objList.Count = 0 Then
                If strName = "" Then
                    Return
                End If
                ' The first entry, with Index "1", is created only when a non-empty name has to be
                ' stored.
                objList.Add(New CFaxSenderInfo With {.Index = "1"})
            End If
            ' Only the name of the first entry changes and its other fields are kept; an empty
            ' name clears the name but keeps the entry.
            objList(0).Name = strName
        End Sub
#End Region

    End Class

End Namespace
