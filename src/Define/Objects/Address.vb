Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter

Namespace Define.Objects.Address

    ''' <summary>短縮ダイヤルの定義(宛先情報はワンタッチダイヤルと共通)</summary>
    Public Class CAbbr
        ''' <summary>
        ''' Every field is ReadOnly and created with New, so each CAbbr owns its own tree of
        ''' CDefineItem objects; the references can't be replaced after construction, but the items'
        ''' properties stay writable.
        ''' </summary>
        Public ReadOnly AbbrNo As New CDefineItem
        Public ReadOnly Name As New CDefineItem
        Public ReadOnly SearchKey As New CDefineItem
        ''' <summary>
        ''' SendConfiguration reaches CAddressInfo through CSendConfiguration.AddressInfo, two
        ''' levels below CAbbr.
        ''' </summary>
        Public ReadOnly SendConfiguration As New Parameter.Abbr.CSendConfiguration
    End Class

    ''' <summary>グループダイヤルの定義</summary>
    Public Class CGroupAbbr
        Public ReadOnly GroupAbbrNo As New CDefineItem
        Public ReadOnly Name As New CDefineItem
        ''' <summary>
        ''' AbbrNoList holds one ArraySize item and a single AbbrNo item, not a collection of them.
        ''' </summary>
        Public ReadOnly AbbrNoList As New Parameter.Abbr.CAbbrNoList
    End Class

    ''' <summary>ワンタッチダイヤル(プログラムキー)の定義</summary>
    Public Class CProgramKey
        Public ReadOnly KeyNo As New CDefineItem
        Public ReadOnly Name As New CDefineItem
        Public ReadOnly SendMode As New CDefineItem
    End Class

    ''' <summary>ワンタッチダイヤルのページ名の定義</summary>
    Public Class CProgramPageName
        Public ReadOnly Index As New CDefineItem
        Public ReadOnly Name As New CDefineItem
    End Class

End Namespace

Namespace Define.Objects.Address.Parameter.Abbr

    ''' <summary>送信設定</summary>
    Public Class CSendConfiguration
        Public ReadOnly AddressInfo As New CAddressInfo
    End Class

    ''' <summary>宛先情報(送信モード別)</summary>
    Public Class CAddressInfo
        Public ReadOnly SendMode As New CDefineItem
        Public ReadOnly EmailMode As New CEmailMode
        ''' <summary>
        ''' IfaxMode reuses CEmailMode, so it has its own ToInfo item whose limits are kept apart
        ''' from EmailMode's.
        ''' </summary>
        Public ReadOnly IfaxMode As New CEmailMode
        Public ReadOnly FaxMode As New CFaxMode
        ''' <summary>
        ''' SipFaxMode is likewise a second CFaxMode, with its own PhoneNumber item.
        ''' </summary>
        Public ReadOnly SipFaxMode As New CFaxMode
        Public ReadOnly FtpServerMode As New CServerMode
        ''' <summary>
        ''' WebDavMode is a second CServerMode, just as IPAddressFaxMode is a second CHostMode
        ''' beside SmbMode; each instance keeps separate limits.
        ''' </summary>
        Public ReadOnly WebDavMode As New CServerMode
        Public ReadOnly SmbMode As New CHostMode
        Public ReadOnly IPAddressFaxMode As New CHostMode
        Public ReadOnly BoxMode As New CBoxMode
        Public ReadOnly AbbrNo As New CDefineItem
        Public ReadOnly GroupAbbrNo As New CDefineItem
    End Class

    ''' <summary>メールアドレス</summary>
    Public Class CEmailMode
        Public ReadOnly ToInfo As New CDefineItem
    End Class

    ''' <summary>FAX番号</summary>
    Public Class CFaxMode
        Public ReadOnly PhoneNumber As New CDefineItem
    End Class

    ''' <summary>サーバー(アドレス・ポート)</summary>
    Public Class CServerMode
        Public ReadOnly Address As New CDefineItem
        Public ReadOnly PortNo As New CDefineItem
    End Class

    ''' <summary>ホスト</summary>
    Public Class CHostMode
        Public ReadOnly Host As New CDefineItem
    End Class

    ''' <summary>ボックス</summary>
    Public Class CBoxMode
        Public ReadOnly BoxID As New CDefineItem
    End Class

    ''' <summary>グループに登録する短縮番号リスト</summary>
    Public Class CAbbrNoList
        Public ReadOnly ArraySize As New CDefineItem
        Public ReadOnly AbbrNo As New CDefineItem
    End Class

End Namespace
