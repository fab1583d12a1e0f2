' Validates a device's SMTP mail-receive settings against a definition object that supplies the
' rule for each field, using chkDefineItem and setErrorItem inherited from Check.CommonCheck.
' Valids walks the whole settings tree: the scalar fields, the authentication settings list, the
' authentication methods, and the admission and rejection domain lists. It gathers every failure
' into the shared Validater.ErrorLists, which it clears first, and tags list-item failures with
' Validater.ErrorArrayPoint. The two Valid overloads each check a single authentication entry or a
' single domain entry, stop at the first failing field, and report it through
' Validater.ErrorItem_MAIL_RECEIVE_SMTP instead of the error list. Every result lands in shared
' Validater state, so callers must read it straight after a call and before the next check
' replaces it.
Namespace Define.Valid.DeviceInfoDetail

    ''' <summary>メール受信(SMTP)定義入力チェッククラス</summary>
    Public Class MailReceiveSmtp
        Inherits Check.CommonCheck

#Region "メール受信(SMTP)オブジェクト"

        ''' <summary>メール受信(SMTP)定義入力チェック(全フィールド)</summary>
        ''' <param name="objCheckObject">検査対象オブジェクト</param>
        ''' <param name="objDefObject">定義オブジェクト</param>
        ''' <returns>エラー結果 : false()</returns>
        Public Shared Function Valids( _
                ByVal objCheckObject As DataObjectV422.Device.AdminSetting.Network.CMailReceiveSmtp, _
                ByVal objDefObject As Define.Objects.DeviceInfoDetail.CMailReceiveSmtp) As Boolean

            ' Loop index over the authentication settings list; it is also the value written to
            ' Validater.ErrorArrayPoint when an item in that list fails.
            Dim intIndex As Integer

            ' Loop index over the admission domain list; it is also the value written to
            ' Validater.ErrorArrayPoint for failures in that list.
            Dim intIndex_1 As Integer

            ' Loop index over the rejection domain list; it is also the value written to
            ' Validater.ErrorArrayPoint for failures in that list.
            Dim intIndex_2 As Integer

            ' Holds the item count of whichever list is being size-checked. It is reused for all
            ' three lists, so it only reflects the list currently under check.
            Dim intTmpCount As Integer

            ' Start value for the authentication list loop. It is always set to 0 just before the
            ' loop, so checking always begins at the first item.
            Dim intCount As Integer

            ' Start value for the admission domain loop, always set to 0 before use.
            Dim intCount_1 As Integer

            ' Start value for the rejection domain loop, always set to 0 before use.
            Dim intCount_2 As Integer

            ' エラーリストのクリア
            Validater.ErrorLists.Clear()

            ' メール受信(SMTP)のデータ格納　
            With objCheckObject

                ' 利用可否
                If (chkDefineItem(.Enable, objDefObject.Enable) = False) Then

                    ' エラーを追加する
                    setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.Enable)
                End If

                ' 通信プロトコル
                If (chkDefineItem(.SslType, objDefObject.SslType) = False) Then

                    ' エラーを追加する
                    setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.SslType)
                End If

                ' ポート番号
                If (chkDefineItem(.PortNo, objDefObject.PortNo) = False) Then

                    ' エラーを追加する
                    setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.PortNo)
                End If

                ' ポート番号(SSL)
                If (chkDefineItem(.SslPortNo, objDefObject.SslPortNo) = False) Then

                    ' エラーを追加する
                    setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.SslPortNo)
                End If

                ' 無通信タイムアウト[sec]
                If (chkDefineItem(.TimeOut, objDefObject.TimeOut) = False) Then

                    ' エラーを追加する
                    setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.TimeOut)
                End If

                ' 認証 の属性を取得
                With .MailReceiveSmtpAuthentication

                    ' 認証方式 種類
                    If (chkDefineItem(.AuthenticationType, _
                                      objDefObject.Authentication.Type) = False) Then

                        ' エラーを追加する
                        setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_Type)
                    End If

                    ' 認証方式リスト
                    If (.SmtpAuthSettingList Is Nothing) Then

                        ' 個数が等しいかどうか[0]
                        If (chkDefineItem("0", _
                            objDefObject.Authentication.SmtpAuthSettingList.ArraySize) = False) Then

                            ' エラーを追加する
                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthSettingList_ArraySize)
                        End If
                    Else
                        ' 個数が等しいかどうか
                        intTmpCount = .SmtpAuthSettingList.Count
                        ' The actual count is turned into a string so it can be passed to
                        ' chkDefineItem together with the definition's ArraySize, just as the
                        ' Nothing branch passes the literal "0". For example, a list of 3 items is
                        ' compared as "3".
                        If (chkDefineItem(intTmpCount.ToString, _
                            objDefObject.Authentication.SmtpAuthSettingList.ArraySize) = False) Then

                            ' エラーを追加する
                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthSettingList_ArraySize)
                        Else
                            ' FOR文用変数に値を設定(カウント)
                            intCount = 0

                            ' The loop runs only when the size check passed. A count mismatch
                            ' therefore produces one ArraySize error, and no item in the list is
                            ' checked at all. An empty list makes this loop run zero times.
                            For intIndex = intCount To (.SmtpAuthSettingList.Count - 1)

                                ' 認証 認証方式リスト 認証方式
                                With .SmtpAuthSettingList(intIndex)

                                    ' 認証方式No
                                    If (chkDefineItem(.Index, objDefObject.Authentication.SmtpAuthSettingList.SmtpAuthSetting.Index) = False) Then
                                        ' ErrorArrayPoint is set before setErrorItem so that the
                                        ' recorded error can be tied to the item's position in the
                                        ' list. For example, a bad Index on the third entry
                                        ' records position 2.
                                        Validater.ErrorArrayPoint = intIndex
                                        ' エラーを追加する
                                        setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthSettingList_AuthSetting_Index)
                                    End If

                                    ' 認証方式登録種別
                                    If (chkDefineItem(.Entry, objDefObject.Authentication.SmtpAuthSettingList.SmtpAuthSetting.Entry) = False) Then
                                        ' When Entry fails, User and Password for this item are
                                        ' skipped entirely, because they are only checked in the
                                        ' Else branch below.
                                        Validater.ErrorArrayPoint = intIndex
                                        ' エラーを追加する
                                        setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthSettingList_AuthSetting_Entry)
                                    Else
                                        ' User and Password are checked only for items whose Entry
                                        ' passed and whose IsEntry is True. An item that is not
                                        ' registered is never reported for its user name or
                                        ' password, whatever those fields contain.
                                        If (.IsEntry) Then
                                            ' 認証方式認証ユーザー名
                                            If (chkDefineItem(.User, objDefObject.Authentication.SmtpAuthSettingList.SmtpAuthSetting.User) = False) Then
                                                ' The same list position is recorded, so several
                                                ' failures on one item all point at that item.
                                                Validater.ErrorArrayPoint = intIndex
                                                ' エラーを追加する
                                                setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthSettingList_AuthSetting_User)
                                            End If

                                            ' 認証方式認証パスワード
                                            If (chkDefineItem(.Password, objDefObject.Authentication.SmtpAuthSettingList.SmtpAuthSetting.Password) = False) Then
                                                ' Password uses the same pattern as User, so both
                                                ' failures on one registered item are reported and
                                                ' both carry the same position.
                                                Validater.ErrorArrayPoint = intIndex
                                                ' エラーを追加する
                                                setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthSettingList_AuthSetting_Password)
                                            End If
                                        End If
                                    End If

                                End With
                            Next
                        End If
                    End If

                    ' 認証方式 認証手段
                    With .AuthenticationMethod

                        ' LOGIN
                        If (chkDefineItem(.LoginUse, objDefObject.Authentication.AuthenticationMethod.Login) = False) Then

                            ' エラーを追加する
                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthenticationMethod_Login)
                        End If

                        ' PLAIN
                        If (chkDefineItem(.PlainUse, objDefObject.Authentication.AuthenticationMethod.Plain) = False) Then

                            ' エラーを追加する
                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthenticationMethod_Plain)
                        End If

                        ' CRAM-MD5
                        If (chkDefineItem(.CramMd5Use, objDefObject.Authentication.AuthenticationMethod.CramMd5) = False) Then

                            ' エラーを追加する
                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthenticationMethod_CramMd5)
                        End If

                        ' DIGEST-MD5
                        If (chkDefineItem(.DigestMd5Use, objDefObject.Authentication.AuthenticationMethod.DigestMd5) = False) Then

                            ' エラーを追加する
                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthenticationMethod_DigestMd5)
                        End If

                    End With
                End With

                ' ドメインフィルタ
                With .DomainFilter

                    ' 受信を許可するドメイン設定
                    With .AdmissionDomain

                        ' 利用可否
                        If (chkDefineItem(.Enable, objDefObject.DomainFilter.AdmissionDomain.Enable) = False) Then

                            ' エラーを追加する
                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_AdmissionDomain_Enable)
                        End If
                        ' ドメイン情報リスト

                        If (.DomainInfoList Is Nothing) Then
                            ' 個数が等しいかどうか[0]
                            If (chkDefineItem("0", objDefObject.DomainFilter.AdmissionDomain.DomainInfoList.ArraySize) = False) Then
                                ' エラーを追加する
                                setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_AdmissionDomain_DomainInfoList_ArraySize)
                            End If
                        Else

                            ' 個数が等しいかどうか
                            intTmpCount = .DomainInfoList.Count
                            ' Same size rule as the authentication list: the count as a string is
                            ' compared with ArraySize for the admission domain list. A mismatch
                            ' skips every per-item check below.
                            If (chkDefineItem(intTmpCount.ToString, objDefObject.DomainFilter.AdmissionDomain.DomainInfoList.ArraySize) = False) Then
                                ' エラーを追加する
                                setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_AdmissionDomain_DomainInfoList_ArraySize)
                            Else
                                ' FOR文用変数に値を設定(カウント)
                                intCount_1 = 0
                                ' Each admission domain entry is checked for Index, Entry and
                                ' Domain in turn, and each failure is added separately.
                                For intIndex_1 = intCount_1 To (.DomainInfoList.Count - 1)

                                    ' ドメインフィルタ 受信を許可するドメイン設定 ドメイン情報リスト ドメイン情報
                                    With .DomainInfoList(intIndex_1)

                                        ' ドメイン情報No
                                        If (chkDefineItem(.Index, _
                                            objDefObject.DomainFilter.AdmissionDomain.DomainInfoList.DomainInfo.Index) = False) Then
                                            ' The failing item's position is stored before the
                                            ' error is added, so the error points at this domain
                                            ' entry.
                                            Validater.ErrorArrayPoint = intIndex_1
                                            ' エラーを追加する
                                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_AdmissionDomain_DomainInfoList_DomainInfo_Index)
                                        End If

                                        ' ドメイン情報登録種別
                                        If (chkDefineItem(.Entry, _
                                            objDefObject.DomainFilter.AdmissionDomain.DomainInfoList.DomainInfo.Entry) = False) Then
                                            ' Unlike the authentication list, a failed Entry here
                                            ' does not stop the Domain check that follows. One
                                            ' entry can therefore produce up to three errors.
                                            Validater.ErrorArrayPoint = intIndex_1
                                            ' エラーを追加する
                                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_AdmissionDomain_DomainInfoList_DomainInfo_Entry)
                                        End If

                                        ' ドメイン
                                        If (chkDefineItem(.Domain, _
                                            objDefObject.DomainFilter.AdmissionDomain.DomainInfoList.DomainInfo.DomainName) = False) Then
                                            ' The domain text is checked against the definition's
                                            ' DomainName rule, whether or not Entry passed.
                                            Validater.ErrorArrayPoint = intIndex_1
                                            ' エラーを追加する
                                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_AdmissionDomain_DomainInfoList_DomainInfo_Domain)
                                        End If

                                    End With
                                Next
                            End If

                        End If

                    End With

                    ' 受信を拒否するドメイン設定
                    With .RejectionDomain

                        ' 利用可否
                        If (chkDefineItem(.Enable, objDefObject.DomainFilter.RejectionDomain.Enable) = False) Then

                            ' エラーを追加する
                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_RejectionDomain_Enable)
                        End If

                        ' A missing rejection list is treated as zero items, so it passes only if
                        ' the definition accepts "0" as the ArraySize.
                        If (.DomainInfoList Is Nothing) Then
                            ' 個数が等しいかどうか[0]
                            If (chkDefineItem("0", objDefObject.DomainFilter.RejectionDomain.DomainInfoList.ArraySize) = False) Then
                                ' エラーを追加する
                                setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_RejectionDomain_DomainInfoList_ArraySize)
                            End If
                        Else

                            ' 個数が等しいかどうか
                            intTmpCount = .DomainInfoList.Count
                            ' The rejection list count is compared as a string with its own
                            ' ArraySize definition, which is separate from the admission list's.
                            If (chkDefineItem(intTmpCount.ToString, objDefObject.DomainFilter.RejectionDomain.DomainInfoList.ArraySize) = False) Then
                                ' エラーを追加する
                                setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_RejectionDomain_DomainInfoList_ArraySize)
                            Else

                                ' FOR文用変数に値を設定(カウント)
                                intCount_2 = 0
                                ' Rejection entries are checked against the RejectionDomain
                                ' definition with the same three-field pattern as the admission
                                ' loop. Each failure carries this loop's index.
                                For intIndex_2 = intCount_2 To (.DomainInfoList.Count - 1)

                                    ' ドメインフィルタ 受信を拒否するドメイン設定 ドメイン情報リスト ドメイン情報
                                    With .DomainInfoList(intIndex_2)

                                        ' ドメイン情報No
                                        If (chkDefineItem(.Index, _
                                            objDefObject.DomainFilter.RejectionDomain.DomainInfoList.DomainInfo.Index) = False) Then
                                            ' The position is recorded before the error is added,
                                            ' as in the other lists.
                                            Validater.ErrorArrayPoint = intIndex_2
                                            ' エラーを追加する
                                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_RejectionDomain_DomainInfoList_DomainInfo_Index)
                                        End If

                                        ' ドメイン情報登録種別
                                        If (chkDefineItem(.Entry, _
                                            objDefObject.DomainFilter.RejectionDomain.DomainInfoList.DomainInfo.Entry) = False) Then
                                            ' As in the admission loop, an Entry failure does not
                                            ' prevent the Domain check on the same item.
                                            Validater.ErrorArrayPoint = intIndex_2
                                            ' エラーを追加する
                                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_RejectionDomain_DomainInfoList_DomainInfo_Entry)
                                        End If

                                        ' ドメイン
                                        If (chkDefineItem(.Domain, _
                                            objDefObject.DomainFilter.RejectionDomain.DomainInfoList.DomainInfo.DomainName) = False) Then
                                            ' The domain name is checked against the rejection
                                            ' list's DomainName rule.
                                            Validater.ErrorArrayPoint = intIndex_2
                                            ' エラーを追加する
                                            setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_RejectionDomain_DomainInfoList_DomainInfo_Domain)
                                        End If

                                    End With
                                Next
                            End If
                        End If
                    End With
                End With

                ' ダイレクトSMTP動作が正常終了時の種別
                If (chkDefineItem(.DsnResult, objDefObject.DsnResult) = False) Then

                    ' エラーを追加する
                    setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.DsnResult)
                End If

                ' 最大接続数
                If (chkDefineItem(.MaxConnectCount, objDefObject.MaxConnectCount) = False) Then

                    ' エラーを追加する
                    setErrorItem(Constant.Fixed.MAIL_RECEIVE_SMTP.MaxConnectCount)
                End If

            End With

            ' エラーリストの設定
            If (Validater.ErrorLists.Count > 0) Then
                ' The Boolean only says whether Validater.ErrorLists holds any entry after all the
                ' checks. The individual failures remain in that list for the caller to read.
                Return False
            End If

            ' 問題なし
            Return True

        End Function

        ''' <summary>メール受信(SMTP)定義入力チェック(フィールドのみ)</summary>
        ''' <param name="objCheckObject">検査対象オブジェクト</param>
        ''' <param name="objDefObject">定義オブジェクト</param>
        ''' <returns>エラー結果    : false()</returns>
        Public Shared Function Valid( _
                ByVal objCheckObject As DataObjectV422.Device.AdminSetting.Network.Parameter.CMailReceiveSmtpAuthSetting, _
                ByVal objDefObject As Define.Objects.DeviceInfoDetail.CMailReceiveSmtp) As Boolean

            ' 認証方式リスト 認証方式
            With objCheckObject

                ' 認証方式No
                If (chkDefineItem(.Index, objDefObject.Authentication.SmtpAuthSettingList.SmtpAuthSetting.Index) = False) Then

                    ' This overload records only one failing field identifier, in a single shared
                    ' property. It does not clear or add to Validater.ErrorLists, and it does not
                    ' set ErrorArrayPoint.
                    Validater.ErrorItem_MAIL_RECEIVE_SMTP = Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthSettingList_AuthSetting_Index

                    ' Returning at the first failure means later fields are never checked. For
                    ' example, if both Index and Password are invalid, only Index is reported.
                    Return False
                End If

                ' 認証方式登録種別
                If (chkDefineItem(.Entry, objDefObject.Authentication.SmtpAuthSettingList.SmtpAuthSetting.Entry) = False) Then

                    ' Entry is checked only after Index has passed, so this identifier is stored
                    ' only when Index was valid.
                    Validater.ErrorItem_MAIL_RECEIVE_SMTP = Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthSettingList_AuthSetting_Entry

                    ' Returns early, so User and Password are not examined once Entry fails.
                    Return False
                End If

                ' 認証方式認証ユーザー名
                If (chkDefineItem(.User, objDefObject.Authentication.SmtpAuthSettingList.SmtpAuthSetting.User) = False) Then

                    ' User is checked whenever Index and Entry pass. Unlike Valids, this does not
                    ' depend on IsEntry, so an unregistered entry is still held to the User rule
                    ' here.
                    Validater.ErrorItem_MAIL_RECEIVE_SMTP = Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthSettingList_AuthSetting_User

                    ' Stops before the Password check, so at most one field is reported per call.
                    Return False
                End If

                ' 認証方式認証パスワード
                If (chkDefineItem(.Password, objDefObject.Authentication.SmtpAuthSettingList.SmtpAuthSetting.Password) = False) Then

                    ' Password is reached only when Index, Entry and User have all passed.
                    Validater.ErrorItem_MAIL_RECEIVE_SMTP = Constant.Fixed.MAIL_RECEIVE_SMTP.Authentication_AuthSettingList_AuthSetting_Password

                    ' Returns False with the Password identifier stored in
                    ' Validater.ErrorItem_MAIL_RECEIVE_SMTP.
                    Return False
                End If

            End With

            ' 問題なし
            Return True

        End Function

        ''' <summary>メール受信(SMTP)定義入力チェック(フィールドのみ)</summary>
        ''' <param name="objCheckObject">検査対象オブジェクト</param>
        ''' <param name="objDefObject">定義オブジェクト</param>
        ''' <returns>エラー結果    : false()</returns>
        Public Shared Function Valid( _
                ByVal objCheckObject As DataObjectV422.Device.AdminSetting.Network.Parameter.CMailReceiveSmtpDomainInfo, _
                ByVal objDefObject As Define.Objects.DeviceInfoDetail.CMailReceiveSmtp) As Boolean

            ' 受信を許可するドメイン設定 ドメイン情報リスト ドメイン情報
            With objCheckObject

                ' ドメイン情報No
                If (chkDefineItem(.Index, _
                    objDefObject.DomainFilter.AdmissionDomain.DomainInfoList.DomainInfo.Index) = False) Then

                    ' The rules come only from the AdmissionDomain definition. Any domain entry
                    ' passed to this overload is measured against the admission list's Index,
                    ' Entry and DomainName rules.
                    Validater.ErrorItem_MAIL_RECEIVE_SMTP = Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_AdmissionDomain_DomainInfoList_DomainInfo_Index

                    ' Returns at the first failure, so Entry and Domain are not checked once Index
                    ' fails.
                    Return False
                End If

                ' ドメイン情報登録種別
                If (chkDefineItem(.Entry, _
                    objDefObject.DomainFilter.AdmissionDomain.DomainInfoList.DomainInfo.Entry) = False) Then

                    ' Reached only when Index passed; the shared property then holds the Entry
                    ' identifier.
                    Validater.ErrorItem_MAIL_RECEIVE_SMTP = Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_AdmissionDomain_DomainInfoList_DomainInfo_Entry

                    ' Returns early, skipping the Domain check.
                    Return False
                End If

                ' ドメイン
                If (chkDefineItem(.Domain, _
                    objDefObject.DomainFilter.AdmissionDomain.DomainInfoList.DomainInfo.DomainName) = False) Then

                    ' Domain is the last field checked. Its identifier is stored only when Index
                    ' and Entry both passed.
                    Validater.ErrorItem_MAIL_RECEIVE_SMTP = Constant.Fixed.MAIL_RECEIVE_SMTP.DomainFilter_AdmissionDomain_DomainInfoList_DomainInfo_Domain

                    ' Returns False with the Domain identifier stored in
                    ' Validater.ErrorItem_MAIL_RECEIVE_SMTP.
                    Return False
                End If

            End With

            ' OK
            Return True

        End Function

#End Region

    End Class

End Namespace
