' Moves device configuration between in-memory CDevice objects and encrypted local backup files,
' with CBackupDataFactory doing every load and save. SaveLocalFile either builds a fresh device
' through createNewDeviceData, which asks the user for an authentication method in dialogs and
' then fills a long list of fixed defaults, or re-saves an existing format 4.0 file under a new
' name and key. GetDeviceData, LoadLocalFile and ImportLocalFile hand back the first device of a
' loaded container. WriteToLocalFile normalises edit flags, numbering and box links before saving,
' and ExportToFile writes a trimmed copy. WriteToCacheFile saves a cache container and then puts
' fresh copies of the device's working data back. No shared fields exist, so calls depend only on
' their arguments and the files.
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.BackupV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main

Namespace MainControl
''' <summary>
''' Every member is Shared and the class declares no fields, so callers reach it through the class
''' name and nothing carries over from one call to the next.
''' </summary>
Public Class CLocalFileConctol

    'LocalBackpUP保存
    Public Shared Function SaveLocalFile(ByVal loadFilename As String, ByVal loadCryptoKey As String, _
                                          ByVal saveFileName As String, ByVal saveCryptoKey As String, _
                                          ByVal _DeviceManagementInfo As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
                                          ByVal helpFolderPath As String) As Boolean

        ' The result is True only when the final SaveWithCryptoTo reports success. A failed load,
        ' or a header version other than exactly "4.0", returns False before anything is written.
        Dim backup_data As CCommonBackupContainer = Nothing

        ' An empty load name means "create new": the device comes from the setting dialogs, not
        ' from disk. A Nothing name is not covered, because Equals is called on it and throws.
        If loadFilename.Equals("") Then
            ' Blocks on modal dialogs and returns a CDevice whose defaults are written into
            ' DeviceDataB02. That object, wrapped with the converted management info, becomes the
            ' only device in the new container.
            Dim deviceData As CDevice = createNewDeviceData(_DeviceManagementInfo, helpFolderPath)
            backup_data = BackupV422.CBackupDataFactory.CreateBackupContainer(CConvertUtil.ConvertDeviceManagementInfo(_DeviceManagementInfo), deviceData)
            Return CBackupDataFactory.SaveWithCryptoTo(backup_data, saveFileName, saveCryptoKey)
        Else
            ' Loading with loadCryptoKey and saving with saveCryptoKey stores the same container
            ' again under the second key and file name, so this branch also copies or re-keys an
            ' existing local file.
            backup_data = CBackupDataFactory.LoadFromFileWithCrypto(loadFilename, loadCryptoKey)
            If backup_data Is Nothing Then
                Return False
            Else

                ' An ordinal string comparison, so "4.00" or "4.1" counts as a mismatch and the
                ' method returns False without writing the target file.
                If backup_data.FileHeader.FileFormatVersion.Equals("4.0") Then
                    Return CBackupDataFactory.SaveWithCryptoTo(backup_data, saveFileName, saveCryptoKey)

                Else
                    Return False
                End If
            End If
        End If
    End Function

    '新規作成時にデータを読み1台目の複製を返す
    Public Shared Function GetDeviceData(ByVal loadFilename As String, ByVal loadCryptoKey As String) As DRADEVIO.bt.psa.v4.DataObjectV422.CDevice
        ' Each guard below returns Nothing instead of throwing. A container that is missing, has
        ' no list, has an empty list, has a null first entry or has no IntegratedMfpData all give
        ' the same Nothing to the caller.
        Dim backup_data As CCommonBackupContainer = Nothing


        ' The key has to match the one the file was saved with. A Nothing result covers every load
        ' failure the factory reports this way, and no detail is passed on.
        backup_data = CBackupDataFactory.LoadFromFileWithCrypto(loadFilename, loadCryptoKey)
        If backup_data Is Nothing Then
            Return Nothing

        End If
        If backup_data.MfpDataList Is Nothing Then
            Return Nothing
        End If
        If backup_data.MfpDataList.Count = 0 Then
            Return Nothing
        End If

        ' Only the first entry is checked. Later entries in a multi-device file are never
        ' examined, because only entry 0 is returned.
        If backup_data.MfpDataList(0) Is Nothing Then
            Return Nothing
        End If

        If backup_data.MfpDataList(0).IntegratedMfpData Is Nothing Then
            Return Nothing
        End If

        '複数台のデータが含まれていた場合でも先頭を返す
        Return backup_data.MfpDataList(0).IntegratedMfpData.Device.Copy

    End Function


    '通常のLocalBackpUP読込
    Public Shared Function LoadLocalFile(ByVal _DataFolderPath As String, _
                                  ByVal _DeviceManagementInfo As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
                                  ByVal cryptoKey As String) As DRADEVIO.bt.psa.v4.DataObjectV422.CDevice

        'Localファイルを読み込む
        Dim backup_data As CCommonBackupContainer = Nothing

        ' The folder path and LocalFileName are joined by plain concatenation, so _DataFolderPath
        ' must already end with a directory separator. For example, "C:\data\" with "dev1.dat"
        ' gives "C:\data\dev1.dat". WriteToLocalFile builds its target path the same way, so the
        ' two stay in step.
        backup_data = CBackupDataFactory.LoadFromFileWithCrypto((_DataFolderPath & _DeviceManagementInfo.LocalFileName), cryptoKey)

        ' A Nothing container is the only failure this method turns into Nothing; any other
        ' problem in the loaded data surfaces when the first entry is dereferenced.
        If backup_data Is Nothing Then
            'ファイル読込失敗の場合　失敗を返す
            Return Nothing
        End If

        ' Unlike GetDeviceData, this returns the loaded Device object itself rather than a Copy,
        ' so the caller works directly on the instance held by the container.
        Return backup_data.MfpDataList(0).IntegratedMfpData.Device

    End Function


    ''' <summary>
    ''' Builds a brand-new device in three stages. First it shows the main setting dialog and,
    ''' depending on the chosen method, one extra dialog or a file picker. Next it fills a long run
    ''' of fixed defaults and pre-created list slots. Finally it derives the authentication device,
    ''' reader flags and network fax type from the dialog choices. Nearly all configuration goes
    ''' into DeviceDataB02; only identity fields and the function code sit on the CDevice itself.
    ''' </summary>
    Private Shared Function createNewDeviceData(ByVal _DeviceManagementInfo As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
                                                ByVal _HelpFolderPath As String) As CDevice

        ' These three choices, read from the main dialog, drive every conditional step further
        ' down: which extra dialog appears, the track type, the auth device branch and the SIP fax
        ' branch.
        Dim AuthMethod As FLocalFileSettingMs2.DeviceAuthMethodType
        Dim SecurityLevel As FLocalFileSettingMs2.SecurityLevelType
        Dim SipFuncType As FLocalFileSettingMs2.SipFaxType
        Dim resultNew As CDevice = New CDevice
        Dim form As FLocalFileSettingMs2 = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLocalFileSettingMs2(_HelpFolderPath)
        Dim MifareKey1 As String = ""
        Dim MifareKey2 As String = ""
        ' KeyNo and BlockNo start as "1" and "0" and keep those values unless the MIFARE PID
        ' dialog runs. The other inputs stay empty strings unless their own dialog or the file
        ' picker fills them.
        Dim KeyNo As String = "1"
        Dim BlockNo As String = "0"
        Dim IdStamp As String = ""
        Dim PidLength As String = ""
        Dim IdLength As String = ""
        Dim LoadableDriverData As String = ""



        'ダイヤログを表示
        With form
            'フォームクラスを生成
            .ShowDialog()
            ' The selections are read after ShowDialog returns and before Dispose, while the form
            ' object is still usable. The dialog result itself is not checked, so whatever the
            ' form exposes at that moment is taken.
            AuthMethod = .SelectDeviceAuthMethodType
            SecurityLevel = .SelectSecurityLevelType
            SipFuncType = .SelectSipFaxType

            'フォームクラスを破棄
            .Dispose()
        End With

        '全部trueをデフォルト設定で入れる
        With resultNew.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.EnableCardType
            ' All ten reader flags set here are set to False again in the loading-option block
            ' further down. Only the types matched by AuthDataType are then switched back on, so
            ' the final flag values come from that later block, not from these.
            .EnableFelica = True
            .EnableMifare = True
            .EnableHid = True
            .EnableFcfCampus = True
            .EnableFcfGeneral = True
            .EnableSsfc = True
            .EnableLegicPid = True
            .EnableMifarePid = True
            .EnableHidiClass = True
            .EnableFelicaPrivate = True
        End With

        'MIFARE PID選択時MifareKey 入力
        If AuthMethod = FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeMifarePid Then
            ' Runs only for MIFARE PID. Its two keys, key number and block number end up in
            ' CardAuthAttributeSetting.MifarePid in the auth-method Select further down.
            Dim form1 As FLocalFileSettingMifarePID = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLocalFileSettingMifarePID(_HelpFolderPath)
            'ダイヤログを表示
            With form1
                'フォームクラスを生成
                .ShowDialog()
                MifareKey1 = .MifareKey1
                MifareKey2 = .MifareKey2
                KeyNo = .KeyNo
                BlockNo = .BlockNo

                'フォームクラスを破棄
                .Dispose()
            End With
        End If


        'legic PID選択時IdStamp入力
        If AuthMethod = FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeLegicPid Then
            ' Runs only for Legic PID. IdStamp and PidLength feed
            ' CardAuthAttributeSetting.LegicPid in the auth-method Select further down.
            Dim form2 As FLocalFileSettingLegicPID = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLocalFileSettingLegicPID(_HelpFolderPath)
            'ダイヤログを表示
            With form2
                'フォームクラスを生成
                .ShowDialog()
                IdStamp = .IdStamp
                PidLength = .PidLength

                'フォームクラスを破棄
                .Dispose()
            End With
        End If


        'HIDiclass選択時IdLength入力
        If AuthMethod = FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeHIDiClass Then
            ' Runs only for HID iClass. IdLength is copied into CardAuthAttributeSetting.HidIClass
            ' in the auth-method Select further down.
            Dim form3 As FLocalFileSettingHidIClass = New DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FLocalFileSettingHidIClass(_HelpFolderPath)
            'ダイヤログを表示
            With form3
                'フォームクラスを生成
                .ShowDialog()
                IdLength = .IdLength


                'フォームクラスを破棄
                .Dispose()
            End With
        End If

        'felicaPrivate選択時LoadableDriverData（base64）
        If AuthMethod = FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeFelicaPrivate Then
            ' For FeliCa private cards, the driver file chosen by the user is read raw and stored
            ' as Base64 text in LoadableDriverData.
            Dim sReader As IO.FileStream = Nothing
            ' A VB array bound of 2047 gives 2048 bytes (indices 0 to 2047), matching the count
            ' passed to Read.
            Dim cBuff(2047) As Byte
            Dim cBuffSize As Integer = 0
            Dim cFileDialog As New OpenFileDialog

            With cFileDialog
                .Title = CResource.GetResource("FelicaPrivate_Title", "", "")
                ' CheckFileExists is False, so the dialog can return a name that does not exist.
                ' FileMode.Open accepts only an existing file, so any open or read failure lands
                ' in the Catch below, which reports it, and the method carries on.
                .CheckFileExists = False
                .Filter = CResource.GetResource("FelicaPrivate_Filter", "", "")

                ' Cancelling the picker skips the read entirely, so LoadableDriverData stays an
                ' empty string and the method carries on with the rest of the defaults.
                If (.ShowDialog() = DialogResult.OK) Then
                    Try
                        sReader = New IO.FileStream(.FileName, IO.FileMode.Open, IO.FileAccess.Read)
                        ' A single Read call fills at most 2048 bytes, so only that first chunk of
                        ' a larger file is kept. cBuffSize records how many bytes actually
                        ' arrived, and only those are encoded.
                        cBuffSize = sReader.Read(cBuff, 0, 2048)
                    Catch ex As Exception
                        ' On failure cBuffSize is still 0, because it is assigned only when Read
                        ' returns. The Base64 conversion after the Try therefore produces an empty
                        ' string.
                        MessageBox.Show(ex.Message)
                    Finally
                        ' The stream is closed in Finally whether or not the read succeeded. An
                        ' error raised while closing is swallowed so that it cannot hide the main
                        ' result.
                        If sReader IsNot Nothing Then
                            Try
                                sReader.Close()
                            Catch ex As Exception

                            End Try
                        End If
                    End Try
                    ' Encodes exactly cBuffSize bytes. A 300-byte file gives 400 Base64 characters
                    ' (300 / 3 * 4). A full 2048-byte buffer gives 2732 characters (683 groups of
                    ' 4, the last one padded).
                    LoadableDriverData = Convert.ToBase64String(cBuff, 0, cBuffSize)
                End If
                ' The picker is disposed on both the OK and the cancel paths, because Dispose sits
                ' outside the If.
                .Dispose()
            End With
        End If


        ' Identity fields are copied from the management info onto the CDevice itself. MarketArea
        ' is the exception and goes into DeviceDataB02's general info.
        With resultNew
            .HostAddress = _DeviceManagementInfo.HostAddress
            .MacAddress = _DeviceManagementInfo.MacAddress
            .SysName = _DeviceManagementInfo.SysName
            .FWVersion = _DeviceManagementInfo.FWVersion

            With .DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.DeviceGeneralInfo
                .MarketArea = _DeviceManagementInfo.MarketArea
            End With
            .SysObjectId = _DeviceManagementInfo.SysObjectId
            'Model Name
            .ModelName = _DeviceManagementInfo.ModelName


            With .DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo

                'サポート機能
                .SupportFunction.CopyInfo = Boolean.TrueString
                ' Support flags are written as Boolean.TrueString, the text "True", rather than as
                ' Boolean values.
                .SupportFunction.Fax = Boolean.TrueString
                .SupportFunction.Fax2 = Boolean.TrueString
                .SupportFunction.Print = Boolean.TrueString
                .SupportFunction.Scan = Boolean.TrueString

                .LoadingOption.Hdd.Installed = Boolean.TrueString

            End With
            ''認証関連
            With .DeviceDataB02.Authentication.AuthSetting.AuthMode
                ' Fixed starting values for the authentication user and entry limits, taken as
                ' given.
                .AssignedAuthUser = "800"
            End With

            With .DeviceDataB02.Authentication.AuthCapability
                .MaxEntry = "1000"
            End With
            '----------------------------------------
            ' アドレス帳機能（ABBR/NO）
            ' 簡易アドレス帳（最大初期値登録数)
            ' グループ登録（最大件数/件）
            ' 1ボタンダイヤル（最大件数/件）
            '----------------------------------------
            With .DeviceDataB02.Address.AbbrConfiguration
                ' The three MaxValue figures, 2000, 100 and 400, match the number of
                ' abbreviated-dial, group and program-key slots the loops below create.
                .MaxValue = "2000"
            End With

            With .DeviceDataB02.Address.GroupAbbrConfiguration
                .MaxValue = "100"
            End With

            With .DeviceDataB02.Address.ProgramKeyConfiguration
                .MaxValue = "400"
            End With
        End With

        With resultNew.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan
            With .ScanDefault
                ' Content and subject number "1" point at the first of the ten ContentSettingList
                ' and SubjectSettingList entries created further down, which are numbered from
                ' "1".
                .SendDetailMode.Email.ContentNo = "1"
                .SendDetailMode.Email.SubjectNo = "1"
            End With
        End With


        '----------------------------------------
        ' アドレス帳機能（ABBR/NO）113
        '----------------------------------------
        'アドレス帳　簡易アドレス帳
        'アドレス帳　グループ登録
        'アドレス帳　1ボタンダイヤル
        'アドレス帳　プログラム（ｽportal利用）　ファイル書き込み　の為設定入る

        With resultNew.DeviceDataB02.Address

            '簡易アドレス帳（番号1 ～2000）
            For 番号 As Integer = 1 To 2000
                ' Pre-creates every abbreviated-dial slot so the list always holds all 2000
                ' positions. "D3" pads to at least three digits: 1 becomes "001", 45 becomes "045"
                ' and 2000 stays "2000". Each slot carries the Ignore flag until the user edits
                ' it.
                Dim AbbrNo As DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.CAbbr

                AbbrNo = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.CAbbr

                '資料62
                AbbrNo.AbbrNo = 番号.ToString("D3")
                AbbrNo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Ignore

                ' A Copy of the new entry is added, not the entry itself.
                .AbbrCollection.Add(AbbrNo.Copy)
            Next
            'グループ登録（番号1 ～100）
            For 番号 As Integer = 1 To 100
                ' Same pattern for group slots: numbers "001" to "100", each marked Ignore.
                Dim グループ As DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.CGroupAbbr

                グループ = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.CGroupAbbr

                '資料62
                グループ.GroupAbbrNo = 番号.ToString("D3")
                グループ.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Ignore

                .GroupAbbrCollection.Add(グループ.Copy)
            Next
            '1ボタンダイヤル（番号1 ～400）
            For 番号 As Integer = 1 To 400
                ' Same pattern for the 400 program-key slots: numbers "001" to "400", each marked
                ' Ignore.
                Dim ProgramKey As DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.CProgramKey

                ProgramKey = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.CProgramKey

                '資料62
                ProgramKey.KeyNo = 番号.ToString("D3")
                ProgramKey.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Ignore

                .ProgramKeyCollection.Add(ProgramKey.Copy)
            Next
            .ProgramPageNameInf.ProgramKeyPerPage = "12"

            ' Creates 34 page-name entries with indices "1" to "34" and names "PAGE1" to "PAGE34".
            ' Unlike the address slots above, each page is marked IsEntry and carries the Update
            ' flag rather than Ignore.
            For PageNo As Integer = 1 To 34

                Dim ProgramPageNum As DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter.CProgramPageName

                ProgramPageNum = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter.CProgramPageName

                ProgramPageNum.Index = PageNo.ToString
                ProgramPageNum.Name = "PAGE" & PageNo.ToString
                ProgramPageNum.IsEntry = True

                '資料62
                ProgramPageNum.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Update

                '送信宛先で設定した1ボタンダイヤル番号一覧
                .ProgramPageNameInf.ProgramPageNameList.Add(ProgramPageNum.Copy)

            Next

            '----------------------------------------
            ' 言語を設定
            '----------------------------------------
            Dim LanguageInfo As String() = New String() {"En", "Fr", "De", "Ja", "Es", "It", "Ko", "Zh_Cn", "Zh_Tw"}
            ' Adds one searchable-PDF language entry per code in the array, nine in total, each
            ' stored as a Copy.
            For Each lang As String In LanguageInfo

                Dim imageLang As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CSearchablePdfLanguage = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CSearchablePdfLanguage()
                imageLang.Language = lang
                resultNew.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan.SearchablePdfLanguageList.Add(imageLang.Copy())
                imageLang = Nothing
            Next


            ' The "{0:D64}" format pads the 12-digit number with 52 leading zeros, so the stored
            ' function code is always a 64-character digit string ending in "100000100000".
            resultNew.AdminDeviceInfo.EnableFunctionInfo2.FunctionBitStatus.FunctionCode = String.Format("{0:D64}", 100000100000L)

        End With

        '----------------------------------------
        ' 認証機能設定
        '----------------------------------------
        With resultNew.DeviceDataB02.Authentication
            ' The track type depends only on whether any device authentication method was chosen:
            ' NoSetting gives "AccountPassword" and every other choice gives
            ' "OnWithUserAuthentication".
            .AuthSetting.AuthMode.AuthType = "Device"
            If AuthMethod = FLocalFileSettingMs2.DeviceAuthMethodType.NoSetting Then
                .AuthSetting.TrackMode.TrackType = "AccountPassword"
            Else
                .AuthSetting.TrackMode.TrackType = "OnWithUserAuthentication"
            End If
            With .AuthSetting.AuthMode.ServerSetting
                '初期値順番1台目
                .DefaultServer = "1"

                ' Creates 20 empty authentication-server entries with indices "1" to "20".
                ' DefaultServer "1" refers to the first of them.
                For 番号 As Integer = 1 To 20

                    Dim Auth As DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter.CAuthenticationServerInfo

                    Auth = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter.CAuthenticationServerInfo

                    Auth.Index = 番号.ToString
                    .AuthenticationServerInfoList.Add(Auth)
                Next
            End With
        End With

        '----------------------------------------
        ' スキャン機能（受信通知設定（メール）／WebDavスキャンテンプレート設定）
        '----------------------------------------
        With resultNew.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan

            ' Pre-creates 10 content slots and 10 subject slots numbered from "1", then 8 prefix
            ' and 8 suffix slots. WriteToLocalFile later clears these in place rather than
            ' removing them.
            For 番号 As Integer = 1 To 10
                Dim ContentSetting As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CContentSetting

                ContentSetting = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CContentSetting
                ContentSetting.ContentNo = 番号.ToString
                .ContentSettingList.Add(ContentSetting)
            Next

            For 番号 As Integer = 1 To 10
                Dim SubjectSetting As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CSubjectSetting

                SubjectSetting = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CSubjectSetting
                SubjectSetting.SubjectNo = 番号.ToString
                .SubjectSettingList.Add(SubjectSetting)
            Next

            For 番号 As Integer = 1 To 8

                Dim PrefixSetting As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CPrefixSetting

                PrefixSetting = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CPrefixSetting
                PrefixSetting.Index = 番号.ToString
                .PrefixSettingList.Add(PrefixSetting)

            Next

            For 番号 As Integer = 1 To 8
                Dim SuffixSetting As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CSuffixSetting

                SuffixSetting = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CSuffixSetting
                SuffixSetting.Index = 番号.ToString
                .SuffixSettingList.Add(SuffixSetting)
            Next

            '送信保留 機能ロック
            .ScanFunction.RealTwainDefault.PanelLockTimeOut = "120"
        End With

        '----------------------------------------
        ' ファクス機能設定　ファクスパネル設定
        ' ファクス機能設定　受信設定
        '----------------------------------------

        '資料72 
        With resultNew.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Fax
            '資料72 
            With .CircuitParameter

                ' Fixed fax circuit defaults, taken as given. The multi-line block below sets only
                ' its own NumberOfReceive.
                .NumberOfReceive = "2"
                .NumberOfReDial = "3"
                .IntervalOfReDial = "3"
                With .CircuitMonitorSound
                    .Volume = "16"

                End With
            End With
            '資料74
            '資料75
            '資料76
            '資料77
            With .MultiLinesSetting
                With .CircuitParameter
                    .NumberOfReceive = "2"
                End With
            End With


        End With

        '----------------------------------------
        ' ネットワーク機能
        '----------------------------------------

        '資料80(非資料記載) TCP/IP DNS ホスト名
        resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.TcpipGeneral.Dns.HostName = "MFPLOCAL"

        '資料80(非資料記載) TCP/IP FTPクライアント プロキシ接続
        resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.FtpClient.Proxy.ServerAddress = "0.0.0.0"

        '資料89 WebDAVサーバー設定 WebDAVサーバー
        resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.WebDav.IsEnable = True
        resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.WebDav.Proxy.ServerAddress = "0.0.0.0"

        '資料112(非資料記載) Web　サービス設定  初期値
        '資料112(非資料記載) Web　サービス設定 フレンドリー名
        resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.WebService.WebService.FriendlyName = "MFPLOCAL"
        '資料112(非資料記載) Web　サービス設定 機能別有効/無効設定 
        resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.WebService.PrintService.IsEnable = False
        ' Web service print and scan are both switched off, while the friendly name above still
        ' receives a default.
        resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.WebService.ScanService.IsEnable = False

        'Appletalkの供給装置部／印刷（初期値）
        resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.AppleTalk.PrinterName = "MFPLOCAL" '◆Appletalkの印刷実行で設定必要なためとりあえず設定をを入れています

        '時刻の設定（初期値）時刻の同期
        resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Ntp.ServerAddress = "0.0.0.0"

        '資料121 システム設定　省エネ設定　モード移行設定（省電力）

        With resultNew.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Power
            ' Fixed power-mode defaults, taken as given.
            .LowPower.Value = "15"
            .SleepMode.Value = "30"
        End With
        '資料82 FTPクライアント
        '資料82 FTPクライアント プロキシ接続
        With resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.FtpClient
            'ポート番号　0001 ～ 65535
            .Proxy.PortNo = "21"
            ' The FTP port and the FTP proxy port both default to "21", within the 1 to 65535
            ' range noted above.
            .PortNo = "21"
            .TimeOut = "60"
        End With

        '資料81
        '資料81 ネットワークホスト名（英数半角 32 文字以内）
        '資料81 ドメイン WORKGROUP
        With resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.WindowsNetwork
            ' Sets the default host and workgroup names, and registers one shared printer with
            ' index "1" under the name "MFPCOM".
            .Host = "MFPHOST"
            .WorkGroup = "WORKGROUP"
            'NO.3-3 共有プリンター　設定データ作成
            Dim SmbPrinter As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CSmbPrinter = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CSmbPrinter
            With SmbPrinter
                .Index = "1"
                .Name = "MFPCOM"
            End With
            ' The printer object is added directly, without Copy, unlike the address slots
            ' earlier.
            .PrintFunction.SmbPrinterList.Add(SmbPrinter)

        End With

        'Appletalk ゾーン
        With resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.AppleTalk
            ' The AppleTalk zone and Bonjour name get fixed default texts.
            .Zone.Desired = "MFPZone"
        End With

        'Bonjour　
        With resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Bonjour
            .BonjourName = "MFPBon"
        End With

        'SMTP（初期値）
        With resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.MailSend
            '　数字入力：未入力、0.0.0.0～255.255.255.255
            .ServerAddress = "0.0.0.0"

            '　数字入力 1～65535（1～65535）
            .PortNo = "25"

            '　数字入力 1～65535（1～65535）
            .SslTslPortNo = "465"

            '　数字入力：1～1000（1～1000）
            .TimeOut = "60"

            '　数字入力　0, 1～99999(0、1～99999)
            .ServerLimit.LimitSize = "0"
            '　数字入力 0～30(0～30)
            .Authentication.PopBeforeSmtpSetting = "5"
        End With
        'POP（初期値）
        With resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.MailReceive

            '未入力、0.0.0.0～255.255.255.255
            .ServerAddress = "0.0.0.0"
            '1～65535
            .PortNo = "110"
            '1～65535
            .SslTslPortNo = "995"
            '1～1000
            .TimeOut = "30"
        End With

        'TCPソケットの設定（初期値）
        With resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.TcpSocket
            '1～65535
            .PortNo = "59158"
            '1～65535
            .SslPortNo = "59159"
            '1～65535 
            .AsciiModePortNo = "59160"
        End With

        'TCP/IP SNTP  ポーリング時間
        With resultNew.DeviceDataB02.DeviceAdminSetting.NetworkSetting.Ntp
            ' Fixed SNTP polling time and port, taken as given.
            .PollingTime = "60"
            'port番号
            .PortNo = "123"
        End With

        '資料101 システム設定　操作レベル設定
        With resultNew.DeviceDataB02.DeviceAdminSetting.PermanentSetting.OperationLevel
            '送信元アドレス変更
            .FromAddressLock2 = "PriorityUserAddr"
            '直接入力アドレス
            .DirectEditAddressLock2 = "Off"

        End With

        '資料120 システム設定　定時実行
        With resultNew.DeviceDataB02.DeviceAdminSetting
            With .PermanentSetting
                With .WeeklyTimer
                    ' The counter 0 to 6 maps to "Sun" through "Sat", so exactly seven weekly
                    ' timer entries are created in that order. No other counter value reaches the
                    ' Select.
                    For 曜日 As Integer = 0 To 6
                        Dim cTimerSetting As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CWeeklyTimerSetting = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CWeeklyTimerSetting
                        With cTimerSetting
                            Select Case 曜日
                                Case (0) : .Week = "Sun"
                                Case (1) : .Week = "Mon"
                                Case (2) : .Week = "Tue"
                                Case (3) : .Week = "Wed"
                                Case (4) : .Week = "Thu"
                                Case (5) : .Week = "Fri"
                                Case (6) : .Week = "Sat"
                            End Select
                        End With

                        ' Weekly timer entries carry only the day name; every other timer field
                        ' keeps the object's own default.
                        .WeeklyTimerSettingList.Add(cTimerSetting)

                    Next
                End With
            End With
            With .NetworkSetting
                '資料79
                '◆復旧時に問題があります。

                '資料79  TCP/IP
                With .TcpipGeneral.Address
                    ' Four auto-configuration entries with indices "1" to "4", named DHCP, BOOTP,
                    ' ARP/PING and AUTOIP in that order.
                    For 番号 As Integer = 0 To 3
                        '資料79 自動設定タイムアウト
                        Dim AutoConfig As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CAutoConfig
                        AutoConfig = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CAutoConfig
                        AutoConfig.Index = (番号 + 1).ToString
                        Select Case 番号
                            Case (0) : AutoConfig.Name = "DHCP"
                            Case (1) : AutoConfig.Name = "BOOTP"
                            Case (2) : AutoConfig.Name = "ARP/PING"
                            Case (3) : AutoConfig.Name = "AUTOIP"
                        End Select

                        .AutoConfigList.Add(AutoConfig)

                    Next

                End With

                With .TcpipGeneral.Dns
                    ' Eight search-domain slots are added with no values set.
                    For 番号 As Integer = 0 To 7
                        Dim DnsSearchDomain As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CDnsSearchDomain
                        DnsSearchDomain = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CDnsSearchDomain
                        .DnsSearchDomainList.Add(DnsSearchDomain)
                    Next

                    For 番号 As Integer = 0 To 7

                        Dim DnsServer As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CDnsServer
                        DnsServer = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CDnsServer
                        .DNSServerList.Add(DnsServer)
                        ' Indexing by the loop counter right after Add assumes DNSServerList was
                        ' empty when the loop began, which holds for a freshly constructed device.
                        ' With earlier entries present, the address would land on the wrong item.
                        .DNSServerList(番号).IpAddress = "0.0.0.0"

                    Next

                End With

                'RAWポート設定
                With .RawPort
                    ' Six raw-port entries with indices "1" to "6": the first uses port 9100 and
                    ' the rest use 9112 to 9116.
                    For 番号 As Integer = 0 To 5

                        Dim RawPort As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CPortSetting
                        RawPort = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CPortSetting
                        RawPort.Index = (番号 + 1).ToString
                        Select Case 番号
                            Case (0) : RawPort.PortNo = "9100"
                            Case (1) : RawPort.PortNo = "9112"
                            Case (2) : RawPort.PortNo = "9113"
                            Case (3) : RawPort.PortNo = "9114"
                            Case (4) : RawPort.PortNo = "9115"
                            Case (5) : RawPort.PortNo = "9116"
                        End Select

                        .PortSettingList.Add(RawPort)
                    Next
                End With
                'アドレスフィルター
                With .IPFiltering
                    '受信許可
                    For 番号 As Integer = 0 To 4

                        Dim FilteringAddressRange As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CFilteringAddressRange
                        FilteringAddressRange = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CFilteringAddressRange
                        FilteringAddressRange.Index = (番号 + 1).ToString
                        .Admission.AddressRangeList.Add(FilteringAddressRange)
                        .Admission.AddressRangeList(番号).StartAddress = "0.0.0.0"
                        .Admission.AddressRangeList(番号).EndAddress = "0.0.0.0"

                    Next
                    '受信拒否
                    For 番号 As Integer = 0 To 4

                        Dim FilteringAddressRange As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CFilteringAddressRange
                        FilteringAddressRange = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CFilteringAddressRange
                        FilteringAddressRange.Index = (番号 + 1).ToString
                        .Rejection.AddressRangeList.Add(FilteringAddressRange)
                        .Rejection.AddressRangeList(番号).StartAddress = "0.0.0.0"
                        .Rejection.AddressRangeList(番号).EndAddress = "0.0.0.0"

                    Next

                End With
                'Windows ネットワーク
                With .WindowsNetwork.Wins

                    ' Two WINS servers. The Priority assignments after the loop address items 0
                    ' and 1 directly, so the loop count here has to stay at two or more.
                    For 番号 As Integer = 0 To 1

                        Dim WinsServer As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CWinsServer
                        WinsServer = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CWinsServer

                        '資料81 WINSサーバー 優先サーバー
                        WinsServer.Index = (番号 + 1).ToString
                        .WinsServerList.Add(WinsServer)
                        .WinsServerList(番号).IpAddress = "0.0.0.0"
                    Next
                    .WinsServerList(0).Priority = "Primary"
                    .WinsServerList(1).Priority = "Secondary"
                End With

                'LDAP
                With .Ldap
                    ' Five LDAP servers with indices "1" to "5". Each gets its own
                    ' authentication-user list holding one user with index "1", plus fixed port,
                    ' result-limit and timeout values set through the counter after Add.
                    For 番号 As Integer = 0 To 4

                        Dim LdapServer As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CLdapServer
                        Dim AuthenticationUser As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CAuthenticationUser

                        LdapServer = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CLdapServer

                        AuthenticationUser = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CAuthenticationUser
                        With AuthenticationUser
                            .Index = "1"
                        End With

                        '資料86 LDAPサーバー設定 *
                        With LdapServer
                            .Index = (番号 + 1).ToString
                            .AuthenticationUserList.Add(AuthenticationUser)
                        End With

                        .ServerList.Add(LdapServer)
                        .ServerList(番号).ServerAddress = "0.0.0.0"
                        .ServerList(番号).PortNo = "389"
                        .ServerList(番号).SslPortNo = "636"
                        .ServerList(番号).MaxResult = "100"
                        .ServerList(番号).TimeOut = "60"
                    Next
                End With

                'Netware
                With .NetWare
                    ' "0 To 0" runs exactly once, creating one print-server entry and one printer
                    ' entry, both with index "1".
                    For 番号 As Integer = 0 To 0
                        Dim PServer As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CPServer
                        PServer = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CPServer
                        PServer.Index = (番号 + 1).ToString
                        .PServerList.Add(PServer)
                    Next

                    For 番号 As Integer = 0 To 0
                        Dim NPrinter As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CNPrinter

                        NPrinter = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CNPrinter
                        NPrinter.Index = (番号 + 1).ToString
                        .NPrinterList.Add(NPrinter)
                    Next

                End With

                'IPP プリンター　URI　基本設定
                With .Ipp
                    '印刷（初期値）

                    For 番号 As Integer = 0 To 5
                        ' Six printer-URI slots, then six operation entries with indices "1" to
                        ' "6" mapped in order to PrintJob, ValidateJob, CancelJob,
                        ' GetJobAttributes, GetJobs and GetPrinterAttributes.
                        Dim PrinterUri As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CPrinterUri
                        PrinterUri = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CPrinterUri
                        PrinterUri.Index = (番号 + 1).ToString
                        .PrinterUriList.Add(PrinterUri)

                    Next
                    For 番号 As Integer = 0 To 5
                        Dim Operation As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.COperation
                        Operation = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.COperation
                        With Operation
                            .Index = (番号 + 1).ToString
                            Select Case 番号
                                Case (0) : .Type = "PrintJob"
                                Case (1) : .Type = "ValidateJob"
                                Case (2) : .Type = "CancelJob"
                                Case (3) : .Type = "GetJobAttributes"
                                Case (4) : .Type = "GetJobs"
                                Case (5) : .Type = "GetPrinterAttributes"
                            End Select
                        End With
                        .OperationList.Add(Operation)
                    Next
                End With

                'Snmp	
                With .Snmp

                    ' Fixed UDP port for the SNMP settings, taken as given.
                    .UdpPortNo = "161"
                    For 番号 As Integer = 0 To 1
                        Dim Community As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CCommunity
                        Community = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CCommunity
                        With Community
                            .Index = (番号 + 1).ToString
                            Select Case 番号
                                ' Community 1 is read-write "private" and community 2 is read-only
                                ' "public".
                                Case (0) : .AccessRight = "ReadWrite" : .CommunityName = "private"
                                Case (1) : .AccessRight = "ReadOnly" : .CommunityName = "public"
                            End Select
                        End With
                        .CommunityList.Add(Community)
                    Next

                    For 番号 As Integer = 0 To 2
                        Dim SnmpUser As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CSnmpUser
                        SnmpUser = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CSnmpUser
                        With SnmpUser
                            .Index = (番号 + 1).ToString

                            Select Case 番号
                                ' Three SNMP users in order: read-write "restrict", read-only
                                ' "initial" and discovery "public".
                                Case (0) : .AccessType = "ReadWrite" : .UserName = "restrict"
                                Case (1) : .AccessType = "ReadOnly" : .UserName = "initial"
                                Case (2) : .AccessType = "Discovery" : .UserName = "public"
                            End Select

                        End With

                        .UserList.Add(SnmpUser)

                    Next

                End With

                'Smime
                With .Smime
                    ' S/MIME gets only this condition flag; the rest of its settings keep the
                    ' object defaults.
                    .IsCondition = True
                End With 'Smime
                'メール受信（SMTPサーバー）
                With .MailReceiveSmtp
                    'メール 機能設定
                    .IsEnable = True

                    'SMTP認証設定

                    With .MailReceiveSmtpAuthentication

                        ' Ten SMTP authentication slots with indices "1" to "10".
                        For 番号 As Integer = 1 To 10

                            Dim SmtpAuthSetting As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CMailReceiveSmtpAuthSetting
                            SmtpAuthSetting = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CMailReceiveSmtpAuthSetting
                            With SmtpAuthSetting
                                .Index = 番号.ToString
                            End With

                            .SmtpAuthSettingList.Add(SmtpAuthSetting)

                        Next

                    End With


                    '受信ドメインの設定
                    With .DomainFilter.AdmissionDomain

                        ' Fifty admission-domain slots and, in the next block, fifty
                        ' rejection-domain slots, each indexed "1" to "50" with no domain text.
                        For 番号 As Integer = 1 To 50
                            Dim DomainInfo As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CMailReceiveSmtpDomainInfo
                            DomainInfo = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CMailReceiveSmtpDomainInfo
                            With DomainInfo
                                .Index = 番号.ToString
                            End With
                            .DomainInfoList.Add(DomainInfo)
                        Next
                    End With

                    '受信拒否ドメインの設定
                    With .DomainFilter.RejectionDomain

                        For 番号 As Integer = 1 To 50
                            Dim DomainInfo As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CMailReceiveSmtpDomainInfo
                            DomainInfo = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CMailReceiveSmtpDomainInfo
                            With DomainInfo
                                .Index = 番号.ToString
                            End With
                            .DomainInfoList.Add(DomainInfo)
                        Next
                    End With

                End With

                'IPsec
                With .TcpipGeneral.Ipsec
                    ' IPsec is switched off, yet its lists are still filled: 4 IKE entries, 8 SA
                    ' entries and 10 partner-address entries, all indexed from "1".
                    .IsEnable = False

                    'Ike(IKE)設定
                    With .Ike
                        For 番号 As Integer = 1 To 4

                            Dim IkeInfo As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CIkeInfo
                            IkeInfo = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CIkeInfo
                            With IkeInfo
                                .Index = 番号.ToString
                            End With
                            .IkeInfoList.Add(IkeInfo)
                        Next
                    End With

                    'IPsec SA(自動通信用)設定
                    With .IpsecSa
                        For 番号 As Integer = 1 To 8

                            Dim IpsecSaInfo As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CIpsecSaInfo
                            IpsecSaInfo = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CIpsecSaInfo
                            With IpsecSaInfo
                                .Index = 番号.ToString
                            End With
                            .IpsecSaInfoList.Add(IpsecSaInfo)
                        Next
                    End With

                    '通信相手アドレス設定
                    With .CorrespondencePartAddress

                        For 番号 As Integer = 1 To 10
                            Dim PfsInfo As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CPfsInfo
                            PfsInfo = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter.CPfsInfo
                            With PfsInfo
                                .Index = 番号.ToString
                            End With
                            .PfsInfoList.Add(PfsInfo)
                        Next

                    End With

                End With


            End With

        End With

        'オプション機能
        With resultNew.DeviceDataB02

            'def-vb-off（ライセンスグループキャラクター） 資料102
            With .DeviceAdminSetting.PermanentSetting

                ' Twenty licence-group references with group numbers "1" to "20" are added under
                ' ReferLicenceSetting.
                For 番号 As Integer = 1 To 20

                    Dim ReferLicence As DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CReferLicenceGroup

                    ReferLicence = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter.CReferLicenceGroup

                    With ReferLicence
                        .ReferGroupNo = 番号.ToString
                    End With

                    .ReferLicenceSetting.ReferLicenceGroupList.Add(ReferLicence)

                Next

            End With

        End With

        ' Switches every reader device and card type off and clears the biometric device type. The
        ' AuthDataType Select further down then turns on only what the chosen method needs.
        With resultNew.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption
            '生体認証デバイス
            .CardAuthenticationDevice = "Off"
            .LoadableDevice = "Off"
            .BiometricAuthenticationDevice = "Off"
            .BiometricAuthDeviceType = String.Empty

            With .EnableCardType
                .EnableFcfCampus = False
                .EnableFcfGeneral = False
                .EnableFelica = False
                .EnableFelicaPrivate = False
                .EnableHid = False
                .EnableHidiClass = False
                .EnableLegicPid = False
                .EnableMifare = False
                .EnableMifarePid = False
                .EnableSsfc = False
            End With


        End With

        '認証機能設定 
        With resultNew.DeviceDataB02.DeviceAdminSetting

            ' IsPrinterJobStoreMode is cleared first, and only the two biometric cases set it back
            ' to True. Every branch sets SecurityLevel "3" and a CardType. CardAuth and
            ' CardTypeFelica produce identical settings. If AuthMethod matches no case, only the
            ' cleared store mode is written here.
            With .PermanentSetting.AuthDeviceSetting
                .IsPrinterJobStoreMode = False
                Select Case AuthMethod

                    Case FLocalFileSettingMs2.DeviceAuthMethodType.NoSetting

                        .DeviceAuthMethod = "None"
                        .CardAuthSetting.CardType = "Felica"
                        .BiometricAuthSetting.SecurityLevel = "3"

                    Case FLocalFileSettingMs2.DeviceAuthMethodType.BiometricAuth101

                        .DeviceAuthMethod = "BiometricAuth"
                        .CardAuthSetting.CardType = "Felica"
                        .BiometricAuthSetting.SecurityLevel = "3"

                        .BiometricAuthSetting.IsAlarmSound = True
                        .BiometricAuthSetting.BioActionSetting = "OneOnMulti"
                        .IsPrinterJobStoreMode = True

                        .BiometricAuthSetting.BiometricAuthDeviceType = "Au101"

                    Case FLocalFileSettingMs2.DeviceAuthMethodType.BiometricAuth102

                        .DeviceAuthMethod = "BiometricAuth"
                        .CardAuthSetting.CardType = "Felica"
                        .BiometricAuthSetting.SecurityLevel = "3"

                        .BiometricAuthSetting.IsAlarmSound = True
                        .BiometricAuthSetting.BioActionSetting = "OneOnMulti"
                        .IsPrinterJobStoreMode = True

                        .BiometricAuthSetting.BiometricAuthDeviceType = "Au102"

                    Case FLocalFileSettingMs2.DeviceAuthMethodType.CardAuth

                        .DeviceAuthMethod = "CardAuth"
                        .CardAuthSetting.CardType = "Felica"
                        .CardAuthSetting.CardActionSetting = "CardOnly"
                        .BiometricAuthSetting.SecurityLevel = "3"

                    Case FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeFelica

                        .DeviceAuthMethod = "CardAuth"
                        .CardAuthSetting.CardType = "Felica"
                        .CardAuthSetting.CardActionSetting = "CardOnly"
                        .BiometricAuthSetting.SecurityLevel = "3"

                    Case FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeMifare

                        .DeviceAuthMethod = "CardAuth"
                        .CardAuthSetting.CardType = "Mifare"
                        .CardAuthSetting.CardActionSetting = "CardOnly"
                        .BiometricAuthSetting.SecurityLevel = "3"


                    Case FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeHID

                        .DeviceAuthMethod = "CardAuth"
                        .CardAuthSetting.CardType = "Hid"
                        .CardAuthSetting.CardActionSetting = "CardOnly"
                        .BiometricAuthSetting.SecurityLevel = "3"

                    Case FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeHIDiClass

                        .DeviceAuthMethod = "CardAuth"
                        .CardAuthSetting.CardType = "HidIClass"
                        .CardAuthSetting.CardActionSetting = "CardOnly"
                        .BiometricAuthSetting.SecurityLevel = "3"

                        ' The only branch that uses the HID iClass dialog value. If that dialog's
                        ' IdLength was empty, the empty string is stored as it stands.
                        .CardAuthSetting.CardAuthAttributeSetting.HidIClass.IdLength = IdLength

                    Case FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeFcfGeneral

                        .DeviceAuthMethod = "CardAuth"
                        .CardAuthSetting.CardType = "FcfGeneral"
                        .CardAuthSetting.CardActionSetting = "CardOnly"
                        .BiometricAuthSetting.SecurityLevel = "3"

                    Case FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeFcfCampus

                        .DeviceAuthMethod = "CardAuth"
                        .CardAuthSetting.CardType = "FcfCampus"
                        .CardAuthSetting.CardActionSetting = "CardOnly"
                        .BiometricAuthSetting.SecurityLevel = "3"

                    Case FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeSsfc

                        .DeviceAuthMethod = "CardAuth"
                        .CardAuthSetting.CardType = "Ssfc"
                        .CardAuthSetting.CardActionSetting = "CardOnly"
                        .BiometricAuthSetting.SecurityLevel = "3"


                    Case FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeMifarePid

                        .DeviceAuthMethod = "CardAuth"
                        .CardAuthSetting.CardType = "MifarePid"
                        .CardAuthSetting.CardActionSetting = "CardOnly"
                        .BiometricAuthSetting.SecurityLevel = "3"
                        ' The MIFARE PID values come from the extra dialog. If it did not run,
                        ' KeyNo "1" and BlockNo "0" from the declarations are stored.
                        .CardAuthSetting.CardAuthAttributeSetting.MifarePid.MifareKey1 = MifareKey1
                        .CardAuthSetting.CardAuthAttributeSetting.MifarePid.MifareKey2 = MifareKey2
                        .CardAuthSetting.CardAuthAttributeSetting.MifarePid.BlockNo = BlockNo
                        .CardAuthSetting.CardAuthAttributeSetting.MifarePid.KeyNo = KeyNo

                    Case FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeLegicPid
                        .DeviceAuthMethod = "CardAuth"
                        .CardAuthSetting.CardType = "LegicPid"
                        .CardAuthSetting.CardActionSetting = "CardOnly"
                        .BiometricAuthSetting.SecurityLevel = "3"
                        .CardAuthSetting.CardAuthAttributeSetting.LegicPid.IdStamp = IdStamp
                        .CardAuthSetting.CardAuthAttributeSetting.LegicPid.PidLength = PidLength

                    Case FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeFelicaPrivate
                        .DeviceAuthMethod = "CardAuth"
                        .CardAuthSetting.CardType = "FelicaPrivate"
                        .CardAuthSetting.CardActionSetting = "CardOnly"
                        .BiometricAuthSetting.SecurityLevel = "3"
                        ' An empty string is stored when the file picker was cancelled or the read
                        ' failed.
                        .CardAuthSetting.CardAuthAttributeSetting.FelicaPrivate.LoadableDriverData = LoadableDriverData
                End Select
            End With


            ' AuthDataType is read from the AuthDeviceSetting just filled above. Its cases decide
            ' which reader device and card flags go back on after the reset. A type with no case
            ' here leaves everything Off.
            Select Case resultNew.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.AuthDataType
                '複数
                Case DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.BiometricCardMulti

                    With resultNew.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption
                        '生体認証デバイス
                        .BiometricAuthenticationDevice = "On"

                        ' The loading option takes the biometric device type only when it is
                        ' exactly "Au101" or "Au102". Any other value leaves it as the
                        ' String.Empty set during the reset.
                        If resultNew.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.BiometricAuthSetting.BiometricAuthDeviceType = "Au101" Then
                            .BiometricAuthDeviceType = "Au101"

                        ElseIf resultNew.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.BiometricAuthSetting.BiometricAuthDeviceType = "Au102" Then
                            .BiometricAuthDeviceType = "Au102"
                        End If
                    End With

                    'Felica
                Case DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.CardMulti, _
                     DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.CardSingleFelica, _
                     DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.CardSingleFcfGeneral, _
                     DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.CardSingleFcfCampus, _
                     DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.CardSingleMifare

                    ' The multi-card and single FeliCa, FCF and MIFARE types all enable the same
                    ' five card types. HID, HID iClass, the PID types and FeliCa private stay off
                    ' for them.
                    With resultNew.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption
                        .CardAuthenticationDevice = "On"
                        With .EnableCardType
                            .EnableFcfCampus = True
                            .EnableFcfGeneral = True
                            .EnableFelica = True
                            .EnableMifare = True
                            .EnableSsfc = True
                        End With
                    End With
                    'FelicaPrivate
                Case DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.CardSingleFelicaPrivate


                    ' FeliCa private also turns on the loadable device and MIFARE, besides its own
                    ' card type.
                    With resultNew.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption
                        .CardAuthenticationDevice = "On"
                        .LoadableDevice = "On"
                        With .EnableCardType
                            .EnableFelicaPrivate = True
                            .EnableMifare = True
                        End With
                    End With
                    'Hid
                Case DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.CardSingleHID

                    With resultNew.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption
                        .CardAuthenticationDevice = "On"
                        .LoadableDevice = "On"
                        With .EnableCardType
                            .EnableHid = True
                        End With
                    End With
                    'hidiClass
                Case DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.CardSingleHidiClass

                    With resultNew.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption
                        .CardAuthenticationDevice = "On"
                        .LoadableDevice = "On"

                        With .EnableCardType
                            .EnableHidiClass = True
                        End With
                    End With
                    'PID
                Case DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.CardSingleLegicPid


                    With resultNew.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption
                        .CardAuthenticationDevice = "On"
                        .LoadableDevice = "On"
                        With .EnableCardType
                            .EnableLegicPid = True
                            .EnableMifare = True
                        End With
                    End With

                Case DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting.AuthDataTypeEnum.CardSingleMifarePid

                    With resultNew.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo.LoadingOption
                        .CardAuthenticationDevice = "On"
                        .LoadableDevice = "On"
                        With .EnableCardType
                            .EnableMifare = True
                            .EnableMifarePid = True
                        End With
                    End With
            End Select

            ' SipFax also marks the SIP adapter as supported and NoSetting marks it unsupported.
            ' IPAddressFax sets only the fax type and leaves the adapter flag at its object
            ' default.
            Select Case SipFuncType

                Case FLocalFileSettingMs2.SipFaxType.SipFax

                    .DeviceDetailInfo.SupportFunction.IsSupportSipAdapter = True
                    .PermanentSetting.NetworkFaxPermanentInf.NetworkFaxSetting.TypeInfo = "SipFax"
                Case FLocalFileSettingMs2.SipFaxType.IPAddressFax
                    .PermanentSetting.NetworkFaxPermanentInf.NetworkFaxSetting.TypeInfo = "IPAddressFax"
                Case FLocalFileSettingMs2.SipFaxType.NoSetting
                    .DeviceDetailInfo.SupportFunction.IsSupportSipAdapter = False
                    .PermanentSetting.NetworkFaxPermanentInf.NetworkFaxSetting.TypeInfo = "None"

            End Select
            ' Internet fax support is set to True on every path, whatever the SIP choice was.
            .DeviceDetailInfo.SupportFunction.IsSupportIfax = True

        End With

        'Localファイルを返す。
        Return resultNew

    End Function

    ''' <summary>
    ''' Returns one more than the highest numeric BoxID in the list, without filling gaps. For
    ''' example, IDs "3", "7" and "5" give "8", and an empty list gives "1". A BoxID that is not a
    ''' number makes Convert.ToInt32 throw. A Nothing BoxID converts to 0 and so does not raise the
    ''' maximum.
    ''' </summary>
    Private Shared Function getEmptyBoxId(ByVal list As Device.Box.CUserBoxList) As String
        Dim id As Integer = 0

        For index As Integer = 0 To list.Count - 1
            If Convert.ToInt32(list(index).BoxID) > id Then
                id = Convert.ToInt32(list(index).BoxID)
            End If
        Next

        Return (id + 1).ToString
    End Function

    ''' <summary>
    ''' Prepares a device edited in the GUI for storage and saves it to the local file. First it
    ''' creates boxes that Box-mode address entries point to, then it turns Add and Modify flags
    ''' into Update, and Delete flags into blank Ignore slots or removals. Next it renumbers users
    ''' and tracks and fills authentication data markers. Finally it copies DeviceData into both
    ''' backup properties and writes the container. The steps that test for Add or Modify have to
    ''' come before the passes that rewrite those flags to Update.
    ''' </summary>
    Public Shared Function WriteToLocalFile(ByVal _Device As CDevice, _
                                             ByVal _DeviceManagementInfo As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
                                             ByVal _DataFolderPath As String, _
                                             ByVal cryptoKey As String, _
                                             ByVal _UserBoxAutoCreate As Boolean) As Boolean


        Dim backup_data As CCommonBackupContainer = Nothing


        '2014/02/25 SmbPrinter対応
        '        ----------------------------------------------
        Dim formDevice As CDevice
        '       バックアップ用のデバイスデータからCDeviceフォーマットのデータを作成
        formDevice = _Device

        ' formDevice refers to the same object as _Device, so this call and every edit below reach
        ' the container built at the end.
        DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility.CAdmin.UpdateSmbData(_Device.DeviceData.DeviceAdminSetting.NetworkSetting.WindowsNetwork)
        '----------------------------------------------


        'アドレス帳関連
        '        ----------------------------------------------
        ' アドレス帳の送信先でボックス指定の場合に、ボックスデータが存在しない場合でも
        ' ハードの仕様から ボックスデータも一緒に作成するように変更
        ' 上記の仕様で形式上作成されてしまうボックスデータをDBに保存しておくために
        ' ここで追加する
        '        ----------------------------------------------
        '簡易アドレス帳
        For Index As Integer = 0 To _Device.DeviceData.Address.AbbrCollection.Count - 1
            ' Runs before the flag-rewriting passes further down, because it picks out entries by
            ' their Add or Modify flag. An entry that sends to a box but has no BoxID gets a new
            ' public box, named after the address entry's box name.
            Dim cAddressInfo As Device.Address.CAbbr
            cAddressInfo = _Device.DeviceData.Address.AbbrCollection(Index)
            Select Case cAddressInfo.EditFlag
                Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                     Device.Common.CEnumDefine.EEditFlag.Add
                    If cAddressInfo.SendConfiguration.AddressInfo.SendMode = "Box" Then
                        'Default設定の値が残っている可能性があります
                        If cAddressInfo.SendConfiguration.AddressInfo.BoxMode.BoxID Is Nothing OrElse _
                           cAddressInfo.SendConfiguration.AddressInfo.BoxMode.BoxID.Equals("") Then
                            Dim NewBoxInfo As New DRADEVIO.bt.psa.v4.DataObjectV422.Device.Box.CBoxInfo
                            NewBoxInfo.ComInf.BoxName = cAddressInfo.SendConfiguration.AddressInfo.BoxMode.Name
                            NewBoxInfo.CreateInf.UserName = "Public"
                            ' getEmptyBoxId sees each box as soon as it is added, so IDs keep
                            ' rising within one call. With boxes 1 to 3 already present, two
                            ' entries needing boxes receive "4" and then "5".
                            NewBoxInfo.BoxID = getEmptyBoxId(_Device.DeviceData.DeviceBox.UserBoxList)
                            NewBoxInfo.ComInf.BoxAttribute.Attribute = "Public"
                            'DBが参照する属性を設定
                            cAddressInfo.SendConfiguration.AddressInfo.BoxMode.BoxID = NewBoxInfo.BoxID
                            _Device.DeviceData.DeviceBox.UserBoxList.Add(NewBoxInfo)
                        End If
                    End If
            End Select
            _Device.DeviceData.Address.AbbrCollection(Index) = cAddressInfo
        Next
        'プログラムキー
        For Index As Integer = 0 To _Device.DeviceData.Address.ProgramKeyCollection.Count - 1
            Dim cProgramKeyInfo As Device.Address.CProgramKey
            cProgramKeyInfo = _Device.DeviceData.Address.ProgramKeyCollection(Index)
            Select Case cProgramKeyInfo.EditFlag
                Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                     Device.Common.CEnumDefine.EEditFlag.Add
                    ' Same box creation as for abbreviated dials, applied to program keys that
                    ' send to a box with no ID yet.
                    If cProgramKeyInfo.SendConfiguration.AddressInfo.SendMode = "Box" Then
                        'Default設定の値が残っている可能性があります
                        If cProgramKeyInfo.SendConfiguration.AddressInfo.BoxMode.BoxID Is Nothing OrElse _
                           cProgramKeyInfo.SendConfiguration.AddressInfo.BoxMode.BoxID.Equals("") Then
                            Dim NewBoxInfo As New DRADEVIO.bt.psa.v4.DataObjectV422.Device.Box.CBoxInfo
                            NewBoxInfo.ComInf.BoxName = cProgramKeyInfo.SendConfiguration.AddressInfo.BoxMode.Name
                            NewBoxInfo.CreateInf.UserName = "Public"
                            NewBoxInfo.BoxID = getEmptyBoxId(_Device.DeviceData.DeviceBox.UserBoxList)
                            NewBoxInfo.ComInf.BoxAttribute.Attribute = "Public"
                            'DBが参照する属性を設定
                            cProgramKeyInfo.SendConfiguration.AddressInfo.BoxMode.BoxID = NewBoxInfo.BoxID
                            _Device.DeviceData.DeviceBox.UserBoxList.Add(NewBoxInfo)
                        End If
                    End If
            End Select
            _Device.DeviceData.Address.ProgramKeyCollection(Index) = cProgramKeyInfo
        Next

        '簡易アドレス帳
        For Index As Integer = 0 To _Device.DeviceData.Address.AbbrCollection.Count - 1
            Dim cAddressInfo As Device.Address.CAbbr
            cAddressInfo = _Device.DeviceData.Address.AbbrCollection(Index)
            Select Case cAddressInfo.EditFlag
                Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                     Device.Common.CEnumDefine.EEditFlag.Add
                    cAddressInfo.EditFlag = Device.Common.CEnumDefine.EEditFlag.Update
                    'UpdateSmbData
                    DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility.CAddressSetting.UpdateSmbData(cAddressInfo.SendConfiguration.AddressInfo)

                Case Device.Common.CEnumDefine.EEditFlag.Delete
                    Dim NewData As Device.Address.CAbbr
                    NewData = New Device.Address.CAbbr
                    NewData.AbbrNo = cAddressInfo.AbbrNo
                    NewData.EditFlag = Device.Common.CEnumDefine.EEditFlag.Ignore
                    cAddressInfo = NewData
            End Select
            _Device.DeviceData.Address.AbbrCollection(Index) = cAddressInfo
        Next
        '-----------グループ登録-------
        'グループ登録
        For Index As Integer = 0 To _Device.DeviceData.Address.GroupAbbrCollection.Count - 1
            ' Group entries follow the same rule, without any send-address refresh.
            Dim cGroupAddressInfo As Device.Address.CGroupAbbr
            cGroupAddressInfo = _Device.DeviceData.Address.GroupAbbrCollection(Index)
            Select Case cGroupAddressInfo.EditFlag
                Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                     Device.Common.CEnumDefine.EEditFlag.Add
                    cGroupAddressInfo.EditFlag = Device.Common.CEnumDefine.EEditFlag.Update
                Case Device.Common.CEnumDefine.EEditFlag.Delete
                    Dim NewData As Device.Address.CGroupAbbr
                    NewData = New Device.Address.CGroupAbbr
                    NewData.GroupAbbrNo = cGroupAddressInfo.GroupAbbrNo
                    NewData.EditFlag = Device.Common.CEnumDefine.EEditFlag.Ignore
                    cGroupAddressInfo = NewData
            End Select
            _Device.DeviceData.Address.GroupAbbrCollection(Index) = cGroupAddressInfo
        Next

        '-----------プログラムキー-------
        'プログラムキー
        For Index As Integer = 0 To _Device.DeviceData.Address.ProgramKeyCollection.Count - 1
            ' Program keys follow the same rule as abbreviated dials, including the send-address
            ' refresh for Add and Modify entries.
            Dim cProgramKeyInfo As Device.Address.CProgramKey
            cProgramKeyInfo = _Device.DeviceData.Address.ProgramKeyCollection(Index)
            Select Case cProgramKeyInfo.EditFlag
                Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                     Device.Common.CEnumDefine.EEditFlag.Add
                    cProgramKeyInfo.EditFlag = Device.Common.CEnumDefine.EEditFlag.Update
                    'UpdateSmbData
                    DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility.CAddressSetting.UpdateSmbData(cProgramKeyInfo.SendConfiguration.AddressInfo)
                Case Device.Common.CEnumDefine.EEditFlag.Delete
                    Dim NewData As Device.Address.CProgramKey
                    NewData = New Device.Address.CProgramKey
                    NewData.KeyNo = cProgramKeyInfo.KeyNo
                    NewData.EditFlag = Device.Common.CEnumDefine.EEditFlag.Ignore
                    cProgramKeyInfo = NewData
            End Select
            _Device.DeviceData.Address.ProgramKeyCollection(Index) = cProgramKeyInfo
        Next

        'プログラムページ名
        For Index As Integer = 0 To _Device.DeviceData.Address.ProgramPageNameInf.ProgramPageNameList.Count - 1
            ' Page names are blanked on Delete while keeping their Index, so all page positions
            ' survive into the saved file.
            Dim cProgramPageNameInfo As Device.Address.Parameter.CProgramPageName
            cProgramPageNameInfo = _Device.DeviceData.Address.ProgramPageNameInf.ProgramPageNameList(Index)
            Select Case cProgramPageNameInfo.EditFlag
                Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                     Device.Common.CEnumDefine.EEditFlag.Add
                    cProgramPageNameInfo.EditFlag = Device.Common.CEnumDefine.EEditFlag.Update
                Case Device.Common.CEnumDefine.EEditFlag.Delete
                    Dim NewData As Device.Address.Parameter.CProgramPageName
                    NewData = New Device.Address.Parameter.CProgramPageName
                    NewData.Index = cProgramPageNameInfo.Index
                    NewData.EditFlag = Device.Common.CEnumDefine.EEditFlag.Ignore
                    cProgramPageNameInfo = NewData
            End Select
            _Device.DeviceData.Address.ProgramPageNameInf.ProgramPageNameList(Index) = cProgramPageNameInfo
        Next


        'スキャン設定
        With _Device.DeviceData.DeviceAdminSetting.PermanentSetting.Scan
            'Subject名
            For Index As Integer = 0 To .SubjectSettingList.Count - 1
                ' Scan settings are cleared in place rather than replaced with new objects. A
                ' deleted subject is also marked not in use by setting Entry to "False" before
                ' ClearData.
                Select Case .SubjectSettingList(Index).EditFlag
                    Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                         Device.Common.CEnumDefine.EEditFlag.Add
                        .SubjectSettingList(Index).EditFlag = Device.Common.CEnumDefine.EEditFlag.Update
                    Case Device.Common.CEnumDefine.EEditFlag.Delete

                        '資料 48
                        .SubjectSettingList(Index).Entry = System.Boolean.FalseString
                        .SubjectSettingList(Index).ClearData()

                        .SubjectSettingList(Index).EditFlag = Device.Common.CEnumDefine.EEditFlag.Ignore
                End Select
            Next

            'Content
            For Index As Integer = 0 To .ContentSettingList.Count - 1
                Select Case .ContentSettingList(Index).EditFlag
                    Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                         Device.Common.CEnumDefine.EEditFlag.Add
                        .ContentSettingList(Index).EditFlag = Device.Common.CEnumDefine.EEditFlag.Update
                    Case Device.Common.CEnumDefine.EEditFlag.Delete
                        '資料49
                        .ContentSettingList(Index).ClearData()

                        .ContentSettingList(Index).EditFlag = Device.Common.CEnumDefine.EEditFlag.Ignore
                End Select
            Next
            For Index As Integer = 0 To .PrefixSettingList.Count - 1
                Select Case .PrefixSettingList(Index).EditFlag
                    Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                         Device.Common.CEnumDefine.EEditFlag.Add
                        .PrefixSettingList(Index).EditFlag = Device.Common.CEnumDefine.EEditFlag.Update
                    Case Device.Common.CEnumDefine.EEditFlag.Delete
                        .PrefixSettingList(Index).ClearData()

                        .PrefixSettingList(Index).EditFlag = Device.Common.CEnumDefine.EEditFlag.Ignore
                End Select
            Next
            For Index As Integer = 0 To .SuffixSettingList.Count - 1
                Select Case .SuffixSettingList(Index).EditFlag
                    Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                         Device.Common.CEnumDefine.EEditFlag.Add
                        .SuffixSettingList(Index).EditFlag = Device.Common.CEnumDefine.EEditFlag.Update
                    Case Device.Common.CEnumDefine.EEditFlag.Delete
                        .SuffixSettingList(Index).ClearData()
                        .SuffixSettingList(Index).EditFlag = Device.Common.CEnumDefine.EEditFlag.Ignore
                End Select
            Next

        End With


        '-----------認証設定---------------
        '認証設定のSmb用変数に設定
        'UpdateSmbData
        DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility.CAuthSetting.UpdateSmbData(_Device.DeviceData.Authentication.AuthSetting)
        ' The authentication setting is always marked Update, whether or not the user changed it,
        ' so it is written every time.
        _Device.DeviceData.Authentication.AuthSetting.EditFlag = Device.Common.CEnumDefine.EEditFlag.Update

        ' The printer job store mode is "On" or "Off" text that follows the auth-and-print switch
        ' on every save.
        If _Device.DeviceData.Authentication.AuthSetting.AuthAndPrintSetting.IsAuthAndPrintEnable Then
            _Device.DeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.PrinterJobStoreMode = "On"
        Else
            _Device.DeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.PrinterJobStoreMode = "Off"
        End If

        '----------User情報-----------
        '削除されたユーザーを取り除き、番号（追加順）を設定
        '資料２

        For index As Integer = _Device.DeviceData.Authentication.UserCollection.Count - 1 To 0 Step -1
            ' Deleted users are physically removed. Walking from the end keeps RemoveAt from
            ' shifting the items not yet visited.
            Dim User As Device.UserAuth.CUserInfo
            User = _Device.DeviceData.Authentication.UserCollection.Item(index)
            Select Case User.EditFlag
                Case Device.Common.CEnumDefine.EEditFlag.Delete
                    _Device.DeviceData.Authentication.UserCollection.RemoveAt(index)
            End Select
        Next
        ' After removal, AuthNo is renumbered from 1 in list order in both the user setting and
        ' its counter. For example, if the second of three users was deleted, the remaining two
        ' become "1" and "2".
        For index As Integer = 0 To _Device.DeviceData.Authentication.UserCollection.Count - 1
            _Device.DeviceData.Authentication.UserCollection.Item(index).AuthUserSetting.AuthNo = (index + 1).ToString
            _Device.DeviceData.Authentication.UserCollection.Item(index).AuthCounter.AuthNo = (index + 1).ToString
        Next


        'ボックス自動作成

        If _UserBoxAutoCreate AndAlso _Device.DeviceData.Authentication.AuthSetting.AuthMode.IsAuthTypeServer() = False Then
            ' Runs only when automatic box creation is requested and authentication is not
            ' server-based. It uses the fresh AuthNo from the renumbering above, and it has to run
            ' before the next loop turns Add into Update, or no user would qualify.
            For index As Integer = 0 To _Device.DeviceData.Authentication.UserCollection.Count - 1
                Dim User As Device.UserAuth.CUserInfo
                User = _Device.DeviceData.Authentication.UserCollection.Item(index)
                Select Case User.EditFlag
                    Case Device.Common.CEnumDefine.EEditFlag.Add
                        Dim NewBoxInfo As New DRADEVIO.bt.psa.v4.DataObjectV422.Device.Box.CBoxInfo
                        ' Each new user gets a private box named after their AuthNo and owned by
                        ' their user name. Its ID comes from getEmptyBoxId, just like the address
                        ' boxes.
                        NewBoxInfo.ComInf.BoxName = User.AuthUserSetting.AuthNo
                        NewBoxInfo.BoxID = getEmptyBoxId(_Device.DeviceData.DeviceBox.UserBoxList)
                        NewBoxInfo.CreateInf.UserName = User.AuthUserSetting.UserName
                        NewBoxInfo.ComInf.BoxAttribute.Attribute = "Private"
                        _Device.DeviceData.DeviceBox.UserBoxList.Add(NewBoxInfo)

                End Select
            Next
        End If

        '生体認証データが1件以上存在して、生体認証デバイス登録時
        '生体認証データが登録されているか調べる

        '・デバイス認証方法		DeviceAuthMethod	BiometricAuth
        '・生体認証デバイス		BiometricAuthDeviceType	          現在装置のedfファイルに設定されているデバイスタイプ	
        '・AuthNo				AuthNo            現在装置の設定値	
        '・生体認証データ	BiometricAuthData	Exist
        For index As Integer = _Device.DeviceData.Authentication.UserCollection.Count - 1 To 0 Step -1
            ' Add, Modify and Update users all end as Update. Users with non-empty AuthData are
            ' marked as having biometric and/or card data, depending on the device's enabled
            ' modes. When both modes are enabled, the card block runs second, so DeviceAuthMethod
            ' ends as "CardAuth".
            Dim user As Device.UserAuth.CUserInfo
            user = _Device.DeviceData.Authentication.UserCollection.Item(index)
            Select Case user.EditFlag
                Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                     Device.Common.CEnumDefine.EEditFlag.Add, _
                     Device.Common.CEnumDefine.EEditFlag.Update
                    user.EditFlag = Device.Common.CEnumDefine.EEditFlag.Update
                    If _Device.DeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsBiometric Then
                        If (user.UserAuthData.AuthData IsNot Nothing AndAlso user.UserAuthData.AuthData.Length > 0) Then
                            user.UserAuthData.DeviceAuthMethod = "BiometricAuth"
                            user.UserAuthData.BiometricAuthDeviceType = _Device.DeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.BiometricAuthSetting.BiometricAuthDeviceType
                            user.UserAuthData.AuthNo = user.AuthUserSetting.AuthNo
                            user.AuthUserSetting.BiometricAuthData = "Exist"
                        End If
                    End If

                    'カード認証データが1件以上存在して、カード認証デバイス登録時
                    'カード認証データが登録されているか調べる
                    '・デバイス認証方法	DeviceAuthMethod	CardAuth
                    '・カードタイプ		CardType	      現在装置のedfファイルに設定されているカードタイプ	
                    '・AuthNo	        AuthNo	          現在装置の設定値	
                    '・カード認証データ	CardAuthData	Exist
                    If _Device.DeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.IsCard Then
                        If (user.UserAuthData.AuthData IsNot Nothing AndAlso user.UserAuthData.AuthData.Length > 0) Then
                            user.UserAuthData.DeviceAuthMethod = "CardAuth"
                            ' A card type the user already has is kept. Only an empty or Nothing
                            ' one is filled from the device's configured card type.
                            If user.UserAuthData.CardType Is Nothing OrElse user.UserAuthData.CardType.Length = 0 Then
                                user.UserAuthData.CardType = _Device.DeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.CardAuthSetting.CardType
                            End If
                            user.UserAuthData.AuthNo = user.AuthUserSetting.AuthNo
                            user.AuthUserSetting.CardAuthData = "Exist"
                        End If

                    End If

            End Select
            _Device.DeviceData.Authentication.UserCollection.Item(index) = user
        Next

        '認証関連　不要なTrack情報を削除
        For index As Integer = _Device.DeviceData.Authentication.TrackCollection.Count - 1 To 0 Step -1
            ' Deleted tracks are removed from the end for the same reason as users, so the
            ' renumbering further down runs without gaps.
            Dim track As Device.UserAuth.CTrackInfo
            track = _Device.DeviceData.Authentication.TrackCollection.Item(index)
            Select Case track.EditFlag
                Case Device.Common.CEnumDefine.EEditFlag.Delete
                    _Device.DeviceData.Authentication.TrackCollection.RemoveAt(index)
            End Select
        Next

        'Trackの編集フラグを設定
        For index As Integer = _Device.DeviceData.Authentication.TrackCollection.Count - 1 To 0 Step -1
            Dim track As Device.UserAuth.CTrackInfo
            track = _Device.DeviceData.Authentication.TrackCollection(index)
            Select Case track.EditFlag
                Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                     Device.Common.CEnumDefine.EEditFlag.Add, _
                     Device.Common.CEnumDefine.EEditFlag.Update
                    track.EditFlag = Device.Common.CEnumDefine.EEditFlag.Update
            End Select
            _Device.DeviceData.Authentication.TrackCollection(index) = track
        Next

        For index As Integer = 0 To _Device.DeviceData.Authentication.TrackCollection.Count - 1
            ' TrackID is renumbered from "1" in list order in both the track setting and its
            ' counter.
            _Device.DeviceData.Authentication.TrackCollection(index).TrackSetting.TrackID = (index + 1).ToString
            _Device.DeviceData.Authentication.TrackCollection(index).TrackCounter.TrackID = (index + 1).ToString
        Next


        'サーバー２０台
        For 番号 As Integer = 0 To _Device.DeviceData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList.Count - 1

            ' The authentication-server list keeps its length. A deleted server becomes a new
            ' object with only its Index, IsEntryInfo False and Ignore, while active servers are
            ' marked as entries with Update.
            Dim AuthServer As DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter.CAuthenticationServerInfo = _Device.DeviceData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList(番号)
            Select Case AuthServer.EditFlag
                Case Device.Common.CEnumDefine.EEditFlag.Modify, _
                     Device.Common.CEnumDefine.EEditFlag.Add, _
                     Device.Common.CEnumDefine.EEditFlag.Update
                    AuthServer.EditFlag = Device.Common.CEnumDefine.EEditFlag.Update
                    AuthServer.IsEntryInfo = True
                Case Device.Common.CEnumDefine.EEditFlag.Delete
                    Dim NewData As DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter.CAuthenticationServerInfo
                    NewData = New DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter.CAuthenticationServerInfo
                    NewData.Index = AuthServer.Index
                    NewData.IsEntryInfo = False
                    NewData.EditFlag = Device.Common.CEnumDefine.EEditFlag.Ignore
                    AuthServer = NewData
            End Select
            _Device.DeviceData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList(番号) = AuthServer
        Next


        'バックアップ用プロパティの更新
        _Device.DeviceDataB01 = _Device.DeviceData.Copy
        ' Both backup properties receive their own Copy of DeviceData, taken after all the
        ' normalisation above, so the saved container reflects the final flags and numbering.
        _Device.DeviceDataB02 = _Device.DeviceData.Copy


        'バックアップ方式に変更
        'バックアップイベントを作成
        backup_data = CBackupDataFactory.CreateBackupContainer(CConvertUtil.ConvertDeviceManagementInfo(_DeviceManagementInfo), formDevice)
        ' Joined by plain concatenation, exactly as in LoadLocalFile, so the folder path must end
        ' with a separator for the two methods to hit the same file.
        Dim FileName As String = _DataFolderPath & _DeviceManagementInfo.LocalFileName

        'LocalBackUPファイルへ保存します
        Dim saveResult As Boolean = CBackupDataFactory.SaveWithCryptoTo(backup_data, FileName, cryptoKey)

        ' _Device is passed ByVal, so setting it to Nothing only drops this method's reference.
        ' The caller's variable still points at the edited device.
        backup_data = Nothing

        _Device = Nothing

        'メモリー開放処理
        For GCLevel As Integer = 0 To GC.MaxGeneration
            ' Forces a collection of each generation from 0 up to GC.MaxGeneration after the save.
            ' This affects only timing and memory, not the returned result.
            GC.Collect(GCLevel)
        Next

        Return saveResult

    End Function

    ''' <summary>
    ''' Writes an export file from a Copy of the device, so the caller's CDevice is left unchanged.
    ''' The identity fields are refreshed from the management info first.
    ''' </summary>
    Public Shared Function ExportToFile(ByVal _Device As CDevice, _
                                        ByVal _DeviceManagementInfo As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
                                        ByVal _FileName As String, _
                                        ByVal cryptoKey As String) As Boolean

        Dim backup_data As CCommonBackupContainer = Nothing

        Dim formDevice As CDevice

        formDevice = _Device.Copy

        ' The exported device takes its identity from the management info, overriding whatever the
        ' copied device held.
        formDevice.SysObjectId = _DeviceManagementInfo.SysObjectId
        formDevice.SysName = _DeviceManagementInfo.SysName
        formDevice.HostAddress = _DeviceManagementInfo.HostAddress
        formDevice.MacAddress = _DeviceManagementInfo.MacAddress
        formDevice.ModelName = _DeviceManagementInfo.ModelName
        formDevice.FWVersion = _DeviceManagementInfo.FWVersion

        ' This change is made on the caller's management info object and stays after return. The
        ' container built below receives an empty FWVersion, while formDevice keeps the firmware
        ' version it copied above.
        _DeviceManagementInfo.FWVersion = ""


        ' DeviceData and DeviceDataB01 are dropped from the copy, so the export carries
        ' DeviceDataB02 but not these two.
        formDevice.DeviceData = Nothing
        formDevice.DeviceDataB01 = Nothing


        'バックアップ方式に変更
        'バックアップイベントを作成
        backup_data = CBackupDataFactory.CreateBackupContainer(CConvertUtil.ConvertDeviceManagementInfo(_DeviceManagementInfo), formDevice)
        Dim fileName As String = _FileName
        Dim saveResult As Boolean = CBackupDataFactory.SaveWithCryptoTo(backup_data, fileName, cryptoKey)

        Return saveResult

    End Function

    ''' <summary>
    ''' Wraps the whole load in Try. A missing container or empty list returns Nothing directly, and
    ''' any exception, including a null first entry, falls through the empty Catch to the final
    ''' Nothing.
    ''' </summary>
    Public Shared Function ImportLocalFile(ByVal _FileName As String, ByVal cryptoKey As String) As CDevice
        'ローカルファイル読込

        '1台目データを取得
        'Loadが失敗した場合
        'Nothingを返す
        'すべて成功した場合
        '1台目のデータを返す

        Try
            Dim backup_data As CCommonBackupContainer = Nothing
            backup_data = CBackupDataFactory.LoadFromFileWithCrypto(_FileName, cryptoKey)

            If backup_data Is Nothing Then
                Return Nothing
            End If

            If backup_data.MfpDataList Is Nothing Then
                Return Nothing
            End If

            If backup_data.MfpDataList.Count = 0 Then
                Return Nothing
            End If

            ' Returns the loaded Device object itself, not a Copy, in line with LoadLocalFile.
            Return backup_data.MfpDataList(0).IntegratedMfpData.Device
        Catch ex As Exception

        Finally

        End Try

        Return Nothing

    End Function
    ''' <summary>
    ''' Saves a cache container built from the device and reports only whether the save succeeded. A
    ''' Nothing container from the factory counts as failure without writing anything.
    ''' </summary>
    Public Shared Function WriteToCacheFile(ByVal deviceManagementInfo As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
                                            ByVal device As CDevice, _
                                            ByVal cacheFileName As String, _
                                            ByVal cryptoKey As String) As Boolean
        Dim result As Boolean
        ' Copies of DeviceData and DeviceDataB01 are taken before the container is built. They are
        ' restored afterwards, so the device keeps these two properties whatever building or
        ' saving does to them.
        Dim tmpDeviceData As Device.CDeviceData = device.DeviceData.Copy
        Dim tmpDeviceDataB01 As Device.CDeviceData = device.DeviceDataB01.Copy
        Dim cacheContainer As CCommonBackupContainer = CBackupDataFactory.CreateCacheContainer(CConvertUtil.ConvertDeviceManagementInfo(deviceManagementInfo), device)

        If cacheContainer Is Nothing Then
            result = False
        Else
            result = CBackupDataFactory.SaveWithCryptoTo(cacheContainer, cacheFileName, cryptoKey)
        End If

        ' The device receives a fresh Copy of each saved value rather than the saved objects
        ' themselves. This happens on both the success and the failure paths, but only when
        ' nothing has thrown before this point.
        device.DeviceData = tmpDeviceData.Copy
        device.DeviceDataB01 = tmpDeviceDataB01.Copy

        Return result
    End Function
End Class
End Namespace
