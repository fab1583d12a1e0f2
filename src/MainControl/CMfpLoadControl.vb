' Loads a device's settings, either from the device itself through a load controller or from a
' locally managed encrypted file, and builds the device view window titled after the loaded
' functions. FirstLoadDeviceSetting may first run a restore-file selection step, while
' LoadDeviceSetting calls executeLoad, which picks one of three loaders by management mode and the
' file's format version. Every loader writes the shared fields m_Device, m_LoadResult and
' m_LastError. The view built by FirstLoadDeviceSetting receives m_Device as it stands at that
' moment, and that field is only filled by a successful load.
Imports System.Globalization
Imports System.IO
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.SuperRestore
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility
Imports DRADEVIO.bt.psa.v4.SdkLibV422.ComSequence
Imports DRADEVIO.bt.psa.v4.SdkLibV422.PublicInterface

Namespace MainControl
    Partial Public Class CMfpLoadControl

#Region "Private Variables"
        Private m_CaldaLio As CCaldaLio

        Private m_DeviceManagementInfo As CDeviceManagementInfo
        Private m_Device As CDevice

        Private m_DataFolderPath As String
        Private m_LogFolderPath As String
        Private m_HelpFolderPath As String

        ''' <summary>
        ''' Reset to False at the start of each executeLoad, so a loader that fails or throws leaves
        ''' the result False.
        ''' </summary>
        Private m_LoadResult As Boolean
        Private m_LastSdkError As Integer
        Private m_LastError As CSdkSequence.ESDKLIBERROR
        ''' <summary>
        ''' When True, the remote load skips device and local info, and failures show no message box
        ''' here.
        ''' </summary>
        Private m_Reload As Boolean

        ''' <summary>
        ''' Assigned from a Form parameter, so the window passed in must be an FDeviceView at run
        ''' time or the implicit conversion throws.
        ''' </summary>
        Private m_Parent As FDeviceView
#End Region

#Region "Constructors"

        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, _
                       ByVal _DataFolderPath As String, _
                       ByVal _LogFolderPath As String, _
                       ByVal _HelpFolderPath As String, _
                       ByVal _CaldaLio As CCaldaLio, _
                       ByVal _Parent As Form, _
                       Optional ByVal _Reload As Boolean = False)

            m_DataFolderPath = _DataFolderPath
            m_LogFolderPath = _LogFolderPath
            m_HelpFolderPath = _HelpFolderPath
            m_DeviceManagementInfo = _DeviceManagementInfo
            m_CaldaLio = _CaldaLio
            m_Reload = _Reload
            m_Parent = _Parent
        End Sub

#End Region

#Region "Interface"

        ''' <summary>
        ''' The restore step only runs when a UserAuth load config exists, is marked to load, and
        ''' restore is enabled. It returns Nothing when the restore dialog is cancelled or restore
        ''' is still enabled after it ran. Otherwise it returns a new device view.
        ''' </summary>
        Public Function FirstLoadDeviceSetting() As Form
            Dim _LoadConfig As CLoadConfig = m_DeviceManagementInfo.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.UserAuth)
            If _LoadConfig IsNot Nothing AndAlso _LoadConfig.DoLoad AndAlso m_DeviceManagementInfo.SuperRestoreInfo.Enable Then
                '復元情報ファイル選択画面オーナとして開く
                Dim _SuperRestoreControl As CSuperRestoreControl = New CSuperRestoreControl(m_DeviceManagementInfo, m_CaldaLio.LogFolderPath, m_CaldaLio.DataFolderPath, m_CaldaLio.HelpFolderPath)
                If _SuperRestoreControl.Init(m_CaldaLio.DataFolderPath, m_CaldaLio.CryptoKey) Then
                    If Not _SuperRestoreControl.Execute() Then
                        Return Nothing
                    Else
                        ' A successful Execute that leaves restore enabled also ends here without
                        ' a view.
                        If _SuperRestoreControl.DeviceManagementInfo.SuperRestoreInfo.Enable Then
                            Return Nothing
                        End If
                    End If
                Else
                    ' If Init fails, restore is switched off so the view opens as a normal
                    ' session.
                    m_DeviceManagementInfo.SuperRestoreInfo.Enable = False
                    m_DeviceManagementInfo.SuperRestoreInfo.FileName = ""
                End If
                ' The management info is taken from the restore control whether Init succeeded or
                ' not.
                m_DeviceManagementInfo = _SuperRestoreControl.DeviceManagementInfo

            End If

            Dim _Ffdv As New FDeviceView(m_CaldaLio)
            _Ffdv.LogFolderPath = m_LogFolderPath
            _Ffdv.TargetDevice = m_Device
            _Ffdv.TargetDeviceManagementInfo = m_DeviceManagementInfo

            Dim _ProjectName As String = ""
            ' The title lists one label per config marked to load, in list order, joined by "/".
            ' For example, with Address and UserAuth loading it becomes "AddressLabel/AuthLabel";
            ' with none it stays empty.
            For i As Integer = 0 To m_DeviceManagementInfo.LoadConfigList.Count - 1
                With m_DeviceManagementInfo.LoadConfigList(i)
                    Select Case .FunctionKind
                        Case CEnumDefine.EFunction.Address
                            If .DoLoad Then
                                If _ProjectName <> "" Then
                                    _ProjectName += "/"
                                End If
                                _ProjectName += CResource.GetResource("Message_LastAccess_AddressSetting", "", "")
                            End If

                        Case CEnumDefine.EFunction.Setting
                            If .DoLoad Then
                                If _ProjectName <> "" Then
                                    _ProjectName += "/"
                                End If
                                _ProjectName += CResource.GetResource("Message_LastAccess_AdminSetting", "", "")
                            End If

                        Case CEnumDefine.EFunction.UserAuth
                            If .DoLoad Then
                                If _ProjectName <> "" Then
                                    _ProjectName += "/"
                                End If
                                _ProjectName += CResource.GetResource("Message_LastAccess_AuthSetting", "", "")
                            End If
                    End Select
                End With
            Next
            ' Appends " - Group:Register:Host", so an empty label part yields a title starting
            ' with " - ".
            _ProjectName += " - " + m_DeviceManagementInfo.GroupName + ":" + m_DeviceManagementInfo.RegisterName + ":" + m_DeviceManagementInfo.HostAddress
            _Ffdv.Text = _ProjectName

            Return _Ffdv

        End Function

        Public ReadOnly Property LastError() As CSdkSequence.ESDKLIBERROR
            Get
                Return m_LastError
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing when the load fails; LastError then holds the cause for a remote load.
        ''' </summary>
        Public Function LoadDeviceSetting() As CDevice
            If Me.executeLoad() = False Then
                Return Nothing
            End If

            With m_Device
                ' DeviceDataB02 is the loaded copy: defaults are filled and validated there first,
                ' then cloned into DeviceData and DeviceDataB01 so all three start identical.
                CCommon.SettingDefaultCollection(.DeviceDataB02)
                CCommon.AllValidator(.DeviceDataB02, m_Device)
                .DeviceData = .DeviceDataB02.Copy()
                .DeviceDataB01 = .DeviceDataB02.Copy()
            End With
            m_Parent.DeviceData = m_Device
            Return m_Device
        End Function

#End Region

#Region "Private Methods"

        ''' <summary>
        ''' 読み込み：ローカルファイル管理はローカルファイルから(形式4.0はV4の読み込み)、それ以外はMFP機から
        ''' </summary>
        Private Function executeLoad() As Boolean
            m_LoadResult = False
            If m_DeviceManagementInfo.IsLocalFileManagement Then
                ' The file is decrypted here only to read its header; a missing or unreadable file
                ' gives Nothing and falls through to loadLocalMfpInfo. The data folder path is
                ' joined without a separator, so it must already end with one.
                Dim backup_data As BackupV422.CCommonBackupContainer = BackupV422.CBackupDataFactory.LoadFromFileWithCrypto(m_DataFolderPath & m_DeviceManagementInfo.LocalFileName, m_CaldaLio.CryptoKey)
                ' Only an exact "4.0" version string takes the V4 path, which also converts
                ' decimal separators and extracts detail info.
                If backup_data IsNot Nothing AndAlso backup_data.FileHeader.FileFormatVersion.Equals("4.0") Then
                    loadLocalMfpInfoV4()
                Else
                    loadLocalMfpInfo()
                End If
            Else
                loadMfpInfo()
            End If
            Return m_LoadResult
        End Function

        ''' <summary>
        ''' MFP機からの読み込み結果をIFに渡す
        ''' </summary>
        ''' <remarks></remarks>
        Private Sub loadMfpInfo()

            Dim _LoadCtl As CLoadController
            Try
                ' 本体情報:固有情報のチェックOn(装置では、すべてのデータ情報取得)
                ' 再読み込み時は装置情報:本体情報は読み込まない
                Dim _bDeviceInfo As Boolean = Not m_Reload
                Dim _bLocalInfo As Boolean = Not m_Reload

                _LoadCtl = New CLoadController(m_LogFolderPath, m_DataFolderPath, m_CaldaLio.CryptoKey, m_DeviceManagementInfo, m_Parent, _bDeviceInfo, _bLocalInfo, m_Reload)

                _LoadCtl.SysOID_Collection = Me.m_CaldaLio.TargetDeviceKeyCollection
                _LoadCtl.Execute()
                m_LoadResult = _LoadCtl.LoadResult

                ' On success the controller's device and management info replace this object's
                ' copies, so later calls see the updated info.
                If m_LoadResult Then
                    m_Device = _LoadCtl.Device
                    m_DeviceManagementInfo = _LoadCtl.DeviceManagementInfo
                    Return
                Else
                    m_LastSdkError = _LoadCtl.LastSdkError
                    m_LastError = _LoadCtl.LastError

                    '--------------------------------------------------'
                    ' Api再読み込み時とOption再読み込み時はメッセージ '
                    ' を表示せず、直接ログ画面に表示する為            '
                    ' メッセージ表示は読み込み元で行う                '
                    '--------------------------------------------------'
                    If Not m_Reload Then
                        ' AuthenticationError and Other show nothing here; every other error shows
                        ' one of two messages.
                        Select Case m_LastError
                            Case CSdkSequence.ESDKLIBERROR.AuthenticationError '  UserAuth
                            Case CSdkSequence.ESDKLIBERROR.Other
                                ' Api再読み込み
                            Case Else
                                Dim _MsgBox As New CMessageBox(m_CaldaLio.MessageBoxTitle)
                                ' The open API error name selects the log-limit message instead of
                                ' the generic load error.
                                If _LoadCtl.LastOpenApiError = "GeneralOverInspectLogLimit" Then
                                    _MsgBox.ShowErrorMsg("Message_OverInspectLogLimit", "")
                                Else
                                    _MsgBox.ShowErrorMsg("Message_LoadError", "")
                                End If
                        End Select
                    End If

                End If
            Catch e As Exception
            Finally
                ' Runs on success, failure and exception alike; an exception leaves m_LoadResult
                ' as last assigned.
                _LoadCtl = Nothing
                GC.Collect()

            End Try

        End Sub

        Private Sub loadLocalMfpInfo()
            ''ローカル読み込み
            m_Device = CLocalFileConctol.LoadLocalFile(m_DataFolderPath, m_DeviceManagementInfo, m_CaldaLio.CryptoKey)
            ' On Nothing, m_LoadResult stays False from executeLoad and m_LastError keeps its
            ' previous value.
            If Not m_Device Is Nothing Then
                m_LoadResult = True
                m_LastError = 0
            End If
        End Sub

        Private m_LogFile As String
        Public ReadOnly Property LogFile() As String
            Get
                ' Callers always get an empty string rather than Nothing.
                If m_LogFile Is Nothing Then
                    m_LogFile = ""
                End If
                Return m_LogFile
            End Get
        End Property

        Public Event OnNextLocal(ByVal sender As Double)

        Private Sub loadLocalMfpInfoV4()
            ''ローカル読み込み
            m_Device = CLocalFileConctol.LoadLocalFile(m_DataFolderPath, m_DeviceManagementInfo, m_CaldaLio.CryptoKey)
            If Not m_Device Is Nothing Then

                ' Decimal strings are rewritten in all three data copies before the detail
                ' sequence runs.
                Me.ChgDecimalpoint(m_Device)
                Dim deviceInfoSeq As CDetailInfoLoadSequence
                Dim fileInfos() As String
                Dim ifile As Integer
                Try
                    m_LastError = 0
                    ' The two Not m_Reload flags mirror loadMfpInfo: on reload, device and local
                    ' info are not loaded.
                    deviceInfoSeq = New CDetailInfoLoadSequence(m_LogFolderPath, m_DataFolderPath, m_CaldaLio.CryptoKey, Not m_Reload, Not m_Reload, m_Reload)
                    deviceInfoSeq.DeviceManagementInfo = m_DeviceManagementInfo
                    deviceInfoSeq.Parent = m_Parent
                    deviceInfoSeq.ExtractforLacal()
                    '*************************************************************************
                    '* delete unnecessary wsdl files.
                    '* Only "Change" and "Create" ,"Set" wsdl's are kept.
                    '*************************************************************************
                    fileInfos = Directory.GetFiles(m_DataFolderPath + "Define\CaldaLio\WSDL")
                    For ifile = 0 To fileInfos.Length - 1
                        ' The extension check ignores case, so ".wsdl" and ".WSDL" both match. The
                        ' name-prefix checks are case-sensitive. For example, "GetUser.wsdl" is
                        ' deleted, while "SetUser.WSDL" and "notes.txt" are kept.
                        If Path.GetExtension(fileInfos(ifile)).ToUpper().Equals(".WSDL") Then
                            If Path.GetFileNameWithoutExtension(fileInfos(ifile)).StartsWith("Change") = False _
                               AndAlso Path.GetFileNameWithoutExtension(fileInfos(ifile)).StartsWith("Create") = False _
                               AndAlso Path.GetFileNameWithoutExtension(fileInfos(ifile)).StartsWith("Set") = False Then
                                File.Delete(fileInfos(ifile))
                            End If
                        End If
                    Next
                Catch ex As Exception
                End Try

                ' Reached even when extraction or deletion threw, because the empty Catch swallows
                ' the error; any deletions done before the exception stay done.
                m_LoadResult = True
                m_LastError = 0

            Else
                m_LoadResult = False
            End If
        End Sub

        Public ReadOnly Property DeviceManagementInfo() As CDeviceManagementInfo
            Get
                Return m_DeviceManagementInfo
            End Get
        End Property

#Region "Chg decimal point"
        ''' <summary>
        ''' コンマ<--> ピリオドを入れ替える
        ''' </summary>
        ''' <param name="source"></param>
        ''' <returns> Source</returns>
        ''' <remarks></remarks>
        Private Function ChgDecimalpoint(ByRef source As CDevice) As Boolean
            ' Converts the program keys in DeviceData, DeviceDataB01 and DeviceDataB02. It always
            ' returns True; per-key failures are not reported.
            Me.ChgDecimalpoint(source.DeviceData.Address.ProgramKeyCollection)
            Me.ChgDecimalpoint(source.DeviceDataB01.Address.ProgramKeyCollection)
            Me.ChgDecimalpoint(source.DeviceDataB02.Address.ProgramKeyCollection)
            Return True
        End Function

        ''' <summary>
        ''' プログラムキーのコンマ$<--> ピリオドを入れ替える
        ''' </summary>
        ''' <param name="source"></param>
        ''' <returns>Source</returns>
        ''' <remarks></remarks>
        Private Function ChgDecimalpoint(ByRef source As CProgramKeyCollection) As Boolean

            ' Each key's own True or False result is discarded.
            For i As Integer = 0 To source.Count - 1
                Call Me.ChgDecimalpoint(source(i))
            Next

            Return True
        End Function


        ''' <summary>
        ''' プログラムキーのコンマ$<--> ピリオドを入れ替える
        ''' </summary>
        ''' <param name="source"></param>
        ''' <returns>Source</returns>
        ''' <remarks></remarks>
        Private Shared Function ChgDecimalpoint(ByRef source As String) As String
            ' It first parses with fr-FR rules, where comma is the decimal separator, and
            ' re-formats in the current culture. If that parse throws, it tries en-US rules. If
            ' both throw, the input is returned unchanged. For example, "12,5" parses to 12.5 and
            ' becomes "12.5" under an en-US current culture. Null or empty input is returned as
            ' is.
            Dim SrcVal As String = source
            If String.IsNullOrEmpty(SrcVal) Then Return source
            Dim dbl As Double
            Try
                dbl = Convert.ToDouble(SrcVal, CultureInfo.GetCultureInfo("fr-FR"))
                SrcVal = Convert.ToString(dbl, CultureInfo.CurrentCulture)
            Catch ex As Exception
                Try
                    dbl = Convert.ToDouble(SrcVal, CultureInfo.GetCultureInfo("en-US"))
                    SrcVal = Convert.ToString(dbl, CultureInfo.CurrentCulture)
                Catch ex2 As Exception
                    '例外時は何もしない
                End Try
            End Try
            Return SrcVal
        End Function

        ''' <summary>
        ''' Converts each scan and print dimension string in turn. An exception returns False, and
        ''' any fields converted before it keep their new values.
        ''' </summary>
        Private Function ChgDecimalpoint(ByRef source As Device.Address.CProgramKey) As Boolean
            Try

                With source.ScanConfiguration.OriginalSize
                    .Dimension.X = CMfpLoadControl.ChgDecimalpoint(.Dimension.X)
                    .Dimension.Y = CMfpLoadControl.ChgDecimalpoint(.Dimension.Y)
                End With
                With source.ScanConfiguration.OriginalErase
                    .Center = CMfpLoadControl.ChgDecimalpoint(.Center)
                    .Top = CMfpLoadControl.ChgDecimalpoint(.Top)
                    .Bottom = CMfpLoadControl.ChgDecimalpoint(.Bottom)
                    .Left = CMfpLoadControl.ChgDecimalpoint(.Left)
                    .Right = CMfpLoadControl.ChgDecimalpoint(.Right)
                End With
                With source.ScanConfiguration.Bind
                    .Value = CMfpLoadControl.ChgDecimalpoint(.Value)
                End With
                With source.PrintConfiguration.TextPrintInfo
                    With .DateStamp.PositionAdjust
                        .Horizontal.Value = CMfpLoadControl.ChgDecimalpoint(.Horizontal.Value)
                        .Vertical.Value = CMfpLoadControl.ChgDecimalpoint(.Vertical.Value)
                    End With
                    With .PageStamp.PositionAdjust
                        .Horizontal.Value = CMfpLoadControl.ChgDecimalpoint(.Horizontal.Value)
                        .Vertical.Value = CMfpLoadControl.ChgDecimalpoint(.Vertical.Value)
                    End With
                    With .Stamp.PositionAdjust
                        .Horizontal.Value = CMfpLoadControl.ChgDecimalpoint(.Horizontal.Value)
                        .Vertical.Value = CMfpLoadControl.ChgDecimalpoint(.Vertical.Value)
                    End With
                End With
            Catch ex As Exception
                Return False
            End Try
            Return True
        End Function
#End Region

#End Region

    End Class
End Namespace
