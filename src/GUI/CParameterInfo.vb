' Holds the state for a settings display organised as a tree of sections. Integer constants number
' the sections 0 to 63, and two Boolean arrays keep one error flag and one edited flag per
' section, sized from the last of those numbers. The rest is fields: the device information
' object, the selected function, view and button references, list-view column layouts, and many
' display strings. Only declarations appear here, so every field keeps its default (Nothing, False
' or 0) until something assigns it. Any section number outside 0 to TreeItem_BoxSetting would fall
' outside both flag arrays.
Imports System
Imports System.Windows.Forms

Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement

Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.Common.ErrorList
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main

Namespace GUI
Partial Public Class CParameterInfo

#Region "Const"
    ''' <summary>
    ''' Public text constant with a fixed value. It is separate from the myNoSetting field further
    ''' down, which is a variable String that holds whatever is assigned to it.
    ''' </summary>
    Public Const NO_SETTING As String = "NoSetting"

    '---------------------------------------------------------------------------
    ' ツリーの見出し定数
    '---------------------------------------------------------------------------
    ' 共通
    Public Const TreeItem_DeviceInfo As Integer                             = 0     ' デバイス情報
    ''' <summary>
    ''' The numbers run without gaps from 0 upward, one per tree heading, so each can be used
    ''' directly as an index into the per-section flag arrays below. Adding a heading in the middle
    ''' means renumbering every later one to keep the run unbroken.
    ''' </summary>
    Public Const TreeItem_SystemInfo As Integer                             = 1     ' システム情報
    Public Const TreeItem_InOutputDevice_Setting As Integer                 = 2     ' 入出力デバイス設定
    Public Const TreeItem_CounterInfo As Integer                            = 3     ' カウンタ情報
    Public Const TreeItem_AuthSetting As Integer                            = 4     ' 認証設定
    Public Const TreeItem_TrackSetting As Integer                           = 5     ' トラック設定
    Public Const TreeItem_UserSetting As Integer                            = 6     ' ユーザー個別情報
    Public Const TreeItem_AddressInfo As Integer                            = 7     ' アドレス情報
    Public Const TreeItem_AddressSetting As Integer                         = 8     ' 短縮アドレス
    Public Const TreeItem_GroupSetting As Integer                           = 9     ' グループ設定
    Public Const TreeItem_ProgramKeySetting As Integer                      = 10    ' プログラムキー情報
    Public Const TreeItem_TitleSetting As Integer                           = 11    ' タイトル情報
    Public Const TreeItem_TextSetting As Integer                            = 12    ' 本文情報
    Public Const TreeItem_PrefixSetting As Integer                          = 13    ' ファイル名接頭語／接尾語情報
    Public Const TreeItem_BoxInfo As Integer                                = 14    ' ボックス情報
    Public Const TreeItem_AdminSetting As Integer                           = 15    ' 管理者設定
    Public Const TreeItem_OnLineSupport As Integer                          = 16    ' オンラインアシスタンス
    Public Const TreeItem_Scan As Integer                                   = 17    ' スキャン
    Public Const TreeItem_FaxRoot As Integer                                = 18    ' FAX設定
    Public Const TreeItem_FaxMultiLine As Integer                           = 19    ' マルチラインFAX設定
    Public Const TreeItem_SecurityRoot As Integer                           = 20    ' セキュリティ設定
    Public Const TreeItem_PowerManageRoot As Integer                        = 21    ' 電源管理設定
    Public Const TreeItem_SleepSetting As Integer                           = 22    ' Sleep設定
    Public Const TreeItem_WeeklySetting As Integer                          = 23    ' 曜日別設定
    Public Const TreeItem_OperatingDaySetting As Integer                    = 24    ' 営業日設定
    Public Const TreeItem_NetworkRoot As Integer                            = 25    ' ネットワーク設定
    Public Const TreeItem_Dns As Integer                                    = 26    ' DNS
    Public Const TreeItem_Raw As Integer                                    = 27    ' Raw印刷
    Public Const TreeItem_IpFilterRoot As Integer                           = 28    ' IPフィルタリング
    ''' <summary>
    ''' The comments indent this entry and the next under IP filtering (28). The values carry no
    ''' nesting themselves; they simply follow on from 28.
    ''' </summary>
    Public Const TreeItem_IpFilterAdmission As Integer                      = 29    '   許可IP
    Public Const TreeItem_IpFilterRejection As Integer                      = 30    '   拒否IP
    Public Const TreeItem_NetWare As Integer                                = 31    ' NetWareプロトコル
    Public Const TreeItem_Ipp As Integer                                    = 32    ' IPPプロトコル
    Public Const TreeItem_Ftp As Integer                                    = 33    ' FTPプロトコル
    Public Const TreeItem_Snmp As Integer                                   = 34    ' SNMPプロトコル
    Public Const TreeItem_Smb As Integer                                    = 35    ' SMBプロトコル
    Public Const TreeItem_AppleTalk As Integer                              = 36    ' AppleTalkプロトコル
    Public Const TreeItem_Bonjour As Integer                                = 37    ' Bonjourプロトコル
    Public Const TreeItem_Ldap As Integer                                   = 38    ' LDAPプロトコル
    ''' <summary>
    ''' The five LDAP server entries are consecutive, so server n has number 38 + n. For example,
    ''' server 3 is 41 and server 5 is 43.
    ''' </summary>
    Public Const TreeItem_LdapServer1 As Integer                            = 39    ' LDAPサーバ1
    Public Const TreeItem_LdapServer2 As Integer                            = 40    ' LDAPサーバ2
    Public Const TreeItem_LdapServer3 As Integer                            = 41    ' LDAPサーバ3
    Public Const TreeItem_LdapServer4 As Integer                            = 42    ' LDAPサーバ4
    Public Const TreeItem_LdapServer5 As Integer                            = 43    ' LDAPサーバ5
    Public Const TreeItem_EMailSmtp As Integer                              = 44    ' EMail送信プロトコル
    Public Const TreeItem_EMailPop As Integer                               = 45    ' EMail受信プロトコル
    Public Const TreeItem_TcpSocket As Integer                              = 46    ' TCP Socketプロトコル
    Public Const TreeItem_TimeCompensation As Integer                       = 47    ' 時刻補正設定
    Public Const TreeItem_AuthModeServer As Integer                         = 48    ' 認証サーバ
    Public Const TreeItem_NetworkFaxSetting As Integer                      = 49    ' NETWORK FAX設定
    Public Const TreeItem_SmimeSetting As Integer                           = 50    ' S/MIME設定
    Public Const TreeItem_EmailSmtpSetting As Integer                       = 51    ' EMail送信設定
    Public Const TreeItem_ReferenceGroupSetting As Integer                  = 52    ' 参照グループ設定
    Public Const TreeItem_IpV6AddressSetting As Integer                     = 53    ' IPv6アドレス設定
    Public Const TreeItem_IpSecSetting As Integer                           = 54    ' IPSec設定
    Public Const TreeItem_WebDavServerSetting As Integer                    = 55    ' WebDAVサーバー設定
    Public Const TreeItem_WebDavSetting As Integer                          = 56    ' WebDAV設定
    Public Const TreeItem_WebServiceSetting As Integer                      = 57    ' WebService設定
    Public Const TreeItem_PrintServiceSetting As Integer                    = 58    ' Print Service設定
    Public Const TreeItem_ScanServiceSetting As Integer                     = 59    ' Scan Service設定
    Public Const TreeItem_AuthDeviceInfo As Integer                         = 60    ' 認証部デバイス情報
    Public Const TreeItem_PageNameSetting As Integer                        = 61    ' ページ名設定
    Public Const TreeItem_ProhibitionSetting As Integer                     = 62    ' Prohibition印刷設定
    ''' <summary>
    ''' Highest section number. The flag arrays below use it as their upper bound, which gives 64
    ''' entries (0 to 63). A heading added after it has to become the new bound, or its number would
    ''' index past the end of those arrays.
    ''' </summary>
    Public Const TreeItem_BoxSetting As Integer                             = 63    ' BOX設定
#End Region

    ' スクロールバーの幅
    Private Const SCROLLBAR_WIDTH As Integer = 22

    Private myDeviceManagementInfo As CDeviceManagementInfo
    Private myMessageBoxTitle As String
    Private myDataFolderPath As String

    Private myHelpFolderPath As String

    ''' <summary>
    ''' Uses the same enumeration type as the elements of FunctionValueArray. As an enum field, it
    ''' starts at that type's zero value.
    ''' </summary>
    Private mySelectedFunction As CCaldaLioTypes.FunctionTreeNodeType


    ''' <summary>
    ''' These three public arrays are declared without a size, so each is Nothing until an array is
    ''' assigned. Reading Length or an element before that raises a NullReferenceException.
    ''' </summary>
    Public FunctionStringArray As String()
    Public FunctionValueArray As CCaldaLioTypes.FunctionTreeNodeType()
    Public FunctionNodeArray As TreeNode()


    ''' <summary>
    ''' Also declared without a size, so it stays Nothing until an array of views is assigned.
    ''' </summary>
    Private myAbstractMfpView As AbstractMfpView()
    Private myFDeviceView As FDeviceView

    Private myLoadButton As System.Windows.Forms.Button
    Private myWriteButton As System.Windows.Forms.Button

    ''' <summary>
    ''' One entry per section number, 0 to TreeItem_BoxSetting. Every entry starts False, which
    ''' marks no error.
    ''' </summary>
    Private myIsErrorNode(TreeItem_BoxSetting) As Boolean 'エラーがあったらTrue
    ''' <summary>
    ''' Has the same 64 entries as myIsErrorNode and is indexed by section number. False means no
    ''' edited setting. The two arrays are independent, so one section can be marked both edited and
    ''' in error.
    ''' </summary>
    Private myIsEditedNode(TreeItem_BoxSetting) As Boolean 'editedの設定があったらTrue


    Private myWellUse As String
    ''' <summary>
    ''' In VB a bound of 5 gives six entries, indices 0 to 5, and each starts as Nothing.
    ''' </summary>
    Private myServerType(5) As String

    ''' <summary>
    ''' Display strings are kept in on/off style pairs. Like every String field here, they start as
    ''' Nothing until assigned.
    ''' </summary>
    Private myEnabledMessage As String
    Private myDisabledMessage As String

    Private myOnMessage As String
    Private myOffMessage As String

    Private myBwPrint As String
    Private myColorPrint As String

    Private myEnableCopy As String
    Private myEnableScan As String
    Private myEnableFaxSend As String
    Private myEnableBox As String
    Private myEnablePrint As String
    Private myEnablePrintSend As String
    Private myColorSend As String
    Private myFunctionEnabled As String
    Private myEnableScanToUSB As String
    Private myEnableAddressManualInput As String

    ''' <summary>
    ''' Box attribute texts covering public, private, group and their combinations, with one entry
    ''' for all attributes.
    ''' </summary>
    Private myBoxAttributePublic As String
    Private myBoxAttributePrivate As String
    Private myBoxAttributePrivateAndPublic As String
    Private myBoxAttributeAllAttribute As String

    Private myBoxAttributeGroup As String
    Private myBoxAttributeGroupAndPublic As String
    Private myBoxAttributeGroupAndPrivate As String

    ''' <summary>
    ''' Box type texts, one for each of the three kinds named.
    ''' </summary>
    Private myBoxTypeUser As String
    Private myBoxTypeRelay As String
    Private myBoxTypeBulletinBoard As String

    ''' <summary>
    ''' Texts for usage limits: all enabled, total, black-and-white, colour, and no limit set.
    ''' </summary>
    Private myAllEnabled As String
    Private myTotalLimit As String
    Private myBwLimit As String
    Private myColorLimit As String
    Private myNoLimitSetting As String

    Private myNoSetting As String


    Private myManageOn As String
    Private myManageOff As String

    Private myFunctionOn As String
    Private myFunctionOff As String

    Private myFunctionFaxOnly As String
    Private myFunctionAuto As String

    Private myFunctionSetting As String
    Private myFunctionNoSetting As String

    Private myConnectEnabled As String
    Private myConnectDisabled As String

    Private myDoUseMessage As String
    Private myDoNotUseMessage As String


    Private myEnablePassword As String
    Private myDisablePassword As String

    Private myBookCopyTypeNameBook As String
    Private myBookCopyTypeNameDivide As String

    Private myBookCopyTypeNameFront As String
    Private myBookCopyTypeNameFrontRear As String

    Private myBookCopyBindNameRight As String
    Private myBookCopyBindNameLeft As String

    Private myPageCopyBindNameRight As String
    Private myPageCopyBindNameLeft As String

    Private myBindDirectionNameTop As String
    Private myBindDirectionNameRight As String
    Private myBindDirectionNameLeft As String
    Private myBindDirectionNameTopBottom As String
    Private myBindDirectionNameLeftRight As String
    Private myDirectionNameTop As String
    Private myDirectionNameRight As String
    Private myDirectionNameLeft As String
    Private myDirectionNameBottom As String

    Private myPerPage As String
    Private myAllPage As String
    Private mySeparationPage As String

    Private myAttachAll As String
    Private myAttachOnebyOne As String

    Private myBothSide As String
    Private myOneSide As String

    Private myCoverDuplex As String
    Private mySpecialOriginMixed As String
    Private mySpecialOriginNone As String

    Private myErrorResource As String
    Private myEditedResource As String


    ''' <summary>
    ''' Column layouts, one per list-style section. Each starts as Nothing until a collection is
    ''' assigned.
    ''' </summary>
    Private myTrackListColumn As CListView.CListColumnCollection        ' トラック情報マルチカラム
    Private myUserListColumn As CListView.CListColumnCollection         ' ユーザー情報マルチカラム
    Private myAbbrListColumn As CListView.CListColumnCollection        ' 短縮アドレスマルチカラム
    Private myGroupAbbrListColumn As CListView.CListColumnCollection    ' グループテーブル情報マルチカラム
    Private myProgramKeyListColumn As CListView.CListColumnCollection   ' プログラムキー情報マルチカラム
    Private myPrefixSuffixListColumn As CListView.CListColumnCollection ' ファイル名接頭語／接尾語情報マルチカラム
    Private mySubjectListColumn As CListView.CListColumnCollection      ' タイトル情報定型文テーブル情報マルチカラム
    Private myContentListColumn As CListView.CListColumnCollection      ' 本文情報定型文テーブル情報マルチカラム

    Private myBoxListColumn As MainControl.CListView.CListColumnCollection

    ''' <summary>
    ''' The device information section has six separate layouts, one for each of its parts: basic,
    ''' last access, status, options, firmware version and counters.
    ''' </summary>
    Private myDeviceBasicInfoColumn As MainControl.CListView.CListColumnCollection          ' デバイス情報ツリーの基本情報部テーブル情報マルチカラム
    Private myDeviceLastAccessInfoColumn As MainControl.CListView.CListColumnCollection     ' デバイス情報ツリーの最終アクセス情報部テーブル情報マルチカラム
    Private myDeviceStatusInfoColumn As MainControl.CListView.CListColumnCollection         ' デバイス情報ツリーのステータス情報部テーブル情報マルチカラム
    Private myDeviceOptionInfoColumn As MainControl.CListView.CListColumnCollection         ' デバイス情報ツリーの装着オプション情報部テーブル情報マルチカラム
    Private myDeviceFWVersionInfoColumn As MainControl.CListView.CListColumnCollection      ' デバイス情報ツリーのファームウェアバージョン情報部テーブル情報マルチカラム
    Private myDeviceCounterInfoColumn As MainControl.CListView.CListColumnCollection        ' デバイス情報ツリーのカウンタ情報部テーブル情報マルチカラム

    Private myFingerVeinColumn As MainControl.CListView.CListColumnCollection               ' 静脈認証テーブル情報マルチカラム

    Private myDomainNameListColumn As MainControl.CListView.CListColumnCollection

    Private myPageNameListColumn As MainControl.CListView.CListColumnCollection

    Private myProhibitionListColumn As MainControl.CListView.CListColumnCollection

    'エラーリスト
    Private myAdminErrorList As CErrorItemCollection
    ''' <summary>
    ''' Seven names, indexed by weekday from 0 (Sunday) to 6 (Saturday).
    ''' </summary>
    Private myWeekDayName(6) As String
    ''' <summary>
    ''' Column layout for the run-setting list, declared next to the myStartRunning text.
    ''' </summary>
    Private myRunSettingColumn As CListView.CListColumnCollection
    Private myStartRunning As String


    '管理者設定用変数
    Private myAdminSettingEdited As Boolean
    ''' <summary>
    ''' Pairs with myAdminSettingEdited. Both are Booleans that start False, meaning not edited and
    ''' not in error.
    ''' </summary>
    Private myAdminSettingOnError As Boolean
    ''' <summary>
    ''' Year and month start at 0, and neither is valid in a date. For example, constructing a
    ''' DateTime with year 0 or month 0 throws, so both need real values before they are turned into
    ''' a date.
    ''' </summary>
    Private myRunSettingDispYear As Integer
    Private myRunSettingDispMonth As Integer

    ''' <summary>
    ''' Boolean flag that starts False.
    ''' </summary>
    Private myIsSelectSsfc As Boolean
    ''' <summary>
    ''' Three texts, one per SSL choice for the SMTP receive setting: off, SSL only, or both.
    ''' </summary>
    Private myMailReceiveSmtp_SslTypeOff As String
    Private myMailReceiveSmtp_SslTypeSslOnly As String
    Private myMailReceiveSmtp_SslTypeSslBoth As String
    ''' <summary>
    ''' Further pairs of display texts: disapproval and permission, encode and not encode.
    ''' </summary>
    Private myDisapproval As String
    Private myPermission As String
    Private myEncodeMessage As String
    Private myNotEncodeMessage As String

    ''' <summary>
    ''' Texts for the limited and not-limited states.
    ''' </summary>
    Private myLimitsMessage As String
    Private myNotLimitsMessage As String

    '変更を検知するためのフラグ
    Private myModifiedNetware As Boolean
    ''' <summary>
    ''' Change flag for AppleTalk, declared alongside the NetWare flag and kept apart from
    ''' myIsEditedNode. Both flags start False.
    ''' </summary>
    Private myModifiedAppleTalk As Boolean

    Private myProhibition As String

    ''' <summary>
    ''' The leading backslash lets the name be appended straight onto a folder path that has no
    ''' trailing separator. For example, a folder "Help" becomes "Help\AdminToolHelp.chm".
    ''' </summary>
    Public Const HELP_FILE_NAME As String = "\AdminToolHelp.chm"

    'バージョンアップ対象２
    Public IconImageLst As System.Windows.Forms.ImageList

    ''' <summary>
    ''' Paired texts for the stop and non-stop states, which start as Nothing like the other display
    ''' strings.
    ''' </summary>
    Private myStop As String
    Private myNonStop As String

    'CopyEx連番対応
    Public Const USERBOX_LIMIT As Integer = 150

End Class
End Namespace
