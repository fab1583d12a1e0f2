Imports DRADEVIO.bt.psa.v4.Plugin

Namespace My.Resources
    
    Partial Friend Module Resources
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlScanner_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlScanner_lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlSendAddressLimit_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlSendAddressLimit_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlSendAddressLimit_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlSendAddressLimit_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlSendAddressLimit_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlSendAddressLimit_lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlSmbName_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlSmbName_lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlSmbName_lblTitle() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlSmbName_lblTitle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlSmbName_lblTitle_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlSmbName_lblTitle_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlSmbName_txtData_lblSupplement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlSmbName_txtData_lblSupplement", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlSmbName_txtData_lblSupplement_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlSmbName_txtData_lblSupplement_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUandTColorManage_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUandTColorManage_lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUandTColorManage_lblTitle_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUandTColorManage_lblTitle_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUserCounter_lblData() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUserCounter_lblData", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUserCounter_lblData_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUserCounter_lblData_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUserCounter_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUserCounter_lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUserCounter_lblTitle() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUserCounter_lblTitle", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUserCounter_lblTitle_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUserCounter_lblTitle_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUserList_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUserList_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUserList_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUserList_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUserList_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUserList_lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUserMethod_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUserMethod_lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUserMethod_lblTitle_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUserMethod_lblTitle_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlUserMethod_lblTitle_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_grpSetting_ctlUserMethod_lblTitle_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_lblDetail_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlD"& _ 
                        "etail_lblDetail_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlMiddle_ctlMiddleAuthServer_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlM"& _ 
                        "iddle_ctlMiddleAuthServer_lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlMiddle_ctlMiddleAuthServer_lblMiddleAuth() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlM"& _ 
                        "iddle_ctlMiddleAuthServer_lblMiddleAuth", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlMiddle_ctlMiddleAuthServer_lblMiddleAuthName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlM"& _ 
                        "iddle_ctlMiddleAuthServer_lblMiddleAuthName", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlMode_lblMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlM"& _ 
                        "ode_lblMode", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlMode_lblMode_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlM"& _ 
                        "ode_lblMode_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlMode_lblSettingMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlM"& _ 
                        "ode_lblSettingMode", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlMode_lblSettingMode_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlM"& _ 
                        "ode_lblSettingMode_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlMode_pnlDispMode_lblMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlM"& _ 
                        "ode_pnlDispMode_lblMode", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlMode_pnlModeButton_btnChangeMode_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlM"& _ 
                        "ode_pnlModeButton_btnChangeMode_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlMode_pnlModeButton_btnChangeMode_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlM"& _ 
                        "ode_pnlModeButton_btnChangeMode_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_MenuItem_0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_Me"& _ 
                        "nuItem_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_MenuItem_1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_Me"& _ 
                        "nuItem_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_MenuItem_2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_Me"& _ 
                        "nuItem_2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_MenuItem_3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_Me"& _ 
                        "nuItem_3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_MenuItem_4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_Me"& _ 
                        "nuItem_4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pnlButton_btnDefaultSetting_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pn"& _ 
                        "lButton_btnDefaultSetting_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pnlButton_btnDefaultSetting_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pn"& _ 
                        "lButton_btnDefaultSetting_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pnlButton_btnDelete_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pn"& _ 
                        "lButton_btnDelete_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pnlButton_btnDelete_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pn"& _ 
                        "lButton_btnDelete_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pnlButton_btnEdit_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pn"& _ 
                        "lButton_btnEdit_AcsD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pnlButton_btnEdit_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pn"& _ 
                        "lButton_btnEdit_AcsD_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pnlTitle_lblText() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pn"& _ 
                        "lTitle_lblText", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pnlTitle_lblTextDefault() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pn"& _ 
                        "lTitle_lblTextDefault", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pnlTitle_pnlList_pnlEnableSetting_grpEnableSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pn"& _ 
                        "lTitle_pnlList_pnlEnableSetting_grpEnableSetting", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pnlTitle_pnlList_pnlEnableSetting_grpEnableSetting_lblAddressManualInput() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpServerSetting_pn"& _ 
                        "lTitle_pnlList_pnlEnableSetting_grpEnableSetting_lblAddressManualInput", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_MenuItem_0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_Men"& _ 
                        "uItem_0", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_MenuItem_1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_Men"& _ 
                        "uItem_1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_MenuItem_2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_Men"& _ 
                        "uItem_2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_MenuItem_3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_Men"& _ 
                        "uItem_3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_MenuItem_4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_Men"& _ 
                        "uItem_4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_MenuItem_5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_Men"& _ 
                        "uItem_5", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_MenuItem_6() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_Men"& _ 
                        "uItem_6", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_MenuItem_7() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_Men"& _ 
                        "uItem_7", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_pnlButton_btnAdd_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_pnlB"& _ 
                        "utton_btnAdd_AcsD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_pnlButton_btnAdd_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_pnlB"& _ 
                        "utton_btnAdd_AcsD_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_pnlButton_btnDelete_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_pnlB"& _ 
                        "utton_btnDelete_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_pnlButton_btnDelete_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_pnlB"& _ 
                        "utton_btnDelete_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_pnlButton_btnEdit_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpTrackSetting_pnlB"& _ 
                        "utton_btnEdit_AcsD", resourceCulture)
            End Get
        End Property
        
    End Module
End Namespace
