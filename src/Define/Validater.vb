Imports System.Reflection
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant.Fixed
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid.Check

Namespace Define

    ''' <summary>
    ''' 入力チェック。機種定義(Init で機種定義ファイルから読み込む)と、チェック結果(ErrorLists、
    ''' ErrorStatus、ErrorItem_* ...)を共有で保持する。定義オブジェクトは項目ごとに一つで、画面側が
    ''' Min/Max を書き換えたものがそのままチェックにも使われる。
    ''' </summary>
    Public Class Validater

#Region "定数"
        ''' <summary>機種定義ファイル(データフォルダの Define\CaldaLio\ にある)</summary>
        Public Const DEFINE_FILE As String = "ModelDefine.xml"
#End Region

#Region "チェック結果"
        ''' <summary>エラー一覧(全項目チェックの結果)</summary>
        Public Shared ErrorLists As New List(Of ErrorListItem)
        ''' <summary>最後にNGとなったチェックの種別</summary>
        Public Shared ErrorStatus As ERR_STATUS
        ''' <summary>書式NGのときの書式名</summary>
        Public Shared ErrorFormatPatternValue As String = ""
        ''' <summary>NG項目の配列位置(配列外は -1)</summary>
        Public Shared ErrorArrayPoint As Integer = -1

        ''' <summary>
        ''' Each of these holds the first NG item of one check group. isNoAbbrError writes
        ''' ErrorItem_ABBR from the first ErrorLists entry.
        ''' </summary>
        Public Shared ErrorItem_ABBR As ABBR
        Public Shared ErrorItem_AUTH_SETTING As AUTH_SETTING
        Public Shared ErrorItem_AUTH_USER_SETTING As AUTH_USER_SETTING
        Public Shared ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO As AUTH_SETTING_AUTHENTICATION_SERVER_INFO
        Public Shared ErrorItem_TRACK_SETTING As TRACK_SETTING
        Public Shared ErrorItem_TRACK_COUNTER As TRACK_COUNTER
        Public Shared ErrorItem_AUTH_COUNTER As AUTH_COUNTER
        Public Shared ErrorItem_MAIL_RECEIVE_SMTP As MAIL_RECEIVE_SMTP
#End Region

#Region "機種定義 (フィールド名から先頭の Def を除いたものが定義ファイルの要素名)"
        ''' <summary>
        ''' Init finds these fields by reflection. Each public shared field whose name starts with
        ''' Def is filled from the root child element named by the rest of the name, so
        ''' DefAuth_AuthSetting reads Auth_AuthSetting. Renaming a field changes which element it
        ''' reads. The ReadOnly references are never replaced; their items are filled in place.
        ''' </summary>
        Public Shared ReadOnly DefDevicePermanentSetting_Admin As New Objects.DevicePermanentSetting.CAdmin
        Public Shared ReadOnly DefDevicePermanentSetting_Box As New Objects.DevicePermanentSetting.CBox
        Public Shared ReadOnly DefDevicePermanentSetting_DateTime As New Objects.DevicePermanentSetting.CDateTime
        Public Shared ReadOnly DefDevicePermanentSetting_NetworkFax As New Objects.DevicePermanentSetting.CNetworkFax
        Public Shared ReadOnly DefDevicePermanentSetting_Power As New Objects.DevicePermanentSetting.CPower
        Public Shared ReadOnly DefDevicePermanentSetting_ReferLicence As New Objects.DevicePermanentSetting.CReferLicence
        Public Shared ReadOnly DefDevicePermanentSetting_WeeklyTimer As New Objects.DevicePermanentSetting.CWeeklyTimer
        Public Shared ReadOnly DefDevicePermanentSetting_WorkingDayInf As New Objects.DevicePermanentSetting.CWorkingDayInf
        Public Shared ReadOnly DefDevicePermanentSetting_Scan As New Objects.DevicePermanentSetting.CScan
        Public Shared ReadOnly DefDevicePermanentSetting_Fax As New Objects.DevicePermanentSetting.CFax
        Public Shared ReadOnly DefDeviceInfoDetail_Ntp As New Objects.DeviceInfoDetail.CNtp
        Public Shared ReadOnly DefDeviceInfoDetail_RawPort As New Objects.DeviceInfoDetail.CRawPort
        Public Shared ReadOnly DefDeviceInfoDetail_SMime As New Objects.DeviceInfoDetail.CSMime
        Public Shared ReadOnly DefDeviceInfoDetail_MailReceiveSmtp As New Objects.DeviceInfoDetail.CMailReceiveSmtp
        Public Shared ReadOnly DefAuth_AuthSetting As New Objects.Auth.CAuthSetting
        Public Shared ReadOnly DefAuth_AuthUserSetting As New Objects.Auth.CAuthUserSetting
        Public Shared ReadOnly DefAuth_TrackSetting As New Objects.Auth.CTrackSetting
        Public Shared ReadOnly DefAuth_TrackCounter As New Objects.Auth.CTrackCounter
        Public Shared ReadOnly DefAuth_AuthCounter As New Objects.Auth.CAuthCounter
        Public Shared ReadOnly DefAuth_AuthenticationServerInfo As New Objects.Auth.Parameter.AuthSetting.CAuthenticationServerInfo
        Public Shared ReadOnly DefAddress_Abbr As New Objects.Address.CAbbr
        Public Shared ReadOnly DefAddress_GroupAbbr As New Objects.Address.CGroupAbbr
        Public Shared ReadOnly DefAddress_ProgramKey As New Objects.Address.CProgramKey
        Public Shared ReadOnly DefAddress_ProgramPageName As New Objects.Address.CProgramPageName
#End Region

        ''' <summary>定義ファイルの書式(名前 → 正規表現)</summary>
        Private Shared m_Patterns As New Dictionary(Of String, String)
        ''' <summary>市場地域(定義ファイルの属性名 + "_" + 市場地域 の値が優先される)</summary>
        Private Shared m_MarketArea As String = ""

#Region "初期化"
        ''' <summary>
        ''' 機種定義ファイルを読み込み、各定義項目を設定する。市場地域別の値(属性 Max_Japan など)があればそれを使う。
        ''' </summary>
        ''' <param name="strDataFolderPath">データフォルダ</param>
        ''' <param name="strMarketArea">市場地域</param>
        ''' <param name="blnIsLocalFileManagement">ローカルファイル管理(定義は同じファイルから読む)</param>
        ''' <param name="strHostAddress">ホストアドレス(定義は機種で共通)</param>
        Public Shared Sub Init(ByVal strDataFolderPath As String, ByVal strMarketArea As String, _
                               ByVal blnIsLocalFileManagement As Boolean, ByVal strHostAddress As String)
            ' XDocument.Load throws if the file is missing or malformed. Because it runs first, a
            ' failed load leaves the market area, the patterns and every definition as they were.
            Dim objRoot As XElement = XDocument.Load(IO.Path.Combine(strDataFolderPath, "Define", "CaldaLio", DEFINE_FILE)).Root

            ' Nothing becomes "", which turns off the market-area lookup in getAttribute.
            m_MarketArea = If(strMarketArea, "")
            ' Clearing first lets Init run more than once. A repeated Name replaces the earlier
            ' entry instead of throwing, so the last Pattern with that name wins. A Pattern
            ' element without a Name or Value attribute throws NullReferenceException on .Value.
            m_Patterns.Clear()
            ' Patterns must be loaded before the definitions, because setDefineItem looks up each
            ' item's Pattern name in m_Patterns.
            For Each objPattern As XElement In objRoot.Elements("Patterns").Elements("Pattern")
                m_Patterns(objPattern.Attribute("Name").Value) = objPattern.Attribute("Value").Value
            Next

            ' GetFields with Public Or Static also returns ErrorLists, ErrorStatus and the
            ' ErrorItem_ fields. Only the Def prefix selects definitions, and Substring(3) drops
            ' those three letters. If the root has no matching element, Element returns Nothing
            ' and every item in that definition gets no limits.
            For Each objField As FieldInfo In GetType(Validater).GetFields(BindingFlags.Public Or BindingFlags.Static)
                If objField.Name.StartsWith("Def") Then
                    ' GetValue(Nothing) reads the shared field, and setDefine then fills that
                    ' existing object in place.
                    setDefine(objField.GetValue(Nothing), objRoot.Element(objField.Name.Substring(3)))
                End If
            Next
        End Sub

        ''' <summary>
        ''' 定義オブジェクトの各フィールドに、同名の子要素の内容を設定する(要素がなければ制限なし)
        ''' </summary>
        Private Shared Sub setDefine(ByVal objDefine As Object, ByVal objElement As XElement)
            Dim objChild As XElement

            ' Each public instance field is visited. CDefineItem fields are leaves; any other
            ' field is treated as a nested group and recursed into with the child element of the
            ' same name. The XML nesting must therefore mirror the field nesting, as in
            ' SendConfiguration, then AddressInfo, then SendMode.
            For Each objField As FieldInfo In objDefine.GetType.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                ' The reset runs for each field, so a missing parent element passes Nothing down
                ' instead of the previous field's child.
                objChild = Nothing
                If objElement IsNot Nothing Then
                    objChild = objElement.Element(objField.Name)
                End If
                ' A nested group field holding Nothing would reach GetType in the recursive call
                ' and throw. Each nested group object must therefore already exist in the
                ' definition object.
                If TypeOf objField.GetValue(objDefine) Is CDefineItem Then
                    setDefineItem(DirectCast(objField.GetValue(objDefine), CDefineItem), objChild)
                Else
                    ' A missing element is passed down as Nothing, so a whole missing subtree
                    ' still resets every item beneath it to no limits.
                    setDefine(objField.GetValue(objDefine), objChild)
                End If
            Next
        End Sub

        ''' <summary>
        ''' 項目別定義を要素の属性(Necessary, Type, Min, Max, MinLength, MaxLength, Values, Pattern)から設定する
        ''' </summary>
        Private Shared Sub setDefineItem(ByVal objDefineItem As CDefineItem, ByVal objElement As XElement)
            Dim strValues As String = getAttribute(objElement, "Values")

            With objDefineItem
                ' Only the text "true", in any case, makes the item necessary. Any other value or
                ' a missing attribute gives False.
                .Necessary = (getAttribute(objElement, "Necessary").ToLower = "true")
                .Type = getAttribute(objElement, "Type")
                ' Min and Max stay as text. chkDefineItem converts them with CDec only when they
                ' are non-empty.
                .Min = getAttribute(objElement, "Min")
                .Max = getAttribute(objElement, "Max")
                ' Val reads the leading number and gives 0 for empty or non-numeric text, so
                ' "12abc" gives 12 and a missing attribute gives 0, meaning no limit. A number
                ' beyond the Integer range throws OverflowException in CInt.
                .MinLength = CInt(Val(getAttribute(objElement, "MinLength")))
                .MaxLength = CInt(Val(getAttribute(objElement, "MaxLength")))
                ' A new list is made on every call, so running Init again does not append to old
                ' values. Split keeps spaces, so "A, B" yields "A" and " B", and only the exact
                ' text " B" passes the enum check.
                .Values = New List(Of String)
                If strValues <> "" Then
                    .Values.AddRange(strValues.Split(","c))
                End If
                .FormatPatternValue = getAttribute(objElement, "Pattern")
                ' The reset means an item whose Pattern attribute has been removed loses its old
                ' regex. A Pattern name that is not in the Patterns section throws
                ' KeyNotFoundException from the dictionary.
                .FormatPattern = ""
                If .FormatPatternValue <> "" Then
                    .FormatPattern = m_Patterns(.FormatPatternValue)
                End If
            End With
        End Sub

        ''' <summary>
        ''' 属性値(市場地域別の値を優先、なければ "")
        ''' </summary>
        Private Shared Function getAttribute(ByVal objElement As XElement, ByVal strName As String) As String
            ' With no element, every attribute reads as "", which setDefineItem turns into no
            ' limits.
            If objElement Is Nothing Then
                Return ""
            End If
            ' For a market area X, an attribute named MaxLength_X is read before MaxLength. When
            ' the specific attribute is absent, the plain one is used.
            If m_MarketArea <> "" AndAlso objElement.Attribute(strName & "_" & m_MarketArea) IsNot Nothing Then
                Return objElement.Attribute(strName & "_" & m_MarketArea).Value
            End If
            If objElement.Attribute(strName) IsNot Nothing Then
                Return objElement.Attribute(strName).Value
            End If
            Return ""
        End Function
#End Region

#Region "チェック (認証)"
        ''' <summary>認証設定のチェック</summary>
        Public Shared Function Execute(ByVal objAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting) As Boolean
            ' Each Execute overload in this region only forwards to a checker in the
            ' Valid.UserAuth namespace, together with the matching definition object loaded by
            ' Init.
            Return Valid.UserAuth.AuthSetting.Valid(objAuthSetting, DefAuth_AuthSetting)
        End Function

        ''' <summary>認証ユーザー設定のチェック</summary>
        Public Shared Function Execute(ByVal objAuthUserSetting As DataObjectV422.Device.UserAuth.Parameter.CAuthUserSetting) As Boolean
            Return Valid.UserAuth.AuthUserSetting.Valid(objAuthUserSetting, DefAuth_AuthUserSetting)
        End Function

        ''' <summary>部門設定のチェック(必須項目は認証設定の部門管理方式による)</summary>
        Public Shared Function Execute(ByVal objAuthSetting As DataObjectV422.Device.UserAuth.CAuthSetting, _
                                       ByVal objTrackSetting As DataObjectV422.Device.UserAuth.Parameter.CTrackSetting) As Boolean
            ' Both the auth settings and the track settings are passed, because the track check
            ' also reads the auth settings.
            Return Valid.UserAuth.TrackSetting.Valid(objAuthSetting, objTrackSetting, DefAuth_TrackSetting)
        End Function

        ''' <summary>認証サーバー情報のチェック</summary>
        Public Shared Function Execute(ByVal objAuthenticationServerInfo As DataObjectV422.Device.UserAuth.Parameter.CAuthenticationServerInfo) As Boolean
            Return Valid.UserAuth.AuthenticationServerInfo.Valid(objAuthenticationServerInfo, DefAuth_AuthenticationServerInfo)
        End Function
#End Region

#Region "チェック (アドレス帳)"
        ''' <summary>
        ''' 短縮ダイヤルのチェック。NG項目はすべて ErrorLists に入り、ErrorStatus と ErrorItem_ABBR は最初のNG項目のもの。
        ''' </summary>
        ''' <param name="objAbbr">短縮ダイヤル</param>
        ''' <param name="blnIsPrefixSuffix">プレフィックス・サフィックスを使う(FAX番号は前後に付けて送るため書式を問わない)</param>
        Public Shared Function Execute(ByVal objAbbr As DataObjectV422.Device.Address.CAbbr, ByVal blnIsPrefixSuffix As Boolean) As Boolean
            ' The list is cleared at the start so it holds only this call's NG items. Every item
            ' is checked even after a failure, unlike the group and scan checks, which return at
            ' the first NG.
            ErrorLists.Clear()
            With objAbbr
                chkAbbrItem(.AbbrNo, DefAddress_Abbr.AbbrNo, ABBR.AbbrNo)
                chkAbbrItem(.Name, DefAddress_Abbr.Name, ABBR.Name)
                chkAbbrItem(.SearchKey, DefAddress_Abbr.SearchKey, ABBR.SearchKey)
                ' The send mode is checked against the abbr definition's SendMode item.
                ' chkAddressInfo then checks the address for that mode.
                chkAddressInfo(.SendConfiguration.AddressInfo, DefAddress_Abbr.SendConfiguration.AddressInfo.SendMode, blnIsPrefixSuffix)
            End With
            ' isNoAbbrError rebuilds ErrorStatus from the first list entry, because later failing
            ' checks have overwritten the shared status.
            Return isNoAbbrError()
        End Function

        ''' <summary>
        ''' ワンタッチダイヤルのチェック。結果の扱いは短縮ダイヤルと同じ(番号のNGは ABBR.AbbrNo)。
        ''' </summary>
        Public Shared Function Execute(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey, ByVal blnIsPrefixSuffix As Boolean) As Boolean
            ErrorLists.Clear()
            With objProgramKey
                ' The key number is recorded as ABBR.AbbrNo, so one error item enum serves both
                ' dial types.
                chkAbbrItem(.KeyNo, DefAddress_ProgramKey.KeyNo, ABBR.AbbrNo)
                chkAbbrItem(.Name, DefAddress_ProgramKey.Name, ABBR.Name)
                ' Only the send mode uses the program-key definition. The addresses are checked
                ' against the DefAddress_Abbr limits inside chkAddressInfo.
                chkAddressInfo(.SendConfiguration.AddressInfo, DefAddress_ProgramKey.SendMode, blnIsPrefixSuffix)
            End With
            Return isNoAbbrError()
        End Function

        ''' <summary>グループダイヤルのチェック(最初のNG項目で終了)</summary>
        Public Shared Function Execute(ByVal objGroupAbbr As DataObjectV422.Device.Address.CGroupAbbr) As Boolean
            ' ErrorLists is neither cleared nor filled here. The only result is the ErrorStatus
            ' and ErrorFormatPatternValue of the first NG check, where OrElse stops. The list size
            ' is checked as text against ArraySize, so a list of 3 numbers is checked as "3".
            With DefAddress_GroupAbbr
                If Not CommonCheck.chkDefineItem(objGroupAbbr.GroupAbbrNo, .GroupAbbrNo) _
                   OrElse Not CommonCheck.chkDefineItem(objGroupAbbr.Name, .Name) _
                   OrElse Not CommonCheck.chkDefineItem(objGroupAbbr.AbbrNoList.Count.ToString, .AbbrNoList.ArraySize) Then
                    Return False
                End If
                ' The entries are checked in order, and the loop stops at the first NG number.
                ' Which entry failed is not recorded.
                For Each strAbbrNo As String In objGroupAbbr.AbbrNoList
                    If Not CommonCheck.chkDefineItem(strAbbrNo, .AbbrNoList.AbbrNo) Then
                        Return False
                    End If
                Next
            End With
            Return True
        End Function

        ''' <summary>ワンタッチダイヤルのページ名のチェック</summary>
        Public Shared Function Executes(ByVal objPageName As DataObjectV422.Device.Address.Parameter.CProgramPageName) As Boolean
            ' AndAlso stops at the first NG, so when both values fail, ErrorStatus describes the
            ' index.
            Return CommonCheck.chkDefineItem(objPageName.Index, DefAddress_ProgramPageName.Index) _
                   AndAlso CommonCheck.chkDefineItem(objPageName.Name, DefAddress_ProgramPageName.Name)
        End Function

        ''' <summary>
        ''' 宛先情報のチェック(送信モードと、そのモードの宛先)
        ''' </summary>
        Private Shared Sub chkAddressInfo(ByVal objAddressInfo As DataObjectV422.Device.Address.Parameter.CAddressInfo, _
                                          ByVal objSendModeDefine As CDefineItem, ByVal blnIsPrefixSuffix As Boolean)
            ' The addresses are checked against the DefAddress_Abbr limits whichever dial type
            ' called. An NG send mode ends the check here, because the address to check depends on
            ' the mode.
            With DefAddress_Abbr.SendConfiguration.AddressInfo
                If Not CommonCheck.chkDefineItem(objAddressInfo.SendMode, objSendModeDefine) Then
                    CommonCheck.setErrorItem(ABBR.SendConfiguration_AddressInfo_SendMode)
                    Return
                End If
                ' Modes are matched as exact, case-sensitive text. A mode that passed its
                ' definition but has no Case below gets no address check. Ftp is the only mode
                ' with two checks, so it can add two list entries.
                Select Case objAddressInfo.SendMode
                    Case "Email"
                        chkAbbrItem(objAddressInfo.EmailMode.ToInfo, .EmailMode.ToInfo, ABBR.SendConfiguration_AddressInfo_Address)
                    Case "Ifax"
                        chkAbbrItem(objAddressInfo.IfaxMode.ToInfo, .IfaxMode.ToInfo, ABBR.SendConfiguration_AddressInfo_Address)
                    Case "Fax"
                        ' When a prefix or suffix is used, only the fax number's format check is
                        ' skipped. The necessary, length and type checks still run.
                        chkAbbrItem(objAddressInfo.FaxMode.PhoneNumber, .FaxMode.PhoneNumber, ABBR.SendConfiguration_AddressInfo_Address, Not blnIsPrefixSuffix)
                    Case "SipFax"
                        chkAbbrItem(objAddressInfo.SipFaxMode.PhoneNumber, .SipFaxMode.PhoneNumber, ABBR.SendConfiguration_AddressInfo_Address)
                    Case "Ftp"
                        chkAbbrItem(objAddressInfo.FtpServerMode.Address, .FtpServerMode.Address, ABBR.SendConfiguration_AddressInfo_Address)
                        chkAbbrItem(objAddressInfo.FtpServerMode.PortNo, .FtpServerMode.PortNo, ABBR.SendConfiguration_AddressInfo_FtpServerMode_PortNo)
                    Case "WebDav"
                        chkAbbrItem(objAddressInfo.WebDavMode.Address, .WebDavMode.Address, ABBR.SendConfiguration_AddressInfo_Address)
                    Case "Smb"
                        chkAbbrItem(objAddressInfo.SmbMode.Host, .SmbMode.Host, ABBR.SendConfiguration_AddressInfo_Address)
                    Case "IPAddressFax"
                        chkAbbrItem(objAddressInfo.IPAddressFaxMode.Host, .IPAddressFaxMode.Host, ABBR.SendConfiguration_AddressInfo_Address)
                    Case "Box"
                        chkAbbrItem(objAddressInfo.BoxMode.BoxID, .BoxMode.BoxID, ABBR.SendConfiguration_AddressInfo_BoxMode_BoxID)
                    Case "Abbr"
                        chkAbbrItem(objAddressInfo.AbbrNo, .AbbrNo, ABBR.SendConfiguration_AddressInfo_Address)
                    Case "GroupAbbr"
                        chkAbbrItem(objAddressInfo.GroupAbbrNo, .GroupAbbrNo, ABBR.SendConfiguration_AddressInfo_Address)
                End Select
            End With
        End Sub

        ''' <summary>項目をチェックし、NGなら ErrorLists に追加する</summary>
        Private Shared Sub chkAbbrItem(ByVal strValue As String, ByVal objDefineItem As CDefineItem, ByVal enmItem As ABBR, _
                                       Optional ByVal blnFormatCheck As Boolean = True)
            ' The item is recorded only on failure, so ErrorLists gets one entry per NG item, in
            ' the order checked.
            If Not CommonCheck.chkDefineItem(strValue, objDefineItem, blnFormatCheck) Then
                CommonCheck.setErrorItem(enmItem)
            End If
        End Sub

        ''' <summary>
        ''' ErrorLists が空なら True。NGがあれば最初のNG項目を ErrorStatus、ErrorFormatPatternValue、ErrorItem_ABBR に戻して False。
        ''' </summary>
        Private Shared Function isNoAbbrError() As Boolean
            ' An empty list means every check in the call passed.
            If ErrorLists.Count = 0 Then
                Return True
            End If
            ' Only the first entry is copied back, and ErrorArrayPoint is not restored. The other
            ' entries stay in ErrorLists for a caller that needs every NG item.
            With ErrorLists(0)
                ErrorStatus = .ErrorStatus
                ErrorFormatPatternValue = .ErrorFormatPatternValue
                ' DirectCast needs the stored item to be an ABBR value. Every entry added by
                ' chkAbbrItem and chkAddressInfo is one.
                ErrorItem_ABBR = DirectCast(.ErrorItem, ABBR)
            End With
            Return False
        End Function
#End Region

#Region "チェック (スキャン)"
        ''' <summary>
        ''' スキャン設定のチェック(各設定値と、件名・本文・プレフィックス・サフィックスの全件。最初のNG項目で終了)
        ''' </summary>
        Public Shared Function Execute(ByVal objScan As DataObjectV422.Device.AdminSetting.Permanent.CScan) As Boolean
            ' Unlike the abbr checks, this leaves ErrorLists alone. Only the shared ErrorStatus
            ' and ErrorFormatPatternValue describe the first NG, and the value that failed is not
            ' stored. The plain settings are checked first, then the subject, content, prefix and
            ' suffix lists.
            With DefDevicePermanentSetting_Scan
                ' AndAlso stops at the first NG, so later checks cannot overwrite the status that
                ' describes it.
                If Not (CommonCheck.chkDefineItem(objScan.ScanFunction.RealTwainDefault.PanelLockTimeOut, .FunctionInfo.RealTwainDefault.PanelLockTimeOut) _
                        AndAlso CommonCheck.chkDefineItem(objScan.CompressMono, .CompressMono) _
                        AndAlso CommonCheck.chkDefineItem(objScan.CompressJpeg, .CompressJpeg) _
                        AndAlso CommonCheck.chkDefineItem(objScan.CompactPdfQuality, .CompactPdfQuality) _
                        AndAlso CommonCheck.chkDefineItem(objScan.ScanToUsb.Enable, .ScanToUsb.Enable) _
                        AndAlso CommonCheck.chkDefineItem(objScan.OcrSetting, .OcrSetting) _
                        AndAlso CommonCheck.chkDefineItem(objScan.GraphicOutline, .GraphicOutline)) Then
                    Return False
                End If
                ' Each entry's number and text are checked against the same pair of definition
                ' items. An empty list passes.
                For Each objSubject As DataObjectV422.Device.AdminSetting.Permanent.Parameter.CSubjectSetting In objScan.SubjectSettingList
                    If Not (CommonCheck.chkDefineItem(objSubject.SubjectNo, .SubjectSetting.SubjectNo) _
                            AndAlso CommonCheck.chkDefineItem(objSubject.Subject, .SubjectSetting.Subject)) Then
                        Return False
                    End If
                Next
                For Each objContent As DataObjectV422.Device.AdminSetting.Permanent.Parameter.CContentSetting In objScan.ContentSettingList
                    If Not (CommonCheck.chkDefineItem(objContent.ContentNo, .ContentSetting.ContentNo) _
                            AndAlso CommonCheck.chkDefineItem(objContent.Content, .ContentSetting.Content)) Then
                        Return False
                    End If
                Next
                For Each objPrefix As DataObjectV422.Device.AdminSetting.Permanent.Parameter.CPrefixSetting In objScan.PrefixSettingList
                    If Not (CommonCheck.chkDefineItem(objPrefix.Index, .PrefixSetting.Index) _
                            AndAlso CommonCheck.chkDefineItem(objPrefix.Prefix, .PrefixSetting.Prefix)) Then
                        Return False
                    End If
                Next
                For Each objSuffix As DataObjectV422.Device.AdminSetting.Permanent.Parameter.CSuffixSetting In objScan.SuffixSettingList
                    If Not (CommonCheck.chkDefineItem(objSuffix.Index, .SuffixSetting.Index) _
                            AndAlso CommonCheck.chkDefineItem(objSuffix.Suffix, .SuffixSetting.Suffix)) Then
                        Return False
                    End If
                Next
            End With
            ' True is reached only when every plain value and every list entry has passed.
            Return True
        End Function
#End Region

    End Class

    ''' <summary>
    ''' エラー一覧の一件
    ''' </summary>
    Public Class ErrorListItem
        ''' <summary>NG項目 (Constant.Fixed のいずれかの列挙値)</summary>
        Public Property ErrorItem As [Enum]
        ''' <summary>チェック結果の種別</summary>
        Public Property ErrorStatus As ERR_STATUS
        ''' <summary>書式NGのときの書式名</summary>
        Public Property ErrorFormatPatternValue As String = ""
        ''' <summary>配列位置(配列外は -1)</summary>
        Public Property ErrorArrayPoint As Integer = -1
    End Class

End Namespace
