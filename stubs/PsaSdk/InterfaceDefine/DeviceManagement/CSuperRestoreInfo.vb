' Stand-in for the host program's SDK (see README): the host's request to restore a device from a file.
Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
    ''' <summary>
    ''' Whether the device is to be restored when opened, and from which file.
    ''' </summary>
    Public Class CSuperRestoreInfo
        Public Property Enable As Boolean
        Public Property FileName As String = ""
    End Class
End Namespace
