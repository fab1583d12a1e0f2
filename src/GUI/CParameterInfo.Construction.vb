' Builds a CParameterInfo by storing the management info, message box title and folder paths,
' calling CreateParameter, and then filling arrays and fields with localized display text fetched
' from CResource by key. It then builds the list view columns and the device error collection from
' the passed device, resets the edit and error flags, and prepares the icon image list. Each array
' slot gets a fixed key, so the text found at a position depends only on the order of the
' assignments here. Callers attach a view afterwards through FDeviceView, which also picks up that
' view's load and write buttons. The properties at the end expose the title and paths read-only
' and let callers replace the error collection and the list column sets.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI

    ''' <summary>
    ''' 汎用プラグイン間で送信設定ｸﾗｽを運用するクラス
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Class CParameterInfo

#Region "変数"

        ''' <summary>
        ''' Upper bound 6 gives seven slots, and the constructor fills every index from 0 to 6 with
        ''' one edit state text: add, delete, update, unregistered, registered, error and duplicate.
        ''' </summary>
        Private myEditModeString(6) As String
        ''' <summary>
        ''' The upper bound is the constant TreeItem_BoxInfo minus one. The constructor writes
        ''' indices 0 through 13, so that bound must be at least 13 or construction throws
        ''' IndexOutOfRangeException; any slots above 13 stay Nothing.
        ''' </summary>
        Private mySendModeString((TreeItem_BoxInfo - 1)) As String
        ''' <summary>
        ''' Three slots, 0 to 2, filled with the scan, fax and do-not-care group texts in that
        ''' order.
        ''' </summary>
        Private mySendGroupString(2) As String
        ''' <summary>
        ''' Two slots: index 0 takes the monochrome device text and index 1 the color device text.
        ''' </summary>
        Private myTargetModelString(1) As String
        ''' <summary>
        ''' The upper bound is TreeItem_PowerManageRoot minus one. The constructor fills indices 0
        ''' through 20, so that bound must be at least 20 or construction throws
        ''' IndexOutOfRangeException; any slots beyond 20 stay Nothing.
        ''' </summary>
        Private mySearchKey((TreeItem_PowerManageRoot - 1)) As String
        ''' <summary>
        ''' Starts as an empty string rather than Nothing, so FindKeyWord can be read safely before
        ''' anything is assigned.
        ''' </summary>
        Private myFindKeyWord As String = ""

#End Region

#Region "変数リスト操作用"

        'リストビューコンポーネント参照用
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' Order of steps: the passed values are stored first, and CreateParameter runs before any
        ''' display text is loaded. CreateListColumn and the error collection are built from
        ''' _DeviceInfo only after all the text up to the original settings has been read, and the
        ''' week day names, flags and image list follow. _DeviceInfo is only handed to those two
        ''' calls and is not kept in a field here. No argument is checked, so Nothing is stored as
        ''' given.
        ''' </summary>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _MessageBoxTitle As String, ByVal _DataFolderPath As String, ByVal _HelpFolderPath As String, _
                       ByVal _DeviceInfo As CDevice)
            'パラメータの設定
            myDeviceManagementInfo = _DeviceManagementInfo
            ' These three values are readable afterwards only through the read-only properties
            ' MessageBoxTitle, DataFolderPath and HelpFolderPath below, which return them
            ' unchanged.
            myMessageBoxTitle = _MessageBoxTitle
            myDataFolderPath = _DataFolderPath
            myHelpFolderPath = _HelpFolderPath

            'リスト系パラメータの設定
            Call CreateParameter()

            'EditModeListの設定
            myEditModeString(0) = CResource.GetResource("EditMode_Add", "", "")
            ' Positions are fixed by these assignments. For example, after construction index 1
            ' holds the delete text and index 5 the error text.
            myEditModeString(1) = CResource.GetResource("EditMode_Delete", "", "")
            myEditModeString(2) = CResource.GetResource("EditMode_Update", "", "")
            myEditModeString(3) = CResource.GetResource("EditMode_Unregistered", "", "")
            myEditModeString(4) = CResource.GetResource("EditMode_Registered", "", "")
            myEditModeString(5) = CResource.GetResource("EditMode_Error", "", "")
            myEditModeString(6) = CResource.GetResource("EditMode_Duplicate", "", "")

            'ProgramKeyのTargetSendModeList

            mySendModeString(0) = CResource.GetResource("SendMode_None", "", "")
            ' Fourteen send mode texts fill indices 0 to 13 in this order. The none entry is at 0
            ' and the not-registered entry at 10, with the SIP fax, IP address fax and WebDAV
            ' entries appended after it at 11, 12 and 13.
            mySendModeString(1) = CResource.GetResource("SendMode_Email", "", "")
            mySendModeString(2) = CResource.GetResource("SendMode_Smb", "", "")
            mySendModeString(3) = CResource.GetResource("SendMode_Box", "", "")
            mySendModeString(4) = CResource.GetResource("SendMode_Ifax", "", "")
            mySendModeString(5) = CResource.GetResource("SendMode_Fax", "", "")
            mySendModeString(6) = CResource.GetResource("SendMode_Abbr", "", "")
            mySendModeString(7) = CResource.GetResource("SendMode_GroupAbbr", "", "")
            mySendModeString(8) = CResource.GetResource("SendMode_UniversalSend", "", "")
            mySendModeString(9) = CResource.GetResource("SendMode_Ftp", "", "")
            mySendModeString(10) = CResource.GetResource("SendMode_NoRegistered", "", "")
            'IP FAX text data
            mySendModeString(11) = CResource.GetResource("SendMode_SipFax", "", "")
            mySendModeString(12) = CResource.GetResource("SendMode_IPAddressFax", "", "")
            'Web Dav
            mySendModeString(13) = CResource.GetResource("SendMode_WebDav", "", "")

            'ProgramKeyのTargetSendGroupList
            mySendGroupString(0) = CResource.GetResource("SendGroup_Scan", "", "")
            mySendGroupString(1) = CResource.GetResource("SendGroup_Fax", "", "")
            mySendGroupString(2) = CResource.GetResource("SendGroup_DoNotCare", "", "")

            ''ProgramKeyのTargetModelList
            myTargetModelString(0) = CResource.GetResource("DeviceType_Monochrome", "", "")
            myTargetModelString(1) = CResource.GetResource("DeviceType_Color", "", "")

            'Search Index
            mySearchKey(0) = CResource.GetResource("SearchKey_Aa", "", "")
            ' The search key texts run in a fixed order. Nine kana row groups take indices 0 to 8
            ' and an ASCII group takes 9. Eight letter groups at 10 to 17 split the alphabet the
            ' way a phone keypad does, from Abc to Wxyz. The other, Japanese other and no-setting
            ' entries come last, at 18 to 20.
            mySearchKey(1) = CResource.GetResource("SearchKey_Ka", "", "")
            mySearchKey(2) = CResource.GetResource("SearchKey_Sa", "", "")
            mySearchKey(3) = CResource.GetResource("SearchKey_Ta", "", "")
            mySearchKey(4) = CResource.GetResource("SearchKey_Na", "", "")
            mySearchKey(5) = CResource.GetResource("SearchKey_Ha", "", "")
            mySearchKey(6) = CResource.GetResource("SearchKey_Ma", "", "")
            mySearchKey(7) = CResource.GetResource("SearchKey_Ya", "", "")
            mySearchKey(8) = CResource.GetResource("SearchKey_RaWa", "", "")
            mySearchKey(9) = CResource.GetResource("SearchKey_Ascii", "", "")
            mySearchKey(10) = CResource.GetResource("SearchKey_Abc", "", "")
            mySearchKey(11) = CResource.GetResource("SearchKey_Def", "", "")
            mySearchKey(12) = CResource.GetResource("SearchKey_Ghi", "", "")
            mySearchKey(13) = CResource.GetResource("SearchKey_Jkl", "", "")
            mySearchKey(14) = CResource.GetResource("SearchKey_Mno", "", "")
            mySearchKey(15) = CResource.GetResource("SearchKey_Prqs", "", "")
            mySearchKey(16) = CResource.GetResource("SearchKey_Tuv", "", "")
            mySearchKey(17) = CResource.GetResource("SearchKey_Wxyz", "", "")
            mySearchKey(18) = CResource.GetResource("SearchKey_Other", "", "")
            mySearchKey(19) = CResource.GetResource("SearchKey_JpOther", "", "")
            mySearchKey(20) = CResource.GetResource("SearchKey_NoSetting", "", "")

            '設定値の表示用プロパティ
            myWellUse = CResource.GetResource("WellUseON", "", "")
            ' Enabled/Disabled and Enable/Disable come from different keys, so these two pairs may
            ' hold different wording even though both describe on and off states.
            myEnabledMessage = CResource.GetResource("Enabled", "", "")
            myDisabledMessage = CResource.GetResource("Disabled", "", "")
            myOnMessage = CResource.GetResource("Enable", "", "")
            myOffMessage = CResource.GetResource("Disable", "", "")
            myBwPrint = CResource.GetResource("EnableBwPrint", "", "")
            myColorPrint = CResource.GetResource("EnableColorPrint", "", "")
            myEnableCopy = CResource.GetResource("EnableCopy", "", "")
            myEnableScan = CResource.GetResource("EnableScan", "", "")
            myEnableFaxSend = CResource.GetResource("EnableFaxSend", "", "")
            myEnableBox = CResource.GetResource("EnableBox", "", "")
            myEnablePrint = CResource.GetResource("EnablePrint", "", "")
            myEnablePrintSend = CResource.GetResource("EnablePrintSend", "", "")
            myColorSend = CResource.GetResource("EnableColorSend", "", "")
            myTotalLimit = CResource.GetResource("TotalLimit", "", "")
            myBwLimit = CResource.GetResource("BwLimit", "", "")
            myColorLimit = CResource.GetResource("ColorLimit", "", "")
            myAllEnabled = CResource.GetResource("All_Enabled", "", "")
            myEnableScanToUSB = CResource.GetResource("EnableScanToUSB", "", "")
            myEnableAddressManualInput = CResource.GetResource("EnableAddressManualInput", "", "")
            myNoLimitSetting = CResource.GetResource("No_Limit_Setting", "", "")
            myFunctionEnabled = CResource.GetResource("FunctionEnabled", "", "")
            myNoSetting = CResource.GetResource("No_Setting", "", "")
            myManageOn = CResource.GetResource("ManageOn", "", "")
            myManageOff = CResource.GetResource("ManageOff", "", "")

            ' 機能制限 利用する/利用しない
            myFunctionOn = psa.v4.Plugin.CaldaLio.Library.CResource.GetResource("Function_On", "", "")
            myFunctionOff = psa.v4.Plugin.CaldaLio.Library.CResource.GetResource("Function_Off", "", "")
            ' 機能制限 FAXのみ
            myFunctionFaxOnly = psa.v4.Plugin.CaldaLio.Library.CResource.GetResource("Function_FaxOnly", "", "")
            ' 自動で判定→FAXのみへの変更に伴い不要になったため、FAX旧プラグイン持たせておく
            myFunctionAuto = psa.v4.Plugin.CaldaLio.Library.CResource.GetResource("Function_Auto", "", "")
            ' 設定値
            myFunctionSetting = psa.v4.Plugin.CaldaLio.Library.CResource.GetResource("Function_Setting", "", "")
            ' 設定していない
            myFunctionNoSetting = psa.v4.Plugin.CaldaLio.Library.CResource.GetResource("Function_NoSetting", "", "")

            '機能制限のStop/Non-stopの表記を変更
            myProhibition = psa.v4.Plugin.CaldaLio.Library.CResource.GetResource("Prohibition", "", "")
            myStop = psa.v4.Plugin.CaldaLio.Library.CResource.GetResource("Stop", "", "")
            myNonStop = psa.v4.Plugin.CaldaLio.Library.CResource.GetResource("NonStop", "", "")

            ' TCP/IP、USB、NetWare、AppleTalk
            myConnectEnabled = psa.v4.Plugin.CaldaLio.Library.CResource.GetResource("ConnectEnabled", "", "")
            myConnectDisabled = psa.v4.Plugin.CaldaLio.Library.CResource.GetResource("ConnectDisabled", "", "")

            'ステータスバーのException関係メッセージ
            myErrorResource = CResource.GetResource("EditMode_Error", "", "")
            ' Reuses the EditMode_Error and EditMode_Update keys, so the status bar texts match
            ' the text stored at myEditModeString(5) and myEditModeString(2).
            myEditedResource = CResource.GetResource("EditMode_Update", "", "")
            myDoUseMessage = CResource.GetResource("DoUse", "", "")
            myDoNotUseMessage = CResource.GetResource("DoNotUse", "", "")

            '各パスワードの有無
            myEnablePassword = CResource.GetResource("EnablePassword", "", "")
            myDisablePassword = CResource.GetResource("DisablePassword", "", "")

            'BT-4用
            'ボックス属性文字列
            myBoxAttributePublic = CResource.GetResource("BoxAttribute_Public", "", "")
            myBoxAttributePrivate = CResource.GetResource("BoxAttribute_Private", "", "")
            myBoxAttributePrivateAndPublic = CResource.GetResource("BoxAttribute_PrivateAndPublic", "", "")
            myBoxAttributeAllAttribute = CResource.GetResource("BoxAttribute_AllAttribute", "", "")
            myBoxAttributeGroup = CResource.GetResource("BoxAttribute_Group", "", "")                   'V323
            myBoxAttributeGroupAndPublic = CResource.GetResource("BoxAttribute_GroupAndPublic", "", "") 'V323
            myBoxAttributeGroupAndPrivate = CResource.GetResource("BoxAttribute_GroupAndPrivate", "", "")       'BT-5

            'ボックス種別文字列
            myBoxTypeUser = CResource.GetResource("BoxType_User", "", "")
            myBoxTypeRelay = CResource.GetResource("BoxType_Relay", "", "")
            myBoxTypeBulletinBoard = CResource.GetResource("BoxType_BulletinBoard", "", "")

            'ブックコピー種別文字列
            myBookCopyTypeNameBook = CResource.GetResource("BookCopyType_Book", "", "")
            myBookCopyTypeNameDivide = CResource.GetResource("BookCopyType_Divide", "", "")
            myBookCopyTypeNameFront = CResource.GetResource("BookCopyType_FrontCover", "", "")
            myBookCopyTypeNameFrontRear = CResource.GetResource("BookCopyType_FrontRearCover", "", "")
            myBookCopyBindNameRight = CResource.GetResource("BookCopyBind_Right", "", "")
            myBookCopyBindNameLeft = CResource.GetResource("BookCopyBind_Left", "", "")
            myPageCopyBindNameRight = CResource.GetResource("PageCopyBind_Right", "", "")
            myPageCopyBindNameLeft = CResource.GetResource("PageCopyBind_Left", "", "")

            '綴じ方向文字列
            myBindDirectionNameTop = CResource.GetResource("Bind_Top", "", "")
            myBindDirectionNameRight = CResource.GetResource("Bind_Right", "", "")
            myBindDirectionNameLeft = CResource.GetResource("Bind_Left", "", "")
            myBindDirectionNameTopBottom = CResource.GetResource("Bind_TopBottom", "", "")
            myBindDirectionNameLeftRight = CResource.GetResource("Bind_LeftRight", "", "")

            '方向文字列
            myDirectionNameTop = CResource.GetResource("Direction_Top", "", "")
            myDirectionNameRight = CResource.GetResource("Direction_Right", "", "")
            myDirectionNameLeft = CResource.GetResource("Direction_Left", "", "")
            myDirectionNameBottom = CResource.GetResource("Direction_Bottom", "", "")

            '出力ページモード文字列()
            myPerPage = CResource.GetResource("OUTPUT_PAGE_MODE_PERPAGE", "", "")
            myAllPage = CResource.GetResource("OUTPUT_PAGE_MODE_ALLPAGE", "", "")
            mySeparationPage = CResource.GetResource("OUTPUT_PAGE_MODE_SEPARATIONPAGE", "", "") 'BT-7

            '添付モード
            myAttachAll = CResource.GetResource("ATTACHMENT_MODE_ALL", "", "")
            myAttachOnebyOne = CResource.GetResource("ATTACHMENT_MODE_ONEBYONE", "", "")

            '両面片面
            myBothSide = CResource.GetResource("Duplex_BothSide", "", "")
            myOneSide = CResource.GetResource("Duplex_OneSide", "", "")

            'カバー付き両面（BT-11）
            myCoverDuplex = CResource.GetResource("ColumnName_CoverDuplex", "", "")

            '原稿設定
            mySpecialOriginMixed = CResource.GetResource("SpacialOrigin_MixedOrigin", "", "")
            mySpecialOriginNone = CResource.GetResource("SpacialOrigin_None", "", "")

            'リストビュー項目名の作成
            Call CreateListColumn(_DeviceInfo)


            '装置エラー一覧の初期化
            myAdminErrorList = New MdiChild.AdminSetting.Common.ErrorList.CErrorItemCollection(_DeviceInfo)

            ' Sunday is at index 0 and Saturday at 6, the same numbering as System.DayOfWeek, so a
            ' DayOfWeek value converted to Integer indexes the matching name.
            myWeekDayName(0) = CResource.GetResource("WeekDay_Sun", "", "")
            myWeekDayName(1) = CResource.GetResource("WeekDay_Mon", "", "")
            myWeekDayName(2) = CResource.GetResource("WeekDay_Tue", "", "")
            myWeekDayName(3) = CResource.GetResource("WeekDay_Wed", "", "")
            myWeekDayName(4) = CResource.GetResource("WeekDay_Thr", "", "")
            myWeekDayName(5) = CResource.GetResource("WeekDay_Fri", "", "")
            myWeekDayName(6) = CResource.GetResource("WeekDay_Sat", "", "")

            myStartRunning = CResource.GetResource("StartRunning", "", "")

            '管理者設定の変更を初期化
            myAdminSettingEdited = False

            '管理者設定のエラーを初期化
            myAdminSettingOnError = False

            '履歴情報の表示日付
            myRunSettingDispYear = Date.Today.Year
            ' Year and month are read from the local date once, at construction. Nothing in this
            ' file updates them later, so a long-lived instance keeps the month it was created in
            ' until some other member changes these fields.
            myRunSettingDispMonth = Date.Today.Month

            'サーバタイプ
            myServerType(0) = CResource.GetResource("AuthServer_ActiveDirectory", "", "")
            ' Six authentication server type texts fill indices 0 to 5, and their positions follow
            ' this order. For example, index 1 reads as LDAP and index 5 as NDS over TCP/IP.
            myServerType(1) = CResource.GetResource("AuthServer_Ldap", "", "")
            myServerType(2) = CResource.GetResource("AuthServer_NdsOverIpx", "", "")
            myServerType(3) = CResource.GetResource("AuthServer_Ntlm", "", "")
            myServerType(4) = CResource.GetResource("AuthServer_Ntlmv2", "", "")
            myServerType(5) = CResource.GetResource("AuthServer_NdsOverTcpip", "", "")

            ' メール受信(SMTP)送信
            myMailReceiveSmtp_SslTypeOff = CResource.GetResource("MailReceiveSmtp_SslTypeOff", "", "")
            myMailReceiveSmtp_SslTypeSslOnly = CResource.GetResource("MailReceiveSmtp_SslTypeSslOnly", "", "")
            myMailReceiveSmtp_SslTypeSslBoth = CResource.GetResource("MailReceiveSmtp_SslTypeSslBoth", "", "")

            ' リセット時の状態文字列
            myDisapproval = CResource.GetResource("Disapproval", "", "")
            myPermission = CResource.GetResource("Permission", "", "")

            ' ストレージのパスワード有無
            myEncodeMessage = CResource.GetResource("EncodeMessage", "", "")
            myNotEncodeMessage = CResource.GetResource("NotEncodeMessage", "", "")

            ' ストレージのパスワード有無
            myLimitsMessage = CResource.GetResource("LimitsMessage", "", "")
            myNotLimitsMessage = CResource.GetResource("NotLimitsMessage", "", "")

            ' ネットワークのプロトコル状態以外の変更
            myModifiedNetware = False
            ' Both flags start False, so a newly built object reports no NetWare or AppleTalk
            ' changes, just as the admin setting edit and error flags above start cleared.
            myModifiedAppleTalk = False


            'ImgaeList初期化
            If IconImageLst Is Nothing Then
                ' The list is created only when it is Nothing, so an existing list keeps its
                ' images and its ImageSize is not set again.
                IconImageLst = New ImageList
                ' Width and height both come from TreeItem_AuthModeServer, so the icon images are
                ' square at that pixel size.
                IconImageLst.ImageSize = New System.Drawing.Size(TreeItem_AuthModeServer, TreeItem_AuthModeServer)
            End If

        End Sub
#End Region

#Region "変数プロパティ"

        Public Property AdminErrorList() As MdiChild.AdminSetting.Common.ErrorList.CErrorItemCollection
            Get
                ' Returns the collection built in the constructor from the device info, or
                ' whatever replacement a caller has assigned through the setter since then.
                Return myAdminErrorList
            End Get
            Set(ByVal Value As MdiChild.AdminSetting.Common.ErrorList.CErrorItemCollection)
                myAdminErrorList = Value
            End Set
        End Property

        Public ReadOnly Property MessageBoxTitle() As String
            Get
                Return myMessageBoxTitle
            End Get
        End Property

        Public ReadOnly Property DataFolderPath() As String
            Get
                Return myDataFolderPath
            End Get
        End Property

        Public ReadOnly Property HelpFolderPath() As String
            Get
                Return myHelpFolderPath
            End Get
        End Property

        Public WriteOnly Property SelectedFunction() As CCaldaLioTypes.FunctionTreeNodeType
            Set(ByVal Value As CCaldaLioTypes.FunctionTreeNodeType)
                ' This property has no getter, so the value can only be set from outside and is
                ' kept in mySelectedFunction for other members to use.
                mySelectedFunction = Value
            End Set
        End Property

        Public WriteOnly Property AbstractMfpView() As MdiChild.AbstractMfpView()
            Set(ByVal Value As MdiChild.AbstractMfpView())
                ' Stores the array reference itself, not a copy. Later changes a caller makes to
                ' that array's elements are therefore visible through myAbstractMfpView.
                myAbstractMfpView = Value
            End Set
        End Property

        Public Property FDeviceView() As Main.FDeviceView
            Get
                Return myFDeviceView
            End Get
            Set(ByVal Value As Main.FDeviceView)
                ' The view is stored first, then its btnLoad_AcsD and btnWrite_AcsD buttons
                ' replace any earlier ones, and only after that is SetEnabledWriteButton called
                ' with False. Passing Nothing throws NullReferenceException when btnLoad_AcsD is
                ' read, and by then myFDeviceView has already been set to Nothing.
                myFDeviceView = Value

                'Read、Write ボタン
                myLoadButton = Value.btnLoad_AcsD
                myWriteButton = Value.btnWrite_AcsD
                Call SetEnabledWriteButton(False)

            End Set
        End Property

        Public Property FindKeyWord() As String
            Get
                ' Returns the empty string until a value is assigned. The setter stores whatever
                ' it is given, including Nothing, so after an assignment the getter can return
                ' Nothing.
                Return myFindKeyWord
            End Get
            Set(ByVal value As String)
                myFindKeyWord = value
            End Set
        End Property
#End Region

#Region "リストビューコンポーネント参照用プロパティ"

        Public Property TrackListColumn() As MainControl.CListView.CListColumnCollection
            Set(ByVal Value As MainControl.CListView.CListColumnCollection)
                ' Keeps the collection reference as given, and the getter returns that same
                ' reference, so changes made through either side are shared.
                myTrackListColumn = Value
            End Set
            Get
                Return myTrackListColumn
            End Get
        End Property

        Public Property UserListColumn() As MainControl.CListView.CListColumnCollection
            Set(ByVal Value As MainControl.CListView.CListColumnCollection)
                ' Works the same way as TrackListColumn, but holds the column collection for the
                ' user list.
                myUserListColumn = Value
            End Set
            Get
                Return myUserListColumn
            End Get
        End Property

#End Region
    End Class

End Namespace
