' Validates, counts, imports, pastes and prepares user-authentication rows for a device, and
' builds the list columns and combo items that show them. Validator is the core check. It runs a
' shared rule validator, then a password rule through SecurityValidator, then a track-name lookup,
' and finally name and card-data duplicate searches against the other rows of the same collection.
' ImportDataValidator and both AllValidator overloads loop over a collection, zero unused limits
' with InitLimitValue and call Validator for each row. AuthUser (import) and GetPasteEnableData
' (paste) prepare incoming rows with GetTrackName, IsVisibleTrackSetting, InitLimitValue and
' InitReferGroupList before adding them. Failures are reported through the shared DefVal.Validater
' error state, the row's EditFlag and an error resource name returned ByRef.
Imports DRADEVIO.bt.psa.v4
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device
Imports DefVal = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define

Namespace Utility
''' <summary>
''' Holds only shared members and constants. Each SUBITEM constant is the previous one plus one, so
''' they run from SUBITEM_EDIT_MODE = 0 to SUBITEM_ACCOUNT_STOP = 23. Inserting or removing one
''' renumbers every later index, and CreateListColumns passes these values straight to each column.
''' </summary>
Public Class CUser

#Region "サブアイテム"
    '''<summary>
    '''編集モード
    '''</summary>
    Public Const SUBITEM_EDIT_MODE As Integer = 0

    '''<summary>
    '''ユーザー名
    '''</summary>
    Public Const SUBITEM_NAME As Integer = SUBITEM_EDIT_MODE + 1

    '''<summary>
    '''アドレス情報
    '''</summary>
    Public Const SUBITEM_ADDRESS As Integer = SUBITEM_NAME + 1

    '''<summary>
    '''プリント機能制限
    '''</summary>
    Public Const SUBITEM_PRINT_ENABLED As Integer = SUBITEM_ADDRESS + 1

    '''<summary>
    '''カラープリント
    '''</summary>
    Public Const SUBITEM_ENABLED_COLOR_PRINT As Integer = SUBITEM_PRINT_ENABLED + 1

    '''<summary>
    '''Ｂ＆Ｗプリント
    '''</summary>
    Public Const SUBITEM_ENABLED_BW_PRINT As Integer = SUBITEM_ENABLED_COLOR_PRINT + 1

    '''<summary>
    '''コピー機能制限
    '''</summary>
    Public Const SUBITEM_ENABLED_COPY As Integer = SUBITEM_ENABLED_BW_PRINT + 1

    '''<summary>
    '''スキャン機能制限
    '''</summary>
    Public Const SUBITEM_ENABLED_SCAN As Integer = SUBITEM_ENABLED_COPY + 1

    '''<summary>
    '''FAX機能制限
    '''</summary>
    Public Const SUBITEM_ENABLED_FAX As Integer = SUBITEM_ENABLED_SCAN + 1

    '''<summary>
    '''ボックス機能制限
    '''</summary>
    Public Const SUBITEM_ENABLED_BOX As Integer = SUBITEM_ENABLED_FAX + 1

    '''<summary>
    '''プリント機能制限
    '''</summary>
    Public Const SUBITEM_ENABLED_PRINT As Integer = SUBITEM_ENABLED_BOX + 1

    '''<summary>
    '''プリントＳＥＮＤ機能制限
    '''</summary>
    Public Const SUBITEM_ENABLED_PRINT_SEND As Integer = SUBITEM_ENABLED_PRINT + 1

    '''<summary>
    '''Ｂ＆Ｗ／カラー送信機能制限
    '''</summary>
    Public Const SUBITEM_ENABLED_BW_SEND As Integer = SUBITEM_ENABLED_PRINT_SEND + 1

    ''' <summary>
    ''' 機能制限－上限
    ''' </summary>
    Public Const SUBITEM_TOTAL_LIMIT As Integer = SUBITEM_ENABLED_BW_SEND + 1

    '''<summary>
    '''カラープリント－上限管理
    '''</summary>
    Public Const SUBITEM_COLOR_LIMIT_MANAGE As Integer = SUBITEM_TOTAL_LIMIT + 1

    '''<summary>
    '''Ｂ＆Ｗプリント－上限管理
    '''</summary>
    Public Const SUBITEM_BW_LIMIT_MANAGE As Integer = SUBITEM_COLOR_LIMIT_MANAGE + 1

    '''<summary>
    '''ボックス－上限管理
    '''</summary>
    Public Const SUBITEM_BOX_LIMIT_MANAGE As Integer = SUBITEM_BW_LIMIT_MANAGE + 1

    '''<summary>
    '''ＵＳＢスキャン送信管理
    '''</summary>
    Public Const SUBITEM_SCANTOUSB_LIMIT_MANAGE As Integer = SUBITEM_BOX_LIMIT_MANAGE + 1

    ''' <summary>
    ''' 宛先マニュアル入力制限管理
    ''' </summary>
    Public Const SUBITEM_ADDRESSMANUALINPUT_MANAGE As Integer = SUBITEM_SCANTOUSB_LIMIT_MANAGE + 1

    ''' <summary>
    ''' 認証時ユーザーデバイス利用設定
    ''' </summary>
    Public Const SUBITEM_ENABLE_AUTHDEVICE As Integer = SUBITEM_ADDRESSMANUALINPUT_MANAGE + 1

    ''' <summary>
    ''' モバイルプリント
    ''' </summary>
    Public Const SUBITEM_MOBILE_PRINT As Integer = SUBITEM_ENABLE_AUTHDEVICE + 1

    ''' <summary>
    ''' Web Browzer 設定
    ''' </summary>
    Public Const SUBITEM_ENABLE_WEBBROWSER As Integer = SUBITEM_MOBILE_PRINT + 1

    ''' <summary>
    ''' USB to Box 設定
    ''' </summary>
    Public Const SUBITEM_ENABLE_USBTOBOX As Integer = SUBITEM_ENABLE_WEBBROWSER + 1

    '''<summary>
    ''' アカウント停止
    '''</summary>
    Public Const SUBITEM_ACCOUNT_STOP As Integer = SUBITEM_ENABLE_USBTOBOX + 1

#End Region

#Region "メソッド"
    '''<summary>
    ''' ユーザー情報入力チェック処理
    '''</summary>
    ''' <param name="objUserInfo">[IN/OUT]ユーザー情報</param>
    ''' <param name="objSecurity">[IN]セキュリティ設定</param>
    ''' <param name="objAuthSetting">[IN]認証設定</param>
    ''' <param name="intListIndex">[IN]リスト番号</param>
    ''' <param name="objUserCollection">[IN]データ全体</param>
    ''' <param name="objTrackCollection">[IN]トラック情報</param>
    ''' <param name="blnDoTrackSetting">[IN]トラックの有無</param>
    ''' <param name="objDeviceInfo">[IN]デバイス情報</param>
    ''' <param name="strErrorResource">[OUT]エラーメッセージリソース名</param>
    ''' <returns>TRUE：OK FALSE＝NG</returns>
    ''' <remarks>編集された項目のチェックを行う</remarks>
    Public Overloads Shared Function Validator(ByRef objUserInfo As v4.DataObjectV422.Device.UserAuth.CUserInfo, ByVal objSecurity As v4.DataObjectV422.Device.AdminSetting.Permanent.CSecurity, ByVal objAuthSetting As v4.DataObjectV422.Device.UserAuth.CAuthSetting, ByVal intListIndex As Integer, _
                                       ByVal objUserCollection As v4.DataObjectV422.Device.UserAuth.CUserInfoCollection, ByVal objTrackCollection As v4.DataObjectV422.Device.UserAuth.CTrackInfoCollection, _
                                       ByVal blnDoTrackSetting As Boolean, ByRef strErrorResource As String, ByVal objDeviceInfo As v4.DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting) _
                                 As Boolean
        ' blnFind records whether the track lookup matched, dupIdx receives BinarySearch results,
        ' and result only receives the parsed byte from Byte.TryParse; for that call, only whether
        ' the parse succeeds matters.
        Dim blnFind As Boolean
        Dim objTrackInfo As Device.UserAuth.CTrackInfo
        Dim Count As Integer
        Dim dupIdx As Integer
        Dim result As Byte

        Dim strIcCard As String

        ' 入力チェック
        strErrorResource = ""
        ' The first gate is the shared rule validator on the edited AuthUserSetting. On failure
        ' its ErrorStatus and ErrorFormatPatternValue are turned into a resource name by
        ' CValidateError.ToResource, the row is flagged Error, and no later check runs.
        If Not DefVal.Validater.Execute(objUserInfo.AuthUserSetting) Then
            objUserInfo.EditFlag = Common.CEnumDefine.EEditFlag.Error
            strErrorResource = CValidateError.ToResource(DefVal.Validater.ErrorStatus, DefVal.Validater.ErrorFormatPatternValue)
            Return False
        End If

        ' サーバー認証ではない場合
        If objAuthSetting.AuthMode.IsAuthTypeServer = False Then
            ' セキュリティのパスワードチェック/追加仕様書
            If SecurityValidator(objUserInfo, objSecurity) = False Then
                ' This check runs only outside server authentication. A failed password rule
                ' points the shared validator's error item at the password field, flags the row
                ' Error and returns the fixed resource Error_PasswordAgreement.
                DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.Password
                objUserInfo.EditFlag = Common.CEnumDefine.EEditFlag.Error
                strErrorResource = "Error_PasswordAgreement"
                Return False
            End If
        End If

        ' トラック情報の名称有効チェック
        If blnDoTrackSetting = True Then
            ' The track check runs only when track settings are in use and the user names a track.
            ' An empty TrackName skips the lookup entirely, so having no track is accepted.
            With objUserInfo.AuthUserSetting
                If .TrackName <> "" Then
                    blnFind = False
                    ' The lookup is a linear scan that stops at the first track whose
                    ' TrackSetting.TrackName equals the user's name.
                    For Each objTrackInfo In objTrackCollection
                        If .TrackName = objTrackInfo.TrackSetting.TrackName Then
                            blnFind = True
                            Exit For
                        End If
                    Next
                    ' The whole collection was scanned without a match. The row is flagged Error
                    ' with ValidateError_TrackNameNoEntry; an empty track collection always ends
                    ' here when a name is given.
                    If blnFind = False Then
                        objUserInfo.EditFlag = Common.CEnumDefine.EEditFlag.Error
                        strErrorResource = "ValidateError_TrackNameNoEntry"
                        Return False
                    End If
                End If
            End With
        End If

        ' 重複チェック処理用の配列
        Dim strUserNames(objUserCollection.Count - 1) As String
        ' Both pools get one slot per row index of the full collection. Dim with Count - 1 as the
        ' upper bound gives an empty array for an empty collection, and the slots of rows skipped
        ' below stay Nothing.
        Dim strUserAuthDatas(objUserCollection.Count - 1) As String

        ' ID・カードの重複チェック
        For Count = 0 To objUserCollection.Count - 1

            ' STEP 1: ユーザーデータが存在するかのチェック（NULLチェック）	'[i-option]Reformat ' 2010.06.25
            If Not objUserCollection.Item(Count).IsDeleted() Then

                ' STEP 2: ユーザーデータが存在していたら重複チェックの対象として処理する	'[i-option]Reformat ' 2010.06.25
                ' STEP 2 ATTENTION: チェック対象としない場合とは、EDITFLAGによって次のとおりの場合である	'[i-option]Reformat ' 2010.06.25
                ' 　　　　　　　　　その1：フィールドがデフォルト値と同じ（ユーザー名空欄・アドレス情報空欄は必須入力である）	'[i-option]Reformat ' 2010.06.25
                ' 　　　　　　　　　その2：データが存在しない行	'[i-option]Reformat ' 2010.06.25

                ' デバイス設定にてトラック設定を行うか
                '  有の場合にユーザーがトラック認証を行っている	'[i-option]Reformat ' 2010.06.25
                ' もしくはトラックが存在しない場合にもID・カードの重複チェックを行う	'[i-option]Reformat ' 2010.06.25
                If intListIndex <> Count AndAlso objUserCollection.Item(Count).AuthUserSetting.UserName <> "" AndAlso objUserCollection.Item(Count).AuthUserSetting.ServerName.Equals("") Then

                    ' STEP 3: ユーザー名／カード情報の登録	'[i-option]Reformat ' 2010.06.25
                    strUserNames(Count) = objUserCollection.Item(Count).AuthUserSetting.UserName	'[i-option]Reformat ' 2010.06.25
                    ' A row enters the pools only if it is not deleted, is not the row being
                    ' validated, has a user name and has no server name. intListIndex must
                    ' therefore be the validated row's own position in objUserCollection;
                    ' otherwise, when the row is part of that collection, it matches itself. Card
                    ' data is upper-cased so the later search ignores letter case, for example
                    ' 0a1b and 0A1B collide. User names are stored as they are.
                    strUserAuthDatas(Count) = objUserCollection.Item(Count).UserAuthData.AuthData.ToUpper()	'[i-option]Reformat ' 2010.06.25

                End If
            End If
        Next Count

        ' STEP 4: ユーザー名重複チェック

        ' 整列
        Array.Sort(strUserNames)

        ' ユーザー名の重複を調べる
        If (objUserInfo.AuthUserSetting.ServerName.Equals("")) Then

            ' サーバー認証ではない場合(server_Nameに条件)
            dupIdx = Array.BinarySearch(strUserNames, objUserInfo.AuthUserSetting.UserName)
            ' Array.Sort puts the Nothing slots first and orders the names, which BinarySearch
            ' requires. A result of zero or more is an exact match, and a negative value means not
            ' found. Example: pool {Nothing, ann, bob} and user bob give index 2, so the row
            ' becomes Duplicate_UserName. The name check runs only when the validated user itself
            ' has no server name.
            If dupIdx > -1 Then
                ' Duplicate_UserName is set instead of Error, so callers can tell a name clash
                ' from other failures.
                objUserInfo.EditFlag = Common.CEnumDefine.EEditFlag.Duplicate_UserName
                strErrorResource = "ValidateError_UserNameDuplicated"
                Return False
            End If
        End If

        ' STEP 5: カード情報重複チェック（有りの場合）
        With objUserInfo

            ' カードの場合	'[i-option]Reformat ' 2010.06.25
            If objDeviceInfo.DeviceAuthMethod = "CardAuth" Then

                ' 入力した桁数チェック	'[i-option]Reformat ' 2010.06.25
                If .UserAuthData.AuthData.Length > 0 Then
                    ' Card checks run only when the device authenticates by card and the row has
                    ' card data, so an empty card value passes every remaining step. Seven flag
                    ' branches are tested in order and the first true one decides the exact
                    ' length: 32 or 544 characters. After them comes a CardType literal requiring
                    ' 16, and 8 applies to anything else.
                    If .UserAuthData.IsHid Then
                        ' HID形式の32桁チェック
                        If objUserInfo.UserAuthData.AuthData.Length <> 32 Then
                            ' A length mismatch points the shared error item at the card-ID field
                            ' and returns ValidateError_Format. These card branches leave EditFlag
                            ' as it was.
                            DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.IcCard_ID_Input_Error
                            strErrorResource = "ValidateError_Format"
                            Return False
                        End If
                    ' Two flags share the 544-character rule in this one branch.
                    ElseIf .UserAuthData.IsFcfCampus() OrElse .UserAuthData.IsFcfGeneral Then
                        ' Campus形式の544桁チェック
                        If objUserInfo.UserAuthData.AuthData.Length <> 544 Then
                            DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.IcCard_ID_Input_Error
                            strErrorResource = "ValidateError_Format"
                            Return False
                        End If
                    ElseIf .UserAuthData.IsSsfc() Then
                        'ssfc
                        If objUserInfo.UserAuthData.AuthData.Length <> 544 Then
                            DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.IcCard_ID_Input_Error
                            strErrorResource = "ValidateError_Format"
                            Return False
                        End If
                    ElseIf .UserAuthData.IsLegicPid() Then
                        'Legic
                        If objUserInfo.UserAuthData.AuthData.Length <> 32 Then
                            DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.IcCard_ID_Input_Error
                            strErrorResource = "ValidateError_Format"
                            Return False
                        End If
                    ElseIf .UserAuthData.IsMifarePid() Then
                        'Mifare
                        If objUserInfo.UserAuthData.AuthData.Length <> 32 Then
                            DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.IcCard_ID_Input_Error
                            strErrorResource = "ValidateError_Format"
                            Return False
                        End If
                    ElseIf .UserAuthData.IsHidiClass() Then
                        'HID iClass
                        If objUserInfo.UserAuthData.AuthData.Length <> 32 Then
                            DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.IcCard_ID_Input_Error
                            strErrorResource = "ValidateError_Format"
                            Return False
                        End If
                    ElseIf .UserAuthData.IsFelicaPrivate Then
                        'Felica Private 16Byte
                        If objUserInfo.UserAuthData.AuthData.Length <> 32 Then
                            DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.IcCard_ID_Input_Error
                            strErrorResource = "ValidateError_Format"
                            Return False
                        End If

                    ' This is compared as a CardType string only after all flags. A card that also
                    ' has any flag set therefore takes that flag's length instead of 16.
                    ElseIf .UserAuthData.CardType = "Felica" Then

                        'Felica ID
                        If objUserInfo.UserAuthData.AuthData.Length <> 16 Then
                            DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.IcCard_ID_Input_Error
                            strErrorResource = "ValidateError_Format"
                            Return False
                        End If

                        ' その他の場合	'[i-option]Reformat ' 2010.06.25
                    Else

                        ' 8文字チェック
                        'Legacy
                        If objUserInfo.UserAuthData.AuthData.Length <> 8 Then
                            ' Fallback for a card that matches no flag and no CardType literal:
                            ' exactly 8 characters, for example 1A2B3C4D.
                            DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.IcCard_ID_Input_Error
                            strErrorResource = "ValidateError_Format"
                            Return False
                        End If
                    End If
                    ' 入力内容が16進数（0～9,a～f）かをチェック
                    If .UserAuthData.AuthData.Length > 0 Then

                        ' The hex loop reads the value two characters at a time, so an odd length
                        ' is rejected first with ValidateError_HexFormat.
                        If objUserInfo.UserAuthData.AuthData.Length Mod 2 <> 0 Then
                            DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.IcCard_ID_Input_Error
                            strErrorResource = "ValidateError_HexFormat"
                            Return False
                        End If

                        strIcCard = objUserInfo.UserAuthData.AuthData
                        ' Each pair of characters is parsed as one hex byte, and letters of either
                        ' case parse. Example: 0a1B2c3D is read as 0a, 1B, 2c, 3D, so the loop
                        ' runs Length \ 2 = 4 times. A pair such as 0g fails and returns
                        ' ValidateError_HexFormat with the card-ID field marked.
                        For index As Integer = 0 To (strIcCard.Length \ 2) - 1

                            '2文字ずつを16進数で変換する（小文字でも大丈夫）
                            If Not Byte.TryParse(String.Concat(strIcCard.Substring(index * 2, 1), strIcCard.Substring(index * 2 + 1, 1)), Globalization.NumberStyles.HexNumber, Nothing, result) Then
                                DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.IcCard_ID_Input_Error
                                strErrorResource = "ValidateError_HexFormat"
                                Return False
                            End If
                        Next
                    End If

                    ' STEP 6: カード情報の重複チェック	'[i-option]Reformat ' 2010.06.25

                    ' 整列
                    Array.Sort(strUserAuthDatas)

                    ' カード情報の重複を調べる
                    dupIdx = Array.BinarySearch(strUserAuthDatas, objUserInfo.UserAuthData.AuthData.ToUpper())

                    ' The card pool is sorted only here. The value under test is upper-cased the
                    ' same way as the pool, so the match ignores letter case, and a hit returns
                    ' Message_IcCard_Repeat_Error. Rows that are deleted, nameless or server-named
                    ' never entered the pool, so their card data cannot clash.
                    If dupIdx > -1 Then
                        DefVal.Validater.ErrorItem_AUTH_USER_SETTING = DefVal.Constant.Fixed.AUTH_USER_SETTING.IcCard_ID_Input_Error
                        strErrorResource = "Message_IcCard_Repeat_Error"
                        Return False
                    End If
                End If
            End If
        End With


        ' Every applicable check passed. EditFlag is not changed on success, so callers that need
        ' a success flag set it themselves, as the snapshot-comparing AllValidator does.
        Return True
    End Function	'[i-option]Reformat ' 2010.06.25

    'トラック設定が表示可能かを返す
    Public Shared Function IsVisibleTrackSetting(ByVal objDeviceInfo As DataObjectV422.CDevice) As Boolean
        ' Returns True only when tracking is combined with authentication and the device actually
        ' holds a track collection. A Nothing collection gives False, so the callers in this class
        ' pass GetTrackName only a collection that exists.
        If objDeviceInfo.DeviceData.Authentication.AuthSetting.IsTrackWithAuthentication Then
            If objDeviceInfo.DeviceData.Authentication.TrackCollection Is Nothing = True Then
                Return False
            Else
                Return True
            End If
        End If
        Return False
    End Function	'[i-option]Reformat ' 2010.06.25

    ''' <summary>
    ''' ユーザー情報入力チェック処理
    ''' </summary>
    ''' <param name="objUserCollection">[IN/OUT]ユーザー情報</param>
    ''' <param name="objAuthSetting">[IN]認証設定</param>
    ''' <param name="objSecurity">[IN]セキュリティ設定</param>
    ''' <param name="objTrackCollection">[IN]トラック情報</param>
    ''' <param name="blnDoTrackSetting">[IN]トラックの有無</param>
    ''' <param name="objDeviceInfo">[IN]デバイス情報</param>
    ''' <remarks>追加されたユーザーに対してバリデーションを行う</remarks>
    Public Overloads Shared Sub ImportDataValidator(ByVal objUserCollection As v4.DataObjectV422.Device.UserAuth.CUserInfoCollection, ByVal objSecurity As v4.DataObjectV422.Device.AdminSetting.Permanent.CSecurity, ByVal objAuthSetting As v4.DataObjectV422.Device.UserAuth.CAuthSetting, ByVal objTrackCollection As v4.DataObjectV422.Device.UserAuth.CTrackInfoCollection, ByVal blnDoTrackSetting As Boolean, ByVal objDeviceInfo As v4.DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting)
        ' Only rows flagged Add are validated, each with its enumeration position as the list
        ' index so it is left out of its own duplicate pools. The Boolean result and the error
        ' resource are discarded; outcomes survive only in the EditFlag and the shared validator
        ' state that Validator writes.
        Dim strErrorResource As String = ""
        Dim Count As Integer = 0
        Dim objUserInfo As Device.UserAuth.CUserInfo
        For Each objUserInfo In objUserCollection
            With objUserInfo
                Select Case .EditFlag
                    Case Common.CEnumDefine.EEditFlag.Add
                        If Not objUserInfo Is Nothing Then
                            ' Limits of counters whose limit switch is off are zeroed before
                            ' validation, so the rule validator sees 0 for them.
                            InitLimitValue(objUserInfo.AuthUserSetting)
                        End If
                        Validator(objUserInfo, objSecurity, objAuthSetting, Count, objUserCollection, objTrackCollection, blnDoTrackSetting, _
                                  strErrorResource, objDeviceInfo)

                End Select
            End With
            ' Count is advanced for every row, added or not, so it keeps tracking the enumeration
            ' position that Validator uses as intListIndex.
            Count = Count + 1
        Next
    End Sub	'[i-option]Reformat ' 2010.06.25

    ''' <summary>
    ''' 複数編集用のユーザー情報入力チェック処理
    ''' </summary>
    ''' <param name="objUserCollection">[IN/OUT]ユーザー情報</param>
    ''' <param name="objAuthSetting">[IN]認証設定</param>
    ''' <param name="objSecurity">[IN]セキュリティ設定</param>
    ''' <param name="objTrackCollection">[IN]トラック情報</param>
    ''' <param name="blnDoTrackSetting">[IN]トラックの有無</param>
    ''' <param name="objDeviceInfo">[IN]デバイス情報</param>
    ''' <remarks>全てのユーザーに対してバリデーションを行う</remarks>
    Public Overloads Shared Sub AllValidator(ByVal objUserCollection As v4.DataObjectV422.Device.UserAuth.CUserInfoCollection, ByVal objSecurity As v4.DataObjectV422.Device.AdminSetting.Permanent.CSecurity, ByVal objAuthSetting As v4.DataObjectV422.Device.UserAuth.CAuthSetting, ByVal objTrackCollection As v4.DataObjectV422.Device.UserAuth.CTrackInfoCollection, ByVal blnDoTrackSetting As Boolean, ByVal objDeviceInfo As v4.DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting)

        ' Every row is validated whatever its EditFlag, deleted rows included, with its
        ' enumeration position as the list index. Results are discarded as in ImportDataValidator.
        Dim strErrorResource As String = ""
        Dim Count As Integer = 0
        Dim objUserInfo As Device.UserAuth.CUserInfo
        For Each objUserInfo In objUserCollection
            With objUserInfo
                If Not objUserInfo Is Nothing Then
                    InitLimitValue(objUserInfo.AuthUserSetting)
                End If
                Validator(objUserInfo, objSecurity, objAuthSetting, Count, objUserCollection, objTrackCollection, blnDoTrackSetting, _
                          strErrorResource, objDeviceInfo)
            End With
            Count = Count + 1
        Next
    End Sub	'[i-option]Reformat ' 2010.06.25

    ''' <summary>
    ''' 一括設定画面用
    '''     ユーザー情報入力チェック処理
    ''' </summary>
    ''' <param name="objAuthSetting">[IN]認証設定</param>
    ''' <param name="objSecurity">[IN]セキュリティ設定</param>
    ''' <param name="objTrackCollection">[IN]トラック情報</param>
    ''' <param name="blnDoTrackSetting">[IN]トラックの有無</param>
    ''' <param name="objUserCollection">[IN]変更後のユーザー情報</param>
    ''' <param name="objOriginalUserCollection">[IN]変更前のユーザー情報</param>
    ''' <param name="objDeviceInfo">[IN]デバイス情報</param>
    ''' <remarks>全てのユーザーに対してバリデーションを行う</remarks>
    Public Overloads Shared Sub AllValidator(ByVal objAuthSetting As v4.DataObjectV422.Device.UserAuth.CAuthSetting, _
                                             ByVal objSecurity As v4.DataObjectV422.Device.AdminSetting.Permanent.CSecurity, _
                                             ByVal objTrackCollection As v4.DataObjectV422.Device.UserAuth.CTrackInfoCollection, _
                                             ByVal blnDoTrackSetting As Boolean, _
                                             ByVal objUserCollection As v4.DataObjectV422.Device.UserAuth.CUserInfoCollection, _
                                             ByVal objOriginalUserCollection As v4.DataObjectV422.Device.UserAuth.CUserInfoCollection, _
                                             ByVal objDeviceInfo As v4.DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting)

        ' Rows are addressed by index here, so Count is exactly the list index Validator needs.
        ' Deleted rows still get their limits zeroed but skip validation and keep the Delete flag.
        Dim strErrorResource As String = ""
        Dim Count As Integer = 0
        With objUserCollection
            For Count = 0 To .Count - 1
                ' 削除以外はユーザーデータ作成時と同じバリデーションを行う
                If Not .Item(Count) Is Nothing Then
                    InitLimitValue(.Item(Count).AuthUserSetting)
                End If
                If .Item(Count).EditFlag <> Common.CEnumDefine.EEditFlag.Delete Then
                    If Validator(.Item(Count), objSecurity, objAuthSetting, Count, objUserCollection, objTrackCollection, blnDoTrackSetting, strErrorResource, objDeviceInfo) Then
                        ' After a passing check, the flag is recomputed against the pre-edit
                        ' snapshot. A row past the snapshot's last index becomes Add; a row equal
                        ' to its snapshot row under CUserInfo.Equals becomes Equals; any other row
                        ' becomes Edit. Example: with 3 snapshot rows and 5 current rows, rows 3
                        ' and 4 become Add and rows 0 to 2 are compared. A failing row keeps
                        ' whatever flag Validator left.
                        If Count > (objOriginalUserCollection.Count - 1) Then
                            .Item(Count).EditFlag = Common.CEnumDefine.EEditFlag.Add
                        Else
                            If .Item(Count).Equals(objOriginalUserCollection.Item(Count)) Then
                                .Item(Count).EditFlag = Common.CEnumDefine.EEditFlag.Equals
                            Else
                                .Item(Count).EditFlag = Common.CEnumDefine.EEditFlag.Edit
                            End If
                        End If
                    End If
                End If
            Next Count
        End With
    End Sub	'[i-option]Reformat ' 2010.06.25

    '''<summary>
    ''' ユーザー情報名称重複チェック処理
    '''</summary>
    ''' <param name="objUserInfo">[IN]ユーザー情報</param>
    ''' <param name="intListIndex">[IN]リスト番号</param>
    ''' <param name="objUserDataCollection">[IN]ユーザー情報定義</param>
    ''' <returns>TRUE：重複あり FALSE＝重複なし</returns>
    Public Shared Function IsDuplicate(ByVal objUserInfo As Device.UserAuth.CUserInfo, _
                                       ByVal intListIndex As Integer, _
                                       ByVal objUserDataCollection As Device.UserAuth.CUserInfoCollection, _
                                       ByVal objAuthSetting As v4.DataObjectV422.Device.UserAuth.CAuthSetting) As Boolean	'[i-option]Reformat ' 2010.06.25

        ' サーバー認証の場合 STEP 1: サーバー認証の場合、重複チェックを行わない
        If objAuthSetting.AuthMode.AuthType = "Server" Then
            ' In server authentication, names are never reported as duplicates by this method.
            Return False
        End If
        Dim Count As Integer
        Dim objUserData As Device.UserAuth.CUserInfo

        '重複チェック
        With objUserDataCollection
            For Count = 0 To .Count - 1
                objUserData = .Item(Count)
                ' A clash needs a position other than intListIndex, a live row, a non-empty name
                ' and a name equal under the = operator. GetPasteEnableData passes -1 so that no
                ' position is excluded. Unlike Validator, this ignores ServerName, needs no
                ' sorting and stops at the first match.
                If Count <> intListIndex AndAlso Not objUserData.IsDeleted AndAlso objUserData.AuthUserSetting.UserName <> "" AndAlso objUserData.AuthUserSetting.UserName = objUserInfo.AuthUserSetting.UserName Then
                    Return True
                End If
            Next
        End With
        Return False
    End Function	'[i-option]Reformat ' 2010.06.25

    '''<summary>
    ''' データ数を返す。
    ''' </summary>
    ''' <param name="objAuthentication">[IN]ユーザー情報一覧</param>
    ''' <param name="intMaxCount">[OUT]設定数</param>
    ''' <param name="intEntryCount">[OUT]登録数</param>
    ''' <param name="intEmptyCount">[OUT]空き数</param>
    ''' <param name="intErrorCount">[OUT]エラー数</param>
    Public Overloads Shared Sub DataCount(ByVal objAuthentication As v4.DataObjectV422.Device.CAuthentication, _
                                          ByRef intMaxCount As Integer, _
                                          ByRef intEntryCount As Integer, _
                                          ByRef intEmptyCount As Integer, _
                                          ByRef intErrorCount As Integer)	'[i-option]Reformat ' 2010.06.25
        'SET件数を返す
        intMaxCount = GetMaxCount(objAuthentication)

        'エントリー状態を初期化
        intEntryCount = 0
        ' All three counts start from zero because they are ByRef outputs and any value passed in
        ' is discarded.
        intEmptyCount = 0
        intErrorCount = 0

        ' ユーザー情報Collectionの数だけループ	'[i-option]Reformat ' 2010.06.25
        Dim objUserData As Device.UserAuth.CUserInfo
        ' Entries and errors are counted independently from each row's IsEntry and IsError flags,
        ' so a row flagged both is counted in both totals.
        For Each objUserData In objAuthentication.UserCollection

            ' 登録がある場合、エントリー数を加算
            With objUserData
                If .IsEntry = True Then
                    intEntryCount += 1
                End If
                ' エラーがある場合、エラー数を加算
                If .IsError = True Then
                    intErrorCount += 1
                End If
            End With
        Next
        ' Empty is the capacity left after entries and errors: max 100 with 40 entries and 5
        ' errors gives 55. When entries plus errors exceed max, for example in a mode where
        ' GetMaxCount returns 0, the result is negative.
        intEmptyCount = intMaxCount - (intEntryCount + intErrorCount)
    End Sub	'[i-option]Reformat ' 2010.06.25

    ''' <summary>
    ''' 正しいデータ(削除されていないデータ)数を返す。
    ''' </summary>
    ''' <param name="objAuthentication">[IN]ユーザー情報一覧</param>
    ''' <param name="intOKCount">[IN/OUT]正しいデータ数（加算される）</param>
    Public Overloads Shared Sub OKDataCount(ByVal objAuthentication As v4.DataObjectV422.Device.CAuthentication, _
                                            ByRef intOKCount As Integer)	'[i-option]Reformat ' 2010.06.25

        ' ユーザー情報Collectionの数だけループ	'[i-option]Reformat ' 2010.06.25
        Dim objUserData As Device.UserAuth.CUserInfo
        ' intOKCount is only incremented, never reset, so a caller must zero it first or can sum
        ' over several devices. A row counts only when it is entered, error-free and not deleted;
        ' And is not short-circuit, so all three properties are read for each row.
        For Each objUserData In objAuthentication.UserCollection

            With objUserData

                ' 登録がある場合、エントリー数を加算
                If .IsEntry = True And .IsError = False And .IsDeleted = False Then
                    intOKCount += 1
                End If
            End With
        Next
    End Sub	'[i-option]Reformat ' 2010.06.25

    ''' <summary>
    ''' SET件数を返す。
    ''' </summary>
    ''' <param name="objAuthentication">[IN]デバイスデータクラス</param>
    ''' <returns>SET件数</returns>
    Public Shared Function GetMaxCount(ByVal objAuthentication As v4.DataObjectV422.Device.CAuthentication) As Integer
        ' Capacity depends on the mode. No authentication gives 0 whatever the tracking;
        ' authentication without tracking uses the device's reported MaxEntry; authentication with
        ' tracking uses AssignedAuthUser. The first two branches give the same result.
        Dim intMaxCount As Integer = 0
        With objAuthentication.AuthSetting

            ' 認証なし、トラックなしの場合
            If .AuthMode.AuthType = "None" AndAlso .TrackMode.TrackType = "None" Then

                intMaxCount = 0

                ' 認証なしの場合	'[i-option]Reformat ' 2010.06.25
            ElseIf .AuthMode.AuthType = "None" Then

                ' 認証なしの場合
                intMaxCount = 0

                ' トラックなしの場合	'[i-option]Reformat ' 2010.06.25
            ElseIf .TrackMode.TrackType = "None" Then

                ' SET件数はデバイスから取得したMAX値とする
                intMaxCount = CInt(objAuthentication.AuthCapability.MaxEntry)
            Else

                ' 上記以外の場合	'[i-option]Reformat ' 2010.06.25
                intMaxCount = CInt(.AuthMode.AssignedAuthUser)
            End If
        End With
        Return intMaxCount
    End Function

    ''' <summary>
    ''' 編集中のデータ存在するか返す。
    ''' </summary>
    ''' <returns>True:編集中のデータ有り/False:編集中のデータ無し</returns>
    Public Overloads Shared Function IsEdited(ByVal objUserCollection As v4.DataObjectV422.Device.UserAuth.CUserInfoCollection) As Boolean
        ' Delegates to the collection's own IsEdited flag.
        Return objUserCollection.IsEdited
    End Function

    ''' <summary>
    ''' エラーのデータ存在するか返す。
    ''' </summary>
    ''' <returns>True:エラーのデータ有り/False:エラーのデータ無し</returns>
    Public Overloads Shared Function IsError(ByVal objUserCollection As v4.DataObjectV422.Device.UserAuth.CUserInfoCollection) As Boolean
        Return objUserCollection.IsError
    End Function

    ''' <summary>
    ''' 取込データを現在のデータにコピーする。
    ''' </summary>
    ''' <param name="objFromData">[IN]取込データ情報</param>
    ''' <param name="objToData">[IN]現在のデータ情報</param>
    ''' <param name="blnDoEnableInit">[IN]有効利用可能初期化設定</param>
    ''' <param name="objDeviceInfo">[IN]デバイス情報</param>
    ''' <returns>追加した件数</returns>
    Public Overloads Shared Function AuthUser(ByVal objFromData As Device.UserAuth.CUserInfoCollection, _
                                              ByVal objToData As Device.UserAuth.CUserInfoCollection, _
                                               ByVal blnDoEnableInit As Boolean, _
                                               ByVal objDeviceInfo As DataObjectV422.CDevice) As Integer

        ' Each imported row is marked Add and appended to objToData as the same object, so the
        ' return value always equals objFromData.Count; for example, 3 imported rows return 3.
        Dim intAddedLineCount As Integer = 0
        Dim Count As Integer
        For Count = 0 To objFromData.Count - 1
            objFromData(Count).EditFlag = Common.CEnumDefine.EEditFlag.Add
            ' Gives the row the 20 default refer groups when its group list is empty or missing.
            InitReferGroupList(objFromData(Count))
            ' With blnDoEnableInit, black-and-white and color print, color send and six
            ' function-limit permissions are switched on, and the counters are kept. Otherwise the
            ' permissions are kept and every entry of the five counter lists is reset to "0", so
            ' imported usage does not carry over.
            If blnDoEnableInit = True Then
                With objFromData(Count).AuthUserSetting
                    .BwPrint.IsPrint = True
                    .ColorPrint.IsPrint = True
                    .ColorSend.IsSend = True
                    With .FunctionLimit
                        .IsEnableBox = True
                        .IsEnableCopy = True
                        .IsEnableFaxSend = True
                        .IsEnablePrint = True
                        .IsEnablePrintSend = True
                        .IsEnableScan = True
                    End With
                End With
            Else
                Dim objValue As Device.UserAuth.Parameter.CTypeCounter
                With objFromData(Count).AuthCounter
                    For Each objValue In .CopyCounterList
                        objValue.Count = "0"
                    Next
                    For Each objValue In .PrintCounterList
                        objValue.Count = "0"
                    Next
                    For Each objValue In .ScanFaxCounterList
                        objValue.Count = "0"
                    Next
                    For Each objValue In .TotalCounterList
                        objValue.Count = "0"
                    Next
                    For Each objValue In .TotalSizeCounterList
                        objValue.Count = "0"
                    Next
                End With
            End If
            ' TrackID is cleared in both branches. The track name survives only when the
            ' destination shows tracks and has a track of exactly that name; otherwise it becomes
            ' empty.
            With objFromData(Count).AuthUserSetting

                ' トラック表示設定ありの場合	'[i-option]Reformat ' 2010.06.25
                If IsVisibleTrackSetting(objDeviceInfo) Then

                    ' ユーザー情報（トラック有）取り込みの場合	'[i-option]Reformat ' 2010.06.25
                    .TrackID = ""
                    .TrackName = GetTrackName(.TrackName, objDeviceInfo.DeviceData.Authentication.TrackCollection)
                Else

                    ' ユーザー情報（トラック無※認証方式がカード認証）取り込みの場合	'[i-option]Reformat ' 2010.06.25
                    .TrackID = ""
                    .TrackName = ""
                End If
            End With
            With objFromData(Count)

                With .AuthUserSetting

                    ' 新規追加したデータには顔認証画像データIDは含まれない
                    .BiometricAuthData = ""
                End With
                With .UserAuthData

                    ' 新規追加データ情報の確認と初期化
                    If .AuthData Is Nothing Then
                        ' A missing card value becomes an empty string with size "0", so
                        ' Validator's later reads of AuthData.Length do not meet Nothing.
                        .AuthData = ""
                        .AuthDataSize = "0"
                    End If
                End With
            End With

            ' 空の行に追加	'[i-option]Reformat ' 2010.06.25
            objToData.Add(objFromData(Count))
            intAddedLineCount += 1
        Next Count

        Return intAddedLineCount
    End Function	'[i-option]Reformat ' 2010.06.25

    ''' <summary>
    ''' 空き数を返す。
    ''' </summary>
    ''' <param name="objAuthentication">[IN]ユーザー情報一覧</param>
    ''' <returns>空き数</returns>
    Public Overloads Shared Function GetEmptyCount(ByVal objAuthentication As v4.DataObjectV422.Device.CAuthentication) As Integer
        ' Runs a full DataCount pass over all users and keeps only the empty count.
        Dim intMaxCount, intEntryCount, intEmptyCount, intErrorCount As Integer
        DataCount(objAuthentication, intMaxCount, intEntryCount, intEmptyCount, intErrorCount)
        Return intEmptyCount
    End Function

    '''<summary>
    ''' 一覧のカラムを生成
    '''</summary>
    ''' <returns>MainControl.CListView.CListColumnCollection</returns>
    Public Shared Function CreateListColumns() _
                        As MainControl.CListView.CListColumnCollection

        ' リストカラム生成
        Dim objCollection As New MainControl.CListView.CListColumnCollection

        ' リストカラム設定
        With objCollection
            ' Each column is built from a SUBITEM index, a header text from resources, a width and
            ' an alignment. The last argument is True for the status, name, address,
            ' function-limit, total-limit and box-limit columns and False for the centered
            ' permission columns.
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_EDIT_MODE, _
                                                       Library.CResource.GetResource("ListColumn_Status"), _
                                                       65, _
                                                       HorizontalAlignment.Left, True))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_NAME, _
                                                       Library.CResource.GetResource("ListColumn_UserName"), _
                                                       100, _
                                                       HorizontalAlignment.Left, True))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ADDRESS, _
                                                       Library.CResource.GetResource("ListColumn_UserAddress"), _
                                                       90, _
                                                       HorizontalAlignment.Left, True))
            ' The function-limit column gets -2 as its width instead of a pixel width.
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_PRINT_ENABLED, _
                                                       Library.CResource.GetResource("ListColumn_FunctionLimit"), _
                                                       -2, _
                                                       HorizontalAlignment.Left, True))
            ' No column is created for sub-item indexes 4, 5, 14 and 15, so the collection holds
            ' 20 columns for the 24 constants.
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ENABLED_COPY, _
                                                       Library.CResource.GetResource("EnableCopy"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ENABLED_SCAN, _
                                                       Library.CResource.GetResource("EnableScan"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ENABLED_FAX, _
                                                       Library.CResource.GetResource("EnableFaxSend"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ENABLED_BOX, _
                                                       Library.CResource.GetResource("EnableBox"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ENABLED_PRINT, _
                                                       Library.CResource.GetResource("EnablePrint"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ENABLED_PRINT_SEND, _
                                                       Library.CResource.GetResource("EnablePrintSend"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
            ' The SUBITEM_ENABLED_BW_SEND index is paired with the EnableColorSend header text.
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ENABLED_BW_SEND, _
                                                       Library.CResource.GetResource("EnableColorSend"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_TOTAL_LIMIT, _
                                                       Library.CResource.GetResource("ListColumn_TotalLimit"), _
                                                       90, _
                                                       HorizontalAlignment.Left, True))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_BOX_LIMIT_MANAGE, _
                                                       Library.CResource.GetResource("ListColumn_BoxLimit"), _
                                                       90, _
                                                       HorizontalAlignment.Left, True))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_SCANTOUSB_LIMIT_MANAGE, _
                                                       Library.CResource.GetResource("ListColumn_ScanToUSBSend"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ADDRESSMANUALINPUT_MANAGE, _
                                                       Library.CResource.GetResource("EnableAddressManualInput"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ENABLE_AUTHDEVICE, _
                                                       Library.CResource.GetResource("EnableAuthDevice"), _
                                                       250, _
                                                       HorizontalAlignment.Center, False))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_MOBILE_PRINT, _
                                                       Library.CResource.GetResource("MobilePrint"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ENABLE_WEBBROWSER, _
                                                       Library.CResource.GetResource("EnableWebBrowser"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ENABLE_USBTOBOX, _
                                                       Library.CResource.GetResource("EnableUSBtoBox"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
            .Add(New MainControl.CListView.CListColumn(CUser.SUBITEM_ACCOUNT_STOP, _
                                                       Library.CResource.GetResource("AccountStop"), _
                                                       90, _
                                                       HorizontalAlignment.Center, False))
        End With

        Return objCollection
    End Function

    ''' <summary>
    ''' 一覧のカラムを再生成
    ''' </summary>
    ''' <param name="objListColumnCollection">[IN]ListColumnの定義</param>
    ''' <param name="lstView">[IN]ListView</param>
    Public Shared Sub ResetListColumns(ByVal objListColumnCollection As MainControl.CListView.CListColumnCollection, _
                                       ByVal lstView As ListView)
        With lstView
            ' ListView.Clear removes all items as well as all columns, so the list must be filled
            ' again after this call. Columns are then re-added one by one through AddColumn in
            ' collection order.
            .Clear()
            Dim objColumn As MainControl.CListView.CListColumn
            For Each objColumn In objListColumnCollection
                objColumn.AddColumn(.Columns)
            Next
        End With
    End Sub

    '''<summary>
    ''' パスワードバリデーション
    '''</summary>
    ''' <param name="objUserInfo">[IN/OUT]ユーザー情報</param>
    ''' <param name="objSecurity">[IN]セキュリティ設定</param>
    ''' <returns>True：OK、False：NG</returns>
    ''' <remarks>
    ''' パスワード チェックフラグにより、パスワードチェックを行うか判定する。
    ''' 　①パスワード チェックフラグがTrueの場合、
    '''  　　パスワードの文字数チェック（8文字以上）と同一連続文字チェック（全てが同一の文字でないこと）を行う
    ''' 　②パスワード チェックフラグがFalseの場合、
    '''  　　パスワードバリデーションは行わない
    ''' </remarks>
    Public Shared Function SecurityValidator(ByVal objUserInfo As Device.UserAuth.CUserInfo, _
                                              ByVal objSecurity As Device.AdminSetting.Permanent.CSecurity) As Boolean

        ' パスワードチェックフラグによりパスワードチェックを行うかを判定
        Dim wPassword As String
        ' パスワードチェックを行う	'[i-option]Reformat ' 2010.06.25
        If ((objSecurity.IsSerurityLevelHigh) OrElse objSecurity.IsPasswordAgreement) Then

            ' パスワードのバリデートを行う
            wPassword = objUserInfo.AuthUserSetting.Password
            ' The rule applies when either the high security level or the password agreement
            ' setting is on. With both off, any password passes, even an empty one. The password
            ' is read from the user setting.
            If (PasswordAgreementOk(wPassword) = False) Then

                ' 上記どれでもない場合、PASSWORDチェック、不一致
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' パスワードが文字数チェック（8文字以上）と同一連続文字チェック（全てが同一の文字でないこと）のバリデーションに一致するかチェックする。
    ''' </summary>
    ''' <param name="_Password">[IN]パスワード</param>
    ''' <returns>True：OK/False：NG</returns>
    ''' <remarks>チェックOKの場合にtrueをリターンする</remarks>
    Public Shared Function PasswordAgreementOk(ByVal _Password As String) As Boolean

        ' Nothing fails here, before Length is read.
        If _Password Is Nothing Then
            Return False
        End If

        ' 文字数が8未満はエラー
        If _Password.Length < 8 Then
            ' Length must be at least 8, so abc fails (3 < 8) while abcdefgh continues.
            Return False
        End If

        ' すべて同じ文字ならエラー
        If _Password.Equals(New String(_Password.Chars(0), _Password.Length)) Then
            ' The password is compared with a string of its first character repeated to the same
            ' length. aaaaaaaa equals eight copies of a and fails, while aaaaaaab passes. Chars(0)
            ' always exists here because the length is at least 8.
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' クリップボードから貼付け可能なデータだけを返す
    ''' </summary>
    ''' <param name="objClipDeviceManagementInfo">[IN]クリップに昨さんされたデバイス情報</param>
    ''' <param name="objClipUserCollection">[IN]クリップボードのユーザー情報</param>
    ''' <param name="objMyDeviceInfo">[IN]貼付先のデバイスデータクラス</param>
    ''' <param name="objMyDeviceManagementInfo">[IN]貼付先のデバイス管理情報クラス</param>
    ''' <returns>貼付け可能なデータ</returns>
    Public Shared Function GetPasteEnableData(ByVal objClipDeviceManagementInfo _
                                              As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
                                              ByVal objClipUserCollection As v4.DataObjectV422.Device.UserAuth.CUserInfoCollection, _
                                              ByVal objMyDeviceInfo As v4.DataObjectV422.CDevice, _
                                              ByVal objMyDeviceManagementInfo As v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo) _
                                            As v4.DataObjectV422.Device.UserAuth.CUserInfoCollection

        ' A new collection is built, and clipboard rows enter it only as PasteItem copies. A
        ' clipboard row is dropped when its name or its card data already exists on a live
        ' destination row; -1 as the list index means no destination row is excluded. In server
        ' mode IsDuplicate reports no name duplicates, so only card clashes drop rows there.
        Dim objNew As New Device.UserAuth.CUserInfoCollection
        Dim objUserInfoClip As v4.DataObjectV422.Device.UserAuth.CUserInfo

        ' 貼り付けるデータの分だけループ	'[i-option]Reformat ' 2010.06.25
        For Each objUserInfoClip In objClipUserCollection

            ' 必要な項目の分だけループ
            ' ユーザーデータ存在チェック
            ' 　　重複チェック	'[i-option]Reformat ' 2010.06.25
            '     [ユーザー情報]
            ' STEP 1:
            ' ユーザー情報/カード情報が存在するか
            '    ユーザー情報にユーザー名、もしくは、カード情報が存在する場合
            '    　重複チェックを行う	'[i-option]Reformat ' 2010.06.25
            If IsDuplicate(objUserInfoClip, -1, objMyDeviceInfo.DeviceData.Authentication.UserCollection, objMyDeviceInfo.DeviceData.Authentication.AuthSetting) OrElse IsDuplicate_IcCard(objUserInfoClip, -1, objMyDeviceInfo.DeviceData.Authentication.UserCollection, objMyDeviceInfo.DeviceData.Authentication.AuthSetting) Then

                ' 重複している
                ' 貼付不可
                Continue For

            End If

            ' STEP 2:
            '貼付可データとして、アイテムを作成する
            Dim objUserInfoPaste As Device.UserAuth.CUserInfo = PasteItem(objUserInfoClip)

            If objUserInfoPaste IsNot Nothing Then
                ' A destination using server authentication never receives a pasted password.
                If objMyDeviceInfo.DeviceData.Authentication.AuthSetting.AuthMode.AuthType = "Server" Then
                    '認証方式がサーバー認証
                    objUserInfoPaste.AuthUserSetting.Password = ""
                End If

                ' トラック表示設定ありの場合	'[i-option]Reformat ' 2010.06.25
                If IsVisibleTrackSetting(objMyDeviceInfo) Then

                    ' ユーザー情報（トラック有）貼り付けの場合
                    objUserInfoPaste.AuthUserSetting.TrackName = GetTrackName(objUserInfoPaste.AuthUserSetting.TrackName, objMyDeviceInfo.DeviceData.Authentication.TrackCollection)
                Else

                    ' ユーザー情報（トラック無※認証方式がカード認証）貼り付けの場合
                    objUserInfoPaste.AuthUserSetting.TrackName = ""
                End If

                '非表示項目のために貼り付け先のデータがデフォルト
                'データから上書きされないように対応
                With objMyDeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting
                    ' Card data is kept only when three conditions hold: the destination uses card
                    ' authentication, the clipboard row was card-authenticated, and the row's
                    ' CardType equals either of the destination's two configured card types. Every
                    ' other case, including a destination without card authentication, reaches
                    ' ClearUserAuthData. Example: with destination types A and B, a clip of type B
                    ' keeps its card and type C is cleared.
                    If .DeviceAuthMethod = "CardAuth" Then
                        If objUserInfoClip.UserAuthData.DeviceAuthMethod <> "CardAuth" Then
                            ' クリップデータがカード認証無の場合
                            GoTo ClearUserAuthData
                        End If
                        If .CardAuthSetting.CardType = objUserInfoClip.UserAuthData.CardType OrElse _
                           .CardAuthSetting.CardType2 = objUserInfoClip.UserAuthData.CardType Then
                            ' クリップボードデータのカード種別が現在のカード種別と同じ場合
                            GoTo AddUserInfoList
                        End If
                    End If

' Card value, type, size and method are cleared together, so the pasted row carries no partial
' card data.
ClearUserAuthData:
                    '利用できない情報のため、初期化
                    objUserInfoPaste.UserAuthData.AuthData = ""
                    objUserInfoPaste.UserAuthData.CardType = ""
                    objUserInfoPaste.UserAuthData.AuthDataSize = "0"
                    objUserInfoPaste.UserAuthData.DeviceAuthMethod = ""

AddUserInfoList:
                    ' Both paths meet here. Limits are zeroed for counters without limit
                    ' management, and the row joins the result.
                    InitLimitValue(objUserInfoPaste.AuthUserSetting)

                    objNew.Add(objUserInfoPaste)

                End With
            End If

        Next objUserInfoClip

        ' Dropped rows are simply absent, and an empty clipboard yields an empty collection.
        Return objNew

    End Function

    ''' <summary>
    ''' トラック情報コレクションよりトラック名を取得する
    ''' </summary>
    ''' <param name="strClipTrackName">[IN]クリップに格納されたトラック名</param>
    ''' <param name="objMyTrackCollection">[IN]myトラック定義</param>
    ''' <returns id="strTrackName">トラック名</returns>
    Private Shared Function GetTrackName(ByVal strClipTrackName As String _
                                         , ByVal objMyTrackCollection As v4.DataObjectV422.Device.UserAuth.CTrackInfoCollection) As String
        ' Returns the clipboard name only if some destination track has exactly that name, and an
        ' empty string otherwise. Example: with destination tracks Sales and Dev, clip Dev returns
        ' Dev and clip QA returns an empty string. An empty collection always gives an empty
        ' string.
        Dim strTrackName As String = ""
        Dim objTrackInfo As v4.DataObjectV422.Device.UserAuth.CTrackInfo

        '  My masterよりトラック名を取得する	'[i-option]Reformat ' 2010.06.25
        '  貼り付け先にクリップのトラックがあるか
        For Each objTrackInfo In objMyTrackCollection
            If objTrackInfo.TrackSetting.TrackName = strClipTrackName Then
                strTrackName = strClipTrackName
                Exit For
            End If
        Next

        Return strTrackName
    End Function

    '''<summary>
    ''' クリップボードから貼付け用データを生成する
    '''</summary>
    ''' <param name="objClipUserInfo">[IN]クリップボード格納時のユーザー情報実体</param>
    ''' <returns>貼付け用ユーザー情報実体クラス</returns>
    Private Shared Function PasteItem(ByVal objClipUserInfo As Device.UserAuth.CUserInfo) As Device.UserAuth.CUserInfo

        ' Creates a fresh row. The user setting comes through its Copy method, only AuthNo and
        ' UserType are taken from the counters, and EditFlag, ExecuteCounterClear and UserAuthData
        ' come as the clip row holds them. The other counter values are not taken from the clip
        ' row.
        Dim objPasteItem As New Device.UserAuth.CUserInfo

        With objPasteItem
            .AuthUserSetting = objClipUserInfo.AuthUserSetting.Copy
            With .AuthCounter
                .AuthNo = objClipUserInfo.AuthCounter.AuthNo
                .UserType = objClipUserInfo.AuthCounter.UserType
            End With

            .EditFlag = objClipUserInfo.EditFlag
            .ExecuteCounterClear = objClipUserInfo.ExecuteCounterClear
            ' UserAuthData is assigned directly rather than through a Copy call like
            ' AuthUserSetting.
            .UserAuthData = objClipUserInfo.UserAuthData

        End With

        Return objPasteItem
    End Function

    '''<summary>
    ''' 上限管理が無効なカウンタの上限値を初期化する。
    '''</summary>
    ''' <param name="objAuthUserSetting">[IN]初期化対象のユーザー情報</param>
    Private Shared Sub InitLimitValue(ByRef objAuthUserSetting As Device.UserAuth.Parameter.CAuthUserSetting)	'[i-option]Reformat ' 2010.06.25
        ' Each of the four limited counters (total print, color print, black-and-white print and
        ' box number) gets its limit set to "0" when its limit switch is off. Limits whose switch
        ' is on are left untouched, including non-numeric ones.
        With objAuthUserSetting
            If .TotalPrint.IsLimitOn = False Then
                .TotalPrint.Limit = "0"
            End If
            If .ColorPrint.IsLimitOn = False Then
                .ColorPrint.Limit = "0"
            End If
            If .BwPrint.IsLimitOn = False Then
                .BwPrint.Limit = "0"
            End If
            If .BoxNumberLimit.IsLimitOn = False Then
                .BoxNumberLimit.Limit = "0"
            End If
        End With
    End Sub	'[i-option]Reformat ' 2010.06.25

    ''' <summary>
    ''' 貼付け用データに対する初期値セット
    ''' </summary>
    ''' <param name="objUserCollection">[IN/OUT]貼付け用ユーザー情報</param>
    Public Shared Sub SettingDefaultCollection(ByVal objUserCollection As v4.DataObjectV422.Device.UserAuth.CUserInfoCollection)
        ' Any of the four limits that IsNumeric rejects, such as an empty string or abc, becomes
        ' "0". Numeric text such as 150 is kept.
        With objUserCollection
            For Each objUserInfo As v4.DataObjectV422.Device.UserAuth.CUserInfo In objUserCollection
                ' The loop ends at the first Nothing row, so rows after it are not defaulted.
                If objUserInfo Is Nothing Then
                    Exit For
                End If
                With objUserInfo.AuthUserSetting
                    If IsNumeric(.TotalPrint.Limit) = False Then
                        .TotalPrint.Limit = "0"
                    End If
                    If IsNumeric(.ColorPrint.Limit) = False Then
                        .ColorPrint.Limit = "0"
                    End If
                    If IsNumeric(.BwPrint.Limit) = False Then
                        .BwPrint.Limit = "0"
                    End If
                    If IsNumeric(.BoxNumberLimit.Limit) = False Then
                        .BoxNumberLimit.Limit = "0"
                    End If
                End With
            Next
        End With
    End Sub

    ''' <summary>
    ''' 参照権限設定一覧表示用リストアイテムコレクションを取得する
    ''' </summary>
    ''' <param name="blnMultiEdit">[IN]複数編集モード</param>
    ''' <returns>参照権限設定一覧表示用リストアイテムコレクション</returns>
    Public Shared Function GetReferLevelItemList(ByVal blnMultiEdit As Boolean) As ArrayList	'[i-option]Reformat ' 2010.06.25

        ' Items carry the values 0 to 5 with labels from the UserReferLevel_0 to UserReferLevel_5
        ' resources. In multi-edit mode, an item with an empty value and text comes first, giving
        ' 7 items instead of 6.
        Dim altemList As New ArrayList
        With altemList

            ' 複数編集モードの場合
            If blnMultiEdit = True Then

                ' ブランク項目の生成
                .Add(New v2.Library.Combo.CComboBoxListItem("", ""))
            End If

            .Add(New v2.Library.Combo.CComboBoxListItem("0", Library.CResource.GetResource("UserReferLevel_0", "", "")))
            .Add(New v2.Library.Combo.CComboBoxListItem("1", Library.CResource.GetResource("UserReferLevel_1", "", "")))
            .Add(New v2.Library.Combo.CComboBoxListItem("2", Library.CResource.GetResource("UserReferLevel_2", "", "")))
            .Add(New v2.Library.Combo.CComboBoxListItem("3", Library.CResource.GetResource("UserReferLevel_3", "", "")))
            .Add(New v2.Library.Combo.CComboBoxListItem("4", Library.CResource.GetResource("UserReferLevel_4", "", "")))
            .Add(New v2.Library.Combo.CComboBoxListItem("5", Library.CResource.GetResource("UserReferLevel_5", "", "")))

        End With

        Return altemList
    End Function

    ''' <summary>
    ''' ユーザーボックス数を取得する
    ''' </summary>
    ''' <param name="strUserName">[IN]ユーザー名称</param>
    ''' <param name="strServerName">[IN]サーバー名称</param>
    ''' <param name="objUserBoxList">[IN]デバイスのユーザーボックス情報</param>
    ''' <param name="blnAuthTypeServer">[IN]サーバー認証かのフラグ</param>
    ''' <returns>対象機種のユーザーボックス数</returns>
    Public Shared Function GetUserBoxCount(ByVal strUserName As String _
                                           , ByVal strServerName As String _
                                           , ByVal objUserBoxList As v4.DataObjectV422.Device.Box.CUserBoxList _
                                           , ByVal blnAuthTypeServer As Boolean _
                                           ) As Integer
        ' Counts boxes created by strUserName whose attribute is Private or PrivateAndPublic;
        ' boxes that are only Public never count. In server mode the box's ServerName must also
        ' equal strServerName. Example: two private boxes on server S1 and one on S2 give 2 in
        ' server mode for S1, and 3 outside server mode.
        Dim intBoxCount As Integer = 0
        Dim ObjBoxInfo As v4.DataObjectV422.Device.Box.CBoxInfo

        With objUserBoxList

            ' ユーザーボックスの登録数分だけループ	'[i-option]Reformat ' 2010.06.25
            For Each ObjBoxInfo In objUserBoxList
                With ObjBoxInfo

                    ' 「プライベート」、もしくは、「プライベート」及び「パブリック」である場合 かつ 自分が作成したもの	'[i-option]Reformat ' 2010.06.25
                    If (.ComInf.BoxAttribute.Attribute = "Private" Or .ComInf.BoxAttribute.Attribute = "PrivateAndPublic") AndAlso .CreateInf.UserName = strUserName Then

                        '  認証方式判定	'[i-option]Reformat ' 2010.06.25
                        '  現在のモードがサーバー認証 かつ 自分が作成した場合	'[i-option]Reformat ' 2010.06.25
                        '  ボックスのサーバー名 = 登録しようとしているユーザーのサーバー名
                        '  とっているボックスの数をカウントする
                        If blnAuthTypeServer Then

                            ' サーバー認証の場合	'[i-option]Reformat ' 2010.06.25
                            If .ServerName = strServerName Then
                                intBoxCount += 1
                            End If
                        Else

                            ' サーバー認証ではない場合	'[i-option]Reformat ' 2010.06.25
                            'ボックスの情報で指定されているユーザーと同じであればとっているボックスの数をカウントする
                            intBoxCount += 1
                        End If
                    End If
                End With
            Next
        End With

        Return intBoxCount
    End Function

    ''' <summary>
    ''' パブリックボックス数を取得する
    ''' </summary>
    ''' <param name="objUserBoxList">[IN]デバイスのユーザーボックス情報</param>
    ''' <returns>対象機種のパブリックボックス数</returns>
    Public Shared Function GetPublicBoxCount(ByVal objUserBoxList As v4.DataObjectV422.Device.Box.CUserBoxList _
                                             , ByVal blnAuthTypeServer As Boolean _
                                             ) As Integer
        ' Counts only boxes whose attribute is exactly Public; PrivateAndPublic boxes are not
        ' included.
        Dim intBoxCount As Integer = 0
        Dim ObjBoxInfo As v4.DataObjectV422.Device.Box.CBoxInfo

        With objUserBoxList

            ' ユーザーボックスの登録数分だけループ	'[i-option]Reformat ' 2010.06.25
            For Each ObjBoxInfo In objUserBoxList
                With ObjBoxInfo

                    ' 「パブリック」である	'[i-option]Reformat ' 2010.06.25
                    If .ComInf.BoxAttribute.Attribute = "Public" Then

                        'ボックスの数をカウントする
                        intBoxCount += 1
                    End If
                End With
            Next
        End With

        Return intBoxCount
    End Function

    '''<summary>
    ''' 初期状態の参照権限グループを生成する
    '''</summary>
    ''' <param name="objUserInfo">[IN]ユーザー情報</param>
    Public Overloads Shared Sub InitReferGroupList(ByVal objUserInfo As Device.UserAuth.CUserInfo)	'[i-option]Reformat ' 2010.06.25

        ' Makes sure the refer group list exists and, when it is empty, fills it with 20 groups
        ' numbered "1" to "20". A list that already holds any item, even fewer than 20, is left as
        ' it is.
        With objUserInfo.AuthUserSetting.ReferLicence.ReferGroupSetting

            'コレクションがあるか調べ、なければ作成する
            If .ReferGroupList Is Nothing Then
                .ReferGroupList = New Device.UserAuth.Parameter.CUserReferGroupCollection
            End If

            Dim objItem As Device.UserAuth.Parameter.CUserReferLicenceGroup
            If .ReferGroupList.Count = 0 Then
                For count As Integer = 1 To 20  '番号をアイテムに補完する
                    objItem = New Device.UserAuth.Parameter.CUserReferLicenceGroup
                    objItem.ReferGroupNo = count.ToString
                    .ReferGroupList.Add(objItem)
                Next
            End If

        End With
    End Sub	'[i-option]Reformat ' 2010.06.25

    ''' <summary>
    ''' ユーザー情報カード認証方式重複チェック処理
    ''' </summary>
    ''' <param name="objUserInfo">[IN]ユーザー情報</param>
    ''' <param name="intListIndex">[IN]リスト番号</param>
    ''' <param name="objUserDataCollection">[IN]ユーザー情報定義</param>
    ''' <returns>TRUE：重複あり FALSE＝重複なし</returns>
    Public Shared Function IsDuplicate_IcCard(ByVal objUserInfo As Device.UserAuth.CUserInfo, _
                                       ByVal intListIndex As Integer, _
                                       ByVal objUserDataCollection As Device.UserAuth.CUserInfoCollection, _
                                       ByVal objAuthSetting As v4.DataObjectV422.Device.UserAuth.CAuthSetting) As Boolean	'[i-option]Reformat ' 2010.06.25

        ' No auth-mode test is made, so this runs the same in server mode, where IsDuplicate
        ' returns False early.
        Dim Count As Integer
        Dim objUserData As Device.UserAuth.CUserInfo

        'カード認証重複
        With objUserDataCollection
            For Count = 0 To .Count - 1
                objUserData = .Item(Count)

                ' A clash needs a position other than intListIndex, a live stored row whose method
                ' is CardAuth, and non-empty stored card data. The card data and CardType must
                ' both be equal under =, so unlike Validator, letter case counts here. Only the
                ' stored row's method is tested, not the method of the row being checked.
                If Count <> intListIndex AndAlso Not objUserData.IsDeleted AndAlso objUserData.UserAuthData.DeviceAuthMethod = "CardAuth" AndAlso objUserData.UserAuthData.AuthData <> "" AndAlso objUserData.UserAuthData.AuthData = objUserInfo.UserAuthData.AuthData AndAlso objUserData.UserAuthData.CardType = objUserInfo.UserAuthData.CardType Then
                    Return True
                End If

            Next
        End With

        Return False
    End Function	'[i-option]Reformat ' 2010.06.25

    ''' <summary>
    ''' IcCard認証重複チェック処理(データインポート)
    ''' </summary>
    ''' <param name="objFromData">[IN]取込データ情報</param>
    ''' <param name="objToData">[IN]現在のデータ情報</param>
    ''' <param name="DeviceAuthMethod">[IN]認証方式</param>
    ''' <returns>TRUE：重複あり FALSE＝重複なし</returns>
    Public Shared Function IsDuplicate_IcCard(ByVal objFromData As Device.UserAuth.CUserInfoCollection, _
                                              ByRef objToData As Device.UserAuth.CUserInfoCollection, _
                                              ByRef DeviceAuthMethod As String) As Boolean	'[i-option]Reformat ' 2010.06.25

        ' Compares every imported row with every existing row, a from-times-to scan. When the
        ' method is CardAuth and both the upper-cased card data and the CardType match, the
        ' imported row's card data is blanked and the result becomes True. Example: an import of
        ' 0a1b with type T against an existing 0A1B with type T is blanked and returns True.
        Dim Count As Integer
        Dim CountFrom As Integer
        Dim objUserData As Device.UserAuth.CUserInfo
        Dim objUserDataFrom As Device.UserAuth.CUserInfo
        Dim blnDuplicate As Boolean = False

        'カード認証重複
        With objFromData
            For CountFrom = 0 To .Count - 1
                objUserDataFrom = .Item(CountFrom)
                For Count = 0 To objToData.Count - 1
                    objUserData = objToData.Item(Count)

                    ' Deleted existing rows fall into this empty branch and are never compared.
                    ' Once an imported row has been blanked, its empty data fails the non-empty
                    ' test, so it cannot match again.
                    If objUserData.IsDeleted Then
                    ElseIf DeviceAuthMethod = "CardAuth" AndAlso objUserDataFrom.UserAuthData.AuthData <> "" AndAlso objUserDataFrom.UserAuthData.AuthData.ToUpper = objUserData.UserAuthData.AuthData.ToUpper AndAlso objUserDataFrom.UserAuthData.CardType = objUserData.UserAuthData.CardType Then
                        blnDuplicate = True
                        objUserDataFrom.UserAuthData.AuthData = ""
                    End If
                Next
            Next
        End With
        Return blnDuplicate
    End Function

    ''' <summary>
    ''' Folds each user's refer-group permissions into the refer-level setting and then switches the
    ''' group mechanism off for that user.
    ''' </summary>
    Public Shared Sub updateForReffer(ByVal objUserInfoList As v4.DataObjectV422.Device.UserAuth.CUserInfoCollection, ByVal objReferLicenceSetting As v4.DataObjectV422.Device.AdminSetting.Permanent.CReferLicenceSetting)
        For Each objUserInfo As v4.DataObjectV422.Device.UserAuth.CUserInfo In objUserInfoList
            With objUserInfo
                ' Users without a ReferLicence or without a group list are left unchanged.
                If .AuthUserSetting.ReferLicence IsNot Nothing AndAlso .AuthUserSetting.ReferLicence.ReferGroupSetting.ReferGroupList IsNot Nothing Then
                    With objReferLicenceSetting
                        Dim intUserReferLevel As Integer = 0
                        Dim intTmpPermissionLevel As Integer = 0
                        Dim intListIndexGroupNo As Integer = 0
                        Dim intGroupNo As Integer = 0
                        Dim intReferLevelValue As Integer = 0

                        ' intUserReferLevel encodes the two switches as one number: 2 when the
                        ' level is enabled plus 1 when groups are enabled, giving 0 to 3.
                        If objUserInfo.AuthUserSetting.ReferLicence.ReferLevelSetting.IsEnableReferLevel Then
                            intUserReferLevel += 2
                        End If
                        If objUserInfo.AuthUserSetting.ReferLicence.ReferGroupSetting.IsEnableReferGroup Then
                            intUserReferLevel += 1
                        End If
                        ' Group referral and every enabled group entry are turned off for each
                        ' user with a group list, whatever the switches were, before the level is
                        ' written.
                        objUserInfo.AuthUserSetting.ReferLicence.ReferGroupSetting.IsEnableReferGroup = False
                        For intListIndex As Integer = 0 To objUserInfo.AuthUserSetting.ReferLicence.ReferGroupSetting.ReferGroupList.Count - 1
                            If objUserInfo.AuthUserSetting.ReferLicence.ReferGroupSetting.ReferGroupList(intListIndex).IsEnable Then
                                objUserInfo.AuthUserSetting.ReferLicence.ReferGroupSetting.ReferGroupList(intListIndex).IsEnable = False
                                ' An entry contributes only if it has a numeric group number no
                                ' larger than the count of the licence group list. It then
                                ' contributes the numeric ReferPossibleLevel found at the same
                                ' list position in that licence list. The highest such value,
                                ' starting from 0, is kept in intTmpPermissionLevel.
                                If IsNumeric(objUserInfo.AuthUserSetting.ReferLicence.ReferGroupSetting.ReferGroupList(intListIndex).ReferGroupNo) Then
                                    intGroupNo = CInt(objUserInfo.AuthUserSetting.ReferLicence.ReferGroupSetting.ReferGroupList(intListIndex).ReferGroupNo)
                                    If .ReferLicenceGroupList.Count >= intGroupNo Then
                                        If IsNumeric(.ReferLicenceGroupList(intListIndex).ReferPossibleLevel) Then
                                            intReferLevelValue = CInt(.ReferLicenceGroupList(intListIndex).ReferPossibleLevel)
                                            If intTmpPermissionLevel < intReferLevelValue Then
                                                intTmpPermissionLevel = intReferLevelValue
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Next
                        ' Group only (1): the level is enabled and set to the highest group level.
                        ' Both (3): the stored level is compared and the larger one kept, so
                        ' stored 2 with a group maximum of 4 gives 4, and stored 5 with 4 gives 5.
                        ' Level only (2) or neither (0): ReferLevel is left alone, although the
                        ' group entries were already disabled.
                        Select Case intUserReferLevel
                            Case 1
                                objUserInfo.AuthUserSetting.ReferLicence.ReferLevelSetting.IsEnableReferLevel = True
                                objUserInfo.AuthUserSetting.ReferLicence.ReferLevelSetting.ReferLevel = CStr(intTmpPermissionLevel)
                            Case 3
                                ' intUserReferLevel is reused here to hold the stored level. A
                                ' non-numeric stored level is replaced by the group maximum.
                                If IsNumeric(objUserInfo.AuthUserSetting.ReferLicence.ReferLevelSetting.ReferLevel) Then
                                    intUserReferLevel = CInt(objUserInfo.AuthUserSetting.ReferLicence.ReferLevelSetting.ReferLevel)
                                    If intTmpPermissionLevel < intUserReferLevel Then
                                        intTmpPermissionLevel = intUserReferLevel
                                    End If
                                End If
                                objUserInfo.AuthUserSetting.ReferLicence.ReferLevelSetting.ReferLevel = CStr(intTmpPermissionLevel)
                        End Select
                    End With
                End If

            End With
        Next
    End Sub

#End Region
End Class
End Namespace
