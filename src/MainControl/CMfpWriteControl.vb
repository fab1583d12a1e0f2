' Writes an edited device configuration either to a local data file or to the device through an
' SDK write controller, then hands back the refreshed device object. WriteDeviceSetting calls
' executeWrite, which picks the path from IsLocalFileManagement; each path sets m_LoadResult and
' may replace m_Device with reloaded or controller-returned data. On the device path,
' preConvertData first rewrites address, authentication and admin network data in place. On
' success the working data DeviceDataB02 gets defaults and validation and is copied into
' DeviceData and DeviceDataB01; on an SDK failure the error fields are filled from the controller
' instead.
Namespace MainControl
    Partial Public Class CMfpWriteControl
        ''' <summary>
        ''' Replaced by the controller's DeviceManagementInfo after a successful SDK write, and
        ''' checked by preConvertData for the Admin function.
        ''' </summary>
        Private m_DeviceManagementInfo As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo
        ''' <summary>
        ''' Reassigned after every local-file write by the reload, whatever the write result, and
        ''' after a successful SDK write by the controller's Device.
        ''' </summary>
        Private m_Device As DataObjectV422.CDevice
        Private m_LogFolderPath As String
        Private m_DataFolderPath As String

        ''' <summary>
        ''' Result of the most recent write, set by writeMfpToFile or writeMfpInfo and returned by
        ''' executeWrite.
        ''' </summary>
        Private m_LoadResult As Boolean
        ''' <summary>
        ''' This field, m_LastError and m_LastOpenApiError are only assigned when an SDK write
        ''' fails; a failed local-file write leaves their earlier values in place.
        ''' </summary>
        Private m_LastSdkError As Integer
        Private m_LastError As SdkLibV422.ComSequence.CSdkSequence.ESDKLIBERROR
        Private m_LastOpenApiError As String
        Private m_CryptoKey As String
        Private m_CreateUserBoxAuto As Boolean
        Private m_BoxNameToUserName As Boolean 'V4.3.2356

        Public ReadOnly Property LastSdkError() As Integer
            Get
                Return Me.m_LastSdkError
            End Get
        End Property
        Public ReadOnly Property LastError() As SdkLibV422.ComSequence.CSdkSequence.ESDKLIBERROR
            Get
                Return Me.m_LastError
            End Get
        End Property
        Public ReadOnly Property LastOpenApiError() As String
            Get
                Return Me.m_LastOpenApiError
            End Get
        End Property

        Private m_Parent As GUI.Main.FDeviceView
        Public Sub New(_DeviceManagementInfo As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo,
                       _Device As DataObjectV422.CDevice,
                       _LogFolderPath As String,
                       _DataFolderPath As String,
                       _CryptoKey As String,
                       _CreateUserBoxAuto As Boolean,
                       _BoxNameToUserName As Boolean,
                       _Parent As System.Windows.Forms.Form)
            Me.m_LogFolderPath = _LogFolderPath
            Me.m_DataFolderPath = _DataFolderPath
            Me.m_Device = _Device
            Me.m_DeviceManagementInfo = _DeviceManagementInfo
            Me.m_CryptoKey = _CryptoKey
            Me.m_CreateUserBoxAuto = _CreateUserBoxAuto
            Me.m_BoxNameToUserName = _BoxNameToUserName
            ' CType throws if a non-null form of another type is passed; a Nothing parent stays
            ' Nothing.
            Me.m_Parent = CType(_Parent, GUI.Main.FDeviceView)
        End Sub

        ''' <summary>
        ''' bolResult carries the write outcome, while the return value is a copy of the updated
        ''' device on success and Nothing on failure.
        ''' </summary>
        Public Function WriteDeviceSetting(ByRef bolResult As Boolean) As DataObjectV422.CDevice
            bolResult = executeWrite()
            If bolResult Then
                '書込後の値にするため、書き込み時に設定したObjectを元にデフォルト要素の設定をしてしまう
                With Me.m_Device
                    ' Defaults are filled before validation, and both run before the copies below,
                    ' so DeviceData and DeviceDataB01 hold the completed, validated values rather
                    ' than the raw edited ones.
                    Utility.CCommon.SettingDefaultCollection(.DeviceDataB02)
                    Utility.CCommon.AllValidator(.DeviceDataB02, Me.m_Device)
                    ' DeviceData and DeviceDataB01 each receive their own Copy of DeviceDataB02
                    ' instead of a shared reference to it.
                    .DeviceData = .DeviceDataB02.Copy

                    '更新
                    .DeviceDataB01 = .DeviceDataB02.Copy

                    ' A copy is returned, so the caller does not hold m_Device itself.
                    Return .Copy
                End With
            End If
            Return Nothing

        End Function

        ''' <summary>
        ''' 書き込み：ローカルファイル管理はローカルファイルへ、それ以外はMFP機へ
        ''' </summary>
        Private Function executeWrite() As Boolean
            ' Local-file management writes to the data folder; every other case goes through the
            ' SDK write controller.
            If Me.m_DeviceManagementInfo.IsLocalFileManagement Then
                writeMfpToFile()
            Else
                writeMfpInfo()
            End If
            Return m_LoadResult
        End Function

        '2014.04.01 書き込み処理の中にファイルへの書き込みとデータの再読込の機能を移動 Start
        '新規にMFP情報を書き込んで
        '読込みし直す
        Private Sub writeMfpToFile()
            ' The device is written and then immediately reloaded from the same folder with the
            ' same key, so m_Device reflects what was actually stored.
            m_LoadResult = CLocalFileConctol.WriteToLocalFile(Me.m_Device, Me.m_DeviceManagementInfo, Me.m_DataFolderPath, Me.m_CryptoKey, m_CreateUserBoxAuto)
            '読込みし直す
            Me.m_Device = CLocalFileConctol.LoadLocalFile(Me.m_DataFolderPath, Me.m_DeviceManagementInfo, Me.m_CryptoKey)

        End Sub
        '2014.04.01 書き込み処理の中にファイルへの書き込みとデータの再読込の機能を移動 End

        '2014.04.02 writeMfpInfoの処理内容を変更
        '2014.10.22
        '情報の書き込み

        Private Sub writeMfpInfo()
            ' Mutates m_Device.DeviceData in place, so the controller built below receives the
            ' converted data.
            preConvertData(Me.m_Device.DeviceData)

            Dim writeControl As SdkLibV422.PublicInterface.CWriteController = _
            New SdkLibV422.PublicInterface.CWriteController(Me.m_LogFolderPath, Me.m_DataFolderPath, Me.m_CryptoKey, _
                                                            Me.m_Device, Me.m_DeviceManagementInfo, Me.m_CreateUserBoxAuto, Me.m_BoxNameToUserName, _
                                                            m_Parent)
            ' LoadResult and the error or device values are read only after Execute returns.
            writeControl.Execute()
            '   取るエラー
            '　　デバイスへの接続ができない
            '　　SDKのネットワークエラー
            '　　SDKのレベルでのエラー（BA向けの分析用エラーとしたほうがいいかもしれない）
            '　　SDKのレベルでのログイン失敗
            '　　SDKのレベルでの認証失敗
            '　　SDKのレベルでのアドレス帳への書き込みエラー
            '　　SDKのレベルでの機器認証への書き込みエラー
            '　　SDKのレベルでの機器設定への書き込みエラー

            '書込後の情報をオブジェクトから取得
            '書き込み成功の場合はデータを読み取る、失敗の場合はもとの情報を入れなおす
            m_LoadResult = writeControl.LoadResult

            ' On success the controller's device and management info replace the local ones; on
            ' failure m_Device keeps the pre-write data, already altered by preConvertData.
            If m_LoadResult Then
                Me.m_Device = writeControl.Device
                Me.m_DeviceManagementInfo = writeControl.DeviceManagementInfo
            Else
                Me.m_LastSdkError = writeControl.LastSdkError
                Me.m_LastError = writeControl.LastError
                Me.m_LastOpenApiError = writeControl.LastOpenApiError
            End If
        End Sub

        '2013.06.13 プログラムキー名にプロキシ設定した宛先名を設定する
        Private Sub preConvertData(ByVal targetData As DataObjectV422.Device.CDeviceData)
            Dim i As Integer
            Dim j As Integer

            Dim AbbrEditFlag As DataObjectV422.Device.Common.CEnumDefine.EEditFlag
            ' Only entries flagged Modifided or Nothing are converted; entries with any other edit
            ' flag are skipped.
            For i = 0 To targetData.Address.AbbrCollection.Count - 1
                AbbrEditFlag = targetData.Address.AbbrCollection(i).EditFlag
                If AbbrEditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Modifided OrElse _
                AbbrEditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Nothing Then
                    v4.Plugin.CaldaLio.Utility.CAddressSetting.UpdateSmbData(targetData.Address.AbbrCollection(i).SendConfiguration.AddressInfo)
                End If
            Next


            Dim ProgramEditFlag As DataObjectV422.Device.Common.CEnumDefine.EEditFlag
            ' Same edit-flag rule as the abbreviation loop, applied to program keys.
            For j = 0 To targetData.Address.ProgramKeyCollection.Count - 1
                ProgramEditFlag = targetData.Address.ProgramKeyCollection(j).EditFlag
                If ProgramEditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Modifided OrElse _
                ProgramEditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Nothing Then
                    v4.Plugin.CaldaLio.Utility.CAddressSetting.UpdateSmbData(targetData.Address.ProgramKeyCollection(j).SendConfiguration.AddressInfo)
                End If
            Next
            ' 認証設定をBA20に書き込む際に匿名型からSMBに書き換えるための処理
            If targetData.Authentication.AuthSetting.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Nothing Then
                ' The authentication setting is converted only when its edit flag is Nothing.
                v4.Plugin.CaldaLio.Utility.CAuthSetting.UpdateSmbData(targetData.Authentication.AuthSetting)
            End If

            ' 2019.5.29 管理者情報のワークグループ反映方法を修正
            ' ワークグループとSMBパスに併記している場合はSMBパスに反映する
            If m_DeviceManagementInfo.IsLoadFunction(v2.Plugin.InterfaceDefine.CEnumDefine.EFunction.Admin) Then
                ' Runs only when the Admin function is loaded for this device.
                v4.Plugin.CaldaLio.Utility.CAdmin.UpdateSmbData(targetData.DeviceAdminSetting.NetworkSetting.WindowsNetwork)
            End If
        End Sub

        Private m_LogFile As String

        Public ReadOnly Property LogFile As String
            Get
                ' A Nothing value is turned into an empty string on first read, so callers always
                ' get a non-null string.
                If m_LogFile Is Nothing Then
                    m_LogFile = ""
                End If
                Return m_LogFile
            End Get
        End Property

        Public Event OnNextLocal(ByVal sender As Double)
    End Class
End Namespace
