Imports System.IO
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl
Imports DRADEVIO.bt.psa.v4.SdkLibV422.PublicInterface

Namespace GUI.Main.SuperRestore
    ''' <summary>
    ''' 復元(スーパーリストア)制御
    ''' Restores a device from the backup file its record names (SuperRestoreInfo.FileName): the
    ''' settings of the backup are written to the device (its printer, or its local file). When the
    ''' restore is done, or declined, the record's restore request is switched off.
    ''' </summary>
    Public Class CSuperRestoreControl

#Region "Private Variables"
        ''' <summary>
        ''' The device record whose SuperRestoreInfo names the backup file and holds the restore
        ''' request that Execute switches off.
        ''' </summary>
        Private m_DeviceManagementInfo As CDeviceManagementInfo
        Private m_LogFolderPath As String
        Private m_DataFolderPath As String
        Private m_HelpFolderPath As String
        ''' <summary>
        ''' Set by Init and used again by restore, both to read the current device and to write it
        ''' back.
        ''' </summary>
        Private m_CryptoKey As String
        ''' <summary>
        ''' Full path of the backup, built in Init. Execute reads its last write time for the
        ''' wizard.
        ''' </summary>
        Private m_FileName As String
        ''' <summary>
        ''' The imported backup. It stays Nothing until Init succeeds, and restore takes its
        ''' DeviceDataB02.
        ''' </summary>
        Private m_Backup As CDevice
#End Region

#Region "Constructors"
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, _
                       ByVal _LogFolderPath As String, _
                       ByVal _DataFolderPath As String, _
                       ByVal _HelpFolderPath As String)
            ' The constructor only stores its arguments. Init must run before Execute, because
            ' Execute uses m_FileName and restore uses m_Backup.
            m_DeviceManagementInfo = _DeviceManagementInfo
            m_LogFolderPath = _LogFolderPath
            m_DataFolderPath = _DataFolderPath
            m_HelpFolderPath = _HelpFolderPath
        End Sub
#End Region

#Region "Interface"
        Public ReadOnly Property DeviceManagementInfo() As CDeviceManagementInfo
            Get
                Return m_DeviceManagementInfo
            End Get
        End Property

        ''' <summary>
        ''' 復元ファイルを読み込む(ファイル名はデータフォルダからの相対でも可)
        ''' </summary>
        ''' <returns>読み込めた場合True</returns>
        Public Function Init(ByVal _DataFolderPath As String, ByVal _CryptoKey As String) As Boolean
            m_CryptoKey = _CryptoKey
            ' Path.Combine returns the second part alone when it is rooted, so an absolute
            ' FileName is used as it is. A relative name is taken under the data folder; for
            ' example, "D:\Data" and "bk\dev1.dat" give "D:\Data\bk\dev1.dat".
            m_FileName = Path.Combine(_DataFolderPath, m_DeviceManagementInfo.SuperRestoreInfo.FileName)
            ' False means ImportLocalFile returned Nothing; in that case Execute should not be
            ' called, since restore would have no backup to copy.
            m_Backup = CLocalFileConctol.ImportLocalFile(m_FileName, _CryptoKey)
            Return m_Backup IsNot Nothing
        End Function

        ''' <summary>
        ''' 復元するかを確認し、復元する
        ''' </summary>
        ''' <returns>画面を完了した場合True(キャンセルはFalse)</returns>
        Public Function Execute() As Boolean
            Dim strTitle As String
            Using _Wizard As New FSuperRestoreWizard(m_HelpFolderPath, m_DeviceManagementInfo, File.GetLastWriteTime(m_FileName))
                ' Any result other than OK returns False and leaves SuperRestoreInfo untouched, so
                ' the restore request remains for later.
                If _Wizard.ShowDialog() <> DialogResult.OK Then
                    Return False
                End If
                ' The title is saved before the Using block disposes the wizard, so the error
                ' message after the write can still show it.
                strTitle = _Wizard.Text
                ' Declining switches the request off but keeps FileName.
                If Not _Wizard.DoSuperRestore Then
                    '復元しない
                    m_DeviceManagementInfo.SuperRestoreInfo.Enable = False
                    Return True
                End If
            End Using

            ' Only a successful write clears both Enable and FileName. After a failure the request
            ' stays on, and Execute still returns True because the wizard was completed.
            If restore() Then
                m_DeviceManagementInfo.SuperRestoreInfo.Enable = False
                m_DeviceManagementInfo.SuperRestoreInfo.FileName = ""
            Else
                Call New CMessageBox(strTitle).ShowErrorMsg("Message_WriteError", "")
            End If
            Return True
        End Function
#End Region

#Region "Private Methods"
        ''' <summary>
        ''' 現在の装置を読み込み、設定を復元ファイルの設定にして書き込む
        ''' </summary>
        Private Function restore() As Boolean
            Dim objDevice As CDevice
            Dim blnResult As Boolean

            ' A device managed by local file is read from the data folder; any other device is
            ' read through CLoadController.
            If m_DeviceManagementInfo.IsLocalFileManagement Then
                objDevice = CLocalFileConctol.LoadLocalFile(m_DataFolderPath, m_DeviceManagementInfo, m_CryptoKey)
            Else
                Dim objLoad As New CLoadController(m_LogFolderPath, m_DataFolderPath, m_CryptoKey, m_DeviceManagementInfo, Nothing, False, False, True)
                objLoad.Execute()
                objDevice = objLoad.Device
            End If
            ' If the current device cannot be read, nothing is written and the restore counts as
            ' failed.
            If objDevice Is Nothing Then
                Return False
            End If
            ' The backup's B02 data becomes the data to write. DeviceDataB01 is set from the B02
            ' of the device just read, not from the backup.
            objDevice.DeviceData = m_Backup.DeviceDataB02.Copy
            objDevice.DeviceDataB01 = objDevice.DeviceDataB02.Copy

            ' restore returns blnResult as WriteDeviceSetting leaves it. It starts as False, so it
            ' reports failure unless the write sets it.
            Dim objWrite As New CMfpWriteControl(m_DeviceManagementInfo, objDevice, m_LogFolderPath, m_DataFolderPath, m_CryptoKey, False, False, Nothing)
            objWrite.WriteDeviceSetting(blnResult)
            Return blnResult
        End Function
#End Region

    End Class
End Namespace
