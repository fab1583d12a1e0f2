' Stand-in for the host program's SDK (see README): the content of a backup (local) file.
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v4.BackupV422
    ''' <summary>
    ''' A backup file's content: its header, the record of the device it was made for and the
    ''' device data, one entry a device.
    ''' </summary>
    Public Class CCommonBackupContainer
        Public Property FileHeader As New CFileHeader
        Public Property ManagementInfo As CBackupManagementInfo
        Public Property MfpDataList As New List(Of CMfpData)
    End Class

    ''' <summary>A backup file's header.</summary>
    Public Class CFileHeader
        ''' <summary>The version of the file format; CBackupDataFactory writes "4.0".</summary>
        Public Property FileFormatVersion As String = ""
    End Class

    ''' <summary>One device in a backup file.</summary>
    Public Class CMfpData
        Public Property IntegratedMfpData As New CIntegratedMfpData
    End Class

    ''' <summary>A device's data in a backup file.</summary>
    Public Class CIntegratedMfpData
        Public Property Device As CDevice
    End Class
End Namespace
