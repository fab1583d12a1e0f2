Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    Partial Friend Module Resources
        
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_PrinterSendEnabled() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_PrinterSendEnabled", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたキープログラム名(日本語) に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ProgramKeyName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ProgramKeyName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた実行曜日 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_RunDay() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_RunDay", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた実行設定 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_RunSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_RunSetting", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた実行状態名 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_RunStatus() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_RunStatus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた実行開始時間 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_RunWeekDay() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_RunWeekDay", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたスキャンアドレス手入力 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ScanAddressManualInput() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ScanAddressManualInput", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたスキャン送信可能設定 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ScanEnabled() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ScanEnabled", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたスキャン設定 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ScanSetting() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ScanSetting", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたUSBメモリー送信先 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ScanToUSBSend() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ScanToUSBSend", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたUSBメモリー送信可能設定 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ScanToUSBSendEnabled() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ScanToUSBSendEnabled", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた検索キー に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SearchKey() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SearchKey", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた選択 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_Select() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_Select", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた送信グループ設定 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SendGroup() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SendGroup", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた通信設定 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SendMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SendMode", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたサーバ名 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ServerName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ServerName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたサーバタイプ に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ServerType() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_ServerType", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた設定可否 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SettingOff() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SettingOff", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた設定可否 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SettingOn() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SettingOn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたフォルダパス名 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SmbFolder() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SmbFolder", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたホストアドレス に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SmbHostAddr() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SmbHostAddr", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたログインパスワード に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SmbPass() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SmbPass", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたログインユーザ名 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SmbUser() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SmbUser", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたSOP/FAX番号 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SopFaxNo() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_SopFaxNo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた状態 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_Status() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_Status", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたステップ に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_Step() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_Step", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた付加文字列 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_Suffix() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_Suffix", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたテンプレート名 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_TemplateName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_TemplateName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた総枚数上限 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_TotalLimit() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_TotalLimit", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた追跡情報 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_TrackInfo() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_TrackInfo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた追跡名称 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_TrackName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_TrackName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた追跡番号 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_TrackNo() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_TrackNo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた追跡パスワード に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_TrackPassword() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_TrackPassword", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたアドレス選択肢 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_UserAddress() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_UserAddress", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたユーザー名 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_UserName() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_UserName", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたホストアドレス に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_WebDAVAddr() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_WebDAVAddr", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたフォルダー名 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_WebDAVFolder() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_WebDAVFolder", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたログインパスワード に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_WebDAVPass() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_WebDAVPass", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたポート番号 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_WebDAVPortNo() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_WebDAVPortNo", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたログインユーザー名 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_WebDAVUser() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_WebDAVUser", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた常用外アドレス に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_WellUse() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ListColumn_WellUse", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた認証設定OFF に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailReceiveSmtp_AuthTypeOff() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailReceiveSmtp_AuthTypeOff", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされたメール受信（SMTP受信）　認証方式=SMTP認証 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailReceiveSmtp_SmtpAuth() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailReceiveSmtp_SmtpAuth", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた暗号方式設定OFF に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailReceiveSmtp_SslTypeOff() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailReceiveSmtp_SslTypeOff", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた暗号方式  SSL/TLS に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailReceiveSmtp_SslTypeSslBoth() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailReceiveSmtp_SslTypeSslBoth", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた暗号方式  SSL/TLSポートのみ に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailReceiveSmtp_SslTypeSslOnly() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailReceiveSmtp_SslTypeSslOnly", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた StartTLS に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailSendEncryption_StartTls() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailSendEncryption_StartTls", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた UseSSL/TLS に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailSendEncryption_UserSslTsl() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MailSendEncryption_UserSslTsl", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた管理対象外 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ManageOff() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ManageOff", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた管理対象 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ManageOn() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_ManageOn", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた Europe に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MarketArea_Europe() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MarketArea_Europe", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた Japan に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MarketArea_Japan() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MarketArea_Japan", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた NorthAmerica に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MarketArea_NorthAmerica() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_MarketArea_NorthAmerica", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた IDの長さ に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_HidIClass_IdLength() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_HidIClass_IdLength", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた PID に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_LegicPID_PID() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_LegicPID_PID", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた 暗号種類 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_LegicPID_STAMP() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_LegicPID_STAMP", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた BlockNumber に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_MifarePID_BlockNumber() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_MifarePID_BlockNumber", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた 選択使用セクタキー に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_MifarePID_EffectiveKey() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_MifarePID_EffectiveKey", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた MifareKey1 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_MifarePID_MifareKey1() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_MifarePID_MifareKey1", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた MifareKey2 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_MifarePID_MifareKey2() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_MifarePID_MifareKey2", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた AreaNumber に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_AreaNumber() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_AreaNumber", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた BuildingNumber に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_BuildingNumber() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_BuildingNumber", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた CompanyCode に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_CompanyCode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_CompanyCode", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた CompanyIDCode に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_CompanyIDCode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_CompanyIDCode", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた FloorNumber に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_FloorNumber() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_FloorNumber", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた RoomNumber に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_RoomNumber() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_RoomNumber", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた SecurityLevel に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_SecurityLevel() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_AuthDeviceInfo_Ssfc_SecurityLevel", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  Look up a localized string similar to 使用量エラー回数、使用量回収枚数 にはマイナス値を設定出来ません。.
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotInputMinus() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotInputMinus", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた デバイスへのデータ書き込みに失敗しました。 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWrite() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWrite", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた cannotWriteByAddressDataError に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByAddressDataError() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByAddressDataError", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた cannotWriteByAuthDataError に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByAuthDataError() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByAuthDataError", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた cannotWriteByContentDataError に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByContentDataError() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByContentDataError", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた cannotWriteByGroupDataError に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByGroupDataError() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByGroupDataError", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた cannotWriteByIpFilterDataError に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByIpFilterDataError() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByIpFilterDataError", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた cannotWriteByPrefixDataError に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByPrefixDataError() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByPrefixDataError", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた cannotWriteByProgramDataError に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByProgramDataError() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByProgramDataError", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた cannotWriteBySubjectDataError に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteBySubjectDataError() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteBySubjectDataError", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた cannotWriteByTrackDataError に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByTrackDataError() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByTrackDataError", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた cannotWriteByUserDataError に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByUserDataError() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CannotWriteByUserDataError", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた コネクションモードの値を変更します。 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_ChangeComMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_ChangeComMode", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた 送信先設定の送信グループを変更します。 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_ChangeSendGroup() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_ChangeSendGroup", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた コネクションモードを変更しますか？ に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_ComfirmChangeComMode() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_ComfirmChangeComMode", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた グループを変更すると仮の送信先設定を全て削除します。変更しますか？ に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_ComfirmChangeSendGroup() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_ComfirmChangeSendGroup", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた テキストファイルの作成を完了しました。 に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CompleteCreateTabTextFile() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_CompleteCreateTabTextFile", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた 16K(272×395mm)+3F/3B に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_Counter_BySize_16K_3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_Counter_BySize_16K_3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた 8K(297×390mm)+3F/3B に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_Counter_BySize_8K_3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_Counter_BySize_8K_3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた A3サイズ に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_Counter_BySize_A3() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_Counter_BySize_A3", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた A4+SEF(210×297mm)+3E/3LEF に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_Counter_BySize_A4() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_Counter_BySize_A4", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた A5+SEF(148×210mm)+3E/3LEF に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_Counter_BySize_A5() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_Counter_BySize_A5", resourceCulture)
            End Get
        End Property
        
        '''<summary>
        '''  ローカライズされた A6+SEF(105×148mm)+3E/3LEF に類似した文字列を検索します。
        '''</summary>
        Friend ReadOnly Property DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_Counter_BySize_A6() As String
            Get
                Return ResourceManager.GetString("DRADEVIO_bt_psa_v4_Plugin_CaldaLio_Message_Counter_BySize_A6", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
