' Stand-in for the host program's SDK (see README): the host's device record as a backup file keeps it.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement

Namespace DRADEVIO.bt.psa.v4.BackupV422
    ''' <summary>
    ''' Conversions between the host's records and a backup file's.
    ''' </summary>
    Public Class CConvertUtil

        ''' <summary>The device's identity from the host's record, as a backup file keeps it.</summary>
        Public Shared Function ConvertDeviceManagementInfo(ByVal objInfo As CDeviceManagementInfo) As CBackupManagementInfo
            Dim objResult As New CBackupManagementInfo
            With objResult
                .GroupName = objInfo.GroupName
                .RegisterName = objInfo.RegisterName
                .HostAddress = objInfo.HostAddress
                .MacAddress = objInfo.MacAddress
                .SysName = objInfo.SysName
                .SysObjectId = objInfo.SysObjectId
                .ModelName = objInfo.ModelName
                .FWVersion = objInfo.FWVersion
                .MarketArea = objInfo.MarketArea
            End With
            Return objResult
        End Function

    End Class

    ''' <summary>The identity of the device a backup file was made for.</summary>
    Public Class CBackupManagementInfo
        Public Property GroupName As String = ""
        Public Property RegisterName As String = ""
        Public Property HostAddress As String = ""
        Public Property MacAddress As String = ""
        Public Property SysName As String = ""
        Public Property SysObjectId As String = ""
        Public Property ModelName As String = ""
        Public Property FWVersion As String = ""
        Public Property MarketArea As String = ""
    End Class
End Namespace
