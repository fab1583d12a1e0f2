' Answers the questions the GUI asks about a device's settings and views: whether a model supports
' a function, which settings sections apply under the current simple authentication mode, and how
' raw setting values become display text. Most predicates walk a chain of properties from the
' device object and compare an enum or a fixed string. The support checks wrap that chain in Try,
' so any missing node gives False, while the authentication checks let exceptions reach the
' caller. Other members work on the shared myAbstractMfpView array of views, the write button and
' menu, and column definitions and display strings held in fields of the partial class.
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AddressSetting
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AuthSetting
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.Network.IPFiltering
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.NetworkSetting


Namespace GUI
''' <summary>
''' パラメータに関する補足情報を取得する機能を実装する。
''' </summary>
Partial Public Class CParameterInfo

#Region "機種の対応機能を調べる"

    ''' <summary>
    ''' 接続対応機種を調べる
    ''' </summary>
    ''' <param name="objDeviceInfo">装置情報オブジェクト</param>
    ''' <returns>True=Box Fiery, False=Box Di30対応機種</returns>
    ''' <remarks>
    ''' Box　Fieryに対応している時にTrue、さもなくばFalseを返す。
    ''' </remarks>
    Public Function IsSupportBoxFiery(ByVal objDeviceInfo As DataObjectV422.CDevice) As Boolean
        Try
            Return False

        Catch ex As Exception
            '古い装置では該当する設定値が存在しないのでFalseを返す
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Ifax機能の有無を確認する
    ''' </summary>
    ''' <param name="objDeviceInfo">装置情報オブジェクト</param>
    ''' <returns>True=Ifaxをサポートする, False=Ifaxをサポートしない</returns>
    ''' <remarks>
    ''' Ifaxをサポートしている場合にtrue、さもなくばfalseを返す。
    ''' </remarks>
    Public Function IsSupportIfax(ByVal objDeviceInfo As DataObjectV422.CDevice) As Boolean
        Try
            ' Any Nothing along this property chain, such as device data without detail info,
            ' throws and lands in the Catch, so the method reports no Ifax support instead of
            ' failing.
            Dim SupportFunction As DataObjectV422.Device.AdminSetting.DetailInfo.CSupportFunction = _
                objDeviceInfo.DeviceData.DeviceAdminSetting.DeviceDetailInfo.SupportFunction

            Return SupportFunction.IsSupportIfax

        Catch ex As Exception
            'Ifax機能の有無情報が存在しない場合は、Ifax機能サポートなしのものとする
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Fax機能(Sipタイプ)の有無を確認する
    ''' </summary>
    ''' <param name="objDeviceInfo">装置情報オブジェクト</param>
    ''' <returns>True=FAX機能あり, False=FAX機能なし</returns>
    ''' <remarks>
    ''' FAX機能をサポートしている場合にtrue、さもなくばfalseを返す。
    ''' </remarks>
    Public Function IsSupportSipFax(ByVal objDeviceInfo As DataObjectV422.CDevice) As Boolean

        Try
            ' True needs three conditions in turn: fax support, SIP adapter support, and a network
            ' fax type of exactly "SipFax". A fax model without the SIP adapter skips the inner
            ' block and reaches the final Return False, and any missing object on the way is
            ' caught and also gives False.
            Dim adminSet As DataObjectV422.Device.CDeviceAdminSetting = objDeviceInfo.DeviceData.DeviceAdminSetting
            If adminSet.DeviceDetailInfo.SupportFunction.IsSupportFax Then
                If adminSet.DeviceDetailInfo.SupportFunction.IsSupportSipAdapter Then
                    If adminSet.PermanentSetting.NetworkFaxPermanentInf.NetworkFaxSetting.TypeInfo = "SipFax" Then
                        Return True
                    Else
                        Return False
                    End If
                End If
            End If

            Return False

        Catch ex As Exception
            'FAX機能の有無情報が存在しない場合はSipタイプ機能サポートなしのものとする
            Return False
        End Try

    End Function

    ''' <summary>
    ''' IPアドレスFAXの有無を確認する
    ''' </summary>
    ''' <param name="objDeviceInfo">装置情報オブジェクト</param>
    ''' <returns>True=FAX機能あり, False=FAX機能なし</returns>
    ''' <remarks>
    ''' FAX機能をサポートしている場合にtrue、さもなくばfalseを返す。
    ''' </remarks>
    Public Function IsSupportIPAddressFax(ByVal objDeviceInfo As DataObjectV422.CDevice) As Boolean
    
        Try
            ' The SIP adapter flag is not consulted here: fax support plus a network fax type of
            ' "IPAddressFax" is enough. Because the type string can equal only one of "SipFax" or
            ' "IPAddressFax", this check and IsSupportSipFax never both return True for the same
            ' device.
            Dim adminSet As DataObjectV422.Device.CDeviceAdminSetting = objDeviceInfo.DeviceData.DeviceAdminSetting
            If adminSet.DeviceDetailInfo.SupportFunction.IsSupportFax Then
                If adminSet.PermanentSetting.NetworkFaxPermanentInf.NetworkFaxSetting.TypeInfo = "IPAddressFax" Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            'FAX機能の有無情報が存在しない場合はIPアドレスFAX機能サポートなしのものとする
            Return False
        End Try

    End Function

    ''' <summary>
    ''' 他メーカー名簿サポート
    ''' </summary>
    ''' <param name="objProgramKey">プログラムキーオブジェクト</param>
    ''' <param name="objDeviceInfo">装置情報オブジェクト</param>
    Public Function IsSupportAbbr(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey, _
                                  ByVal objDeviceInfo As DataObjectV422.CDevice) As Boolean
        Try

            Dim intAbbrNo As String                                                                     ' アドレス帳の場所情報
            ' The address book position is kept as a string and is one-based, so it is converted
            ' and reduced by one on the next line: AbbrNo "5" selects AbbrCollection(4).
            intAbbrNo = objProgramKey.SendConfiguration.AddressInfo.AbbrNo
            ' A non-numeric AbbrNo, or one outside the collection, throws here and the Catch
            ' returns False. The send mode that is tested next belongs to this address book entry,
            ' not to the program key itself.
            Dim objAbbr As DataObjectV422.Device.Address.CAbbr = objDeviceInfo.DeviceData.Address.AbbrCollection(CInt(intAbbrNo) - 1)

            ' 他メーカー名簿が設定されていればTrue
            If IsEnableSendMode("", objAbbr.SendConfiguration.AddressInfo.SendMode, objDeviceInfo, Nothing) Then
                Return True
            End If

            objAbbr = Nothing
            ' Reached when the entry's send mode does not pass IsEnableSendMode.
            Return False
        Catch ex As Exception
            '古い装置では該当する設定値が存在しないのでFalseを返す
            Return False
        End Try
    End Function

    ''' <summary>
    ''' グループ名簿内に他メーカー名簿があるかどうか調べる
    ''' </summary>
    ''' <param name="objProgramKey">プログラムキーオブジェクト</param>
    ''' <param name="objDeviceInfo">機器オブジェクト</param>
    ''' <returns>True=グループ名簿内に他メーカー名簿が登録されている  False=他メーカー名簿が登録されていない</returns>
    Public Function IsSupportGroup(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey, _
                                   ByVal objDeviceInfo As DataObjectV422.CDevice) As Boolean
        Try
            Dim intAbbrNo As String                                                                     ' アドレス帳の場所情報
            Dim intGrpAbbrNo As String
            ' The group number follows the same one-based rule: GroupAbbrNo "2" selects
            ' GroupAbbrCollection(1).
            intGrpAbbrNo = objProgramKey.SendConfiguration.AddressInfo.GroupAbbrNo                      ' グループの場所取得
            Dim objGroupAbbr As DataObjectV422.Device.Address.CGroupAbbr = _
                    objDeviceInfo.DeviceData.Address.GroupAbbrCollection(CInt(intGrpAbbrNo) - 1)        ' グループオブジェクト取得
            ' Each member number in the group is itself a one-based address book number, looked up
            ' with the same minus-one rule. The loop stops at the first entry whose send mode
            ' passes IsEnableSendMode, so an empty group, or one with no matching member, falls
            ' through to False. A member number that cannot be converted or is out of range
            ' throws, which makes the whole result False, and members after it are never checked.
            For Each intAbbrNo In objGroupAbbr.AbbrNoList                                               ' グループ内名簿を一つづつ取得
                ' 他メーカー名簿が設定されていればTrue
                If IsEnableSendMode("", objDeviceInfo.DeviceData.Address.AbbrCollection(CInt(intAbbrNo) - 1).SendConfiguration.AddressInfo.SendMode, objDeviceInfo, Nothing) Then
                    Return True
                End If
            Next

            objGroupAbbr = Nothing
            Return False
        Catch ex As Exception
            '古い装置では該当する設定値が存在しないのでFalseを返す
            Return False
        End Try
    End Function

#End Region

#Region "認証"

    'IsTrackTypePassword - トラック情報に認証用パスワードを使用するか否かを返す
    ''' <summary>
    ''' トラック情報に認証用パスワードを使用するか否かを返す
    ''' (DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeComponent.PasswordOnlyと
    '''  認証モードシンプルでトラックのパスワードのみによる認証設定が等価)
    ''' </summary>
    ''' <param name="objDeviceInfo">機器オブジェクト</param>
    ''' <returns>True:トラックパスワードを使用　False:トラックパスワードを使用しない</returns>
    Public Function IsTrackTypePassword(ByVal objDeviceInfo As DataObjectV422.CDevice) As Boolean

        '認証方式(Simple)が「Trackのパスワードのみによる認証」の時はTrue
        If objDeviceInfo.DeviceData.Authentication.AuthSetting.SimpleAuthenticateMode = _
            DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.TrackPasswordOnly Then
            ' There is no Try here: a device without Authentication or AuthSetting data throws to
            ' the caller instead of returning False. CreateListColumn passes this result on to
            ' choose the track list columns.
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' サーバー認証か否かを返す
    ''' </summary>
    ''' <param name="objDeviceInfo">機器オブジェクト</param>
    ''' <returns>True:サーバーでの認証　False:装置側で認証</returns>
    Public Function IsAuthTypeServer(ByVal objDeviceInfo As DataObjectV422.CDevice) As Boolean

        '認証方式設定の認証タイプが「サーバー認証」の時はTrue
        If objDeviceInfo.DeviceData.Authentication.AuthSetting.AuthMode.AuthType = "Server" Then
            ' Compared against the literal "Server", so any other AuthType value gives False. The
            ' String overload further down applies the same test to a bare value.
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' トラック情報による動作(ON with User Authentication)がOnに設定されているか否かを返す
    ''' </summary>
    ''' <param name="objDeviceInfo">機器オブジェクト</param>
    ''' <returns>True:トラック情報による動作がOn　False:トラック情報による動作がOff</returns>
    Public Function IsTrackOnWith(ByVal objDeviceInfo As DataObjectV422.CDevice) As Boolean

        'トラック動作設定の動作が「ユーザー認証に応じてオン」の時はTrue
        If objDeviceInfo.DeviceData.Authentication.AuthSetting.TrackMode.TrackType = "OnWithUserAuthentication" Then
            ' Only the exact value "OnWithUserAuthentication" counts as on, and every other
            ' TrackType is treated as off.
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' 書込ボタンの状態を設定する
    ''' </summary>
    ''' <param name="blnEnabled">
    ''' 書込Button及び書込MenuのEnable状態
    ''' True:Enable、False:以外
    ''' </param>
    Public Sub SetEnabledWriteButton(ByVal blnEnabled As Boolean)

        ' The toolbar button and the write-to-device menu item are always set together, so the two
        ' ways of writing to the device show the same state.
        myWriteButton.Enabled = blnEnabled
        myFDeviceView.mnuWriteToDevice.Enabled = blnEnabled

    End Sub

    ''' <summary>
    ''' 認証モードを正しく表示できる文言に変換して取得する
    ''' </summary>
    ''' <param name="objAuthSetting">認証設定</param>
    ''' <returns>認証モード</returns>
    Public Function GetAuthModeDisplayExpression(ByVal objAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting) As String

        '認証モードに応じた文言を返す
        Select Case objAuthSetting.SimpleAuthenticateMode
            ' Each defined mode maps to a resource key made of "AuthModeSimple_" plus the mode
            ' name. Unsupported, and any value without its own case, give an empty string, so
            ' callers show a blank instead of a label.
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.None
                Return Library.CResource.GetResource("AuthModeSimple_None", "", "")
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.TrackAccount
                Return Library.CResource.GetResource("AuthModeSimple_TrackAccount", "", "")
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.TrackPasswordOnly
                Return Library.CResource.GetResource("AuthModeSimple_TrackPasswordOnly", "", "")
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.UserAuth
                Return Library.CResource.GetResource("AuthModeSimple_UserAuth", "", "")
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.UserAuthAndTrack
                Return Library.CResource.GetResource("AuthModeSimple_UserAuthAndTrack", "", "")
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.Unsupported
                Return ""
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' サーバー認証設定を行うか否かを返す
    ''' </summary>
    ''' <param name="objAuthSetting">認証設定</param>
    ''' <returns>True:サーバー認証設定を行う　False:サーバー認証設定を行わない(特定の認証が選択されていない)</returns>
    Public Function DoAuthServerSetting(ByVal objAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting) As Boolean

        '認証モードが未定義の時はサーバー認証設定を行わない
        Select Case objAuthSetting.SimpleAuthenticateMode
            ' AuthSetToDevice is the only mode that skips server settings. None, Unsupported and
            ' values with no case all return True here, while DoAuthSetting returns False for None
            ' and Unsupported.
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.AuthSetToDevice
                Return False
        End Select

        '上記以外はサーバー認証設定を行う
        Return True

    End Function

    ''' <summary>
    ''' ユーザー設定を行うか否かを返す
    ''' </summary>
    ''' <param name="objAuthSetting">認証設定</param>
    ''' <returns>True:ユーザー設定を行う　False:ユーザー設定を行わない</returns>
    Public Function DoUserSetting(ByVal objAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting) As Boolean

        '現在の認証モードの設定に対して所定の判定結果を返す
        Select Case objAuthSetting.SimpleAuthenticateMode
            ' User settings apply only in the two modes that include user authentication, UserAuth
            ' and UserAuthAndTrack. Every other mode, including values with no case, returns
            ' False.
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.None
                Return False
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.TrackAccount
                Return False
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.TrackPasswordOnly
                Return False
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.UserAuth
                Return True
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.UserAuthAndTrack
                Return True
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.Unsupported
                Return False
            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' トラック設定を行うか否かを返す
    ''' </summary>
    ''' <param name="objAuthSetting">認証設定</param>
    ''' <returns>True:トラック設定を行う　False:トラック設定を行わない</returns>
    Public Function DoTrackSetting(ByVal objAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting) As Boolean

        '現在の認証モードの設定に対して所定の判定結果を返す
        Select Case objAuthSetting.SimpleAuthenticateMode
            ' Track settings apply to TrackAccount, TrackPasswordOnly and UserAuthAndTrack.
            ' UserAuthAndTrack is True both here and in DoUserSetting, so in that mode both the
            ' user and the track sections apply.
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.None
                Return False
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.TrackAccount
                Return True
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.TrackPasswordOnly
                Return True
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.UserAuth
                Return False
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.UserAuthAndTrack
                Return True
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.Unsupported
                Return False
            Case Else
                Return False
        End Select

    End Function

    'DoAuthSetting - 認証設定情報を行うか否か
    ''' <summary>
    ''' 認証設定情報を行うか否か
    ''' </summary>
    ''' <param name="objAuthSetting">認証設定</param>
    ''' <returns>True:認証設定情報を行う　False:認証設定情報を行わない</returns>
    Public Function DoAuthSetting(ByVal objAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting) As Boolean

        '現在の認証モードの設定に対して所定の判定結果を返す
        Select Case objAuthSetting.SimpleAuthenticateMode
            ' The default differs from DoUserSetting and DoTrackSetting: a mode with no case of
            ' its own returns True, and only None, Unsupported and AuthSetToDevice return False.
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.None
                Return False
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.TrackAccount
                Return True
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.TrackPasswordOnly
                Return True
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.UserAuth
                Return True
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.UserAuthAndTrack
                Return True
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.Unsupported
                Return False
            Case DataObjectV422.Device.UserAuth.CAuthSetting.EAuthModeSimple.AuthSetToDevice
                Return False
            Case Else
                Return True
        End Select

    End Function

    ''' <summary>
    ''' 認証デバイス情報表示欄を表示するか？
    ''' </summary>
    ''' <param name="objAuthDeviceSetting">認証デバイス設定 Object</param>
    ''' <returns>True=Show False=Hide</returns>
    Public Function ShowAuthDeviceInfo(ByVal objAuthDeviceSetting As CAuthDeviceSetting) As Boolean
        ' The info area is shown when either IsBiometric or IsCardAuth is True; when both are
        ' False it stays hidden.
        If objAuthDeviceSetting.IsBiometric() OrElse objAuthDeviceSetting.IsCardAuth() Then
            Return True
        End If
        Return False
    End Function

    'IsAuthTypeServer - 認証サーバー対象か否かを返す
    ''' <summary>
    ''' 認証サーバー対象か?　
    ''' (DataObjectV422.Device.UserAuth.CAuthenticationServerInfo.EAuthModeSimple.Serverと
    '''  認証デバイス設定の認証方式の設定値”Server”が等価)
    ''' </summary>
    ''' <param name="strAuthType">認証タイプの名前</param>
    Public Function IsAuthTypeServer(ByVal strAuthType As String) As Boolean
        ' This overload takes the raw type string, so a caller that holds only the string value
        ' can run the same "Server" test as the device overload without a device object.
        If strAuthType = "Server" Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' アクティブディレクトリか？
    ''' </summary>
    ''' <param name="strAuthType">認証タイプの名前 Serverならサーバー認証</param>
    ''' <param name="strServerType">サーバー認証だったらサーバーの種類を設定</param>
    ''' <returns>True = Active Directory False = 不明</returns>
    Public Function IsActiveDirectory(ByVal strAuthType As String, ByVal strServerType As String) As Boolean
        ' The server type counts only when the auth type is "Server"; with any other auth type the
        ' method returns False even if strServerType is "ActiveDirectory". The NDS, NDS over
        ' TCP/IP and NTLM checks below follow the same two-step pattern with their own type
        ' strings.
        If strAuthType = "Server" Then
            If strServerType = "ActiveDirectory" Then
                Return True
            End If
            Return False
        End If
        Return False
    End Function

    ''' <summary>
    ''' NDS Native か?
    ''' </summary>
    ''' <param name="strAuthType">認証タイプの名前 Serverならサーバー認証</param>
    ''' <param name="strServerType">サーバー認証だったらサーバーの種類を設定</param>
    ''' <returns>True = NDS Native False = 不明</returns>
    Public Function IsNDS(ByVal strAuthType As String, ByVal strServerType As String) As Boolean
        If strAuthType = "Server" Then
            ' "Nds" must match exactly; "NdsOverTcpIp" is a different string and is handled by
            ' IsNDSOverTcpip.
            If strServerType = "Nds" Then
                Return True
            End If
            Return False
        End If
        Return False
    End Function

    ''' <summary>
    ''' NDS over IP か?
    ''' </summary>
    ''' <param name="strAuthType">認証タイプの名前 Serverならサーバー認証</param>
    ''' <param name="strServerType">サーバー認証だったらサーバーの種類を設定</param>
    ''' <returns>True = NDS over IP False = 不明</returns>
    Public Function IsNDSOverTcpip(ByVal strAuthType As String, ByVal strServerType As String) As Boolean
        If strAuthType = "Server" Then
            ' Because this string differs from "Nds", IsNDS and IsNDSOverTcpip never both return
            ' True for the same pair of values.
            If strServerType = "NdsOverTcpIp" Then
                Return True
            End If
            Return False
        End If
        Return False
    End Function

    ''' <summary>
    ''' NTLM か?
    ''' </summary>
    ''' <param name="strAuthType">認証タイプの名前 Serverならサーバー認証</param>
    ''' <param name="strServerType">サーバー認証だったらサーバーの種類を設定</param>
    ''' <returns>True = NTLM False = 不明 </returns>
    Public Function IsNTLM(ByVal strAuthType As String, ByVal strServerType As String) As Boolean
        If strAuthType = "Server" Then
            ' Only the exact string "Ntlm" matches, and any other server type returns False.
            If strServerType = "Ntlm" Then
                Return True
            End If
            Return False
        End If
        Return False
    End Function

#End Region

#Region "登録件数表示の変更処理"
    ''' <summary>
    ''' 削除ソフトキーボタン起動時に行われる表示処理
    ''' </summary>
    Public Sub UpdateListViewByDeleteSpeedDial()

        ' Refreshes the slot at index 9, which UpdateListViewItem casts to MfpGroupSetting, and
        ' then the program key view, so both lists and their counts are redrawn after a speed dial
        ' entry is deleted.
        UpdateListViewItem(9)
        UpdateListViewItem(TreeItem_ProgramKeySetting)

    End Sub

    ''' <summary>
    ''' グループアドレス帳の削除ソフトキーボタンの起動時に行われる表示処理
    ''' </summary>
    Public Sub UpdateListViewByDeleteGroupAbbr()

        ' Only the program key view is refreshed after a group entry is deleted; the group view
        ' itself is not refreshed here.
        UpdateListViewItem(TreeItem_ProgramKeySetting)

    End Sub

    ''' <summary>
    ''' 認証ユーザーの削除ソフトキーボタンの起動時に行われる表示処理
    ''' </summary>
    Public Sub UpdateListViewByDeleteTrackAuth()

        ' Index 6 is the slot that UpdateListViewItem casts to MfpUserSetting.
        UpdateListViewItem(6)

    End Sub

    ''' <summary>
    ''' リストビューを更新する
    ''' </summary>
    ''' <param name="intFunctionItem">対象となるリストビューの機能群を表す番号</param>
    Private Sub UpdateListViewItem(ByVal intFunctionItem As Integer)
        ' A view slot that has not been created yet holds Nothing, and the call then does nothing.
        ' Indexes other than 9, 10 and 6 are ignored, and if a slot holds a view of a different
        ' type than its case expects, DirectCast throws InvalidCastException.
        If myAbstractMfpView(intFunctionItem) IsNot Nothing Then
            Select Case intFunctionItem
                Case 9
                    ' The group and program key views redraw their list and then call
                    ' GetDataCount, while the user view below only calls DispListView.
                    Dim Gview As MfpGroupSetting = DirectCast(myAbstractMfpView(intFunctionItem), MfpGroupSetting)
                    Gview.ReDispListView()
                    Gview.GetDataCount()
                    Gview = Nothing
                Case 10
                    Dim Kview As MfpProgramKeySetting = DirectCast(myAbstractMfpView(intFunctionItem), MfpProgramKeySetting)
                    Kview.ReDispListView()
                    Kview.GetDataCount()
                    Kview = Nothing
                Case 6
                    Dim Uview As MfpUserSetting = DirectCast(myAbstractMfpView(intFunctionItem), MfpUserSetting)
                    Uview.DispListView()
                    Uview = Nothing
            End Select
        End If
    End Sub

#End Region

#Region "リスト表示項目に対する列名表示数の取得"

    ''' <summary>
    ''' リスト表示欄の列名定義情報(列名)を取得する
    ''' </summary>
    ''' <param name="objDeviceInfo">機器オブジェクト</param>
    Public Sub CreateListColumn(ByVal objDeviceInfo As DataObjectV422.CDevice)

        '認証ユーザー
        myTrackListColumn = Utility.CTrack.CreateListColumns(IsTrackTypePassword(objDeviceInfo))

        'IDカード認証ユーザー
        myUserListColumn = Utility.CUser.CreateListColumns

        '短縮名簿
        myAbbrListColumn = Utility.CAbbr.CreateListColumns

        'グループ名簿
        myGroupAbbrListColumn = Utility.CGroupAbbr.CreateListColumns
        ' Only the track list call gets a value taken from the device; every other column set
        ' comes from a call with no device argument. An exception from IsTrackTypePassword stops
        ' this method before any of the later fields are assigned.
        myProgramKeyListColumn = Utility.CProgramKey.CreateListColumns
        myPrefixSuffixListColumn = Utility.CPrefixSuffix.CreateListColumns

        '件名・本文
        mySubjectListColumn = Utility.CSubjectContent.CreateListSubjectColumns
        myContentListColumn = Utility.CSubjectContent.CreateListContentColumns

        'MyBoxMember
        myBoxListColumn = Utility.CBox.CreateListColumns

        '機器情報関連の一覧化項目定義
        myDeviceBasicInfoColumn = Utility.CDeviceBasicInfo.CreateBasicListColumns  '基本情報
        ' The basic, last access and status columns come from three separate factory methods of
        ' CDeviceBasicInfo, each stored in its own field.
        myDeviceLastAccessInfoColumn = Utility.CDeviceBasicInfo.CreateLastAccessListColumns   'アクセス情報
        myDeviceStatusInfoColumn = Utility.CDeviceBasicInfo.CreateDeviceStatusListColumns  '障害ステータス

        myDeviceOptionInfoColumn = Utility.CDeviceSystemInfo.CreateListColumns   'オプション型番
        myDeviceFWVersionInfoColumn = Utility.CDeviceSystemInfo.CreateListColumns    'Fwバージョン

        ' Each assignment replaces whatever definition an earlier call to this method stored in
        ' the same field.
        myDeviceCounterInfoColumn = Utility.CDeviceCounterInfo.CreateListColumns   ' カウンタ情報
    
        '実行設定
        myRunSettingColumn = Utility.CRunSetting.CreateListColumns

        '静脈
        myFingerVeinColumn = Utility.CFingerVein.CreateListColumns

        'ドメイン管理
        myDomainNameListColumn = Utility.CAuthServerSetting.CreateListColumns
        '件名・本文
        myPageNameListColumn = Utility.CSubjectContent.CreateListPageNameColumns

    End Sub

#End Region

#Region "曜日の取得"
    ''' <summary>
    ''' 曜日の表示名称を取得する
    ''' </summary>
    ''' <param name="intWeekDay">曜日の数表現</param>
    ''' <returns>曜日を表す名称</returns>
    Public Function GetWeekDayName(ByVal intWeekDay As Integer) As String
        ' myWeekDayName is indexed directly, so intWeekDay must lie within its bounds.
        ' GetWeekDayNameByDate passes 0 for Sunday through 6 for Saturday.
        Return myWeekDayName(intWeekDay)
    End Function

    ''' <summary>
    ''' 日付から曜日の表示名称を取得する
    ''' </summary>
    ''' <param name="strDate">日付</param>
    ''' <returns>曜日を表す名称</returns>
    Public Function GetWeekDayNameByDate(ByVal strDate As String) As String

        ' IsDate screens out text that cannot be read as a date, which then yields an empty string
        ' instead of an exception from CDate.
        If IsDate(strDate) Then
            ' Weekday with Sunday as the first day returns 1 for Sunday up to 7 for Saturday, and
            ' subtracting 1 gives a zero-based index, so a Saturday becomes 6 and a Sunday 0.
            Return GetWeekDayName(Weekday(CDate(strDate), FirstDayOfWeek.Sunday) - 1)
        End If

        Return ""

    End Function
#End Region

#Region "IPフィルタリング"
    ''' <summary>
    ''' オブジェクトの内容とtreeviewの内容を同期する
    ''' </summary>
    ''' <param name="objDeviceAdminSetting">装置の管理者設定情報オブジェクト</param>
    ''' <remarks>IPアドレス制限</remarks>
    Public Sub UpDateIpfilteringTree(ByVal objDeviceAdminSetting As DataObjectV422.Device.CDeviceAdminSetting)

        ' 入力許可側の動作
        Dim objIpFilterAdmission As MfpAdmissionSetting = DirectCast(myAbstractMfpView(TreeItem_IpFilterAdmission), MfpAdmissionSetting)
        ' 装置情報で初期化
        objIpFilterAdmission.ResetObjectToGUI(objDeviceAdminSetting)
        ' ネットワーク(IPアドレス制限(入力許可側))
        objIpFilterAdmission.ReviewSubItem()
        ' The admission view is taken from myAbstractMfpView by its tree item index and must
        ' already exist: an empty slot leaves the local variable Nothing, and the ResetObjectToGUI
        ' call then throws. The view is reset from the admin settings before ReviewSubItem runs,
        ' so the review works on the settings just loaded.
        objIpFilterAdmission = Nothing

        ' 入力拒否側の動作
        Dim objIpFilterRejection As MfpRejectionSetting = DirectCast(myAbstractMfpView(TreeItem_IpFilterRejection), MfpRejectionSetting)
        ' 装置情報で初期化
        objIpFilterRejection.ResetObjectToGUI(objDeviceAdminSetting)
        ' ネットワーク(IPアドレス制限(入力拒否側))
        objIpFilterRejection.ReviewSubItem()
        ' The rejection side repeats the same reset-then-review sequence on the same admin
        ' settings object, so both IP filtering views are brought in line with one source.
        objIpFilterRejection = Nothing

    End Sub
#End Region

#Region "設定値の表示"
    ''' <summary>
    ''' 指定された認証サーバー情報からドメイン名を返す
    ''' </summary>
    ''' <param name="objAuthenticationServerInfo">取得したい認証サーバー情報</param>
    Public Function GetDomainName(ByVal objAuthenticationServerInfo As CAuthenticationServerInfo) As String
        With objAuthenticationServerInfo
            ' Nothing but an empty string is returned unless IsEntry is True. The field read
            ' depends on the server type: the Active Directory domain, the LDAP server address,
            ' the NDS tree for both NDS kinds, and the NTLM domain for both NTLM versions; an
            ' unlisted type gives an empty string.
            If .IsEntry Then
                Select Case (.WhatIsMyServerType)
                    Case (CEnumDefine.AuthServerType.ActiveDirectory)
                        Return .ActiveDirectoryInfo.ActiveDirectoryDomain
                    Case (CEnumDefine.AuthServerType.Ldap)
                        Return .LdapServerInfo.ServerAddress
                    Case (CEnumDefine.AuthServerType.Nds)
                        Return .NdsInfo.NdsTree
                    Case (CEnumDefine.AuthServerType.Ntlm)
                        Return .NtlmInfo.NtlmDomain
                    Case (CEnumDefine.AuthServerType.NtlmV2)
                        Return .NtlmInfo.NtlmDomain
                    Case (CEnumDefine.AuthServerType.NdsOverTcpIp)
                        Return .NdsInfo.NdsTree
                    Case Else
                        Return ""
                End Select
            End If
            Return ""
        End With
    End Function

    ''' <summary>
    ''' 指定された認証サーバー情報からサーバー名を返す
    ''' </summary>
    ''' <param name="objAuthenticationServerInfo">取得したい認証サーバー情報</param>
    Public Function GetServerName(ByVal objAuthenticationServerInfo As CAuthenticationServerInfo) As String
        With objAuthenticationServerInfo
            ' An entry whose IsEntry is False gives an empty string instead of whatever ServerName
            ' holds.
            If .IsEntry Then Return .ServerName
            Return ""
        End With
    End Function

    ''' <summary>
    ''' 指定された認証サーバー情報からサーバータイプ名を返す
    ''' </summary>
    ''' <param name="objAuthenticationServerInfo">取得したい認証サーバー情報</param>
    Public Function GetServerTypeName(ByVal objAuthenticationServerInfo As CAuthenticationServerInfo) As String
        With objAuthenticationServerInfo
            ' This guard tests IsExist, whereas GetDomainName and GetServerName test IsEntry.
            If .IsExist Then
                Select Case (.WhatIsMyServerType)
                    ' myServerType is read at fixed positions 0 to 5 in the order Active
                    ' Directory, LDAP, NDS, NTLM, NTLMv2, NDS over TCP/IP, so the array must hold
                    ' its names in that order and have at least six elements.
                    Case (CEnumDefine.AuthServerType.ActiveDirectory)
                        Return myServerType(0)
                    Case (CEnumDefine.AuthServerType.Ldap)
                        Return myServerType(1)
                    Case (CEnumDefine.AuthServerType.Nds)
                        Return myServerType(2)
                    Case (CEnumDefine.AuthServerType.Ntlm)
                        Return myServerType(3)
                    Case (CEnumDefine.AuthServerType.NtlmV2)
                        Return myServerType(4)
                    Case (CEnumDefine.AuthServerType.NdsOverTcpIp)
                        Return myServerType(5)
                    Case Else
                        Return ""
                End Select
            End If
            Return ""
        End With
    End Function

    ''' <summary>
    ''' データの受信(SMTP SSLタイプ)
    ''' 読込用の設定値から表示用の文字列を取得する
    ''' </summary>
    ''' <param name="strSslType">設定値(読込形式)</param>
    ''' <returns>設定値(表示形式)</returns>
    Public Function GetMailReceiveSmtpSslTypeName(ByVal strSslType As String) As String
        ' Maps the three values read from the device to display strings held in fields; any other
        ' value yields an empty string.
        Select Case strSslType
            Case "Off"
                Return myMailReceiveSmtp_SslTypeOff
            Case "SslOnly"
                Return myMailReceiveSmtp_SslTypeSslOnly
            Case "SslBoth"
                Return myMailReceiveSmtp_SslTypeSslBoth
            Case Else
                Return ""
        End Select
    End Function
#End Region

#Region "認証書込"
    ''' <summary>
    ''' サーバー認証設定を行うか否かを返す
    ''' </summary>
    ''' <param name="objAuthDeviceSetting">中身へのアクセス</param>
    ''' <returns>True:サーバー認証設定を行う　False:サーバー認証設定を行わない(特定の認証が選択されていない)</returns>
    Public Function DoServerSetting(ByVal objAuthDeviceSetting As DataObjectV422.Device.AdminSetting.Permanent.CAuthDeviceSetting) As Boolean

        '認証モードが未定義の時はサーバー認証設定を行わない
        Select Case objAuthDeviceSetting.DeviceAuthMethod

            ' Only the method "None" allows server settings; biometric, card and any other method
            ' return False.
            Case "None"                                                        ' 認証なし
                Return True

            Case "BiometricAuth"                                               ' 生体認証
                Return False

            Case "CardAuth"                                                    ' カード認証
                Return False

            Case Else
                Return False

        End Select

    End Function

#End Region

#Region "様式１０　読みこみエラー"
    ''' <summary>
    ''' AppleTalkを変更したフラグ
    ''' </summary>
    ''' <value>Kepp = 何もしない, True = 変更 , False = 変更中止</value>
    ''' <returns>Kepp = 何もしない, True = 変更 , False = 変更中止</returns>
    Public ReadOnly Property IsModifiedAppleTalk() As Boolean
        Get
            ' Returns a flag held in a field of the class; reading it does not change it.
            Return myModifiedAppleTalk
        End Get
    End Property

    ''' <summary>
    ''' Netwareを変更したフラグ
    ''' </summary>
    ''' <value>Kepp = 何もしない, True = 変更 , False = 変更中止</value>
    ''' <returns>Kepp = 何もしない, True = 変更 , False = 変更中止</returns>
    Public ReadOnly Property IsModifiedNetware() As Boolean
        Get
            Return myModifiedNetware
        End Get
    End Property

    ''' <summary>
    ''' 禁止文言
    ''' </summary>
    Public ReadOnly Property Prohibition() As String
        Get
            ' Returns the stored text as it is, with no fallback when the field was never
            ' assigned.
            Return myProhibition
        End Get
    End Property

    ''' <summary>
    ''' 制限ありメッセージ
    ''' </summary>
    Public ReadOnly Property LimitsMessage() As String
        Get
            Return myLimitsMessage
        End Get
    End Property

    ''' <summary>
    ''' 制限なしメッセージ
    ''' </summary>
    Public ReadOnly Property NotLimitsMessage() As String
        Get
            Return myNotLimitsMessage
        End Get
    End Property
#End Region

#Region "プレフィックス・サフィックス情報有無の確認"
    ''' <summary>
    ''' プレフィックス・サフィックス情報有無の確認
    ''' </summary>
    ''' <param name="objDeviceInfo">機器情報オブジェクト</param>
    Public Function IsSupportPrefixSuffix(ByVal objDeviceInfo As DataObjectV422.CDevice) As Boolean
        Try
            Dim SystemConection As DataObjectV422.Device.AdminSetting.DetailInfo.CSystemConnection = _
                objDeviceInfo.DeviceData.DeviceAdminSetting.DeviceDetailInfo.SystemConnection

            ' Same pattern as IsSupportIfax: any missing object on the chain to SystemConnection
            ' is caught and reported as no support.
            Return SystemConection.IsPrefixSuffix

        Catch ex As Exception
            'プレフィックス・サフィックス情報が存在しない場合は、サポートなしのものとする
            Return False
        End Try
    End Function
#End Region

#Region "列挙型"
    ''' <summary>
    ''' 名簿の種類
    ''' </summary>
    Public Enum AbbrType As Integer
        ''' <summary>
        ''' SpeedDial is 0 and ProgramKey 1; the explicit values keep these numbers independent of
        ''' declaration order.
        ''' </summary>
        SpeedDial = 0
        ProgramKey = 1
    End Enum

    ''' <summary>
    ''' 空きデータの状態
    ''' </summary>
    Public Enum DataEmptyStatus As Integer
        ''' <summary>
        ''' Normal is 0 and LimitOver 1.
        ''' </summary>
        Normal = 0
        LimitOver = 1
    End Enum

    ''' <summary>
    ''' 登録データの有無
    ''' </summary>
    Public Enum DataExistStatus As Integer
        ''' <summary>
        ''' ExistEntryData is 0 and NoEntryData 1.
        ''' </summary>
        ExistEntryData = 0
        NoEntryData = 1
    End Enum

    ''' <summary>
    ''' ノードの状態
    ''' </summary>
    Private Enum NodeType As Integer
        ''' <summary>
        ''' Private to the class, with Normal 0, Edited 1 and OnError 2.
        ''' </summary>
        Normal = 0
        Edited = 1
        OnError = 2
    End Enum
#End Region

End Class
End Namespace
