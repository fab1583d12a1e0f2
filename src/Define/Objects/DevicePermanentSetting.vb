Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter

Namespace Define.Objects.DevicePermanentSetting

    ''' <summary>管理者情報の定義</summary>
    Public Class CAdmin
        ''' <summary>
        ''' Holds three flat items, which the ADMIN enum names in the same order.
        ''' </summary>
        Public ReadOnly Name As New CDefineItem
        Public ReadOnly InternalTelephone As New CDefineItem
        Public ReadOnly Address As New CDefineItem
    End Class

    ''' <summary>ボックス(USB)の定義</summary>
    Public Class CBox
        ''' <summary>
        ''' The USB switches sit one level down in CUsbList rather than directly on CBox.
        ''' </summary>
        Public ReadOnly UsbList As New Parameter.CUsbList
    End Class

    ''' <summary>日付・時刻の定義</summary>
    Public Class CDateTime
        ''' <summary>
        ''' Time holds the date, the clock and a nested time zone, while SummerTime reuses
        ''' CEnableValue for its Enable and Value items.
        ''' </summary>
        Public ReadOnly Time As New Parameter.CDateTimeInfo
        Public ReadOnly SummerTime As New Parameter.CEnableValue
    End Class

    ''' <summary>ネットワークFAXの定義</summary>
    Public Class CNetworkFax
        Public ReadOnly Report As New Parameter.CNetworkFaxReport
        Public ReadOnly NetworkFaxSetting As New Parameter.CNetworkFaxSetting
    End Class

    ''' <summary>電源設定の定義</summary>
    Public Class CPower
        ''' <summary>
        ''' LowPower and SleepMode are two CEnableValue instances, and AutoPowerOff pairs an Enable
        ''' item with a CTime, so its time is stored as separate Hour and Minute items.
        ''' </summary>
        Public ReadOnly LowPower As New Parameter.CEnableValue
        Public ReadOnly SleepMode As New Parameter.CEnableValue
        Public ReadOnly SavePowerKey As New CDefineItem
        Public ReadOnly FaxPowerSave As New CDefineItem
        Public ReadOnly AutoPowerOff As New Parameter.CAutoPowerOff
    End Class

    ''' <summary>参照権限の定義</summary>
    Public Class CReferLicence
        ''' <summary>
        ''' Holds only the group list, whose element type is CReferLicenceGroup from the
        ''' ReferLicence namespace.
        ''' </summary>
        Public ReadOnly ReferLicenceGroupList As New Parameter.ReferLicence.CReferLicenceGroupList
    End Class

    ''' <summary>ウィークリータイマーの定義</summary>
    Public Class CWeeklyTimer
        Public ReadOnly Enable As New CDefineItem
        ''' <summary>
        ''' WeeklyTimerSettingList holds one CWeeklyTimerSetting element, while LunchTime is a bare
        ''' CTimerSetting with the same on and off times but no Week item.
        ''' </summary>
        Public ReadOnly WeeklyTimerSettingList As New Parameter.CWeeklyTimerSettingList
        Public ReadOnly LunchTime As New Parameter.CTimerSetting
        ''' <summary>
        ''' OverTime is its own pair of Enable and Password items, not a timer.
        ''' </summary>
        Public ReadOnly OverTime As New Parameter.COverTime
    End Class

    ''' <summary>稼働日設定(1か月分)の定義</summary>
    Public Class CWorkingDayInf
        Public ReadOnly Year As New CDefineItem
        Public ReadOnly Month As New CDefineItem
        ''' <summary>
        ''' Year and Month are direct items beside the day list, whose element CWorkingDay pairs Day
        ''' with Enable.
        ''' </summary>
        Public ReadOnly WorkingDaySettingList As New Parameter.CWorkingDaySettingList
    End Class

    ''' <summary>スキャン設定の定義(件名・本文・プレフィックス・サフィックスの各リスト項目を含む)</summary>
    Public Class CScan
        ''' <summary>
        ''' FunctionInfo leads two levels down to a single item, RealTwainDefault.PanelLockTimeOut.
        ''' </summary>
        Public ReadOnly FunctionInfo As New Parameter.Scan.CFunctionInfo
        Public ReadOnly CompressMono As New CDefineItem
        Public ReadOnly CompressJpeg As New CDefineItem
        Public ReadOnly CompactPdfQuality As New CDefineItem
        Public ReadOnly ScanToUsb As New Parameter.CEnableValue
        Public ReadOnly OcrSetting As New CDefineItem
        Public ReadOnly GraphicOutline As New CDefineItem
        ''' <summary>
        ''' Each of the four Setting fields pairs a number or index item with a text item: SubjectNo
        ''' with Subject, ContentNo with Content, and Index with Prefix or Suffix.
        ''' </summary>
        Public ReadOnly SubjectSetting As New Parameter.Scan.CSubjectSetting
        Public ReadOnly ContentSetting As New Parameter.Scan.CContentSetting
        Public ReadOnly PrefixSetting As New Parameter.Scan.CPrefixSetting
        Public ReadOnly SuffixSetting As New Parameter.Scan.CSuffixSetting
    End Class

    ''' <summary>FAX設定の定義</summary>
    Public Class CFax
        ''' <summary>
        ''' Each field is its own object under Parameter.Fax, even FaxID, which wraps a single ID
        ''' item.
        ''' </summary>
        Public ReadOnly FaxID As New Parameter.Fax.CFaxID
        Public ReadOnly FaxSender As New Parameter.Fax.CFaxSender
        Public ReadOnly Information As New Parameter.Fax.CInformation
        Public ReadOnly CircuitParameter As New Parameter.Fax.CCircuitParameter
        ''' <summary>
        ''' MultiLinesSetting holds a second CCircuitParameter, so circuit parameters exist both
        ''' here and under CircuitParameter above, as separate instances.
        ''' </summary>
        Public ReadOnly MultiLinesSetting As New Parameter.Fax.CMultiLinesSetting
    End Class

End Namespace

Namespace Define.Objects.DevicePermanentSetting.Parameter

    ''' <summary>時・分</summary>
    Public Class CTime
        ''' <summary>
        ''' Hour and Minute are separate items; CAutoPowerOff and CTimerSetting reuse this type for
        ''' each time they hold.
        ''' </summary>
        Public ReadOnly Hour As New CDefineItem
        Public ReadOnly Minute As New CDefineItem
    End Class

    ''' <summary>有効・値</summary>
    Public Class CEnableValue
        ''' <summary>
        ''' Shared shape for an Enable item plus a Value item: SummerTime, LowPower, SleepMode and
        ''' the ScanToUsb field of CScan each get their own instance.
        ''' </summary>
        Public ReadOnly Enable As New CDefineItem
        Public ReadOnly Value As New CDefineItem
    End Class

    ''' <summary>USB機能</summary>
    Public Class CUsbList
        Public ReadOnly ScanToUsb As New CDefineItem
        Public ReadOnly UsbToBox As New CDefineItem
        Public ReadOnly UsbPrint As New CDefineItem
    End Class

    ''' <summary>日時</summary>
    Public Class CDateTimeInfo
        Public ReadOnly Year As New CDefineItem
        Public ReadOnly Month As New CDefineItem
        Public ReadOnly Day As New CDefineItem
        Public ReadOnly Hour As New CDefineItem
        Public ReadOnly Minute As New CDefineItem
        ''' <summary>
        ''' TimeZone2 has its own Hour and Minute items, separate from the clock's Hour and Minute
        ''' above.
        ''' </summary>
        Public ReadOnly TimeZone2 As New CTimeZone
    End Class

    ''' <summary>タイムゾーン(GMTからの差)</summary>
    Public Class CTimeZone
        ''' <summary>
        ''' GmtDirection sits beside Hour and Minute, so the direction and the size of the offset
        ''' are separate items.
        ''' </summary>
        Public ReadOnly GmtDirection As New CDefineItem
        Public ReadOnly Hour As New CDefineItem
        Public ReadOnly Minute As New CDefineItem
    End Class

    ''' <summary>自動電源OFF</summary>
    Public Class CAutoPowerOff
        Public ReadOnly Enable As New CDefineItem
        Public ReadOnly Time As New CTime
    End Class

    ''' <summary>ネットワークFAXレポート</summary>
    Public Class CNetworkFaxReport
        Public ReadOnly NetworkFaxError As New CDefineItem
    End Class

    ''' <summary>ネットワークFAX設定</summary>
    Public Class CNetworkFaxSetting
        Public ReadOnly Type As New CDefineItem
        ''' <summary>
        ''' SipFax nests the adapter's address and port, while Type and CompressMono sit directly on
        ''' this class.
        ''' </summary>
        Public ReadOnly SipFax As New CSipFax
        Public ReadOnly CompressMono As New CDefineItem
    End Class

    ''' <summary>SIP FAXアダプター</summary>
    Public Class CSipFax
        Public ReadOnly IpAddress As New CDefineItem
        Public ReadOnly PortNo As New CDefineItem
    End Class

    ''' <summary>タイマー(有効・ON時刻・OFF時刻)</summary>
    Public Class CTimerSetting
        Public ReadOnly Enable As New CDefineItem
        ''' <summary>
        ''' OnTime and OffTime are two CTime instances, and each has its own Hour and Minute.
        ''' </summary>
        Public ReadOnly OnTime As New CTime
        Public ReadOnly OffTime As New CTime
    End Class

    ''' <summary>曜日別タイマー</summary>
    Public Class CWeeklyTimerSetting
        Inherits CTimerSetting
        ''' <summary>
        ''' Inherits Enable, OnTime and OffTime from CTimerSetting and adds only Week.
        ''' </summary>
        Public ReadOnly Week As New CDefineItem
    End Class

    ''' <summary>曜日別タイマーリスト</summary>
    Public Class CWeeklyTimerSettingList
        Public ReadOnly ArraySize As New CDefineItem
        ''' <summary>
        ''' WeeklyTimerSetting is the one element definition beside ArraySize.
        ''' </summary>
        Public ReadOnly WeeklyTimerSetting As New CWeeklyTimerSetting
    End Class

    ''' <summary>時間外利用</summary>
    Public Class COverTime
        Public ReadOnly Enable As New CDefineItem
        Public ReadOnly Password As New CDefineItem
    End Class

    ''' <summary>稼働日</summary>
    Public Class CWorkingDay
        Public ReadOnly Day As New CDefineItem
        Public ReadOnly Enable As New CDefineItem
    End Class

    ''' <summary>稼働日リスト</summary>
    Public Class CWorkingDaySettingList
        Public ReadOnly ArraySize As New CDefineItem
        Public ReadOnly WorkingDay As New CWorkingDay
    End Class

End Namespace

Namespace Define.Objects.DevicePermanentSetting.Parameter.ReferLicence

    ''' <summary>参照グループ</summary>
    Public Class CReferLicenceGroup
        Public ReadOnly ReferGroupNo As New CDefineItem
        ''' <summary>
        ''' Unlike the Auth version of CReferLicenceGroup, this one holds a name and a possible
        ''' level instead of an Enable item.
        ''' </summary>
        Public ReadOnly ReferGroupName As New CDefineItem
        Public ReadOnly ReferPossibleLevel As New CDefineItem
    End Class

    ''' <summary>参照グループリスト</summary>
    Public Class CReferLicenceGroupList
        Public ReadOnly ArraySize As New CDefineItem
        Public ReadOnly ReferLicenceGroup As New CReferLicenceGroup
    End Class

End Namespace

Namespace Define.Objects.DevicePermanentSetting.Parameter.Scan

    ''' <summary>スキャン機能情報</summary>
    Public Class CFunctionInfo
        Public ReadOnly RealTwainDefault As New CRealTwainDefault
    End Class

    ''' <summary>リアルTWAIN</summary>
    Public Class CRealTwainDefault
        Public ReadOnly PanelLockTimeOut As New CDefineItem
    End Class

    ''' <summary>件名</summary>
    Public Class CSubjectSetting
        Public ReadOnly SubjectNo As New CDefineItem
        Public ReadOnly Subject As New CDefineItem
    End Class

    ''' <summary>本文</summary>
    Public Class CContentSetting
        Public ReadOnly ContentNo As New CDefineItem
        Public ReadOnly Content As New CDefineItem
    End Class

    ''' <summary>プレフィックス</summary>
    Public Class CPrefixSetting
        Public ReadOnly Index As New CDefineItem
        Public ReadOnly Prefix As New CDefineItem
    End Class

    ''' <summary>サフィックス</summary>
    Public Class CSuffixSetting
        Public ReadOnly Index As New CDefineItem
        Public ReadOnly Suffix As New CDefineItem
    End Class

End Namespace

Namespace Define.Objects.DevicePermanentSetting.Parameter.Fax

    ''' <summary>FAX ID</summary>
    Public Class CFaxID
        Public ReadOnly ID As New CDefineItem
    End Class

    ''' <summary>発信元</summary>
    Public Class CFaxSender
        ''' <summary>
        ''' Two wrapper levels lead to the single Name item, going from CFaxSender to
        ''' CFaxSenderInfoList to CFaxSenderInfo, and that list has no ArraySize item.
        ''' </summary>
        Public ReadOnly FaxSenderInfoList As New CFaxSenderInfoList
    End Class

    ''' <summary>発信元リスト</summary>
    Public Class CFaxSenderInfoList
        Public ReadOnly FaxSenderInfo As New CFaxSenderInfo
    End Class

    ''' <summary>発信元情報</summary>
    Public Class CFaxSenderInfo
        Public ReadOnly Name As New CDefineItem
    End Class

    ''' <summary>送信・受信情報</summary>
    Public Class CInformation
        Public ReadOnly Tti As New CDefineItem
        Public ReadOnly Rti As New CDefineItem
        Public ReadOnly PrintReceiversName As New CDefineItem
    End Class

    ''' <summary>回線パラメーター</summary>
    Public Class CCircuitParameter
        Public ReadOnly DialType As New CDefineItem
        Public ReadOnly ReceiveType As New CDefineItem
        Public ReadOnly NumberOfReceive As New CDefineItem
        Public ReadOnly TimeOfReceive As New CDefineItem
        Public ReadOnly NumberOfReDial As New CDefineItem
        Public ReadOnly IntervalOfReDial As New CDefineItem
        Public ReadOnly AutoCircuitChange As New CDefineItem
        Public ReadOnly AnsweringDevice As New CDefineItem
        ''' <summary>
        ''' CircuitMonitorSound nests the enable switch and three volume items, and the other fields
        ''' here are direct items.
        ''' </summary>
        Public ReadOnly CircuitMonitorSound As New CCircuitMonitorSound
        Public ReadOnly ExternalPhoneSeparation As New CDefineItem
    End Class

    ''' <summary>回線モニター音</summary>
    Public Class CCircuitMonitorSound
        Public ReadOnly Enable As New CDefineItem
        Public ReadOnly Volume As New CDefineItem
        Public ReadOnly SendVolume As New CDefineItem
        Public ReadOnly ReceiveVolume As New CDefineItem
    End Class

    ''' <summary>回線2</summary>
    Public Class CLineSetting
        Public ReadOnly Line2Setting As New CDefineItem
    End Class

    ''' <summary>複数回線設定</summary>
    Public Class CMultiLinesSetting
        ''' <summary>
        ''' LineSetting wraps the single Line2Setting item, and CircuitParameter here is a separate
        ''' instance from CFax.CircuitParameter.
        ''' </summary>
        Public ReadOnly LineSetting As New CLineSetting
        Public ReadOnly CircuitParameter As New CCircuitParameter
        Public ReadOnly MultiLinesFaxID As New CDefineItem
    End Class

End Namespace
