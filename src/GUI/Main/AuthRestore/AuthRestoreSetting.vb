Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.SdkLibV422.ComSequence

Namespace GUI.Main.AuthRestore
''' <summary>
''' What the restore wizard and its panels share: the caller's values (set by AuthRestoreControl),
''' the choices of the start page, and the result of the restore.
''' </summary>
Public Class AuthRestoreSetting

    ''' <summary>Management info of the target device (a copy of the caller's).</summary>
    Public Property ManagementInfo As CDeviceManagementInfo
    ''' <summary>The backup to restore from; after a successful restore, the device as written.</summary>
    Public Property Device As CDevice
    Public Property LogFolderPath As String = ""
    Public Property DataFolderPath As String = ""
    Public Property CryptoKey As String = ""
    Public Property MessageBoxTitle As String = ""
    ''' <summary>The backup's card or biometric method does not fit the target device.</summary>
    Public Property DeviceConflict As Boolean
    ''' <summary>Both the backup and the target device have an authentication device.</summary>
    Public Property EnableAuthDevice As Boolean

    ''' <summary>Restore the users' card and biometric data (start page).</summary>
    Public Property RestoreUserAuthData As Boolean
    ''' <summary>Keep the backup's counters; False clears them (start page).</summary>
    Public Property RestoreCounter As Boolean
    ''' <summary>Restore the refer licence groups (start page).</summary>
    Public Property RestoreReferGroup As Boolean
    ''' <summary>Restore the authentication device setting (start page).</summary>
    Public Property RestoreAuthDevice As Boolean

    ''' <summary>The refer licence groups can be restored: the device's admin settings are handled.</summary>
    Public Property CanRestoreReferLicence As Boolean
    Public Property EndWithSuccess As Boolean
    Public Property LastErrorInfo As CSdkSequence.ESDKLIBERROR
    Public Property OpenApiErrorInfo As String = ""
    Public Property LogFilename As String = ""

End Class
End Namespace
