Option Strict On
Option Explicit On

Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeCounterArea_Title_Writting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeCounterArea_Title_" & _
                        "Writting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_Label1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_La" & _
                        "bel1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_lb" & _
                        "lDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_pnlButtons_No_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_pn" & _
                        "lButtons_No_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_pnlButtons_No_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_pn" & _
                        "lButtons_No_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_pnlButtons_No_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_pn" & _
                        "lButtons_No_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_pnlButtons_No_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_pn" & _
                        "lButtons_No_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_pnlButtons_No_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_pn" & _
                        "lButtons_No_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_pnlButtons_No_lnkHelp_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FAuthServerSelect_pn" & _
                        "lButtons_No_lnkHelp_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpDeviceTypeSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_gr" & _
                        "pDeviceTypeSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpDeviceTypeSelect_rdoDeviceTypeColor_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_gr" & _
                        "pDeviceTypeSelect_rdoDeviceTypeColor_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpDeviceTypeSelect_rdoDeviceTypeColor_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_gr" & _
                        "pDeviceTypeSelect_rdoDeviceTypeColor_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpDeviceTypeSelect_rdoDeviceTypeMono_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_gr" & _
                        "pDeviceTypeSelect_rdoDeviceTypeMono_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpDeviceTypeSelect_rdoDeviceTypeMono_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_gr" & _
                        "pDeviceTypeSelect_rdoDeviceTypeMono_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpSendModeSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpS" & _
                        "endModeSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpSendModeSelect_rdoFax_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpS" & _
                        "endModeSelect_rdoFax_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpSendModeSelect_rdoFax_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpS" & _
                        "endModeSelect_rdoFax_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpSendModeSelect_rdoSipFax_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpS" & _
                        "endModeSelect_rdoSipFax_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpSendModeSelect_rdoSipFax_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_grpS" & _
                        "endModeSelect_rdoSipFax_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_lbl" & _
                        "Description", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_pnlButtons_No_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_pnlB" & _
                        "uttons_No_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_pnlButtons_No_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_pnlB" & _
                        "uttons_No_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_pnlButtons_No_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_pnlB" & _
                        "uttons_No_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_pnlButtons_No_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_pnlB" & _
                        "uttons_No_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_pnlButtons_No_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_pnlB" & _
                        "uttons_No_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_pnlButtons_No_lnkHelp_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFaxOptionSetting_pnlB" & _
                        "uttons_No_lnkHelp_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpDeviceTypeSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpDeviceTypeSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpDeviceTypeSelect_IPADDR() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpDeviceTypeSelect_IPADDR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpDeviceTypeSelect_rdoDeviceTypeColor_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpDeviceTypeSelect_rdoDeviceTypeColor_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpDeviceTypeSelect_rdoDeviceTypeColor_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpDeviceTypeSelect_rdoDeviceTypeColor_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpDeviceTypeSelect_rdoDeviceTypeMono_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpDeviceTypeSelect_rdoDeviceTypeMono_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpDeviceTypeSelect_rdoDeviceTypeMono_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpDeviceTypeSelect_rdoDeviceTypeMono_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpFTP() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpFTP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpFTP_chkFtpPASV_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpFTP_chkFtpPASV_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpFTP_chkFtpPASV_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpFTP_chkFtpPASV_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpFTP_chkFtpProxy_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpFTP_chkFtpProxy_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpFTP_chkFtpProxy_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpFTP_chkFtpProxy_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpWebDAV() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpWebDAV", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpWebDAV_chkWebDAVProxy_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpWebDAV_chkWebDAVProxy_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpWebDAV_chkWebDAVProxy_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpWebDAV_chkWebDAVProxy_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpWebDAV_chkWebDAVSsl_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpWebDAV_chkWebDAVSsl_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_grpWebDAV_chkWebDAVSsl_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_grpWebDAV_chkWebDAVSsl_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_pnlButtons_No_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_pnlButtons_No_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_pnlButtons_No_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_pnlButtons_No_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_pnlButtons_No_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_pnlButtons_No_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_pnlButtons_No_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_pnlButtons_No_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_pnlButtons_No_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_pnlButtons_No_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetting_pnlButtons_No_lnkHelp_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ng_pnlButtons_No_lnkHelp_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSettingForAuth() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ngForAuth", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSettingForAuth_grpCardTypeSelect() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ngForAuth_grpCardTypeSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSettingForAuth_grpCardTypeSelect_rdoCardTypeA_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ngForAuth_grpCardTypeSelect_rdoCardTypeA_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSettingForAuth_grpCardTypeSelect_rdoCardTypeA_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ngForAuth_grpCardTypeSelect_rdoCardTypeA_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSettingForAuth_grpCardTypeSelect_rdoCardTypeFelica_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ngForAuth_grpCardTypeSelect_rdoCardTypeFelica_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSettingForAuth_grpCardTypeSelect_rdoCardTypeFelica_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ngForAuth_grpCardTypeSelect_rdoCardTypeFelica_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSettingForAuth_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ngForAuth_lblDescription", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSettingForAuth_pnlButtons_No_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ngForAuth_pnlButtons_No_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSettingForAuth_pnlButtons_No_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ngForAuth_pnlButtons_No_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSettingForAuth_pnlButtons_No_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ngForAuth_pnlButtons_No_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSettingForAuth_pnlButtons_No_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ngForAuth_pnlButtons_No_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSettingForAuth_pnlButtons_No_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_Controls_FFileImportOptionSetti" & _
                        "ngForAuth_pnlButtons_No_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FDeviceView() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FDeviceView", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FDeviceView_MenuItem_0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FDeviceView_MenuItem_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FDeviceView_MenuItem_0_0() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FDeviceView_MenuItem_0_0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FDeviceView_MenuItem_0_1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_FDeviceView_MenuItem_0_1", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
