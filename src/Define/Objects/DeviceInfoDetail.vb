Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter

Namespace Define.Objects.DeviceInfoDetail

    ''' <summary>NTPの定義</summary>
    Public Class CNtp
        Public ReadOnly Enable As New CDefineItem
        Public ReadOnly ServerAddress As New CDefineItem
        Public ReadOnly PortNo As New CDefineItem
        Public ReadOnly AutoTimeSetting As New CDefineItem
        Public ReadOnly PollingTime As New CDefineItem
    End Class

    ''' <summary>印刷可能ポートの定義</summary>
    Public Class CRawPort
        ''' <summary>
        ''' The class holds only the port list; the list's ArraySize and its element definition sit
        ''' one level down in CPortInfoList.
        ''' </summary>
        Public ReadOnly PortInfoList As New Parameter.CPortInfoList
    End Class

    ''' <summary>S/MIMEの定義</summary>
    Public Class CSMime
        Public ReadOnly Condition As New CDefineItem
        Public ReadOnly Enable As New CDefineItem
        Public ReadOnly Signature As New CDefineItem
        Public ReadOnly Encryption As New CDefineItem
        Public ReadOnly UntrustedMail As New CDefineItem
        Public ReadOnly AutomaticObtain As New CDefineItem
        Public ReadOnly PrintInfomation As New CDefineItem
        ''' <summary>
        ''' The four certificate-check items are grouped under VerificationStrength rather than
        ''' declared directly on CSMime.
        ''' </summary>
        Public ReadOnly VerificationStrength As New Parameter.CVerificationStrength
    End Class

    ''' <summary>メール受信(SMTP)の定義</summary>
    Public Class CMailReceiveSmtp
        Public ReadOnly Enable As New CDefineItem
        Public ReadOnly SslType As New CDefineItem
        Public ReadOnly PortNo As New CDefineItem
        Public ReadOnly SslPortNo As New CDefineItem
        Public ReadOnly TimeOut As New CDefineItem
        ''' <summary>
        ''' Authentication and DomainFilter are the only nested parts; the other seven fields are
        ''' direct items.
        ''' </summary>
        Public ReadOnly Authentication As New Parameter.CSmtpAuthentication
        Public ReadOnly DomainFilter As New Parameter.CDomainFilter
        Public ReadOnly DsnResult As New CDefineItem
        Public ReadOnly MaxConnectCount As New CDefineItem
    End Class

End Namespace

Namespace Define.Objects.DeviceInfoDetail.Parameter

    ''' <summary>ポート情報リスト</summary>
    Public Class CPortInfoList
        Public ReadOnly ArraySize As New CDefineItem
        ''' <summary>
        ''' PortInfo is a single element definition, not a collection.
        ''' </summary>
        Public ReadOnly PortInfo As New CPortInfo
    End Class

    ''' <summary>ポート情報</summary>
    Public Class CPortInfo
        Public ReadOnly Index As New CDefineItem
        Public ReadOnly Enable As New CDefineItem
        Public ReadOnly PortNo As New CDefineItem
        ''' <summary>
        ''' PrintSetting nests the per-port print options, which gives CPortInfo two Enable items at
        ''' different levels.
        ''' </summary>
        Public ReadOnly PrintSetting As New CPrintSetting
    End Class

    ''' <summary>ポート別印刷設定</summary>
    Public Class CPrintSetting
        Public ReadOnly Enable As New CDefineItem
        Public ReadOnly PrintNumber As New CDefineItem
        Public ReadOnly Duplex As New CDefineItem
        Public ReadOnly Staple As New CDefineItem
        Public ReadOnly Punch As New CDefineItem
        Public ReadOnly Binding As New CDefineItem
    End Class

    ''' <summary>証明書の検証強度</summary>
    Public Class CVerificationStrength
        Public ReadOnly ExpirationDate As New CDefineItem
        Public ReadOnly KeyDirections As New CDefineItem
        Public ReadOnly Chain As New CDefineItem
        Public ReadOnly LapseConfirmation As New CDefineItem
    End Class

    ''' <summary>SMTP認証</summary>
    Public Class CSmtpAuthentication
        Public ReadOnly Type As New CDefineItem
        ''' <summary>
        ''' Type sits directly on this class, while the account list and the method switches are
        ''' separate objects.
        ''' </summary>
        Public ReadOnly SmtpAuthSettingList As New CSmtpAuthSettingList
        Public ReadOnly AuthenticationMethod As New CAuthenticationMethod
    End Class

    ''' <summary>SMTP認証リスト</summary>
    Public Class CSmtpAuthSettingList
        Public ReadOnly ArraySize As New CDefineItem
        ''' <summary>
        ''' Holds one CSmtpAuthSetting element beside ArraySize, and that element's Index and Entry
        ''' items come before the account's User and Password.
        ''' </summary>
        Public ReadOnly SmtpAuthSetting As New CSmtpAuthSetting
    End Class

    ''' <summary>SMTP認証アカウント</summary>
    Public Class CSmtpAuthSetting
        Public ReadOnly Index As New CDefineItem
        Public ReadOnly Entry As New CDefineItem
        Public ReadOnly User As New CDefineItem
        Public ReadOnly Password As New CDefineItem
    End Class

    ''' <summary>SMTP認証手段</summary>
    Public Class CAuthenticationMethod
        Public ReadOnly Login As New CDefineItem
        Public ReadOnly Plain As New CDefineItem
        Public ReadOnly CramMd5 As New CDefineItem
        Public ReadOnly DigestMd5 As New CDefineItem
    End Class

    ''' <summary>ドメインフィルター</summary>
    Public Class CDomainFilter
        ''' <summary>
        ''' AdmissionDomain and RejectionDomain are two instances of one type, so they have the same
        ''' items but separate limits.
        ''' </summary>
        Public ReadOnly AdmissionDomain As New CDomainSetting
        Public ReadOnly RejectionDomain As New CDomainSetting
    End Class

    ''' <summary>受信を許可・拒否するドメイン設定</summary>
    Public Class CDomainSetting
        Public ReadOnly Enable As New CDefineItem
        Public ReadOnly DomainInfoList As New CDomainInfoList
    End Class

    ''' <summary>ドメイン情報リスト</summary>
    Public Class CDomainInfoList
        Public ReadOnly ArraySize As New CDefineItem
        ''' <summary>
        ''' DomainInfo is the single element definition, and its domain text is the DomainName item.
        ''' </summary>
        Public ReadOnly DomainInfo As New CDomainInfo
    End Class

    ''' <summary>ドメイン情報</summary>
    Public Class CDomainInfo
        Public ReadOnly Index As New CDefineItem
        Public ReadOnly Entry As New CDefineItem
        Public ReadOnly DomainName As New CDefineItem
    End Class

End Namespace
