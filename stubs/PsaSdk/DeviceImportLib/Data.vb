' Stand-in for the host program's device import library (see README): what an import is asked and answers.
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Constant
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Constant.Fixed
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Data.Info.Parameter

Namespace DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Data
    ''' <summary>What an import is asked.</summary>
    Public Class CImportRequest
        Public Property CommonSetting As New CCommonSetting
        Public Property ImportLimitSetting As New CImportLimitSetting
        Public Property ImportItem As EImportItem
        Public Property AbbrRequestItems As New CAbbrRequestItems
        Public Property TrackRequestItems As New CTrackRequestItems
    End Class

    ''' <summary>What an import answers: how it ended, where its rows go, the device read (v2.0).</summary>
    Public Class CImportResult
        Public Property Status As EStatus = EStatus.ERROR
        Public Property LimitListSelect As ELimitListSelect = ELimitListSelect.ALL
        Public Property DataObject As DRADEVIO.bt.psa.v2.DataObject.CDevice
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Data.Info.Parameter
    ''' <summary>The caller's window, message title, help and market.</summary>
    Public Class CCommonSetting
        Public Property ParentForm As Form
        Public Property MessageBoxTitle As String = ""
        Public Property HelpPath As String = ""
        Public Property IsJapan As Boolean
    End Class

    ''' <summary>How many rows the import may bring, and the caller's list rows.</summary>
    Public Class CImportLimitSetting
        Public Property Limit As ELimit = ELimit.NONE
        Public Property LimitMaxRowCount As Integer
        Public Property ListStartRowCount As Integer
        Public Property ListSelectRowCount As Integer
    End Class

    ''' <summary>The send modes the caller's device supports.</summary>
    Public Class CSendModeOptions
        Public Property Email As Boolean
        Public Property IFax As Boolean
        Public Property Fax As Boolean
        Public Property FAX2Support As Boolean
        Public Property FTP As Boolean
        Public Property SMB As Boolean
        Public Property Scanner As Boolean
        Public Property IsJapan As Boolean
    End Class

    ''' <summary>What a speed dial import is asked.</summary>
    Public Class CAbbrRequestItems
        Public Property SendModeOptions As New CSendModeOptions
        Public Property AutoChange As Boolean
    End Class

    ''' <summary>What an account import is asked: the names the caller has already.</summary>
    Public Class CTrackRequestItems
        Public Property TrackTypePassword As Boolean
        Public Property KeyList As New List(Of String)
    End Class
End Namespace
