' Stand-in for the host program's SDK (see README): the enums of the data model. The enums that
' only admin settings, counters and status use are nested in their classes.
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

    Public Class CEnumDefine

        ''' <summary>
        ''' Edit state of a setting, an entry of a list or a node of the function tree. The plug-in
        ''' names the same state in several vocabularies; names of one state share a value:
        ''' 0 no entry (an empty slot, and a node with no state: the default of every object),
        ''' 2 a changed entry (and an edited node), 3 an entry as registered on the device
        ''' (as loaded, or equal to the one loaded), 4 a new entry, 5 a deleted entry, 6 an entry
        ''' in error (and a node in error), 7 a node not edited. The other names stand alone; Update
        ''' is an entry to be sent to the device as it is (imported, saved to a local file).
        ''' </summary>
        Public Enum EEditFlag
            [Nothing] = 0
            eNotExist = 0
            NoEntry = 0
            NO_ENTRY = 0
            Ignore = 0
            Empty = 0

            None = 3
            NoEdit = 3
            [Equals] = 3
            Original = 3
            NOCHANGE = 3
            ' The counter dialogs turn an entry that was not changed into a changed one.
            EditModify = 3
            NoModify = 3
            Normal = 3
            Entried = 3
            NoSetting = 3

            Modify = 2
            Modifided = 2
            Edit = 2
            Edited = 2
            Modified = 2
            eEdited = 2
            Both = 2
            EditNothing = 2
            NoEntryEdited = 2

            Add = 4
            Added = 4
            Entry = 4
            NewEntry = 4
            EntryEdited = 4

            Delete = 5
            Deleted = 5
            EditDelete = 5
            DeleteEntried = 5
            EntryRegistered = 5

            [Error] = 6
            eOnError = 6
            ErrorData = 6
            Reject = 6
            ErrorDuplicate = 6
            Duplicate = 6
            Duplicate_UserName = 6

            NoModified = 7
            eNormal = 7

            OnlySrc = 8
            OnlyDst = 9
            BothDevice = 10
            Change = 11
            Move = 12
            Copy = 13
            EditToAdd = 14
            CannotImportData = 15
            CannotImportBackup = 16
            ErrorDeleted = 17
            NODISPLAY = 18
            ZERODATA = 19
            NoSettingRegister = 20
            NoSettingEdited = 21
            Update = 22
        End Enum

        ''' <summary>
        ''' Send mode of an address (CAddressInfo.SendMode holds the name). The icon list's names
        ''' share the values of the modes whose icons they pick.
        ''' </summary>
        Public Enum SendModeType
            None = 0
            NO_ENTRY = 0
            Email = 1
            Ftp = 2
            Smb = 3
            Fax = 4
            Box = 5
            HDD = 5
            DeviceFolderSend = 5
            Ifax = 6
            Abbr = 7
            SpeedDial = 7
            PROGRAM_USER = 7
            GroupAbbr = 8
            Group = 8
            PROGRAM_USER_GROUP = 8
            SCAN = 9
            SipFax = 10
            IP_ADDRESS_FAX = 10
            IPAddressFax = 11
            PROGRAM_SIP_FAX = 11
            WebDav = 12
            PROGRAM_IP_ADDRESS_FAX = 12
            InternalBox = 13
        End Enum

        ''' <summary>Group of send modes.</summary>
        Public Enum SendGroupType
            Adress = 0
            FileServer = 1
            Fax = 2
            Scan = 3
        End Enum

        ''' <summary>Colour model of a fax or scan destination.</summary>
        Public Enum TargetModelType
            Mono = 0
            Color = 1
        End Enum

        ''' <summary>Market area of the device (DeviceGeneralInfo.MarketArea).</summary>
        Public Enum MarketAreaType
            Other = 0
            Japan = 1
            NorthAmerica = 2
            NorthEurope = 3
        End Enum

        ''' <summary>Foolscap paper size the device offers.</summary>
        Public Enum FoolsCapType
            None = 0
            Fls1 = 1
            Fls2 = 2
            Fls3 = 3
            Fls4 = 4
            Fls5 = 5
            Fls6 = 6
        End Enum

        ''' <summary>
        ''' Fax market area. The multi-line fax settings use the older names; each shares the
        ''' value of the area whose limits it gives (Export 3 to 14 rings as FaxType_Japan, ...).
        ''' </summary>
        Public Enum FaxMarketAreaType
            FaxType_Japan = 0
            Export = 0
            FaxType_Netherlands = 1
            Japan = 1
            FaxType_Spain = 2
            US_Area = 2
            FaxType_Brazil_R2 = 3
            Canada = 3
            FaxType_Brazil = 4
            EuropeLike = 4
            FaxType_UK = 5
            Korea_Taiwan = 5
            FaxType_China = 6
            FaxType_Russia = 7
            FaxType_MiddleEast = 8
            FaxType_Africa = 9
            FaxType_Other = 10
        End Enum

        ''' <summary>Unit of a size.</summary>
        Public Enum UnitType
            UNIT_MILLIMETER = 0
            UNIT_INCH = 1
            UNIT_INCH_FRACTION = 2
        End Enum

        ''' <summary>Kind of a numeric size or zoom value.</summary>
        Public Enum NumericType
            SizeSetting = 0
            ScaleChange = 1
            ScaleCopyConstant = 2
            UserDefined = 3
        End Enum

        ''' <summary>Type of an authentication server (CAuthenticationServerInfo.ServerType holds the name).</summary>
        Public Enum AuthServerType
            None = 0
            ActiveDirectory = 1
            Ldap = 2
            Nds = 3
            Ntlm = 4
            NtlmV2 = 5
            NdsOverTcpIp = 6
        End Enum

    End Class

End Namespace
