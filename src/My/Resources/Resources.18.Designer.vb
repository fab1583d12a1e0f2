Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    Partial Friend Module Resources
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FileIO.FInputCryptoKey.txtPassword.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FileIO_FInputCryptoKey_txtPassword_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FileIO_FInputCryptoKey_txtP"& _ 
                        "assword_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FileIO.FInputCryptoKey.txtPasswordConfirm.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FileIO_FInputCryptoKey_txtPasswordConfirm_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FileIO_FInputCryptoKey_txtP"& _ 
                        "asswordConfirm_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.btnCancel に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_btnCancel", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.btnCancel.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_btnCancel_ToolT"& _ 
                        "ip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.btnLoad_Acs に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_btnLoad_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_btnLoad_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.btnLoad_Acs.ToolTip に類似したローカライズ済み文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_btnLoad_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_btnLoad_Acs_Too"& _ 
                        "lTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblGroup に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblGroup() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblGroup", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblGroup.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblGroup_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblGroup_ToolTi"& _ 
                        "p", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblGroupLabel に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblGroupLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblGroupLabel", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblGroupLabel.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblGroupLabel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblGroupLabel_T"& _ 
                        "oolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblMfpAddress に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblMfpAddress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblMfpAddress", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblMfpAddress.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblMfpAddress_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblMfpAddress_To"& _ 
                        "olTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblMfpAddressLabel に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblMfpAddressLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblMfpAddressLab"& _ 
                        "el", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblMfpAddressLabel.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblMfpAddressLabel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblMfpAddressLab"& _ 
                        "el_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblRegistname に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblRegistname() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblRegistname", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblRegistname.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblRegistname_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblRegistname_To"& _ 
                        "olTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblRegistnameLabel に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblRegistnameLabel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblRegistnameLab"& _ 
                        "el", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblRegistnameLabel.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblRegistnameLabel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblRegistnameLab"& _ 
                        "el_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblTitle に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblTitle() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblTitle", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lblTitle.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblTitle_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lblTitle_ToolTip"& _ 
                        "", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lnkHelp に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lnkHelp", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadConfirm.lnkHelp.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lnkHelp_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadConfirm_lnkHelp_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.btnCancel_Acs に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_btnCancel_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_btnCancel_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.btnCancel_Acs.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_btnCancel_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_btnCancel_Acs_To"& _ 
                        "olTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.btnLoad_AcsD に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_btnLoad_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_btnLoad_AcsD", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.btnLoad_AcsD.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_btnLoad_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_btnLoad_AcsD_Too"& _ 
                        "lTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.lblLastestAccessDate に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_lblLastestAccessDate() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_l"& _ 
                        "blLastestAccessDate", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.lblLastestAccessDate.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_lblLastestAccessDate_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_l"& _ 
                        "blLastestAccessDate_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.lblLoadFunction に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_lblLoadFunction() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_l"& _ 
                        "blLoadFunction", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.lblLoadFunction.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_lblLoadFunction_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_l"& _ 
                        "blLoadFunction_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.lblLoadOption に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_lblLoadOption() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_l"& _ 
                        "blLoadOption", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.lblLoadOption.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_lblLoadOption_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_l"& _ 
                        "blLoadOption_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAddressSetting.No.chkAddress_Acs に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAddressSetting_No_chkAddress_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAddressSetting_No_chkAddress_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAddressSetting.No.chkAddress_Acs.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAddressSetting_No_chkAddress_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAddressSetting_No_chkAddress_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAddressSetting.No.lblAddressLastAccessDate_No に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAddressSetting_No_lblAddressLastAccessDate_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAddressSetting_No_lblAddressLastAccessDate_No", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAddressSetting.No.lblAddressLastAccessDate_No.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAddressSetting_No_lblAddressLastAccessDate_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAddressSetting_No_lblAddressLastAccessDate_No_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAddressSetting.No.rdoAddressLoadFromDevice_Acs に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAddressSetting_No_rdoAddressLoadFromDevice_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAddressSetting_No_rdoAddressLoadFromDevice_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAddressSetting.No.rdoAddressLoadFromDevice_Acs.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAddressSetting_No_rdoAddressLoadFromDevice_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAddressSetting_No_rdoAddressLoadFromDevice_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAddressSetting.No.rdoAddressLoadFromFile_Acs に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAddressSetting_No_rdoAddressLoadFromFile_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAddressSetting_No_rdoAddressLoadFromFile_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAddressSetting.No.rdoAddressLoadFromFile_Acs.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAddressSetting_No_rdoAddressLoadFromFile_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAddressSetting_No_rdoAddressLoadFromFile_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAdminSetting.No.chkAdmin_Acs に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAdminSetting_No_chkAdmin_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAdminSetting_No_chkAdmin_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAdminSetting.No.chkAdmin_Acs.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAdminSetting_No_chkAdmin_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAdminSetting_No_chkAdmin_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAdminSetting.No.lblAdminLastAccessDate_No に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAdminSetting_No_lblAdminLastAccessDate_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAdminSetting_No_lblAdminLastAccessDate_No", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAdminSetting.No.lblAdminLastAccessDate_No.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAdminSetting_No_lblAdminLastAccessDate_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAdminSetting_No_lblAdminLastAccessDate_No_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAdminSetting.No.rdoAdminLoadFromDevice_Acs に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAdminSetting_No_rdoAdminLoadFromDevice_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAdminSetting_No_rdoAdminLoadFromDevice_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAdminSetting.No.rdoAdminLoadFromDevice_Acs.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAdminSetting_No_rdoAdminLoadFromDevice_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAdminSetting_No_rdoAdminLoadFromDevice_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAdminSetting.No.rdoAdminLoadFromFile_Acs に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAdminSetting_No_rdoAdminLoadFromFile_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAdminSetting_No_rdoAdminLoadFromFile_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAdminSetting.No.rdoAdminLoadFromFile_Acs.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAdminSetting_No_rdoAdminLoadFromFile_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAdminSetting_No_rdoAdminLoadFromFile_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAuthenticationSetting.No.chkAuthentication_Acs に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAuthenticationSetting_No_chkAuthentication_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAuthenticationSetting_No_chkAuthentication_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAuthenticationSetting.No.chkAuthentication_Acs.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAuthenticationSetting_No_chkAuthentication_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAuthenticationSetting_No_chkAuthentication_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAuthenticationSetting.No.lblAuthLastAccessDate_No に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAuthenticationSetting_No_lblAuthLastAccessDate_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAuthenticationSetting_No_lblAuthLastAccessDate_No", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAuthenticationSetting.No.lblAuthLastAccessDate_No.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAuthenticationSetting_No_lblAuthLastAccessDate_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAuthenticationSetting_No_lblAuthLastAccessDate_No_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAuthenticationSetting.No.rdoAuthenticationLoadFromDevice_Acs に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAuthenticationSetting_No_rdoAuthenticationLoadFromDevice_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAuthenticationSetting_No_rdoAuthenticationLoadFromDevice_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAuthenticationSetting.No.rdoAuthenticationLoadFromDevice_Acs.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAuthenticationSetting_No_rdoAuthenticationLoadFromDevice_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAuthenticationSetting_No_rdoAuthenticationLoadFromDevice_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAuthenticationSetting.No.rdoAuthenticationLoadFromFile_Acs に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAuthenticationSetting_No_rdoAuthenticationLoadFromFile_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAuthenticationSetting_No_rdoAuthenticationLoadFromFile_Acs", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.grpLoadSetting.pnlAuthenticationSetting.No.rdoAuthenticationLoadFromFile_Acs.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_pnlAuthenticationSetting_No_rdoAuthenticationLoadFromFile_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_grpLoadSetting_p"& _ 
                        "nlAuthenticationSetting_No_rdoAuthenticationLoadFromFile_Acs_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.lblGroup に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblGroup() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblGroup", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.lblGroup.No に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblGroup_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblGroup_No", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.lblGroup.No.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblGroup_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblGroup_No_Tool"& _ 
                        "Tip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.lblGroup.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblGroup_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblGroup_ToolTip"& _ 
                        "", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.lblMfpAddress に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblMfpAddress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblMfpAddress", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.lblMfpAddress.No に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblMfpAddress_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblMfpAddress_No", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.lblMfpAddress.No.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblMfpAddress_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblMfpAddress_No"& _ 
                        "_ToolTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.lblMfpAddress.ToolTip に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblMfpAddress_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblMfpAddress_To"& _ 
                        "olTip", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.lblRegistName に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblRegistName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblRegistName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLoadSetting.lblRegistname.No に類似したローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblRegistname_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FLoadSetting_lblRegistname_No", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
