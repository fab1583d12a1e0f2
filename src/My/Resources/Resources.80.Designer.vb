Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Friend Module Resources

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlCustom.pnlCustomSize.ctlYSize.lblUnit.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_ctlYSize_lblUnit_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_ctlYSize_lblUnit_T" & _
                        "oolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlCustom.pnlCustomSize.lblXDetail localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblXDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblXDetail", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlCustom.pnlCustomSize.lblXDetail.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblXDetail_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblXDetail_ToolTip" & _
                        "", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlCustom.pnlCustomSize.lblXFloat_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblXFloat_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblXFloat_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlCustom.pnlCustomSize.lblXFloat_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblXFloat_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblXFloat_Acs_ToolT" & _
                        "ip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlCustom.pnlCustomSize.lblYDetail localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblYDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblYDetail", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlCustom.pnlCustomSize.lblYDetail.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblYDetail_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblYDetail_ToolTip" & _
                        "", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlCustom.pnlCustomSize.lblYFloat_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblYFloat_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblYFloat_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlCustom.pnlCustomSize.lblYFloat_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblYFloat_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlCustom_pnlCustomSize_lblYFloat_Acs_ToolT" & _
                        "ip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlHeader.rdoAuto_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlHeader_rdoAuto_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlHeader_rdoAuto_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlHeader.rdoAuto_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlHeader_rdoAuto_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlHeader_rdoAuto_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlHeader.rdoCustom_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlHeader_rdoCustom_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlHeader_rdoCustom_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlHeader.rdoCustom_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlHeader_rdoCustom_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlHeader_rdoCustom_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlHeader.rdoStandard_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlHeader_rdoStandard_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlHeader_rdoStandard_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlHeader.rdoStandard_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlHeader_rdoStandard_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlHeader_rdoStandard_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlStandard.grpOrientation localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlStandard_grpOrientation() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlStandard_grpOrientation", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlStandard.grpOrientation.rdoLef_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlStandard_grpOrientation_rdoLef_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlStandard_grpOrientation_rdoLef_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlStandard.grpOrientation.rdoLef_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlStandard_grpOrientation_rdoLef_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlStandard_grpOrientation_rdoLef_Acs_ToolTi" & _
                        "p", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlStandard.grpOrientation.rdoSef_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlStandard_grpOrientation_rdoSef_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlStandard_grpOrientation_rdoSef_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlStandard.grpOrientation.rdoSef_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlStandard_grpOrientation_rdoSef_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlStandard_grpOrientation_rdoSef_Acs_ToolTi" & _
                        "p", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSize.pnlStandard.lblDetailStandard localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSize_pnlStandard_lblDetailStandard() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSize_pnlStandard_lblDetailStandard", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSMimeDigiSignature.chkData_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSMimeDigiSignature_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSMimeDigiSignature_chkData_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSMimeDigiSignature.chkData_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSMimeDigiSignature_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSMimeDigiSignature_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSMimeDigiSignature.lblDetail localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSMimeDigiSignature_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSMimeDigiSignature_lblDetail", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSMimeEncryptMail.chkData_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSMimeEncryptMail_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSMimeEncryptMail_chkData_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSMimeEncryptMail.chkData_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSMimeEncryptMail_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSMimeEncryptMail_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSMimeEncryptMail.lblDetail localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSMimeEncryptMail_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSMimeEncryptMail_lblDetail", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.chkData_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_chkData_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.chkData_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.lblDetail localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_lblDetail", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.lblTitleName_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_lblTitleName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_lblTitleName_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.lblTitleName_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_lblTitleName_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_lblTitleName_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.R1.lblDetail localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_R1_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_R1_lblDetail", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.R1.rdoData1_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_R1_rdoData1_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_R1_rdoData1_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.R1.rdoData1_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_R1_rdoData1_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_R1_rdoData1_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.R1.rdoData2_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_R1_rdoData2_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_R1_rdoData2_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.R1.rdoData2_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_R1_rdoData2_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_R1_rdoData2_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.rdoData1_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_rdoData1_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_rdoData1_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.rdoData1_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_rdoData1_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_rdoData1_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.rdoData2_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_rdoData2_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_rdoData2_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlSpecial.rdoData2_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlSpecial_rdoData2_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlSpecial_rdoData2_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlStamp.chkData_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlStamp_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlStamp_chkData_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlStamp.chkData_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlStamp_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlStamp_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlStamp.lblDetail localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlStamp_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlStamp_lblDetail", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlStampComposit.lblDetail localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlStampComposit_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlStampComposit_lblDetail", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlStampComposit.lblTitle_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlStampComposit_lblTitle_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlStampComposit_lblTitle_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlThick.chkData_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlThick_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlThick_chkData_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlThick.chkData_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlThick_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlThick_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlThick.lblDetail localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlThick_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlThick_lblDetail", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlTwoInOne.chkData_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlTwoInOne_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlTwoInOne_chkData_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlTwoInOne.lblDetail localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlTwoInOne_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlTwoInOne_lblDetail", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlWithPrint.chkData_Acs localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlWithPrint_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlWithPrint_chkData_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Returns the global.DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.ProgramKey.Detail.FScanSetting.pnlMain.pnlSetting.ctlWithPrint.chkData_Acs.ToolTip localized string.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScanSetting_pnlMain_pnlSetting_ctlWithPrint_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_ProgramKey_Detail_FScan" & _
                        "Setting_pnlMain_pnlSetting_ctlWithPrint_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
