Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  ˆÈ‰º‚È‚Ç‚ğŒŸõ‚·‚é‚½‚ß‚Ìˆ—‚·‚é‚Ì@‚È‚Ç‚Ì‚æ‚¤‚ÈAƒ^ƒCƒv•t‚¯‚³‚ê‚½ƒŠƒ\[ƒX ƒ‹ƒbƒNƒAƒbƒvˆ—‚È‚Ç]s‚¢‚Ü‚·B
    '''</summary>
    Partial Friend Module Resources
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlCopy.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlCopy_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlCopy_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlCounterLimitAction.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlCounterLimitAction_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlCounterLimitAction_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlCounterLimitAction.lblTitle_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlCounterLimitAction_lblTitle_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlCounterLimitAction_lblTitle_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlCounterLimitAction.lblTitle_Acs.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlCounterLimitAction_lblTitle_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlCounterLimitAction_lblTitle_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlEnableHomeAddress.chkData_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlEnableHomeAddress_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlEnableHomeAddress_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlEnableHomeAddress.chkData_Acs.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlEnableHomeAddress_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlEnableHomeAddress_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlEnableHomeAddress.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlEnableHomeAddress_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlEnableHomeAddress_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlFaxSend.chkData_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlFaxSend_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlFaxSend_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlFaxSend.chkData_Acs.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlFaxSend_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlFaxSend_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlFaxSend.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlFaxSend_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlFaxSend_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlLogOut.chkData_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlLogOut_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlLogOut_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlLogOut.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlLogOut_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlLogOut_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNDSName.lblContextTitle ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNDSName_lblContextTitle() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNDSName_lblContextTitle", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNDSName.lblContextTitle.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNDSName_lblContextTitle_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNDSName_lblContextTitle_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNDSName.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNDSName_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNDSName_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNDSName.lblTreeTitle ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNDSName_lblTreeTitle() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNDSName_lblTreeTitle", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNDSName.lblTreeTitle.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNDSName_lblTreeTitle_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNDSName_lblTreeTitle_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNDSName.txtContextData.lblSupplement ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNDSName_txtContextData_lblSupplement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNDSName_txtContextData_lblSupplement", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNDSName.txtContextData.lblSupplement.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNDSName_txtContextData_lblSupplement_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNDSName_txtContextData_lblSupplement_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNDSName.txtTreeData.lblSupplement ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNDSName_txtTreeData_lblSupplement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNDSName_txtTreeData_lblSupplement", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNDSName.txtTreeData.lblSupplement.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNDSName_txtTreeData_lblSupplement_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNDSName_txtTreeData_lblSupplement_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNetworkServer.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNetworkServer_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNetworkServer_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNetworkServer.lblTitle_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNetworkServer_lblTitle_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNetworkServer_lblTitle_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNetworkServer.lblTitle_Acs.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNetworkServer_lblTitle_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNetworkServer_lblTitle_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNotSpecify.chkData_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNotSpecify_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNotSpecify_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNotSpecify.chkData_Acs.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNotSpecify_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNotSpecify_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlNotSpecify.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlNotSpecify_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlNotSpecify_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPrint.chkData_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPrint_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPrint_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPrint.chkData_Acs.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPrint_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPrint_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPrint.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPrint_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPrint_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPrintColorJobLimit.chkData_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPrintColorJobLimit_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPrintColorJobLimit_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPrintColorJobLimit.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPrintColorJobLimit_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPrintColorJobLimit_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPrintSend.chkData_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPrintSend_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPrintSend_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPrintSend.chkData_Acs.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPrintSend_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPrintSend_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPrintSend.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPrintSend_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPrintSend_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicAccountStop.chkData_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicAccountStop_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicAccountStop_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicAccountStop.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicAccountStop_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicAccountStop_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicBoxLimit.chkData_acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicBoxLimit_chkData_acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicBoxLimit_chkData_acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicBoxLimit.chkData_acs.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicBoxLimit_chkData_acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicBoxLimit_chkData_acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicBoxLimit.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicBoxLimit_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicBoxLimit_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicBoxLimit.lblItemCount ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicBoxLimit_lblItemCount() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicBoxLimit_lblItemCount", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicBoxLimit.lblLimit ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicBoxLimit_lblLimit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicBoxLimit_lblLimit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicBoxLimit.lblLoadItemCount ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicBoxLimit_lblLoadItemCount() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicBoxLimit_lblLoadItemCount", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicBoxLimit.lblRange ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicBoxLimit_lblRange() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicBoxLimit_lblRange", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicBoxLimit.lblTitle_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicBoxLimit_lblTitle_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicBoxLimit_lblTitle_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicUser.chkData_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicUser_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicUser_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicUser.chkData_Acs.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicUser_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicUser_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicUser.chkLogin_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicUser_chkLogin_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicUser_chkLogin_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicUser.chkLogin_Acs.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicUser_chkLogin_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicUser_chkLogin_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicUser.lblAddressManualInput ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicUser_lblAddressManualInput() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicUser_lblAddressManualInput", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlPublicUser.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlPublicUser_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlPublicUser_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlScan.chkData_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlScan_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlScan_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlScan.chkData_Acs.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlScan_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlScan_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlScan.lblDetail ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlScan_lblDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlScan_lblDetail", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlScanner.chkData_Acs ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlScanner_chkData_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlScanner_chkData_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting.MfpAuthSetting+pnlDetail+grpSetting+ctlScanner.chkData_Acs.ToolTip ‚Ì•¶š—ñ‚ğ‹A‚µ‚Ü‚·B
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDetail_grpSetting_ctlScanner_chkData_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_MdiChild_AuthSetting_MfpAuthSetting_pnlDeta"& _ 
                        "il_grpSetting_ctlScanner_chkData_Acs_ToolTip", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
