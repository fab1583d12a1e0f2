Namespace My.Resources

    Partial Friend Module Resources

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpTrack.lblTrackAfterCount.Noに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpTrack_lblTrackAfterCount_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpTrack_lblTrackAfterCount_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpTrack.lblTrackAfterCount.No_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpTrack_lblTrackAfterCount_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUs" &
                        "erAssignPanel_grpTrack_lblTrackAfterCount_No_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpTrack.lblTrackBeforeに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpTrack_lblTrackBefore() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpTrack_lblTrackBefore", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpTrack.lblTrackBefore_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpTrack_lblTrackBefore_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUs" &
                        "erAssignPanel_grpTrack_lblTrackBefore_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpTrack.lblTrackBeforeCount.Noに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpTrack_lblTrackBeforeCount_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpTrack_lblTrackBeforeCount_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpTrack.lblTrackBeforeCount.No_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpTrack_lblTrackBeforeCount_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUs" &
                        "erAssignPanel_grpTrack_lblTrackBeforeCount_No_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpTrack.lblTrackCountRange.Noに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpTrack_lblTrackCountRange_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpTrack_lblTrackCountRange_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpTrack.lblTrackCountRange.No_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpTrack_lblTrackCountRange_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUs" &
                        "erAssignPanel_grpTrack_lblTrackCountRange_No_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpUserに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpUser() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_grpUser", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpUser.lblUserAfterに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpUser_lblUserAfter() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_grpUser_lblUserAfter", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpUser.lblUserAfter_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpUser_lblUserAfter_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_grpUser_lblUserAfter_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpUser.lblUserAfterCount.Noに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpUser_lblUserAfterCount_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_grpUser_lblUserAfterCount_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpUser.lblUserAfterCount.No_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpUser_lblUserAfterCount_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_grpUser_lblUserAfterCount_No_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpUser.lblUserBeforeに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpUser_lblUserBefore() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_grpUser_lblUserBefore", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpUser.lblUserBefore_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpUser_lblUserBefore_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_grpUser_lblUserBefore_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpUser.lblUserBeforeCount.Noに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpUser_lblUserBeforeCount_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_grpUser_lblUserBeforeCount_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpUser.lblUserBeforeCount.No_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpUser_lblUserBeforeCount_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_grpUser_lblUserBeforeCount_No_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpUser.lblUserCountRange.Noに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpUser_lblUserCountRange_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_grpUser_lblUserCountRange_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.grpUser.lblUserCountRange.No_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_grpUser_lblUserCountRange_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_grpUser_lblUserCountRange_No_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.Label1に類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_Label1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserA" &
                        "ssignPanel_Label1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.Label1_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_Label1_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserA" &
                        "ssignPanel_Label1_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.lblMaxEntryに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_lblMaxEntry() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_lblMaxEntry", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.lblMaxEntry_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_lblMaxEntry_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_lblMaxEntry_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.lblMaxEntryCount.Noに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_lblMaxEntryCount_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_lblMaxEntryCount_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.lblMaxEntryCount.No_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_lblMaxEntryCount_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_lblMaxEntryCount_No_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.lblUserCountSetting_Acsに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_lblUserCountSetting_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_lblUserCountSetting_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.lblUserCountSetting_Acs_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_lblUserCountSetting_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_lblUserCountSetting_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.lblUserMaxValue.Noに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_lblUserMaxValue_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_lblUserMaxValue_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.lblUserMaxValue.No_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_lblUserMaxValue_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_lblUserMaxValue_No_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.lblUserMinValue.Noに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_lblUserMinValue_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_lblUserMinValue_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeUserAssignPanel.lblUserMinValue.No_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUserAssignPanel_lblUserMinValue_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeUser" &
                        "AssignPanel_lblUserMinValue_No_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteCompletePanel.btnLog_Acsに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteCompletePanel_btnLog_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eCompletePanel_btnLog_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteCompletePanel.btnLog_Acs_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteCompletePanel_btnLog_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eCompletePanel_btnLog_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteCompletePanel.lblResult.Noに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteCompletePanel_lblResult_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eCompletePanel_lblResult_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteCompletePanel.lblResult.No_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteCompletePanel_lblResult_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eCompletePanel_lblResult_No_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteCompletePanel.pnlResult.Label3に類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteCompletePanel_pnlResult_Label3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eCompletePanel_pnlResult_Label3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteCompletePanel.pnlResult.Label3_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteCompletePanel_pnlResult_Label3_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eCompletePanel_pnlResult_Label3_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteCompletePanel.pnlResult.lblAuthModeに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteCompletePanel_pnlResult_lblAuthMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eCompletePanel_pnlResult_lblAuthMode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteCompletePanel.pnlResult.lblAuthMode_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteCompletePanel_pnlResult_lblAuthMode_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eCompletePanel_pnlResult_lblAuthMode_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteProgressPanel.lblDescriptionに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteProgressPanel_lblDescription() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eProgressPanel_lblDescription", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteProgressPanel.lblDescription_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteProgressPanel_lblDescription_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eProgressPanel_lblDescription_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteStartPanel.Label1に類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteStartPanel_Label1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eStartPanel_Label1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteStartPanel.Label1_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteStartPanel_Label1_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eStartPanel_Label1_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteStartPanel.Label3に類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteStartPanel_Label3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eStartPanel_Label3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteStartPanel.Label3_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteStartPanel_Label3_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eStartPanel_Label3_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteStartPanel.lblAuthModeに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteStartPanel_lblAuthMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eStartPanel_lblAuthMode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ChangeAuthModeWriteStartPanel.lblAuthMode_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWriteStartPanel_lblAuthMode_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ChangeAuthModeWrit" &
                        "eStartPanel_lblAuthMode_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.ColTitleに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ColTitle() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_ColTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMainに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMain.pnlFooter.No.btnBack_Acsに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFooter_No_btnBack_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFoot" &
                        "er_No_btnBack_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMain.pnlFooter.No.btnBack_Acs_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFooter_No_btnBack_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFoot" &
                        "er_No_btnBack_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMain.pnlFooter.No.btnCancelに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFooter_No_btnCancel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFoot" &
                        "er_No_btnCancel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMain.pnlFooter.No.btnCancel_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFooter_No_btnCancel_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFoot" &
                        "er_No_btnCancel_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMain.pnlFooter.No.btnNext_Acsに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFooter_No_btnNext_Acs() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFoot" &
                        "er_No_btnNext_Acs", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMain.pnlFooter.No.btnNext_Acs_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFooter_No_btnNext_Acs_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFoot" &
                        "er_No_btnNext_Acs_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMain.pnlFooter.No.lnkHelpに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFooter_No_lnkHelp() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFoot" &
                        "er_No_lnkHelp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMain.pnlFooter.No.lnkHelp_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFooter_No_lnkHelp_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlFoot" &
                        "er_No_lnkHelp_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMain.pnlHeader.No.lblProcess.Noに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlHeader_No_lblProcess_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlHead" &
                        "er_No_lblProcess_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMain.pnlHeader.No.lblProcess.No_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlHeader_No_lblProcess_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlHead" &
                        "er_No_lblProcess_No_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMain.pnlHeader.No.lblTitle.Noに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlHeader_No_lblTitle_No() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlHead" &
                        "er_No_lblTitle_No", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.FWizardMain.pnlHeader.No.lblTitle.No_ToolTipに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlHeader_No_lblTitle_No_ToolTip() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_FWizardMain_pnlHead" &
                        "er_No_lblTitle_No_ToolTip", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.Title_SelectNewModeに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_Title_SelectNewMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_Title_SelectNewMode" &
                        "", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.ChangeAuthMode.Title_SettingValueに類似しているローカライズされた文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_Title_SettingValue() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_GUI_Main_ChangeAuthMode_Title_SettingValue", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
