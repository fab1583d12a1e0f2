Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    Partial Friend Module Resources
        
        
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpAdmissionSetting_pnlTemplate_grpTemplate() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpAdmissionSetting_pnlTemplate_grpTemplate", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpAdmissionSetting_pnlTemplate_grpTemplate_bntAddTemplate_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpAdmissionSetting_pnlTemplate_grpTemplate_bntAddTemplate_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpAdmissionSetting_pnlTemplate_grpTemplate_bntAddTemplate_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpAdmissionSetting_pnlTemplate_grpTemplate_bntAddTemplate_Acs_ToolTip"& _ 
                        "", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpAdmissionSetting_pnlTemplate_grpTemplate_btnSelectTemplate_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpAdmissionSetting_pnlTemplate_grpTemplate_btnSelectTemplate_AcsD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpAdmissionSetting_pnlTemplate_grpTemplate_btnSelectTemplate_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpAdmissionSetting_pnlTemplate_grpTemplate_btnSelectTemplate_AcsD_ToolT"& _ 
                        "ip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_lblTitle_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_lblTitle_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_lblTitle_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_lblTitle_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionEnable_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionEnable_c"& _ 
                        "hkData_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionEnable_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionEnable_c"& _ 
                        "hkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionEnable_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionEnable_l"& _ 
                        "blDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_btnClearSetting_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_"& _ 
                        "btnClearSetting_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_btnClearSetting_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_"& _ 
                        "btnClearSetting_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_"& _ 
                        "lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_lblTitleFrom_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_"& _ 
                        "lblTitleFrom_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_lblTitleFrom_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_"& _ 
                        "lblTitleFrom_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_lblTitleTill_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_"& _ 
                        "lblTitleTill_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_lblTitleTill_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_"& _ 
                        "lblTitleTill_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_txtDataFrom_lblSupplement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_"& _ 
                        "txtDataFrom_lblSupplement", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_txtDataFrom_lblSupplement_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_"& _ 
                        "txtDataFrom_lblSupplement_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_txtDataTill_lblSupplement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_"& _ 
                        "txtDataTill_lblSupplement", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_txtDataTill_lblSupplement_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange1_"& _ 
                        "txtDataTill_lblSupplement_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_btnClearSetting_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_"& _ 
                        "btnClearSetting_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_btnClearSetting_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_"& _ 
                        "btnClearSetting_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_"& _ 
                        "lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_lblTitleFrom_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_"& _ 
                        "lblTitleFrom_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_lblTitleFrom_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_"& _ 
                        "lblTitleFrom_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_lblTitleTill_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_"& _ 
                        "lblTitleTill_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_lblTitleTill_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_"& _ 
                        "lblTitleTill_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_txtDataFrom_lblSupplement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_"& _ 
                        "txtDataFrom_lblSupplement", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_txtDataFrom_lblSupplement_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_"& _ 
                        "txtDataFrom_lblSupplement_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_txtDataTill_lblSupplement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_"& _ 
                        "txtDataTill_lblSupplement", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_txtDataTill_lblSupplement_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange2_"& _ 
                        "txtDataTill_lblSupplement_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_btnClearSetting_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_"& _ 
                        "btnClearSetting_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_btnClearSetting_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_"& _ 
                        "btnClearSetting_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_"& _ 
                        "lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_lblTitleFrom_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_"& _ 
                        "lblTitleFrom_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_lblTitleFrom_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_"& _ 
                        "lblTitleFrom_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_lblTitleTill_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_"& _ 
                        "lblTitleTill_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_lblTitleTill_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_"& _ 
                        "lblTitleTill_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_txtDataFrom_lblSupplement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_"& _ 
                        "txtDataFrom_lblSupplement", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_txtDataFrom_lblSupplement_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_"& _ 
                        "txtDataFrom_lblSupplement_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_txtDataTill_lblSupplement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_"& _ 
                        "txtDataTill_lblSupplement", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_txtDataTill_lblSupplement_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange3_"& _ 
                        "txtDataTill_lblSupplement_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange4_btnClearSetting_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange4_"& _ 
                        "btnClearSetting_Acs", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange4_btnClearSetting_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange4_"& _ 
                        "btnClearSetting_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange4_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange4_"& _ 
                        "lblDetail", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFiltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange4_lblTitleFrom_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AdminSetting_Network_IPFi"& _ 
                        "ltering_MfpRejectionSetting_pnlDetail_grpSetting_ctlIPFilteringRejectionRange4_"& _ 
                        "lblTitleFrom_Acs", resourceCulture)
            End Get
        End Property
        
    End Module
End Namespace
