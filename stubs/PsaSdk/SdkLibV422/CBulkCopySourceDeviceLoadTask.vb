' Stand-in for the printer (see README): the host's task that reads the device a bulk copy copies from.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.SdkLibV422.PublicInterface

Namespace DRADEVIO.bt.psa.v4.SdkLibV422.ExecutableTask
    ''' <summary>
    ''' Reads the device of DeviceManagementInfo, from its printer or its local file, and answers it
    ''' in the v2.0 format the host copies from (Result), its settings as read (DeviceDataB02) as
    ''' its DeviceData.
    ''' </summary>
    Public Class CBulkCopySourceDeviceLoadTask
        Implements IExecutableTask

        Private m_LogFolderPath As String
        Private m_DataFolderPath As String
        Private m_CryptoKey As String
        Private m_Result As DRADEVIO.bt.psa.v2.DataObject.CDevice

        Public Property DeviceManagementInfo As CDeviceManagementInfo

        Public Sub New(ByVal strLogFolderPath As String, ByVal strLogFileName As String, ByVal strDataFolderPath As String, ByVal strCryptoKey As String)
            m_LogFolderPath = strLogFolderPath
            m_DataFolderPath = strDataFolderPath
            m_CryptoKey = strCryptoKey
        End Sub

        Public Function Execute() As Boolean Implements IExecutableTask.Execute
            Dim objDevice As CDevice = Nothing
            m_Result = Nothing
            If Me.DeviceManagementInfo.IsLocalFileManagement Then
                Dim objBackup = BackupV422.CBackupDataFactory.LoadFromFileWithCrypto(m_DataFolderPath & Me.DeviceManagementInfo.LocalFileName, m_CryptoKey)
                If objBackup IsNot Nothing Then
                    objDevice = objBackup.MfpDataList(0).IntegratedMfpData.Device
                End If
            Else
                Dim objLoad As New CLoadController(m_LogFolderPath, m_DataFolderPath, m_CryptoKey, Me.DeviceManagementInfo, Nothing, True, True, False)
                objLoad.Execute()
                objDevice = objLoad.Device
            End If
            If objDevice Is Nothing Then
                Return False
            End If
            objDevice.DeviceData = objDevice.DeviceDataB02
            m_Result = DataConvertV422.UnityToUnity.V422toV20.CConvertDevice.DeviceToV20(objDevice)
            Return True
        End Function

        ''' <summary>The device read, in the v2.0 format; Nothing before Execute or when it failed.</summary>
        Public ReadOnly Property Result() As Object Implements IExecutableTask.Result
            Get
                Return m_Result
            End Get
        End Property

    End Class
End Namespace
