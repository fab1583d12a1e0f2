Namespace Define.Constant

    ''' <summary>
    ''' 入力チェックの固定値。ERR_STATUS はチェック結果の種別、その他の列挙体は定義項目を表し、
    ''' メンバー名は定義オブジェクト内の項目パスを "_" でつないだもの。
    ''' </summary>
    Public Module Fixed

        ''' <summary>チェックエラーの種別</summary>
        Public Enum ERR_STATUS
            ''' <summary>
            ''' Members carry implicit Integer values counting up from 0 in declaration order, so
            ''' Necessary is 0, FormatPattern is 8 and USER_NAME_WORD is 12; inserting or reordering
            ''' a member renumbers every member after it.
            ''' </summary>
            Necessary
            MaxLength
            MinLength
            ''' <summary>
            ''' Necessary through FormatPattern line up by name with the limits a CDefineItem
            ''' carries: Necessary, MaxLength, MinLength, TYPE_NUMERIC, Min, Max, Values, Type and
            ''' FormatPattern.
            ''' </summary>
            Numeric
            MinValue
            MaxValue
            EnumValue
            Type
            FormatPattern
            ''' <summary>
            ''' System, TimeFormat, TRACK_NAME_WORD and USER_NAME_WORD have no property of the same
            ''' name in CDefineItem.
            ''' </summary>
            System
            TimeFormat
            TRACK_NAME_WORD
            USER_NAME_WORD
        End Enum

        ''' <summary>短縮ダイヤル・ワンタッチダイヤル</summary>
        Public Enum ABBR
            ''' <summary>
            ''' Paths resolve against CAbbr; for example,
            ''' SendConfiguration_AddressInfo_FtpServerMode_PortNo walks CAbbr.SendConfiguration,
            ''' then CSendConfiguration.AddressInfo, then CAddressInfo.FtpServerMode (a
            ''' CServerMode), and ends at its PortNo item.
            ''' </summary>
            AbbrNo
            Name
            SearchKey
            ''' <summary>
            ''' SendMode here is the CDefineItem declared directly on CAddressInfo, not one inside a
            ''' mode object.
            ''' </summary>
            SendConfiguration_AddressInfo_SendMode
            SendConfiguration_AddressInfo_Address
            SendConfiguration_AddressInfo_FtpServerMode_PortNo
            SendConfiguration_AddressInfo_BoxMode_BoxID
        End Enum

        ''' <summary>管理者情報</summary>
        Public Enum ADMIN
            ''' <summary>
            ''' Members match the three CDefineItem fields of DevicePermanentSetting.CAdmin by name
            ''' and in the same order.
            ''' </summary>
            Name
            InternalTelephone
            Address
        End Enum

        ''' <summary>ボックス(USB)</summary>
        Public Enum BOX
            BoxScanToUsb
            UsbToBox
            UsbPrint
        End Enum

        ''' <summary>NTP</summary>
        Public Enum NTP
            ''' <summary>
            ''' Members match the five CDefineItem fields of DeviceInfoDetail.CNtp by name and
            ''' order; none of them is nested, so no name contains an underscore.
            ''' </summary>
            Enable
            ServerAddress
            PortNo
            AutoTimeSetting
            PollingTime
        End Enum

        ''' <summary>S/MIME</summary>
        Public Enum SMIME
            ''' <summary>
            ''' Condition through PrintInfomation match the items declared directly on CSMime by
            ''' name.
            ''' </summary>
            Condition
            Enable
            Signature
            Encryption
            UntrustedMail
            AutomaticObtain
            PrintInfomation
            ''' <summary>
            ''' ExpirationDate, KeyDirections, Chain and LapseConfirmation are the four items of
            ''' CVerificationStrength, which CSMime reaches through its VerificationStrength field.
            ''' </summary>
            ExpirationDate
            KeyDirections
            Chain
            LapseConfirmation
        End Enum

        ''' <summary>印刷可能ポート</summary>
        Public Enum ROW_PORT
            ''' <summary>
            ''' Entries follow CRawPort.PortInfoList: ArraySize belongs to the list itself, while
            ''' the PortInfo_ entries address its single element definition, CPortInfo, and the
            ''' CPrintSetting nested inside it.
            ''' </summary>
            PortInfoList_ArraySize
            PortInfoList_PortInfo_Index
            PortInfoList_PortInfo_Enable
            PortInfoList_PortInfo_PortNo
            ''' <summary>
            ''' PrintSetting_Enable is the Enable item of CPrintSetting, distinct from
            ''' PortInfo_Enable, which sits one level up on CPortInfo.
            ''' </summary>
            PortInfoList_PortInfo_PrintSetting_Enable
            PortInfoList_PortInfo_PrintSetting_PrintNumber
            PortInfoList_PortInfo_PrintSetting_Duplex
            PortInfoList_PortInfo_PrintSetting_Staple
            PortInfoList_PortInfo_PrintSetting_Punch
            PortInfoList_PortInfo_PrintSetting_Binding
        End Enum

        ''' <summary>日付・時刻</summary>
        Public Enum DATE_TIME
            ''' <summary>
            ''' Time_ entries resolve through CDateTime.Time, a CDateTimeInfo; Time_TimeZone2_Hour,
            ''' for example, walks Time, then TimeZone2 (a CTimeZone), then its Hour item, which is
            ''' a different CDefineItem from Time_Hour.
            ''' </summary>
            Time_Year
            Time_Month
            Time_Day
            Time_Hour
            Time_Minute
            Time_TimeZone2_GmtDirection
            Time_TimeZone2_Hour
            Time_TimeZone2_Minute
            ''' <summary>
            ''' SummerTime is a CEnableValue, so its two entries are that object's Enable and Value
            ''' items.
            ''' </summary>
            SummerTime_Enable
            SummerTime_Value
        End Enum

        ''' <summary>電源設定</summary>
        Public Enum POWER
            ''' <summary>
            ''' LowPower and SleepMode are both CEnableValue objects, so LowPower_Value and
            ''' SleepMode_Value name separate Value items of the same shape.
            ''' </summary>
            LowPower_Value
            SleepMode_Enable
            SleepMode_Value
            SavePowerKey
            FaxPowerSave
            AutoPowerOff_Enable
            ''' <summary>
            ''' AutoPowerOff_Time_ entries reach CAutoPowerOff.Time, a CTime that holds separate
            ''' Hour and Minute items.
            ''' </summary>
            AutoPowerOff_Time_Hour
            AutoPowerOff_Time_Minute
        End Enum

        ''' <summary>ネットワークFAX</summary>
        Public Enum NETWORK_FAX
            ''' <summary>
            ''' Report_NetworkFaxError resolves to CNetworkFax.Report.NetworkFaxError; the other
            ''' entries go through NetworkFaxSetting, and the SipFax_ pair goes one level further
            ''' into its CSipFax.
            ''' </summary>
            Report_NetworkFaxError
            NetworkFaxSetting_Type
            NetworkFaxSetting_SipFax_IpAddress
            NetworkFaxSetting_SipFax_PortNo
            NetworkFaxSetting_CompressMono
        End Enum

        ''' <summary>参照権限</summary>
        Public Enum REFER_LICENCE
            ''' <summary>
            ''' Paths start at DevicePermanentSetting.CReferLicence: ArraySize sits on the list, and
            ''' the three ReferLicenceGroup_ entries name the items of its one CReferLicenceGroup
            ''' element definition.
            ''' </summary>
            ReferLicenceGroupList_ArraySize
            ReferLicenceGroupList_ReferLicenceGroup_ReferGroupNo
            ReferLicenceGroupList_ReferLicenceGroup_ReferGroupName
            ReferLicenceGroupList_ReferLicenceGroup_ReferPossibleLevel
        End Enum

        ''' <summary>ウィークリータイマー</summary>
        Public Enum WEEKLY_TIMER
            ''' <summary>
            ''' Enable here is CWeeklyTimer.Enable, separate from the per-day
            ''' WeeklyTimerSetting_Enable and from LunchTime_Enable and OverTime_Enable.
            ''' </summary>
            Enable
            WeeklyTimerSettingList_ArraySize
            WeeklyTimerSettingList_WeeklyTimerSetting_Enable
            WeeklyTimerSettingList_WeeklyTimerSetting_Week
            ''' <summary>
            ''' WeeklyTimerSetting_OnTime_Hour resolves through OnTime, which CWeeklyTimerSetting
            ''' inherits from CTimerSetting together with Enable and OffTime; only Week is declared
            ''' on the derived class.
            ''' </summary>
            WeeklyTimerSettingList_WeeklyTimerSetting_OnTime_Hour
            WeeklyTimerSettingList_WeeklyTimerSetting_OnTime_Minute
            WeeklyTimerSettingList_WeeklyTimerSetting_OffTime_Hour
            WeeklyTimerSettingList_WeeklyTimerSetting_OffTime_Minute
            ''' <summary>
            ''' LunchTime is a plain CTimerSetting, so its entries are the same as a single day's
            ''' entries without Week.
            ''' </summary>
            LunchTime_Enable
            LunchTime_OnTime_Hour
            LunchTime_OnTime_Minute
            LunchTime_OffTime_Hour
            LunchTime_OffTime_Minute
            OverTime_Enable
            OverTime_Password
        End Enum

        ''' <summary>稼働日設定</summary>
        Public Enum WORKING_DAY_SETTING
            ''' <summary>
            ''' Paths start at CWorkingDayInf: Year and Month are direct items, and the other
            ''' entries reach either the list's ArraySize or its one CWorkingDay element definition.
            ''' </summary>
            Year
            Month
            WorkingDaySettingList_ArraySize
            WorkingDaySettingList_WorkingDay_Day
            WorkingDaySettingList_WorkingDay_Enable
        End Enum

        ''' <summary>メール受信(SMTP)</summary>
        Public Enum MAIL_RECEIVE_SMTP
            ''' <summary>
            ''' Values run from Enable at 0 to MaxConnectCount at 26.
            ''' </summary>
            Enable
            SslType
            PortNo
            SslPortNo
            TimeOut
            ''' <summary>
            ''' Authentication_ entries resolve through CMailReceiveSmtp.Authentication, a
            ''' CSmtpAuthentication; Authentication_Type is its Type item, and the
            ''' AuthenticationMethod_ entries are its four CAuthenticationMethod items.
            ''' </summary>
            Authentication_Type
            Authentication_AuthSettingList_ArraySize
            Authentication_AuthSettingList_AuthSetting_Index
            Authentication_AuthSettingList_AuthSetting_Entry
            Authentication_AuthSettingList_AuthSetting_User
            Authentication_AuthSettingList_AuthSetting_Password
            Authentication_AuthenticationMethod_Login
            Authentication_AuthenticationMethod_Plain
            Authentication_AuthenticationMethod_CramMd5
            Authentication_AuthenticationMethod_DigestMd5
            ''' <summary>
            ''' Admission and rejection entries have the same shape because CDomainFilter uses one
            ''' type, CDomainSetting, for both AdmissionDomain and RejectionDomain, and each of them
            ''' holds its own Enable item and list.
            ''' </summary>
            DomainFilter_AdmissionDomain_Enable
            DomainFilter_AdmissionDomain_DomainInfoList_ArraySize
            DomainFilter_AdmissionDomain_DomainInfoList_DomainInfo_Index
            DomainFilter_AdmissionDomain_DomainInfoList_DomainInfo_Entry
            DomainFilter_AdmissionDomain_DomainInfoList_DomainInfo_Domain
            DomainFilter_RejectionDomain_Enable
            DomainFilter_RejectionDomain_DomainInfoList_ArraySize
            DomainFilter_RejectionDomain_DomainInfoList_DomainInfo_Index
            DomainFilter_RejectionDomain_DomainInfoList_DomainInfo_Entry
            DomainFilter_RejectionDomain_DomainInfoList_DomainInfo_Domain
            DsnResult
            MaxConnectCount
        End Enum

        ''' <summary>認証設定</summary>
        Public Enum AUTH_SETTING
            ''' <summary>
            ''' The first segment picks one of CAuthSetting's three parts: CommonMode_, AuthMode_ or
            ''' TrackMode_.
            ''' </summary>
            CommonMode_LimitAction
            CommonMode_NoAuthPrintOn
            CommonMode_NoAuthPullScanOn
            CommonMode_LogoutDisplaySetting
            AuthMode_AuthType
            AuthMode_ListOn
            AuthMode_PublicUser
            AuthMode_BoxAdmin
            AuthMode_EnableHomeAddress
            AuthMode_SendAddressLimit
            ''' <summary>
            ''' AuthMode_ServerSetting_ActiveDirectoryTicket_ReusableTime walks
            ''' CAuthMode.ServerSetting, then CServerSetting.ActiveDirectoryTicket, and ends at its
            ''' ReusableTime item.
            ''' </summary>
            AuthMode_ServerSetting_ActiveDirectoryTicket_ReusableTime
            AuthMode_ServerSetting_FunctionLimit_EnableScanToUsb
            TrackMode_TrackType
        End Enum

        ''' <summary>認証ユーザー設定</summary>
        Public Enum AUTH_USER_SETTING
            ''' <summary>
            ''' Values run from AuthNo at 0 to IcCard_ID_Input_Error at 29.
            ''' </summary>
            AuthNo
            UserType
            UserName
            Password
            Address
            TrackName
            FunctionLimit_EnablePrint
            FunctionLimit_EnableScan
            FunctionLimit_EnablePrintSend
            FunctionLimit_EnableCopy
            FunctionLimit_EnableFaxSend
            FunctionLimit_EnableBox
            FunctionLimit_EnableScanToUsb
            BoxNumberLimit_LimitOn
            BoxNumberLimit_Limit
            ''' <summary>
            ''' TotalPrint_, ColorPrint_ and BwPrint_ entries each reach a separate CPrintLimit
            ''' instance on CAuthUserSetting, so LimitOn, Limit and Print can be defined differently
            ''' for each kind of printing.
            ''' </summary>
            TotalPrint_LimitOn
            TotalPrint_Limit
            ColorPrint_LimitOn
            ColorPrint_Limit
            ColorPrint_Print
            BwPrint_LimitOn
            BwPrint_Limit
            BwPrint_Print
            ColorSend_Send
            ''' <summary>
            ''' ReferLicence_ entries go through CReferLicence into either CReferLevelSetting or
            ''' CReferGroupSetting; the group entries end at the one CReferLicenceGroup held inside
            ''' ReferGroupList.
            ''' </summary>
            ReferLicence_ReferLevelSetting_EnableReferLevel
            ReferLicence_ReferLevelSetting_ReferLevel
            ReferLicence_ReferGroupSetting_EnableReferGroup
            ReferLicence_ReferGroupSetting_ReferGroupList_ReferLicenceGroup_ReferGroupNo
            ReferLicence_ReferGroupSetting_ReferGroupList_ReferLicenceGroup_Enable
            IcCard_ID_Input_Error
        End Enum

        ''' <summary>部門設定</summary>
        Public Enum TRACK_SETTING
            ''' <summary>
            ''' Members before TotalPrint_LimitOn are the four direct items of CTrackSetting; the
            ''' rest resolve through its CPrintLimit and CColorSend fields.
            ''' </summary>
            TrackID
            TrackPassword
            TrackInfo
            TrackName
            TotalPrint_LimitOn
            TotalPrint_Limit
            ColorPrint_LimitOn
            ColorPrint_Limit
            ColorPrint_Print
            BwPrint_LimitOn
            BwPrint_Limit
            BwPrint_Print
            ColorSend_Send
            BoxNumberLimit_LimitOn
            BoxNumberLimit_Limit
        End Enum

        ''' <summary>部門集計</summary>
        Public Enum TRACK_COUNTER
            ''' <summary>
            ''' TrackType and TrackID are declared on CTrackCounter itself; the List_ entries start
            ''' at lists that it inherits from CCounterLists.
            ''' </summary>
            TrackType
            TrackID
            TotalCounterList_ArraySize
            ''' <summary>
            ''' Each counter list contributes three entries in a row: its ArraySize, then the
            ''' element's type or size code, then the element's Count.
            ''' </summary>
            TotalCounterList_TotalCounter_CounterType
            TotalCounterList_TotalCounter_Count
            CopyCounterList_ArraySize
            CopyCounterList_CopyCounter_CounterType
            CopyCounterList_CopyCounter_Count
            PrintCounterList_ArraySize
            PrintCounterList_PrintCounter_CounterType
            PrintCounterList_PrintCounter_Count
            ScanFaxCounterList_ArraySize
            ScanFaxCounterList_ScanFaxCounter_CounterType
            ScanFaxCounterList_ScanFaxCounter_Count
            TotalSizeCounterList_ArraySize
            ''' <summary>
            ''' Size counts key on SizeCode rather than CounterType, because TotalSizeCounterList is
            ''' a CSizeCounterList.
            ''' </summary>
            TotalSizeCounterList_SizeCounter_SizeCode
            TotalSizeCounterList_SizeCounter_Count
        End Enum

        ''' <summary>ユーザー集計</summary>
        Public Enum AUTH_COUNTER
            ''' <summary>
            ''' From the third member on, the names and values match TRACK_COUNTER, because
            ''' CAuthCounter and CTrackCounter inherit the same CCounterLists;
            ''' TotalCounterList_ArraySize, for example, is 2 in both enums.
            ''' </summary>
            AuthNo
            UserType
            TotalCounterList_ArraySize
            TotalCounterList_TotalCounter_CounterType
            TotalCounterList_TotalCounter_Count
            CopyCounterList_ArraySize
            CopyCounterList_CopyCounter_CounterType
            CopyCounterList_CopyCounter_Count
            PrintCounterList_ArraySize
            PrintCounterList_PrintCounter_CounterType
            PrintCounterList_PrintCounter_Count
            ScanFaxCounterList_ArraySize
            ScanFaxCounterList_ScanFaxCounter_CounterType
            ScanFaxCounterList_ScanFaxCounter_Count
            TotalSizeCounterList_ArraySize
            TotalSizeCounterList_SizeCounter_SizeCode
            TotalSizeCounterList_SizeCounter_Count
        End Enum

        ''' <summary>認証サーバー情報</summary>
        Public Enum AUTH_SETTING_AUTHENTICATION_SERVER_INFO
            ''' <summary>
            ''' Paths resolve against Auth.Parameter.AuthSetting.CAuthenticationServerInfo; a second
            ''' segment such as LdapServerInfo_ selects which server-type object holds the item.
            ''' </summary>
            Index
            Entry
            ServerName
            ServerType
            ActiveDirectoryInfo_ActiveDirectoryDomain
            NtlmInfo_NtlmDomain
            NdsInfo_NdsTree
            NdsInfo_NdsContext
            ''' <summary>
            ''' The eight LdapServerInfo_ entries cover every item of CLdapServerInfo, in the same
            ''' order.
            ''' </summary>
            LdapServerInfo_ServerAddress
            LdapServerInfo_SslOn
            LdapServerInfo_PortNo
            LdapServerInfo_SslPortNo
            LdapServerInfo_AuthenticationMethod
            LdapServerInfo_TimeOut
            LdapServerInfo_SearchBase
            LdapServerInfo_SearchAttribute
        End Enum

    End Module

End Namespace
