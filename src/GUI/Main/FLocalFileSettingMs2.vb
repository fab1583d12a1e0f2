Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Main
    ''' <summary>
    ''' ローカルファイル新規作成時の設定画面
    ''' Asks, for a new local file, the device authentication method, the biometric security level
    ''' and the network fax type; the caller reads them after the dialog closes.
    ''' </summary>
    Public Class FLocalFileSettingMs2

        ''' <summary>デバイス認証方式</summary>
        Public Enum DeviceAuthMethodType
            ''' <summary>
            ''' NoSetting is 0 and each later member takes the next integer, so the values follow
            ''' the declaration order. The constructor's combo box lists them in that same order,
            ''' because Enum.GetValues returns them sorted by value.
            ''' </summary>
            NoSetting = 0
            BiometricAuth101
            BiometricAuth102
            CardAuth
            CardTypeFelica
            CardTypeMifare
            CardTypeHID
            CardTypeHIDiClass
            CardTypeFcfGeneral
            CardTypeFcfCampus
            CardTypeSsfc
            CardTypeMifarePid
            CardTypeLegicPid
            CardTypeFelicaPrivate
        End Enum

        ''' <summary>生体認証のセキュリティレベル</summary>
        Public Enum SecurityLevelType
            ''' <summary>
            ''' Level1 starts at 1, so the five levels run from 1 to 5 and none has the value 0. The
            ''' constructor preselects Level3.
            ''' </summary>
            Level1 = 1
            Level2
            Level3
            Level4
            Level5
        End Enum

        ''' <summary>ネットワークファクスの種類</summary>
        Public Enum SipFaxType
            ''' <summary>
            ''' NoSetting is what SelectSipFaxType returns when neither radio button is checked.
            ''' </summary>
            NoSetting = 0
            SipFax
            IPAddressFax
        End Enum

        Private m_HelpFolderPath As String

        Public Sub New(ByVal _HelpFolderPath As String)
            InitializeComponent()
            m_HelpFolderPath = _HelpFolderPath
            Call CFormUtility.SetControlStyle(Me, ToolTip1)
            ' The combo boxes hold the enum values themselves, not their text, so the properties
            ' below can cast SelectedItem straight back to the enum.
            For Each enmMethod As DeviceAuthMethodType In [Enum].GetValues(GetType(DeviceAuthMethodType))
                cmbDeviceAuthMethod.Items.Add(enmMethod)
            Next
            For Each enmLevel As SecurityLevelType In [Enum].GetValues(GetType(SecurityLevelType))
                cmbSecurityLevel.Items.Add(enmLevel)
            Next
            ' These defaults (no device authentication, level 3) are what the caller reads if the
            ' user changes nothing. They are set only after the items are added, because
            ' SelectedItem must already be in Items.
            cmbDeviceAuthMethod.SelectedItem = DeviceAuthMethodType.NoSetting
            cmbSecurityLevel.SelectedItem = SecurityLevelType.Level3
        End Sub

        Public ReadOnly Property SelectDeviceAuthMethodType() As DeviceAuthMethodType
            Get
                Return CType(cmbDeviceAuthMethod.SelectedItem, DeviceAuthMethodType)
            End Get
        End Property

        Public ReadOnly Property SelectSecurityLevelType() As SecurityLevelType
            Get
                Return CType(cmbSecurityLevel.SelectedItem, SecurityLevelType)
            End Get
        End Property

        Public ReadOnly Property SelectSipFaxType() As SipFaxType
            Get
                ' SIP is tested first, so it wins if both buttons were checked. With neither
                ' checked, control falls through to NoSetting.
                If rdoSelectSIPFax_Acs.Checked Then
                    Return SipFaxType.SipFax
                ElseIf rdoSelectIPAddr_Acs.Checked Then
                    Return SipFaxType.IPAddressFax
                End If
                Return SipFaxType.NoSetting
            End Get
        End Property

    End Class
End Namespace
