Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FList_pnlButtons_lnkHelp_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FList_pnlButton" &
                        "s_lnkHelp_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_btn" &
                        "Cancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_btn" &
                        "Cancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_btnO" &
                        "K", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_btnO" &
                        "K_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_lblNecessary() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_lbl" &
                        "Necessary", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_lblQueryString_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_lbl" &
                        "QueryString_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_lblQueryString_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_lbl" &
                        "QueryString_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_lnk" &
                        "Help", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_lnkHelp_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_Template_FNameSetting_lnk" &
                        "Help_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_lblTitle_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_lblTitl" &
                        "e_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_lblTitle_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_lblTitl" &
                        "e_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_MenuItem_0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_MenuIte" &
                        "m_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_MenuItem_1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_MenuIte" &
                        "m_1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlButton_btnOff_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlBut" &
                        "ton_btnOff_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlButton_btnOff_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlBut" &
                        "ton_btnOff_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlButton_btnOn_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlBut" &
                        "ton_btnOn_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlButton_btnOn_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlBut" &
                        "ton_btnOn_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlButton_lblFilter_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlBut" &
                        "ton_lblFilter_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlButton_lblFilter_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlBut" &
                        "ton_lblFilter_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlDetail_grpSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlDeta" &
                        "il_grpSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlDetail_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlDeta" &
                        "il_lblDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlDetail_lblDetail_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlDeta" &
                        "il_lblDetail_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlMode_lblName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlMode_" &
                        "lblName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlMode_lblName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlMode_" &
                        "lblName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlMonthSetting_lblMonthTitle() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlMont" &
                        "hSetting_lblMonthTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlMonthSetting_lblMonthTitle_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlMont" &
                        "hSetting_lblMonthTitle_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlMonthSetting_lblSep() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlMont" &
                        "hSetting_lblSep", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlMonthSetting_lblSep_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlMont" &
                        "hSetting_lblSep_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlTitle_lblTitle_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlTitl" &
                        "e_lblTitle_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlTitle_lblTitle_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpRunSetting_pnlTitl" &
                        "e_lblTitle_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_lblTitle_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_lblTi" &
                        "tle_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_lblTitle_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_lblTi" &
                        "tle_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlFaxPowerSave_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlFaxPowerSave_chkData_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlFaxPowerSave_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlFaxPowerSave_lblDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlLowPowerValue_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlLowPowerValue_lblDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlLowPowerValue_lblTitle() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlLowPowerValue_lblTitle", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlLowPowerValue_lblTitle_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlLowPowerValue_lblTitle_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlLowPowerValue_lblTitle_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlLowPowerValue_lblTitle_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlLowPowerValue_lblTitle_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlLowPowerValue_lblTitle_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlLowPowerValue_txtData_lblSupplement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlLowPowerValue_txtData_lblSupplement", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlLowPowerValue_txtData_lblSupplement_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlLowPowerValue_txtData_lblSupplement_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlPowerOff_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlPowerOff_chkData_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlPowerOff_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlPowerOff_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlPowerOff_lblDelimita() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlPowerOff_lblDelimita", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlPowerOff_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlPowerOff_lblDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlPowerOff_lblHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlPowerOff_lblHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlPowerOff_lblTitleName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlPowerOff_lblTitleName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlSavePowerKey_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlSavePowerKey_lblDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlSavePowerKey_lblTitle_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlSavePowerKey_lblTitle_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlSavePowerKey_lblTitle_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlSavePowerKey_lblTitle_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlSleepMode_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlSleepMode_chkData_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlSleepMode_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlSleepMode_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlSleepMode_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlSleepMode_lblDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlSleepMode_lblTitleName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlSleepMode_lblTitleName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlSleepMode_lblTitleName_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlSleepMode_lblTitleName_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlDetail_grpSetting_ctlSleepMode_txtItem_lblSupplement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_PowerManage_MfpSleepSetting_pnlD" &
                        "etail_grpSetting_ctlSleepMode_txtItem_lblSupplement", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
