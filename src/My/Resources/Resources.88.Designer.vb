Namespace My.Resources

    Partial Friend Module Resources

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpSendMode_ctlSendMode_rdoSmb_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpSendMode" & _
                        "_ctlSendMode_rdoSmb_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpSendMode_ctlSendMode_rdoSmb_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpSendMode" & _
                        "_ctlSendMode_rdoSmb_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpSendMode_ctlSendMode_rdoWebDav_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpSendMode" & _
                        "_ctlSendMode_rdoWebDav_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpSendMode_ctlSendMode_rdoWebDav_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpSendMode" & _
                        "_ctlSendMode_rdoWebDav_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpTargetModel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpTargetMod" & _
                        "el", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpTargetModel_ctlTargetModel_rdoColor_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpTargetMod" & _
                        "el_ctlTargetModel_rdoColor_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpTargetModel_ctlTargetModel_rdoColor_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpTargetMod" & _
                        "el_ctlTargetModel_rdoColor_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpTargetModel_ctlTargetModel_rdoMono_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpTargetMod" & _
                        "el_ctlTargetModel_rdoMono_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpTargetModel_ctlTargetModel_rdoMono_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_grpTargetMod" & _
                        "el_ctlTargetModel_rdoMono_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_lnkHelp_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSelectMode_lnkHelp_Tool" & _
                        "Tip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlButtons_No_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlButtons_N" & _
                        "o_btnCancel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlButtons_No_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlButtons_N" & _
                        "o_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlButtons_No_btnOK() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlButtons_N" & _
                        "o_btnOK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlButtons_No_btnOK_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlButtons_N" & _
                        "o_btnOK_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlButtons_No_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlButtons_N" & _
                        "o_lnkHelp", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlButtons_No_lnkHelp_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlButtons_N" & _
                        "o_lnkHelp_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_btnIconSet_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_bt" & _
                        "nIconSet_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_btnIconSet_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_bt" & _
                        "nIconSet_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_btnSetRefer_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_bt" & _
                        "nSetRefer_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_btnSetRefer_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_bt" & _
                        "nSetRefer_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_chkWellUse_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_ch" & _
                        "kWellUse_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_chkWellUse_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_ch" & _
                        "kWellUse_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblAbbrNo() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lAbbrNo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblAbbrNo_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lAbbrNo_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblIcon() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lIcon", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblName_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lName_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblName_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lName_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblNameDetail_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lNameDetail_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblNecessary() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lNecessary", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblNecessary_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lNecessary_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblRefer_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lRefer_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblRefer_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lRefer_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblReferName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lReferName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblReferName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lReferName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblSearchKey_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lSearchKey_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblSearchKey_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lSearchKey_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblSendMode_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lSendMode_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblSendMode_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lSendMode_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblSendModeName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lSendModeName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblTargetDetail() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lTargetDetail", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lblTargetDevice() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_lb" & _
                        "lTargetDevice", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_txtAbbrNo() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_tx" & _
                        "tAbbrNo", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_txtAbbrNo_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_tx" & _
                        "tAbbrNo_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_txtName_lblSupplement() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_tx" & _
                        "tName_lblSupplement", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_txtName_lblSupplement_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlHeader_tx" & _
                        "tName_lblSupplement_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_btnBrowse_AcsD() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_btnBrowse_AcsD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_btnBrowse_AcsD_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_btnBrowse_AcsD_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_btnUnSelect_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_btnUnSelect_Acs", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_btnUnSelect_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_btnUnSelect_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_Label1_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_Label1_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_lblBoxID() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_lblBoxID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_lblBoxID_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_lblBoxID_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_lblBoxList() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_lblBoxList", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_lblBoxList_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_lblBoxList_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_lblBoxName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_lblBoxName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_lblBoxName_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_lblBoxName_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_lblTitleBoxID() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_lblTitleBoxID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_lblTitleBoxID_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_lblTitleBoxID_ToolTip", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBox_grpSetting_lblTitleBoxName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Setting_Address_SpeedDial_FSingleEdit_pnlMain_ctlBo" & _
                        "x_grpSetting_lblTitleBoxName", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
