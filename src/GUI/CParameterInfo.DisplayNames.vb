' Turns raw setting values from device parameter objects into display text. The values are fixed
' keyword strings, Booleans and small integers, and a keyword that matches no case gives an empty
' string. The summary builders append each enabled item to a StringBuilder, separated by ", ", and
' can shortcut to a single all-enabled or total-limit text. GetAddressPhone picks the address
' detail that fits an entry's send mode and can look up names for abbreviated-dial numbers in the
' collections passed to it. ChangeListViewSize and GetColumn both work from a column definition
' collection: the first sizes a list view's columns, and the second finds the definition index for
' an item number. All returned texts come from my-prefixed fields of the partial class, which
' these members only read.
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device

Namespace GUI
    Partial Public Class CParameterInfo
        ''' <summary>
        ''' Keywords are compared as whole strings. Any value not listed here, including an empty
        ''' string, falls through to the empty-string return below.
        ''' </summary>
        Public Function GetBookCopyTypeName(ByVal strType As String) As String
            Select Case strType
                Case "Book"
                    Return myBookCopyTypeNameBook
                Case "Divide"
                    Return myBookCopyTypeNameDivide
                Case "FrontCover"
                    Return myBookCopyTypeNameFront
                Case "FrontRearCover"
                    Return myBookCopyTypeNameFrontRear
            End Select
            ' An empty string is the common fallback for an unmatched keyword in these lookups, so
            ' callers cannot tell an unknown keyword from a field that holds empty text.
            Return ""
        End Function

        ''' <summary>
        ''' Takes the same "RightBind"/"LeftBind" keywords as GetPageCopyBindName but reads the
        ''' separate book-copy fields, so the two methods can give different text for the same
        ''' keyword.
        ''' </summary>
        Public Function GetBookCopyBindName(ByVal strBind As String) As String
            Select Case strBind
                Case "RightBind"
                    Return myBookCopyBindNameRight
                Case "LeftBind"
                    Return myBookCopyBindNameLeft
            End Select
            Return ""
        End Function

        Public Function GetPageCopyBindName(ByVal strBind As String) As String
            Select Case strBind
                Case "LeftBind"
                    Return myPageCopyBindNameLeft
                Case "RightBind"
                    Return myPageCopyBindNameRight
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' Only "Left" and "Top" produce text. "Bottom" and "Right" give an empty string here,
        ''' while GetOrientationName maps all four sides.
        ''' </summary>
        Public Function GetBindDirectionName(ByVal strBindDirection As String, ByVal enmSendGroupType As DataObjectV422.Device.Common.CEnumDefine.SendGroupType) As String
            Select Case strBindDirection
                Case "Left"
                    Return myBindDirectionNameLeft
                Case "Top"
                    Return myBindDirectionNameTop
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' Covers all four sides and reads direction fields that are separate from the
        ''' bind-direction fields used above.
        ''' </summary>
        Public Function GetOrientationName(ByVal strBindDirection As String) As String
            Select Case strBindDirection
                Case "Top"
                    Return myDirectionNameTop
                Case "Bottom"
                    Return myDirectionNameBottom
                Case "Left"
                    Return myDirectionNameLeft
                Case "Right"
                    Return myDirectionNameRight
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' Maps the three page-format keywords. Any other format value gives an empty string.
        ''' </summary>
        Public Function GetPageFormatSettingName(ByVal strPageFormat As String) As String
            Select Case strPageFormat
                Case "PerPage"
                    Return myPerPage
                Case "AllPage"
                    Return myAllPage
                Case "SeparationPage"
                    Return mySeparationPage
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' The cover-duplex flag wins over the plain duplex flag. (True, True) returns
        ''' myCoverDuplex, (True, False) returns myBothSide, and (False, False) returns myOneSide.
        ''' </summary>
        Public Function GetDuplexName(ByVal blnDuplex As Boolean, ByVal blnCoverDuplex As Boolean) As String
            If blnCoverDuplex Then
                Return myCoverDuplex
            ElseIf blnDuplex Then
                Return myBothSide
            Else
                Return myOneSide
            End If
        End Function

        ''' <summary>
        ''' The option is numeric: 0 selects the attach-all text and 1 the one-by-one text. Negative
        ''' or larger values give an empty string.
        ''' </summary>
        Public Function GetAttachmentOption(ByVal nType As Integer) As String
            Select Case nType
                Case 0
                    Return myAttachAll
                Case 1
                    Return myAttachOnebyOne
                Case Else
                    Return ""
            End Select

        End Function

        ''' <summary>
        ''' Only "None" and "MixedOrigin" are recognised.
        ''' </summary>
        Public Function GetSpecialOriginName(ByVal strSpecialOrigin As String) As String
            Select Case strSpecialOrigin
                Case "None"
                    Return mySpecialOriginNone
                Case "MixedOrigin"
                    Return mySpecialOriginMixed
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' The first ten keywords index mySearchKey with the literals 0 to 9 in order. The rest
        ''' index it through TreeItem_ constants, so those slots depend on the constants' values.
        ''' </summary>
        Public Function GetSearchKey(ByVal strSearchKey As String) As String
            Select Case strSearchKey
                Case "Aa"
                    Return mySearchKey(0)
                Case "Ka"
                    Return mySearchKey(1)
                Case "Sa"
                    Return mySearchKey(2)
                Case "Ta"
                    Return mySearchKey(3)
                Case "Na"
                    Return mySearchKey(4)
                Case "Ha"
                    Return mySearchKey(5)
                Case "Ma"
                    Return mySearchKey(6)
                Case "Ya"
                    Return mySearchKey(7)
                Case "RaWa"
                    Return mySearchKey(8)
                Case "Ascii"
                    Return mySearchKey(9)
                Case "Abc"
                    ' From here on, each index is a named constant rather than a literal, so
                    ' mySearchKey must be long enough for whatever value each constant holds, or
                    ' the access throws.
                    Return mySearchKey(TreeItem_ProgramKeySetting)
                Case "Def"
                    Return mySearchKey(TreeItem_TitleSetting)
                Case "Ghi"
                    Return mySearchKey(TreeItem_TextSetting)
                Case "Jkl"
                    Return mySearchKey(TreeItem_PrefixSetting)
                Case "Mno"
                    Return mySearchKey(TreeItem_BoxInfo)
                Case "Pqrs"
                    Return mySearchKey(TreeItem_AdminSetting)
                Case "Tuv"
                    Return mySearchKey(TreeItem_OnLineSupport)
                Case "Wxyz"
                    Return mySearchKey(TreeItem_Scan)
                Case "Other"
                    Return mySearchKey(TreeItem_FaxRoot)
                Case "Other"
                    Return mySearchKey(TreeItem_FaxMultiLine)
                ' A key equal to the NO_SETTING constant is also matched and reads the slot named
                ' by TreeItem_SecurityRoot.
                Case NO_SETTING
                    Return mySearchKey(TreeItem_SecurityRoot)
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' Passes True for the entry flag. GetSendModeName reads that flag only for "None" with
        ''' ProgramKey, so it has no effect on the speed-dial result.
        ''' </summary>
        Public Function GetSendModeNameSpeedDial(ByVal strSendMode As String) As String
            Return GetSendModeName(strSendMode, AbbrType.SpeedDial, True)
        End Function

        ''' <summary>
        ''' Passes the caller's entry flag through. For the "None" mode, that flag chooses between
        ''' slot 0 and the TreeItem_ProgramKeySetting slot.
        ''' </summary>
        Public Function GetSendModeNameProgramKey(ByVal strSendMode As String, ByVal blnEntry As Boolean) As String
            Return GetSendModeName(strSendMode, AbbrType.ProgramKey, blnEntry)
        End Function

        ''' <summary>
        ''' Only "None" depends on the abbreviation type and the entry flag. Every other mode maps
        ''' to a fixed mySendModeString slot whatever the other two arguments are.
        ''' </summary>
        Public Function GetSendModeName(ByVal strSendMode As String, ByVal enmAbbrType As AbbrType, ByVal blnEntry As Boolean) As String
            Select Case strSendMode
                Case "None"
                    ' An AbbrType other than SpeedDial or ProgramKey matches neither inner case.
                    ' Control then leaves the outer Select Case and the method returns an empty
                    ' string.
                    Select Case enmAbbrType
                        Case AbbrType.SpeedDial
                            Return mySendModeString(TreeItem_ProgramKeySetting)
                        Case AbbrType.ProgramKey
                            ' Example: ("None", ProgramKey, True) returns slot 0, while ("None",
                            ' ProgramKey, False) returns the same slot that speed dial uses.
                            If blnEntry Then
                                Return mySendModeString(0)
                            Else
                                Return mySendModeString(TreeItem_ProgramKeySetting)
                            End If
                    End Select
                Case "Email"
                    Return mySendModeString(1)
                Case "Smb"
                    Return mySendModeString(2)
                Case "Box"
                    Return mySendModeString(3)
                Case "Ifax"
                    Return mySendModeString(4)
                Case "Fax"
                    Return mySendModeString(5)
                Case "Abbr"
                    Return mySendModeString(6)
                Case "GroupAbbr"
                    Return mySendModeString(7)
                Case "UniversalSend"
                    Return mySendModeString(8)
                Case "Ftp"
                    Return mySendModeString(9)
                ' These last three modes use TreeItem_ constants as indices, just as slots 10
                ' onward do in GetSearchKey.
                Case "SipFax"
                    Return mySendModeString(TreeItem_TitleSetting)
                Case "IPAddressFax"
                    Return mySendModeString(TreeItem_TextSetting)
                Case "WebDav"
                    Return mySendModeString(TreeItem_PrefixSetting)
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' Reads the same two myTargetModelString slots as GetTargetModelName, so both methods
        ''' return identical text for a given device type.
        ''' </summary>
        Public Function GetTargetModelNameGroup(ByVal strDeviceType As String) As String
            Select Case strDeviceType
                Case "Monochrome"
                    Return myTargetModelString(0)
                Case "Color"
                    Return myTargetModelString(1)
            End Select
            Return ""
        End Function

        Public Function GetTargetModelName(ByVal strDeviceType As String) As String
            Select Case strDeviceType
                Case "Monochrome"
                    Return myTargetModelString(0)
                Case "Color"
                    Return myTargetModelString(1)
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' "DoNotCare" gets its own slot, so it is shown as text rather than left blank.
        ''' </summary>
        Public Function GetSendGroupName(ByVal strSendGroup As String) As String
            Select Case strSendGroup
                Case "Scan"
                    Return mySendGroupString(0)
                Case "Fax"
                    Return mySendGroupString(1)
                Case "DoNotCare"
                    Return mySendGroupString(2)
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' Returns the one detail that identifies the destination for the entry's send mode, such
        ''' as an address, host, phone number or box. SendMode is read with no check, so
        ''' objAddressInfo must not be Nothing. Both collections are optional and are used only to
        ''' add names to abbreviated numbers.
        ''' </summary>
        Public Function GetAddressPhone(ByVal objAddressInfo As Address.Parameter.CAddressInfo, _
                                        Optional ByVal objAbbrCollection As Address.CAbbrCollection = Nothing, _
                                        Optional ByVal objGroupAbbrCollection As Address.CGroupAbbrCollection = Nothing) As String
            Select Case objAddressInfo.SendMode
                Case "Email"
                    Return objAddressInfo.EmailMode.ToInfo
                Case "Smb"
                    Return objAddressInfo.SmbMode.Host
                Case "Box"
                    ' With no box ID, only the name is shown. With one, the result is "ID:Name";
                    ' for example, ID "5" and name "Scan" give "5:Scan".
                    If objAddressInfo.BoxMode.BoxID = "" Then
                        Return objAddressInfo.BoxMode.Name
                    Else
                        Dim strbox As New System.Text.StringBuilder
                        strbox.Append(objAddressInfo.BoxMode.BoxID)
                        strbox.Append(":")
                        strbox.Append(objAddressInfo.BoxMode.Name)
                        Return strbox.ToString()
                    End If
                Case "Ifax"
                    Return objAddressInfo.IfaxMode.ToInfo
                Case "Fax"
                    Return objAddressInfo.FaxMode.PhoneNumber
                Case "Abbr"
                    ' A non-numeric abbreviation number gives an empty string. Otherwise the
                    ' display number is written first, and a name is appended only if the
                    ' collection holds an entry with that display number.
                    If IsNumeric(objAddressInfo.AbbrNo) Then
                        Dim strAbbr As New System.Text.StringBuilder
                        strAbbr.Append(objAddressInfo.DispAbbrNo)
                        If objAbbrCollection IsNot Nothing Then
                            With objAbbrCollection
                                For i As Integer = 0 To .Count - 1
                                    ' At this point the builder holds just the display number, so
                                    ' the comparison is against it. Exit For stops at the first
                                    ' match. For example, "012" matching an entry named "Sales"
                                    ' gives "012:Sales", and no collection or no match gives
                                    ' "012".
                                    If .Item(i).DispAbbrNo = strAbbr.ToString() Then
                                        strAbbr.Append(":")
                                        strAbbr.Append(.Item(i).Name)
                                        Exit For
                                    End If
                                Next
                            End With
                        End If
                        Return strAbbr.ToString()
                    Else
                        Return ""
                    End If
                Case "GroupAbbr"
                    ' Group abbreviations follow the same scheme as single abbreviations, using
                    ' the group number, the group display number and the group collection.
                    If IsNumeric(objAddressInfo.GroupAbbrNo) Then
                        Dim strGroupAbbr As New System.Text.StringBuilder
                        strGroupAbbr.Append(objAddressInfo.DispGroupAbbrNo)
                        If objGroupAbbrCollection IsNot Nothing Then
                            With objGroupAbbrCollection
                                For i As Integer = 0 To .Count - 1
                                    If .Item(i).DispGroupAbbrNo = strGroupAbbr.ToString() Then
                                        strGroupAbbr.Append(":")
                                        strGroupAbbr.Append(.Item(i).Name)
                                        Exit For
                                    End If
                                Next
                            End With
                        End If
                        Return strGroupAbbr.ToString()
                    Else
                        Return ""
                    End If
                ' Universal-send entries give an empty string, as do "None" and an empty send mode
                ' below.
                Case "UniversalSend"
                    Return ""
                Case "Ftp"
                    Return objAddressInfo.FtpServerMode.Address
                Case "None", ""
                    Return ""
                Case "SipFax"
                    Return objAddressInfo.SipFaxMode.PhoneNumber
                Case "IPAddressFax"
                    Return objAddressInfo.IPAddressFaxMode.Host
                Case "WebDav"
                    Return objAddressInfo.WebDavMode.Address
            End Select
            ' Any send mode not listed above also gives an empty string.
            Return ""
        End Function

        ''' <summary>
        ''' True gives the text and False gives an empty string, not a negative message.
        ''' </summary>
        Public Function GetWellUse(ByVal bolWellUse As Boolean) As String
            If bolWellUse Then
                Return myWellUse
            End If
            Return ""
        End Function

        Public Function GetAllEnabledMessage() As String
            Return myAllEnabled
        End Function

        ''' <summary>
        ''' The setting object and its ColorPrint, BwPrint and ColorSend members are read with no
        ''' checks. For example, colour print and colour send on with black-and-white print off
        ''' gives "myColorPrint, myColorSend".
        ''' </summary>
        Public Function GetTrackPrintEnabled(ByVal objTrackSetting As UserAuth.Parameter.CTrackSetting) As String
            Dim objBuff As New System.Text.StringBuilder()

            ' When colour print, black-and-white print and colour sending are all enabled, the whole
            ' summary collapses to the all-enabled text. Otherwise the enabled items are joined with ", ".
            With objTrackSetting
                If .ColorPrint.IsPrint AndAlso .BwPrint.IsPrint AndAlso .ColorSend.IsSend Then
                    objBuff.Append(myAllEnabled)
                Else
                    If objTrackSetting.ColorPrint.IsPrint Then
                        objBuff.Append(myColorPrint)
                    End If
                    If objTrackSetting.BwPrint.IsPrint Then
                        ' A separator is added only once something is already in the buffer, so
                        ' the list never starts with ", ".
                        If objBuff.ToString() <> "" Then
                            objBuff.Append(", ")
                        End If
                        objBuff.Append(myBwPrint)
                    End If
                    If .ColorSend.IsSend Then
                        If objBuff.ToString() <> "" Then
                            objBuff.Append(", ")
                        End If
                        objBuff.Append(myColorSend)
                    End If
                End If
            End With

            Return objBuff.ToString()
        End Function

        ''' <summary>
        ''' The shortcut tests nine flags: eight function limits plus colour sending. Colour print
        ''' and black-and-white print are not among them, so when all nine are set the result is the
        ''' all-enabled text whatever those two print flags hold.
        ''' </summary>
        Public Function GetUserPrintEnabled(ByVal objAuthUserSetting As UserAuth.Parameter.CAuthUserSetting) As String
            Dim objBuffer As New System.Text.StringBuilder()
            With objAuthUserSetting
                If .FunctionLimit.IsEnableCopy AndAlso _
                  .FunctionLimit.IsEnableScan AndAlso _
                  .FunctionLimit.IsEnableFaxSend AndAlso _
                  .FunctionLimit.IsEnableBox AndAlso _
                  .FunctionLimit.IsEnablePrint AndAlso _
                  .FunctionLimit.IsEnablePrintSend AndAlso _
                  .ColorSend.IsSend AndAlso _
                  .FunctionLimit.IsEnableScanToUsb AndAlso _
                  .FunctionLimit.IsEnableAddressManualInput Then

                    objBuffer.Append(myAllEnabled)

                Else

                    ' Outside the shortcut, items are appended in a fixed order: colour print,
                    ' black-and-white print, copy, scan, fax send, box, print, print send, colour
                    ' send, scan to USB, then manual address input. Each item after the first is
                    ' preceded by ", ".
                    If .ColorPrint.IsPrint Then
                        objBuffer.Append(myColorPrint)
                    End If
                    If .BwPrint.IsPrint Then
                        If objBuffer.ToString() <> "" Then
                            objBuffer.Append(", ")
                        End If
                        objBuffer.Append(myBwPrint)
                    End If
                    If .FunctionLimit.IsEnableCopy Then
                        If objBuffer.ToString() <> "" Then
                            objBuffer.Append(", ")
                        End If
                        objBuffer.Append(myEnableCopy)
                    End If
                    If .FunctionLimit.IsEnableScan Then
                        If objBuffer.ToString() <> "" Then
                            objBuffer.Append(", ")
                        End If
                        objBuffer.Append(myEnableScan)
                    End If
                    If .FunctionLimit.IsEnableFaxSend Then
                        If objBuffer.ToString() <> "" Then
                            objBuffer.Append(", ")
                        End If
                        objBuffer.Append(myEnableFaxSend)
                    End If
                    If .FunctionLimit.IsEnableBox Then
                        If objBuffer.ToString() <> "" Then
                            objBuffer.Append(", ")
                        End If
                        objBuffer.Append(myEnableBox)
                    End If
                    If .FunctionLimit.IsEnablePrint Then
                        If objBuffer.ToString() <> "" Then
                            objBuffer.Append(", ")
                        End If
                        objBuffer.Append(myEnablePrint)
                    End If
                    If .FunctionLimit.IsEnablePrintSend Then
                        If objBuffer.ToString() <> "" Then
                            objBuffer.Append(", ")
                        End If
                        objBuffer.Append(myEnablePrintSend)
                    End If
                    If .ColorSend.IsSend Then
                        If objBuffer.ToString() <> "" Then
                            objBuffer.Append(", ")
                        End If
                        objBuffer.Append(myColorSend)
                    End If
                    If .FunctionLimit.IsEnableScanToUsb Then
                        If objBuffer.ToString() <> "" Then
                            objBuffer.Append(", ")
                        End If
                        objBuffer.Append(myEnableScanToUSB)
                    End If
                    ' Manual address input is tested by its string value here, and any value other
                    ' than "Off" lists it. "FaxOnly" also appends the fax-only text in parentheses
                    ' with no space, giving "…, myEnableAddressManualInput(myFunctionFaxOnly)".
                    If .FunctionLimit.EnableAddressManualInput <> "Off" Then
                        If objBuffer.ToString() <> "" Then
                            objBuffer.Append(", ")
                        End If
                        objBuffer.Append(myEnableAddressManualInput)

                        If .FunctionLimit.EnableAddressManualInput = "FaxOnly" Then
                            objBuffer.Append("(" + myFunctionFaxOnly + ")")
                        End If
                    End If
                End If
            End With
            Return objBuffer.ToString()
        End Function

        ''' <summary>
        ''' When the total limit is on, it replaces the colour and black-and-white limits entirely.
        ''' Otherwise each enabled limit is written as "label:limit". For example, total off, colour
        ''' on at 100 and black-and-white on at 200 gives "myColorLimit:100, myBwLimit:200".
        ''' </summary>
        Public Function GetLimitManage(ByVal objTotalPrint As UserAuth.Parameter.CTotalPrint, _
                                       ByVal objColorPrint As UserAuth.Parameter.CColorPrint, _
                                       ByVal objBwPrint As UserAuth.Parameter.CBwPrint) As String
            Dim objBuff As New System.Text.StringBuilder()

            ' If no limit is on, the result is an empty string rather than the no-limit text.
            If objTotalPrint.IsLimitOn Then
                objBuff.Append(myTotalLimit)
                objBuff.Append(":")
                objBuff.Append(objTotalPrint.Limit.ToString)
            Else
                If objColorPrint.IsLimitOn Then
                    objBuff.Append(myColorLimit)
                    objBuff.Append(":")
                    objBuff.Append(objColorPrint.Limit.ToString)
                End If
                If objBwPrint.IsLimitOn Then
                    If objBuff.ToString <> "" Then
                        objBuff.Append(", ")
                    End If
                    objBuff.Append(myBwLimit)
                    objBuff.Append(":")
                    objBuff.Append(objBwPrint.Limit.ToString)
                End If
            End If

            Return objBuff.ToString()
        End Function

        ''' <summary>
        ''' The counter comes first in the output even though it is the last parameter. For example,
        ''' (True, "500", "120") gives "120 / 500", and with the limit off the result is "120 / "
        ''' followed by the no-limit text.
        ''' </summary>
        Public Function GetCounterLimit(ByVal blnLimitOn As Boolean, ByVal strLimit As String, ByVal strCounter As String) As String
            Dim objBuff As New System.Text.StringBuilder()
            objBuff.Append(strCounter)
            objBuff.Append(" / ")
            If blnLimitOn Then
                objBuff.Append(strLimit)
            Else
                objBuff.Append(myNoLimitSetting)
            End If
            Return objBuff.ToString()
        End Function

        ''' <summary>
        ''' Like GetCounterLimit without the counter part: the limit value as given, or the no-limit
        ''' text when the limit is off.
        ''' </summary>
        Public Function GetBoxLimit(ByVal blnLimitOn As Boolean, ByVal strLimit As String) As String
            Dim objBuff As New System.Text.StringBuilder()
            If blnLimitOn Then
                objBuff.Append(strLimit)
            Else
                objBuff.Append(myNoLimitSetting)
            End If
            Return objBuff.ToString()
        End Function

        Public Function GetNoSettingMessage() As String
            Return myNoSetting
        End Function

        Public Function GetStartRunningMessage() As String
            Return myStartRunning
        End Function

        Public Function GetFunctionEnabled(ByVal blnFunctionEnabled As Boolean) As String
            If blnFunctionEnabled Then
                Return myFunctionEnabled
            End If
            Return ""
        End Function

        ''' <summary>
        ''' "On" returns the enabled text and "FaxOnly" the fax-only text. "Off" or any other value
        ''' gives an empty string.
        ''' </summary>
        Public Function GetAddressManualInputFunctionEnabled(ByVal strAddressManualInputFunctionEnabled As String) As String
            If strAddressManualInputFunctionEnabled = "On" Then
                Return myFunctionEnabled
            ElseIf strAddressManualInputFunctionEnabled = "FaxOnly" Then
                Return myFunctionFaxOnly
            End If
            Return ""
        End Function

        ''' <summary>
        ''' Seven attribute keywords are recognised, including the combined ones such as
        ''' "GroupAndPrivate". Anything else gives an empty string.
        ''' </summary>
        Public Function GetBoxAttribute(ByVal strAttribute As String) As String
            Select Case strAttribute
                Case "Public"
                    Return myBoxAttributePublic
                Case "Private"
                    Return myBoxAttributePrivate
                Case "PrivateAndPublic"
                    Return myBoxAttributePrivateAndPublic
                Case "AllAttribute"
                    Return myBoxAttributeAllAttribute
                Case "Group"
                    Return myBoxAttributeGroup
                Case "GroupAndPublic"
                    Return myBoxAttributeGroupAndPublic
                Case "GroupAndPrivate"
                    Return myBoxAttributeGroupAndPrivate
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' Only the "User", "Relay" and "BulletinBoard" box types have text.
        ''' </summary>
        Public Function GetBoxType(ByVal strBoxType As String) As String
            Select Case strBoxType
                Case "User"
                    Return myBoxTypeUser
                Case "Relay"
                    Return myBoxTypeRelay
                Case "BulletinBoard"
                    Return myBoxTypeBulletinBoard
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' These read-only properties expose the class's message fields directly, with no mapping
        ''' or fallback.
        ''' </summary>
        ReadOnly Property MsgFuncON As String
            Get
                Return myFunctionOn
            End Get
        End Property

        ReadOnly Property MsgFuncOFF As String
            Get
                Return myFunctionOff
            End Get
        End Property

        ReadOnly Property MsgFuncAUTO As String
            Get
                Return myFunctionAuto
            End Get
        End Property

        ReadOnly Property MsgFuncNoSetting As String
            Get
                Return myFunctionNoSetting
            End Get
        End Property

        ReadOnly Property MsgFuncSetting As String
            Get
                Return myFunctionSetting
            End Get
        End Property

        ReadOnly Property EnabledMessage As String
            Get
                Return myEnabledMessage
            End Get
        End Property

        ReadOnly Property DisabledMessage As String
            Get
                Return myDisabledMessage
            End Get
        End Property

        ReadOnly Property OnMessage As String
            Get
                Return myOnMessage
            End Get
        End Property

        ReadOnly Property OffMessage As String
            Get
                Return myOffMessage
            End Get
        End Property

        ReadOnly Property ConnectEnabledMessage As String
            Get
                Return myConnectEnabled
            End Get
        End Property

        ReadOnly Property ConnectDisabledMessage As String
            Get
                Return myConnectDisabled
            End Get
        End Property

        ReadOnly Property ManageOnMessage As String
            Get
                Return myManageOn
            End Get
        End Property

        ReadOnly Property ManageOffMessage As String
            Get
                Return myManageOff
            End Get
        End Property

        ReadOnly Property DoUseMessage As String
            Get
                Return myDoUseMessage
            End Get
        End Property

        ReadOnly Property DoNotUseMessage As String
            Get
                Return myDoNotUseMessage
            End Get
        End Property

        ReadOnly Property PasswordEnableMessage As String
            Get
                Return myEnablePassword
            End Get
        End Property

        ''' <summary>
        ''' Returns myStop for any argument. Because this is the Default property, indexing an
        ''' instance with a string, as in info("x"), reaches this getter.
        ''' </summary>
        Default ReadOnly Property AccountStop(ByVal _Check As String) As String
            Get
                Return myStop
            End Get
        End Property

        ''' <summary>
        ''' Returns myNonStop for any argument. It is not the default property, so it must be called
        ''' by name.
        ''' </summary>
        ReadOnly Property AccountNonStop(ByVal _Check As String) As String
            Get
                Return myNonStop
            End Get
        End Property

        ReadOnly Property PasswordDisableMessage As String
            Get
                Return myDisablePassword
            End Get
        End Property

        ReadOnly Property Disapproval As String
            Get
                Return myDisapproval
            End Get
        End Property

        ReadOnly Property Permission As String
            Get
                Return myPermission
            End Get
        End Property

        ReadOnly Property EncodeMessage As String
            Get
                Return myEncodeMessage
            End Get
        End Property

        ReadOnly Property NotEncodeMessage As String
            Get
                Return myNotEncodeMessage
            End Get
        End Property

        ''' <summary>
        ''' Shared, so it needs no instance text. Visible definitions with a non-negative width keep
        ''' that width. A visible definition with a negative width becomes the stretch column and
        ''' takes whatever width is left.
        ''' </summary>
        Public Shared Sub ChangeListViewSize(ByVal objListColumnCollection As MainControl.CListView.CListColumnCollection, ByVal lstListView As System.Windows.Forms.ListView)

            Dim i As Integer
            Dim dblWidth As Double
            Dim iWidth As Integer
            Dim iFixedWidth As Integer
            Dim iFixedNo As Integer
            Dim aryColWidth() As Integer
            Dim objListColumn As MainControl.CListView.CListColumn
            Dim k As Integer

            With lstListView
                ' The width to share out is the control's width minus 22, converted to Integer
                ' when the stretch column is sized.
                dblWidth = .Size.Width - 22
                iFixedWidth = 0
                iFixedNo = -1
                With lstListView
                    ' With no columns in the control, nothing is sized and the definitions are not
                    ' read.
                    If .Columns.Count > 0 Then
                        ReDim aryColWidth(.Columns.Count - 1)
                        k = 0
                        ' k counts only visible definitions, and slot k is later applied to list
                        ' view column k. The visible definitions must therefore appear in the same
                        ' order as the control's columns.
                        For i = 0 To objListColumnCollection.Count - 1
                            objListColumn = objListColumnCollection.Item(i)
                            If objListColumn.ColumnVisible Then
                                ' If several visible definitions have negative widths, the last
                                ' one becomes the stretch column. The earlier ones keep the
                                ' array's default width of 0.
                                If objListColumn.ColumnWidth < 0 Then
                                    iFixedNo = k
                                Else
                                    aryColWidth(k) = objListColumn.ColumnWidth
                                    iFixedWidth = iFixedWidth + objListColumn.ColumnWidth
                                End If
                                k = k + 1
                            End If
                            objListColumn = Nothing
                        Next
                        If iFixedNo <> -1 Then
                            ' Example: a control 622 wide leaves 600. Fixed columns of 150 and 200
                            ' leave 250 for the stretch column. If the fixed columns total 560,
                            ' the stretch column would get 40, which is raised to 70.
                            aryColWidth(iFixedNo) = CInt(dblWidth) - iFixedWidth
                            If aryColWidth(iFixedNo) <= 70 Then
                                aryColWidth(iFixedNo) = 70
                            End If
                        End If
                        ' Every slot is written back. Control columns beyond the number of visible
                        ' definitions keep slot value 0 and become zero-width.
                        For i = 0 To UBound(aryColWidth)
                            .Columns.Item(i).Width = aryColWidth(i)
                        Next
                        Erase aryColWidth
                    End If
                End With
            End With


        End Sub

        ''' <summary>
        ''' Public entry point that returns GetColumn's result unchanged.
        ''' </summary>
        Public Function GetFindColumn(ByVal iPos As Integer, ByVal objListColumnCollection As MainControl.CListView.CListColumnCollection) As Integer
            Return GetColumn(iPos, objListColumnCollection)
        End Function

        ''' <summary>
        ''' Returns the position in the whole definition collection, hidden entries included, of the
        ''' first visible definition whose ItemNo equals iPos. It returns -1 when there is none,
        ''' such as when the matching definition is hidden.
        ''' </summary>
        Private Function GetColumn(ByVal iPos As Integer, ByVal objListColumnCollection As MainControl.CListView.CListColumnCollection) As Integer

            Dim iRet As Integer

            iRet = -1
            For i As Integer = 0 To objListColumnCollection.Count - 1
                If objListColumnCollection.Item(i).ColumnVisible AndAlso objListColumnCollection.Item(i).ItemNo = iPos Then
                    iRet = i
                    Exit For
                End If
            Next

            Return iRet
        End Function

    End Class
End Namespace
