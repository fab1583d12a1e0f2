Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter

Namespace Define.Objects.Auth

    ''' <summary>認証設定の定義</summary>
    Public Class CAuthSetting
        ''' <summary>
        ''' ReadOnly fields created with New give every CAuthSetting its own nested objects; the
        ''' references are fixed after construction, but the CDefineItem properties inside them stay
        ''' writable.
        ''' </summary>
        Public ReadOnly CommonMode As New Parameter.AuthSetting.CCommonMode
        Public ReadOnly AuthMode As New Parameter.AuthSetting.CAuthMode
        Public ReadOnly TrackMode As New Parameter.AuthSetting.CTrackMode
    End Class

    ''' <summary>認証ユーザー設定の定義</summary>
    Public Class CAuthUserSetting
        ''' <summary>
        ''' AuthNo through TrackName are direct CDefineItem fields, and the remaining fields are
        ''' grouped objects from Auth.Parameter.
        ''' </summary>
        Public ReadOnly AuthNo As New CDefineItem
        Public ReadOnly UserType As New CDefineItem
        Public ReadOnly UserName As New CDefineItem
        Public ReadOnly Password As New CDefineItem
        Public ReadOnly Address As New CDefineItem
        Public ReadOnly TrackName As New CDefineItem
        Public ReadOnly FunctionLimit As New Parameter.CFunctionLimit
        ''' <summary>
        ''' BoxNumberLimit uses the same CPrintLimit type as the print limits, so it also carries
        ''' LimitOn, Limit and Print items, each separate from the ones under TotalPrint, ColorPrint
        ''' and BwPrint.
        ''' </summary>
        Public ReadOnly BoxNumberLimit As New Parameter.CPrintLimit
        Public ReadOnly TotalPrint As New Parameter.CPrintLimit
        Public ReadOnly ColorPrint As New Parameter.CPrintLimit
        Public ReadOnly BwPrint As New Parameter.CPrintLimit
        Public ReadOnly ColorSend As New Parameter.CColorSend
        ''' <summary>
        ''' ReferLicence splits into a level part and a group part, and each part has its own enable
        ''' item.
        ''' </summary>
        Public ReadOnly ReferLicence As New Parameter.CReferLicence
    End Class

    ''' <summary>部門設定の定義</summary>
    Public Class CTrackSetting
        ''' <summary>
        ''' Shares the CPrintLimit and CColorSend types with CAuthUserSetting, but each class
        ''' creates its own instances, so department limits and user limits are defined separately.
        ''' </summary>
        Public ReadOnly TrackID As New CDefineItem
        Public ReadOnly TrackPassword As New CDefineItem
        Public ReadOnly TrackInfo As New CDefineItem
        Public ReadOnly TrackName As New CDefineItem
        Public ReadOnly TotalPrint As New Parameter.CPrintLimit
        Public ReadOnly ColorPrint As New Parameter.CPrintLimit
        Public ReadOnly BwPrint As New Parameter.CPrintLimit
        Public ReadOnly ColorSend As New Parameter.CColorSend
        Public ReadOnly BoxNumberLimit As New Parameter.CPrintLimit
    End Class

    ''' <summary>部門集計の定義</summary>
    Public Class CTrackCounter
        Inherits Parameter.CCounterLists
        ''' <summary>
        ''' The five counter lists are inherited from CCounterLists; this class adds only TrackType
        ''' and TrackID.
        ''' </summary>
        Public ReadOnly TrackType As New CDefineItem
        Public ReadOnly TrackID As New CDefineItem
    End Class

    ''' <summary>ユーザー集計の定義</summary>
    Public Class CAuthCounter
        Inherits Parameter.CCounterLists
        ''' <summary>
        ''' Has the same base as CTrackCounter, so the two counter definitions differ only in these
        ''' two key items.
        ''' </summary>
        Public ReadOnly AuthNo As New CDefineItem
        Public ReadOnly UserType As New CDefineItem
    End Class

End Namespace

Namespace Define.Objects.Auth.Parameter

    ''' <summary>機能制限</summary>
    Public Class CFunctionLimit
        ''' <summary>
        ''' Holds seven enable items, one per function; CServerFunctionLimit in AuthSetting is a
        ''' separate type that holds only ScanToUsb.
        ''' </summary>
        Public ReadOnly EnablePrint As New CDefineItem
        Public ReadOnly EnableScan As New CDefineItem
        Public ReadOnly EnablePrintSend As New CDefineItem
        Public ReadOnly EnableCopy As New CDefineItem
        Public ReadOnly EnableFaxSend As New CDefineItem
        Public ReadOnly EnableBox As New CDefineItem
        Public ReadOnly EnableScanToUsb As New CDefineItem
    End Class

    ''' <summary>上限設定(制限有無・上限・印刷可否)</summary>
    Public Class CPrintLimit
        ''' <summary>
        ''' Reused for every limit field in CAuthUserSetting and CTrackSetting, and each use is its
        ''' own instance.
        ''' </summary>
        Public ReadOnly LimitOn As New CDefineItem
        Public ReadOnly Limit As New CDefineItem
        Public ReadOnly Print As New CDefineItem
    End Class

    ''' <summary>カラー送信</summary>
    Public Class CColorSend
        Public ReadOnly Send As New CDefineItem
    End Class

    ''' <summary>参照権限</summary>
    Public Class CReferLicence
        Public ReadOnly ReferLevelSetting As New CReferLevelSetting
        Public ReadOnly ReferGroupSetting As New CReferGroupSetting
    End Class

    ''' <summary>参照レベル</summary>
    Public Class CReferLevelSetting
        Public ReadOnly EnableReferLevel As New CDefineItem
        Public ReadOnly ReferLevel As New CDefineItem
    End Class

    ''' <summary>参照グループ</summary>
    Public Class CReferGroupSetting
        Public ReadOnly EnableReferGroup As New CDefineItem
        ''' <summary>
        ''' ReferGroupList holds a single CReferLicenceGroup, not a collection, and it has no
        ''' ArraySize item.
        ''' </summary>
        Public ReadOnly ReferGroupList As New CReferGroupList
    End Class

    ''' <summary>参照グループリスト</summary>
    Public Class CReferGroupList
        Public ReadOnly ReferLicenceGroup As New CReferLicenceGroup
    End Class

    ''' <summary>参照グループ(番号・有効)</summary>
    Public Class CReferLicenceGroup
        ''' <summary>
        ''' This CReferLicenceGroup (number and enable) differs from the DevicePermanentSetting type
        ''' of the same name, which holds number, name and level; the two namespaces keep them
        ''' apart.
        ''' </summary>
        Public ReadOnly ReferGroupNo As New CDefineItem
        Public ReadOnly Enable As New CDefineItem
    End Class

    ''' <summary>集計リスト一式</summary>
    Public Class CCounterLists
        ''' <summary>
        ''' Four of the lists share CCounterList and pair CounterType with Count, while
        ''' TotalSizeCounterList uses CSizeCounterList, which pairs SizeCode with Count instead.
        ''' </summary>
        Public ReadOnly TotalCounterList As New CCounterList
        Public ReadOnly CopyCounterList As New CCounterList
        Public ReadOnly PrintCounterList As New CCounterList
        Public ReadOnly ScanFaxCounterList As New CCounterList
        Public ReadOnly TotalSizeCounterList As New CSizeCounterList
    End Class

    ''' <summary>集計リスト</summary>
    Public Class CCounterList
        Public ReadOnly ArraySize As New CDefineItem
        ''' <summary>
        ''' Counter is the one element definition for the list, and ArraySize is a separate item
        ''' beside it.
        ''' </summary>
        Public ReadOnly Counter As New CCounter
    End Class

    ''' <summary>集計(種別・値)</summary>
    Public Class CCounter
        Public ReadOnly CounterType As New CDefineItem
        Public ReadOnly Count As New CDefineItem
    End Class

    ''' <summary>サイズ別集計リスト</summary>
    Public Class CSizeCounterList
        Public ReadOnly ArraySize As New CDefineItem
        Public ReadOnly SizeCounter As New CSizeCounter
    End Class

    ''' <summary>サイズ別集計(サイズ・値)</summary>
    Public Class CSizeCounter
        Public ReadOnly SizeCode As New CDefineItem
        Public ReadOnly Count As New CDefineItem
    End Class

End Namespace

Namespace Define.Objects.Auth.Parameter.AuthSetting

    ''' <summary>共通モード</summary>
    Public Class CCommonMode
        Public ReadOnly LimitAction As New CDefineItem
        Public ReadOnly NoAuthPrintOn As New CDefineItem
        Public ReadOnly NoAuthPullScanOn As New CDefineItem
        Public ReadOnly LogoutDisplaySetting As New CDefineItem
    End Class

    ''' <summary>認証モード</summary>
    Public Class CAuthMode
        Public ReadOnly AuthType As New CDefineItem
        Public ReadOnly ListOn As New CDefineItem
        Public ReadOnly PublicUser As New CDefineItem
        Public ReadOnly PublicUserDefaultLogin As New CDefineItem
        Public ReadOnly BoxAdmin As New CDefineItem
        Public ReadOnly EnableHomeAddress As New CDefineItem
        Public ReadOnly SendAddressLimit As New CDefineItem
        ''' <summary>
        ''' ServerSetting nests two more objects, which gives item paths three levels below
        ''' CAuthMode.
        ''' </summary>
        Public ReadOnly ServerSetting As New CServerSetting
    End Class

    ''' <summary>サーバー認証設定</summary>
    Public Class CServerSetting
        Public ReadOnly ActiveDirectoryTicket As New CActiveDirectoryTicket
        Public ReadOnly FunctionLimit As New CServerFunctionLimit
    End Class

    ''' <summary>Active Directory チケット</summary>
    Public Class CActiveDirectoryTicket
        Public ReadOnly ReusableTime As New CDefineItem
    End Class

    ''' <summary>サーバー認証ユーザーの機能制限</summary>
    Public Class CServerFunctionLimit
        Public ReadOnly ScanToUsb As New CDefineItem
    End Class

    ''' <summary>部門管理モード</summary>
    Public Class CTrackMode
        Public ReadOnly TrackType As New CDefineItem
    End Class

    ''' <summary>認証サーバー情報の定義</summary>
    Public Class CAuthenticationServerInfo
        ''' <summary>
        ''' Index and Entry are direct items; the server-specific items sit in four objects, one per
        ''' server kind, and all four are created for every instance whatever ServerType holds.
        ''' </summary>
        Public ReadOnly Index As New CDefineItem
        Public ReadOnly Entry As New CDefineItem
        Public ReadOnly ServerName As New CDefineItem
        Public ReadOnly ServerType As New CDefineItem
        Public ReadOnly ActiveDirectoryInfo As New CActiveDirectoryInfo
        Public ReadOnly NtlmInfo As New CNtlmInfo
        Public ReadOnly NdsInfo As New CNdsInfo
        Public ReadOnly LdapServerInfo As New CLdapServerInfo
    End Class

    ''' <summary>Active Directory</summary>
    Public Class CActiveDirectoryInfo
        Public ReadOnly ActiveDirectoryDomain As New CDefineItem
    End Class

    ''' <summary>NTLM</summary>
    Public Class CNtlmInfo
        Public ReadOnly NtlmDomain As New CDefineItem
    End Class

    ''' <summary>NDS</summary>
    Public Class CNdsInfo
        Public ReadOnly NdsTree As New CDefineItem
        Public ReadOnly NdsContext As New CDefineItem
    End Class

    ''' <summary>LDAP</summary>
    Public Class CLdapServerInfo
        Public ReadOnly ServerAddress As New CDefineItem
        Public ReadOnly SslOn As New CDefineItem
        Public ReadOnly PortNo As New CDefineItem
        Public ReadOnly SslPortNo As New CDefineItem
        Public ReadOnly AuthenticationMethod As New CDefineItem
        Public ReadOnly TimeOut As New CDefineItem
        Public ReadOnly SearchBase As New CDefineItem
        Public ReadOnly SearchAttribute As New CDefineItem
    End Class

End Namespace
