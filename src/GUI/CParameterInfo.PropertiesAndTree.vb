' Holds the list-view column layouts, edit and display state, and per-node lookup tables used by
' the parameter screen, and builds the function tree's type, text and icon tables. Most members
' are plain properties over private fields: column collections for the many list views, two
' read-only admin-setting flags, the run-setting display year and month, and a selection flag.
' CreateParameter fills parallel arrays that all use the same TreeItem constants as indexes.
' FunctionValueArray gets node types, FunctionStringArray gets resource text, and
' FunctionNodeArray is created empty at the same length; icons are then read from disk into
' IconImageLst. GetStatusMessage turns an edit flag into the matching status text held in
' myEditModeString.
Imports System.IO
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl
Imports PluginAppInterface

Namespace GUI
Partial Public Class CParameterInfo

#Region "プロパティ"

    ''' <summary>
    ''' The setter stores the given value in the backing field without any check. The getter returns
    ''' what that field currently holds. Every column-collection property below follows this same
    ''' pattern, each with its own field, so changing one list's columns never touches another's.
    ''' </summary>
    Public Property AbbrListColumn() As CListView.CListColumnCollection
        Get
            Return myAbbrListColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myAbbrListColumn = value
        End Set
    End Property

    ''' <summary>
    ''' This is a separate field from AbbrListColumn, so the two lists can hold different column
    ''' sets even though they share the same collection type.
    ''' </summary>
    Public Property GroupAbbrListColumn() As CListView.CListColumnCollection
        Get
            Return myGroupAbbrListColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myGroupAbbrListColumn = value
        End Set
    End Property

    Public Property ProgramKeyListColumn() As CListView.CListColumnCollection
        Get
            Return myProgramKeyListColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myProgramKeyListColumn = value
        End Set
    End Property

    Public Property PrefixSuffixListColumn() As CListView.CListColumnCollection
        Get
            Return myPrefixSuffixListColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myPrefixSuffixListColumn = value
        End Set
    End Property

    Public Property SubjectListColumn() As CListView.CListColumnCollection
        Get
            Return mySubjectListColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            mySubjectListColumn = value
        End Set
    End Property

    Public Property PageNameListColumn() As CListView.CListColumnCollection
        Get
            Return myPageNameListColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myPageNameListColumn = value
        End Set
    End Property

    Public Property ProhibitionListColumn() As CListView.CListColumnCollection
        Get
            Return myProhibitionListColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myProhibitionListColumn = value
        End Set
    End Property

    Public Property ContentListColumn() As CListView.CListColumnCollection
        Get
            Return myContentListColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myContentListColumn = value
        End Set
    End Property

    Public Property BoxListColumn() As CListView.CListColumnCollection
        Get
            Return myBoxListColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myBoxListColumn = value
        End Set
    End Property

    ''' <summary>
    ''' The Device* column properties from here down give each device information view its own
    ''' column collection. Replacing one through its setter leaves the others unchanged.
    ''' </summary>
    Public Property DeviceBasicInfoColumn() As CListView.CListColumnCollection
        Get
            Return myDeviceBasicInfoColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myDeviceBasicInfoColumn = value
        End Set
    End Property

    Public Property DeviceLastAccessInfoColumn() As CListView.CListColumnCollection
        Get
            Return myDeviceLastAccessInfoColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myDeviceLastAccessInfoColumn = value
        End Set
    End Property

    Public Property DeviceStatusInfoColumn() As CListView.CListColumnCollection
        Get
            Return myDeviceStatusInfoColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myDeviceStatusInfoColumn = value
        End Set
    End Property

    Public Property DeviceOptionInfoColumn() As CListView.CListColumnCollection
        Get
            Return myDeviceOptionInfoColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myDeviceOptionInfoColumn = value
        End Set
    End Property

    Public Property DeviceFWVersionInfoColumn() As CListView.CListColumnCollection
        Get
            Return myDeviceFWVersionInfoColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myDeviceFWVersionInfoColumn = value
        End Set
    End Property

    Public Property DeviceCounterInfoColumn() As CListView.CListColumnCollection
        Get
            Return myDeviceCounterInfoColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myDeviceCounterInfoColumn = value
        End Set
    End Property

    ''' <summary>
    ''' The run-setting list gets its column layout here. Its display period is kept apart in
    ''' RunSettingDispYear and RunSettingDispMonth.
    ''' </summary>
    Public Property RunSettingColumn() As CListView.CListColumnCollection
        Get
            Return myRunSettingColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myRunSettingColumn = value
        End Set
    End Property

    Public Property DomainNameListColumn() As CListView.CListColumnCollection
        Get
            Return myDomainNameListColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myDomainNameListColumn = value
        End Set
    End Property

    ''' <summary>
    ''' This is the last of the column-collection properties. The ones after it hold flags and
    ''' numbers, not column layouts.
    ''' </summary>
    Public Property FingerVeinColumn() As CListView.CListColumnCollection
        Get
            Return myFingerVeinColumn
        End Get
        Set(ByVal value As CListView.CListColumnCollection)
            myFingerVeinColumn = value
        End Set
    End Property

    ''' <summary>
    ''' There is no setter, so only code inside this class can change myAdminSettingOnError. Outside
    ''' callers can read the error state but cannot clear or set it.
    ''' </summary>
    Public ReadOnly Property AdminSettingOnError() As Boolean
        Get
            Return myAdminSettingOnError
        End Get
    End Property

    ''' <summary>
    ''' The property name ends in OnEdited, but its backing field is myAdminSettingEdited. Search
    ''' for that field name to find where the flag is set. Like the error flag above, it is
    ''' read-only from outside.
    ''' </summary>
    Public ReadOnly Property AdminSettingOnEdited() As Boolean
        Get
            Return myAdminSettingEdited
        End Get
    End Property

    ''' <summary>
    ''' Any Integer is stored as given. Nothing here limits it to a real year, so code that reads it
    ''' gets back exactly what was last assigned.
    ''' </summary>
    Public Property RunSettingDispYear() As Integer
        Get
            Return myRunSettingDispYear
        End Get
        Set(ByVal value As Integer)
            myRunSettingDispYear = value
        End Set
    End Property

    ''' <summary>
    ''' The month is stored as given. Nothing in this property keeps it within 1 to 12, and it is
    ''' not checked together with RunSettingDispYear.
    ''' </summary>
    Public Property RunSettingDispMonth() As Integer
        Get
            Return myRunSettingDispMonth
        End Get
        Set(ByVal value As Integer)
            myRunSettingDispMonth = value
        End Set
    End Property

    ''' <summary>
    ''' A plain Boolean pass-through. The getter returns false until something assigns true, because
    ''' a Boolean field starts as False.
    ''' </summary>
    Public Property IsSelectSsfc() As Boolean
        Get
            Return myIsSelectSsfc
        End Get
        Set(ByVal value As Boolean)
            myIsSelectSsfc = value
        End Set
    End Property

#End Region

    '''----------------------------------------------------------------------------
    ''' <summary>
    ''' 機能ツリーのノードタイプ・文字列・アイコンを初期化する
    ''' </summary>
    '''----------------------------------------------------------------------------
    Private Sub CreateParameter()


        '機能ツリーノードタイプ配列を設定する
        Dim objTypeArray(63) As CCaldaLioTypes.FunctionTreeNodeType
        ' objTypeArray(63) declares indexes 0 through 63, which is 64 slots. Each TreeItem
        ' constant used as an index must lie in that range, or the assignment throws
        ' IndexOutOfRangeException. A slot that no line assigns keeps the enum's default value.
        ' Each assignment pairs one tree item index with its node type, and the string and node
        ' arrays later use the same index.
        objTypeArray(TreeItem_DeviceInfo) = CCaldaLioTypes.FunctionTreeNodeType.DeviceInfoRootType
        objTypeArray(TreeItem_SystemInfo) = CCaldaLioTypes.FunctionTreeNodeType.DeviceSystemType
        objTypeArray(TreeItem_InOutputDevice_Setting) = CCaldaLioTypes.FunctionTreeNodeType.DeviceInOutputType
        objTypeArray(TreeItem_CounterInfo) = CCaldaLioTypes.FunctionTreeNodeType.DeviceCounterType
        objTypeArray(TreeItem_AuthSetting) = CCaldaLioTypes.FunctionTreeNodeType.AuthRootType
        objTypeArray(TreeItem_TrackSetting) = CCaldaLioTypes.FunctionTreeNodeType.AuthAccountType
        objTypeArray(TreeItem_UserSetting) = CCaldaLioTypes.FunctionTreeNodeType.AuthUserType
        objTypeArray(TreeItem_AddressInfo) = CCaldaLioTypes.FunctionTreeNodeType.AddressRootType
        objTypeArray(TreeItem_AddressSetting) = CCaldaLioTypes.FunctionTreeNodeType.AddressSpeedDialType
        objTypeArray(TreeItem_GroupSetting) = CCaldaLioTypes.FunctionTreeNodeType.AddressGroupType
        objTypeArray(TreeItem_ProgramKeySetting) = CCaldaLioTypes.FunctionTreeNodeType.AddressProgramType
        objTypeArray(TreeItem_TitleSetting) = CCaldaLioTypes.FunctionTreeNodeType.AddressTitleType
        objTypeArray(TreeItem_TextSetting) = CCaldaLioTypes.FunctionTreeNodeType.AddressTextType
        objTypeArray(TreeItem_PrefixSetting) = CCaldaLioTypes.FunctionTreeNodeType.AddressPrefixSuffixType
        objTypeArray(TreeItem_BoxInfo) = CCaldaLioTypes.FunctionTreeNodeType.BoxRootType
        objTypeArray(TreeItem_AdminSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminRootType
        objTypeArray(TreeItem_OnLineSupport) = CCaldaLioTypes.FunctionTreeNodeType.AdminOnLineSupportType
        objTypeArray(TreeItem_Scan) = CCaldaLioTypes.FunctionTreeNodeType.AdminScanType
        ' The Fax, Security, PowerManage, Network and IpFilter entries are root types. The entries
        ' that follow them (MultiLine, Sleep, Dns, Admission and so on) are their separate child
        ' types, but each still gets its own flat index in this array.
        objTypeArray(TreeItem_FaxRoot) = CCaldaLioTypes.FunctionTreeNodeType.AdminFaxRootType
        objTypeArray(TreeItem_FaxMultiLine) = CCaldaLioTypes.FunctionTreeNodeType.AdminFaxMultiLineType
        objTypeArray(TreeItem_SecurityRoot) = CCaldaLioTypes.FunctionTreeNodeType.AdminSecurityRootType
        objTypeArray(TreeItem_PowerManageRoot) = CCaldaLioTypes.FunctionTreeNodeType.AdminPowerManageRootType
        objTypeArray(TreeItem_SleepSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminSleepSettingType
        objTypeArray(TreeItem_WeeklySetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminWeeklySettingType
        objTypeArray(TreeItem_OperatingDaySetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminOperatingDaySettingType
        objTypeArray(TreeItem_NetworkRoot) = CCaldaLioTypes.FunctionTreeNodeType.AdminNetworkRootType
        objTypeArray(TreeItem_Dns) = CCaldaLioTypes.FunctionTreeNodeType.AdminDnsType
        objTypeArray(TreeItem_Raw) = CCaldaLioTypes.FunctionTreeNodeType.AdminRawType
        objTypeArray(TreeItem_IpFilterRoot) = CCaldaLioTypes.FunctionTreeNodeType.AdminIpFilterRootType
        objTypeArray(TreeItem_IpFilterAdmission) = CCaldaLioTypes.FunctionTreeNodeType.AdminIpFilterAdmissionType
        objTypeArray(TreeItem_IpFilterRejection) = CCaldaLioTypes.FunctionTreeNodeType.AdminIpFilterRejectionType
        objTypeArray(TreeItem_NetWare) = CCaldaLioTypes.FunctionTreeNodeType.AdminNetWareType
        objTypeArray(TreeItem_Ipp) = CCaldaLioTypes.FunctionTreeNodeType.AdminIppType
        objTypeArray(TreeItem_Ftp) = CCaldaLioTypes.FunctionTreeNodeType.AdminFtpType
        objTypeArray(TreeItem_Snmp) = CCaldaLioTypes.FunctionTreeNodeType.AdminSnmpType
        objTypeArray(TreeItem_Smb) = CCaldaLioTypes.FunctionTreeNodeType.AdminSmbType
        objTypeArray(TreeItem_AppleTalk) = CCaldaLioTypes.FunctionTreeNodeType.AdminAppleTalkType
        objTypeArray(TreeItem_Bonjour) = CCaldaLioTypes.FunctionTreeNodeType.AdminBonjourType
        objTypeArray(TreeItem_Ldap) = CCaldaLioTypes.FunctionTreeNodeType.AdminLdapType
        ' The five LDAP server entries each need their own index and their own type value. Adding
        ' a sixth would mean a new constant, a new enum member, a line here and a matching
        ' resource line below.
        objTypeArray(TreeItem_LdapServer1) = CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer1Type
        objTypeArray(TreeItem_LdapServer2) = CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer2Type
        objTypeArray(TreeItem_LdapServer3) = CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer3Type
        objTypeArray(TreeItem_LdapServer4) = CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer4Type
        objTypeArray(TreeItem_LdapServer5) = CCaldaLioTypes.FunctionTreeNodeType.AdminLdapServer5Type
        objTypeArray(TreeItem_EMailSmtp) = CCaldaLioTypes.FunctionTreeNodeType.AdminEMailSmtpType
        objTypeArray(TreeItem_EMailPop) = CCaldaLioTypes.FunctionTreeNodeType.AdminEMailPopType
        objTypeArray(TreeItem_TcpSocket) = CCaldaLioTypes.FunctionTreeNodeType.AdminTcpSocketType
        objTypeArray(TreeItem_TimeCompensation) = CCaldaLioTypes.FunctionTreeNodeType.AdminTimeCompensationType
        objTypeArray(TreeItem_AuthModeServer) = CCaldaLioTypes.FunctionTreeNodeType.AuthModeServerType
        objTypeArray(TreeItem_NetworkFaxSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminNetworkFaxSettingType
        objTypeArray(TreeItem_SmimeSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminSmimeSettingType
        objTypeArray(TreeItem_EmailSmtpSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminEmailSmtpSettingType
        objTypeArray(TreeItem_ReferenceGroupSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminReferenceGroupSettingType
        objTypeArray(TreeItem_IpV6AddressSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminIpV6AddressSettingType
        objTypeArray(TreeItem_IpSecSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminIpSecSettingType
        objTypeArray(TreeItem_WebDavServerSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminWebDavServerSettingType
        objTypeArray(TreeItem_WebDavSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminWebDavSettingType
        objTypeArray(TreeItem_WebServiceSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminWebServiceSettingType
        objTypeArray(TreeItem_PrintServiceSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminPrintServiceSettingType
        objTypeArray(TreeItem_ScanServiceSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminScanServiceSettingType
        ' These last few entries are not grouped with their related roots above. The slot each
        ' lands in depends only on its TreeItem constant, not on where the line sits.
        objTypeArray(TreeItem_AuthDeviceInfo) = CCaldaLioTypes.FunctionTreeNodeType.AuthDeviceInfoType
        objTypeArray(TreeItem_PageNameSetting) = CCaldaLioTypes.FunctionTreeNodeType.AddressPageName
        objTypeArray(TreeItem_ProhibitionSetting) = CCaldaLioTypes.FunctionTreeNodeType.AuthProhibitionSetting
        objTypeArray(TreeItem_BoxSetting) = CCaldaLioTypes.FunctionTreeNodeType.AdminBoxSettingType

        '機能ツリーノードタイプ配列をクラスにセット
        FunctionValueArray = objTypeArray

        '機能ツリーの文字列情報配列を初期化する
        '設定する文字列は、プラグインのリソースから各要素に設定する
        'リソース名称は統一する（各ノードに対する共通語に適用）
        FunctionStringArray = New String(UBound(FunctionValueArray)) {}
        ' FunctionStringArray is sized from UBound(FunctionValueArray), which is 63 here, so it
        ' has the same 64 slots. That means FunctionValueArray must be assigned before this line.
        ' Each resource key is the same text as the constant's name, so looking up index
        ' TreeItem_Dns uses key "TreeItem_Dns". Slots that no line fills stay Nothing.
        FunctionStringArray(TreeItem_DeviceInfo) = CResource.GetResource("TreeItem_DeviceInfo", "", "")
        FunctionStringArray(TreeItem_SystemInfo) = CResource.GetResource("TreeItem_SystemInfo", "", "")
        FunctionStringArray(TreeItem_CounterInfo) = CResource.GetResource("TreeItem_CounterInfo", "", "")
        FunctionStringArray(TreeItem_AuthSetting) = CResource.GetResource("TreeItem_AuthSetting", "", "")
        FunctionStringArray(TreeItem_TrackSetting) = CResource.GetResource("TreeItem_TrackSetting", "", "")
        FunctionStringArray(TreeItem_UserSetting) = CResource.GetResource("TreeItem_UserSetting", "", "")
        FunctionStringArray(TreeItem_AddressInfo) = CResource.GetResource("TreeItem_AddressInfo", "", "")
        FunctionStringArray(TreeItem_AddressSetting) = CResource.GetResource("TreeItem_AddressSetting", "", "")
        FunctionStringArray(TreeItem_GroupSetting) = CResource.GetResource("TreeItem_GroupSetting", "", "")
        FunctionStringArray(TreeItem_ProgramKeySetting) = CResource.GetResource("TreeItem_ProgramKeySetting", "", "")
        ' PageName and Prohibition appear here in a different order than in the type array. That
        ' does not matter, because each value goes to the slot its constant names, not to the next
        ' free position.
        FunctionStringArray(TreeItem_PageNameSetting) = CResource.GetResource("TreeItem_PageNameSetting", "", "")
        FunctionStringArray(TreeItem_ProhibitionSetting) = CResource.GetResource("TreeItem_ProhibitionSetting", "", "")
        FunctionStringArray(TreeItem_TitleSetting) = CResource.GetResource("TreeItem_TitleSetting", "", "")
        FunctionStringArray(TreeItem_TextSetting) = CResource.GetResource("TreeItem_TextSetting", "", "")
        FunctionStringArray(TreeItem_PrefixSetting) = CResource.GetResource("TreeItem_PrefixSetting", "", "")
        FunctionStringArray(TreeItem_BoxInfo) = CResource.GetResource("TreeItem_BoxInfo", "", "")
        FunctionStringArray(TreeItem_AdminSetting) = CResource.GetResource("TreeItem_AdminSetting", "", "")
        FunctionStringArray(TreeItem_OnLineSupport) = CResource.GetResource("TreeItem_OnLineSupport", "", "")
        FunctionStringArray(TreeItem_Scan) = CResource.GetResource("TreeItem_Scan", "", "")
        FunctionStringArray(TreeItem_FaxRoot) = CResource.GetResource("TreeItem_FaxRoot", "", "")
        FunctionStringArray(TreeItem_FaxMultiLine) = CResource.GetResource("TreeItem_FaxMultiLine", "", "")
        FunctionStringArray(TreeItem_SecurityRoot) = CResource.GetResource("TreeItem_SecurityRoot", "", "")
        FunctionStringArray(TreeItem_PowerManageRoot) = CResource.GetResource("TreeItem_PowerManageRoot", "", "")
        FunctionStringArray(TreeItem_SleepSetting) = CResource.GetResource("TreeItem_SleepSetting", "", "")
        FunctionStringArray(TreeItem_WeeklySetting) = CResource.GetResource("TreeItem_WeeklySetting", "", "")
        FunctionStringArray(TreeItem_OperatingDaySetting) = CResource.GetResource("TreeItem_OperatingDaySetting", "", "")
        FunctionStringArray(TreeItem_NetworkRoot) = CResource.GetResource("TreeItem_NetworkRoot", "", "")
        FunctionStringArray(TreeItem_Dns) = CResource.GetResource("TreeItem_Dns", "", "")
        FunctionStringArray(TreeItem_Raw) = CResource.GetResource("TreeItem_Raw", "", "")
        FunctionStringArray(TreeItem_IpFilterRoot) = CResource.GetResource("TreeItem_IpFilterRoot", "", "")
        FunctionStringArray(TreeItem_IpFilterAdmission) = CResource.GetResource("TreeItem_IpFilterAdmission", "", "")
        FunctionStringArray(TreeItem_IpFilterRejection) = CResource.GetResource("TreeItem_IpFilterRejection", "", "")
        FunctionStringArray(TreeItem_NetWare) = CResource.GetResource("TreeItem_NetWare", "", "")
        FunctionStringArray(TreeItem_Ipp) = CResource.GetResource("TreeItem_Ipp", "", "")
        FunctionStringArray(TreeItem_Ftp) = CResource.GetResource("TreeItem_Ftp", "", "")
        FunctionStringArray(TreeItem_Snmp) = CResource.GetResource("TreeItem_Snmp", "", "")
        FunctionStringArray(TreeItem_Smb) = CResource.GetResource("TreeItem_Smb", "", "")
        FunctionStringArray(TreeItem_AppleTalk) = CResource.GetResource("TreeItem_AppleTalk", "", "")
        FunctionStringArray(TreeItem_Bonjour) = CResource.GetResource("TreeItem_Bonjour", "", "")
        FunctionStringArray(TreeItem_Ldap) = CResource.GetResource("TreeItem_Ldap", "", "")
        FunctionStringArray(TreeItem_LdapServer1) = CResource.GetResource("TreeItem_LdapServer1", "", "")
        FunctionStringArray(TreeItem_LdapServer2) = CResource.GetResource("TreeItem_LdapServer2", "", "")
        FunctionStringArray(TreeItem_LdapServer3) = CResource.GetResource("TreeItem_LdapServer3", "", "")
        FunctionStringArray(TreeItem_LdapServer4) = CResource.GetResource("TreeItem_LdapServer4", "", "")
        FunctionStringArray(TreeItem_LdapServer5) = CResource.GetResource("TreeItem_LdapServer5", "", "")
        FunctionStringArray(TreeItem_EMailSmtp) = CResource.GetResource("TreeItem_EMailSmtp", "", "")
        FunctionStringArray(TreeItem_EMailPop) = CResource.GetResource("TreeItem_EMailPop", "", "")
        FunctionStringArray(TreeItem_TcpSocket) = CResource.GetResource("TreeItem_TcpSocket", "", "")
        FunctionStringArray(TreeItem_TimeCompensation) = CResource.GetResource("TreeItem_TimeCompensation", "", "")
        FunctionStringArray(TreeItem_AuthModeServer) = CResource.GetResource("TreeItem_AuthModeServer", "", "")
        FunctionStringArray(TreeItem_NetworkFaxSetting) = CResource.GetResource("TreeItem_NetworkFaxSetting", "", "")
        FunctionStringArray(TreeItem_SmimeSetting) = CResource.GetResource("TreeItem_SmimeSetting", "", "")
        FunctionStringArray(TreeItem_EmailSmtpSetting) = CResource.GetResource("TreeItem_EmailSmtpSetting", "", "")
        FunctionStringArray(TreeItem_ReferenceGroupSetting) = CResource.GetResource("TreeItem_ReferenceGroupSetting", "", "")
        FunctionStringArray(TreeItem_IpV6AddressSetting) = CResource.GetResource("TreeItem_IpV6AddressSetting", "", "")
        FunctionStringArray(TreeItem_IpSecSetting) = CResource.GetResource("TreeItem_IpSecSetting", "", "")
        FunctionStringArray(TreeItem_WebDavServerSetting) = CResource.GetResource("TreeItem_WebDavServerSetting", "", "")
        FunctionStringArray(TreeItem_WebDavSetting) = CResource.GetResource("TreeItem_WebDavSetting", "", "")
        FunctionStringArray(TreeItem_WebServiceSetting) = CResource.GetResource("TreeItem_WebServiceSetting", "", "")
        FunctionStringArray(TreeItem_PrintServiceSetting) = CResource.GetResource("TreeItem_PrintServiceSetting", "", "")
        FunctionStringArray(TreeItem_ScanServiceSetting) = CResource.GetResource("TreeItem_ScanServiceSetting", "", "")
        ' InOutputDevice_Setting is filled near the end here but near the start of the type array.
        ' Both still land in the same index, so the two arrays stay aligned.
        FunctionStringArray(TreeItem_InOutputDevice_Setting) = CResource.GetResource("TreeItem_InOutputDevice_Setting", "", "")
        FunctionStringArray(TreeItem_AuthDeviceInfo) = CResource.GetResource("TreeItem_AuthDeviceInfo", "", "")
        ' The resource key here is "TreeItem_Box_Setting", with an extra underscore, so it does
        ' not match the constant name TreeItem_BoxSetting. Anyone renaming resources must keep
        ' this key as written or this slot's lookup changes.
        FunctionStringArray(TreeItem_BoxSetting) = CResource.GetResource("TreeItem_Box_Setting", "", "")

        '機能ツリーノード用配列を創成
        FunctionNodeArray = New TreeNode(UBound(FunctionValueArray)) {}

        'ツリーノード初期設定　アイコン部分
        Dim strFilePath As String = ""
        'pictureboxを定義
        Dim picLoadPicture As Windows.Forms.PictureBox = New PictureBox()
        ' The list is created only when none exists yet. On a later call the existing list is
        ' kept, and the loop below adds its images to it again.
        If IconImageLst Is Nothing Then
            IconImageLst = New ImageList
            ' Both width and height come from the value of TreeItem_AuthModeServer, so every image
            ' added to this list is shown at that square size in pixels.
            IconImageLst.ImageSize = New Size(TreeItem_AuthModeServer, TreeItem_AuthModeServer)
        End If

        ' An icon that fails to load is skipped, and the loop goes on with the next ID. The method
        ' still returns normally, so the tree is built with whatever icons were loaded.
        Try
            ' The icon loop uses a single PictureBox for all files. Each Load replaces its Image,
            ' and the current Image is handed to the list before the next file is read.
            Dim myIndex As Integer
            ' IDs run from 1 up to the value of TreeItem_OperatingDaySetting. ID 0 is never tried,
            ' and files numbered above that bound are ignored even if they exist on disk.
            For myIndex = 1 To TreeItem_OperatingDaySetting Step 1
                ' The path is built by plain concatenation, so myDataFolderPath must already end
                ' with a backslash. For example, with a data folder of C:\Data\ and myIndex 5, the
                ' path is C:\Data\Define\CaldaLio\Icon\ID5.png.
                strFilePath = myDataFolderPath + "Define\CaldaLio\Icon\" + "ID" + myIndex.ToString + ".png"
                '画像がファイルから読み込めたかどうか調べる
                If IO.File.Exists(strFilePath) Then
                    ' Each file has its own Try so that a failure in Load or Add for one ID is
                    ' caught here and the loop moves on. Without it, the outer Catch would end the
                    ' whole loop at the first bad file.
                    Try
                        '画像を表示
                        picLoadPicture.Load(strFilePath)
                        ' Each image is stored under its ID as text, so ID 5 gets key "5". A
                        ' missing file leaves a gap in the keys but not in the positions. For
                        ' example, if only IDs 1, 2 and 4 load, they sit at positions 0, 1 and 2
                        ' with keys "1", "2" and "4". Code that picks icons should therefore look
                        ' them up by key, not by position.
                        IconImageLst.Images.Add(myIndex.ToString, picLoadPicture.Image)
                    Catch ex As Exception
                        'メタファイル MemoryStreamオブジェクトからのみ作成可能です。
                    End Try
                End If
            Next
        Catch ex As Exception
            'メタファイル MemoryStreamオブジェクトからのみ作成可能です。
        Finally
            ' The PictureBox is disposed and the local reference is cleared here.
            picLoadPicture.Dispose()
            ' Dispose runs in Finally, so it happens even when the outer Catch has swallowed an
            ' error. Clearing the variable afterwards stops any later line in this method from
            ' reaching the disposed control.
            picLoadPicture = Nothing
        End Try

    End Sub

    '''----------------------------------------------------------------------------
    ''' <summary>
    ''' 編集フラグに対応するステータス文字列を返す
    ''' </summary>
    ''' <param name="objEditFlag">編集フラグ</param>
    ''' <returns>編集フラグに対応する文字列。該当しない場合は空文字を返す。</returns>
    '''----------------------------------------------------------------------------
    Public Function GetStatusMessage(ByVal objEditFlag As CEnumDefine.EEditFlag) As String
        ' Each named edit flag is turned into an EditFlagType value, and that value selects the
        ' text from myEditModeString. The result depends on what myEditModeString holds when the
        ' call is made, so it must be filled before this function is called. Two cases skip it and
        ' return an empty string directly.
        Select Case objEditFlag
            Case CEnumDefine.EEditFlag.NOCHANGE '変更なし
                Return myEditModeString(CCaldaLioTypes.EditFlagType.none)
            Case CEnumDefine.EEditFlag.ADDED '追加
                Return myEditModeString(CCaldaLioTypes.EditFlagType.add)
            Case CEnumDefine.EEditFlag.MODIFIED '編集
                Return myEditModeString(CCaldaLioTypes.EditFlagType.edit)
            ' NODISPLAY has no matching EditFlagType, so it returns an empty string without
            ' reading myEditModeString. Callers therefore get the same result for it as for an
            ' unknown flag.
            Case CEnumDefine.EEditFlag.NODISPLAY '未定義
                Return ""
            Case CEnumDefine.EEditFlag.DELETED '削除
                Return myEditModeString(CCaldaLioTypes.EditFlagType.delete)
            ' ZERODATA maps to EditFlagType.nodata, and ERROR below maps to err. Both of these
            ' enum names differ from the flag names, so the pairing must be checked here when
            ' either enum changes.
            Case CEnumDefine.EEditFlag.ZERODATA '該当なし
                Return myEditModeString(CCaldaLioTypes.EditFlagType.nodata)
            Case CEnumDefine.EEditFlag.ERROR 'エラー
                Return myEditModeString(CCaldaLioTypes.EditFlagType.err)
            ' Any value that is not a named case, such as an integer cast to EEditFlag that
            ' matches no member, lands here and gets an empty string instead of an exception.
            Case Else
                Return ""
        End Select

    End Function

End Class
End Namespace
