' Stand-in for the host program's device import library (see README): its constants.
Namespace DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Constant
    ''' <summary>What an import brings in.</summary>
    Public Enum EImportItem
        ABBR = 0
        TRACK
    End Enum

    ''' <summary>How an import ended.</summary>
    Public Enum EStatus
        SUCCESS = 0
        [ERROR]
        CANCEL
    End Enum

    ''' <summary>Where the imported rows go: from the list's start, or from its selected row.</summary>
    Public Enum ELimitListSelect
        ALL = 0
        [SELECT]
    End Enum
End Namespace

Namespace DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Constant.Fixed
    ''' <summary>Which limit an import keeps to: none, or the free rows of the account list.</summary>
    Public Enum ELimit
        NONE = 0
        TRACK
    End Enum
End Namespace
