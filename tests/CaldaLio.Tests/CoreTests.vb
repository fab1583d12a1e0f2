Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant.Fixed
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

''' <summary>
''' The plug-in core: the validators of src/Utility against the shipped model definitions, the
''' resource texts and the list columns.
''' </summary>
<Collection("Validater")>
Public Class CoreTests

    ''' <summary>
    ''' xUnit creates a new instance for each test, so Validater is re-initialised with "Japan"
    ''' before every test. The Validater collection keeps these classes from running in parallel
    ''' with one another while they share Validater's static error state.
    ''' </summary>
    Public Sub New()
        Validater.Init(AppDomain.CurrentDomain.BaseDirectory, "Japan", False, "")
    End Sub

#Region "Validators"

    ''' <summary>Runs CUser.Validator on a one-user list as the user views do.</summary>
    Private Shared Function ValidateUser(ByVal objUser As UserAuth.CUserInfo, ByRef strError As String) As Boolean
        ' The user is in its own list at index 0, and the security, auth setting, track and device
        ' objects are all new defaults.
        Dim objUsers As New UserAuth.CUserInfoCollection
        objUsers.Add(objUser)
        Return CUser.Validator(objUser, New AdminSetting.Permanent.CSecurity, New UserAuth.CAuthSetting, 0, objUsers, _
                               New UserAuth.CTrackInfoCollection, False, strError, New AdminSetting.Permanent.CAuthDeviceSetting)
    End Function

    <Fact>
    Public Sub UserValidatorRefusesAnEmptyOrTooLongNameAndAnOutOfRangeNumber()
        Dim strError As String = Nothing
        Dim objUser As New UserAuth.CUserInfo
        objUser.AuthUserSetting.AuthNo = "1"
        objUser.AuthUserSetting.UserName = "user1"
        ' strError starts as Nothing and comes back "", so the validator sets it on success too.
        Assert.True(ValidateUser(objUser, strError))
        Assert.Equal("", strError)

        objUser.AuthUserSetting.UserName = ""
        Assert.False(ValidateUser(objUser, strError))
        Assert.Equal(ERR_STATUS.Necessary, Validater.ErrorStatus)
        Assert.Equal("ValidateError_Neccesary", strError)
        ' A failed check also marks the user object itself with EditFlag Error.
        Assert.Equal(CEnumDefine.EEditFlag.Error, objUser.EditFlag)

        ' 33 characters is over the name's length limit and reports MaxLength.
        objUser.AuthUserSetting.UserName = New String("u"c, 33)
        Assert.False(ValidateUser(objUser, strError))
        Assert.Equal(ERR_STATUS.MaxLength, Validater.ErrorStatus)
        Assert.Equal("ValidateError_OverLength", strError)

        objUser.AuthUserSetting.UserName = "user1"
        ' With the name valid again, only the number fails. An AuthNo of "0" gives MinValue with
        ' the range message "ValidateError_NumericArea".
        objUser.AuthUserSetting.AuthNo = "0"
        Assert.False(ValidateUser(objUser, strError))
        Assert.Equal(ERR_STATUS.MinValue, Validater.ErrorStatus)
        Assert.Equal("ValidateError_NumericArea", strError)
    End Sub

    <Fact>
    Public Sub TrackValidatorRefusesAnOutOfRangeIdAndAMissingPasswordInPasswordMode()
        Dim strError As String = Nothing
        Dim objAuthSetting As New UserAuth.CAuthSetting
        Dim objTrack As New UserAuth.CTrackInfo
        Dim objTracks As New UserAuth.CTrackInfoCollection
        objTracks.Add(objTrack)
        objTrack.TrackSetting.TrackID = "1"
        objTrack.TrackSetting.TrackName = "Sales"
        Assert.True(CTrack.Validator(objAuthSetting, New AdminSetting.Permanent.CSecurity, objTrack, 0, objTracks, strError))
        Assert.Equal("", strError)

        objTrack.TrackSetting.TrackID = "0"
        Assert.False(CTrack.Validator(objAuthSetting, New AdminSetting.Permanent.CSecurity, objTrack, 0, objTracks, strError))
        Assert.Equal(ERR_STATUS.MinValue, Validater.ErrorStatus)
        Assert.Equal("ValidateError_NumericArea", strError)
        ' An out-of-range track ID marks the track Reject, where a failing user is marked Error.
        Assert.Equal(CEnumDefine.EEditFlag.Reject, objTrack.EditFlag)

        ' In password mode the password becomes required, although its definition is optional.
        objTrack.TrackSetting.TrackID = "1"
        objAuthSetting.TrackMode.TrackType = "Password"
        ' The track number is valid again, so the missing password is the only failure, and
        ' ErrorItem_TRACK_SETTING names it.
        Assert.False(CTrack.Validator(objAuthSetting, New AdminSetting.Permanent.CSecurity, objTrack, 0, objTracks, strError))
        Assert.Equal(TRACK_SETTING.TrackPassword, Validater.ErrorItem_TRACK_SETTING)
        Assert.Equal("ValidateError_Neccesary", strError)
    End Sub

    <Fact>
    Public Sub AuthSettingValidatorRefusesAHomeAddressFlagThatIsNotABoolean()
        Dim strError As String = Nothing
        Dim strSecurityErrors() As String = Nothing
        Dim enmSecurityItems() As AUTH_SETTING = Nothing
        Dim objAuthSetting As New UserAuth.CAuthSetting
        ' A default auth setting passes. The two array arguments are passed ByRef, as the
        ' validator requires.
        Assert.True(CAuthSetting.Validator(objAuthSetting, New AdminSetting.Permanent.CSecurity, strError, strSecurityErrors, enmSecurityItems))

        objAuthSetting.AuthMode.EnableHomeAddress = "yes"
        ' "yes" is not a boolean text, and ErrorItem_AUTH_SETTING names the flag.
        Assert.False(CAuthSetting.Validator(objAuthSetting, New AdminSetting.Permanent.CSecurity, strError, strSecurityErrors, enmSecurityItems))
        Assert.Equal(AUTH_SETTING.AuthMode_EnableHomeAddress, Validater.ErrorItem_AUTH_SETTING)
    End Sub

    <Fact>
    Public Sub CounterValidatorsReportTheSizeCounterEntryThatFails()
        Dim objTrack As New UserAuth.Parameter.CTrackCounter
        Dim objUser As New UserAuth.Parameter.CAuthCounter With {.AuthNo = "1"}
        ' A 17-character size code fails the track counter.
        objTrack.TotalSizeCounterList.Add(New UserAuth.Parameter.CTypeCounter With {.SizeCode = New String("A"c, 17)})
        ' A count of "-1" fails the user counter while its "A4" size code is valid.
        objUser.TotalSizeCounterList.Add(New UserAuth.Parameter.CTypeCounter With {.SizeCode = "A4", .Count = "-1"})
        Assert.False(Valid.UserAuth.TrackCounter.Valid(objTrack, Validater.DefAuth_TrackCounter))
        ' Each counter kind has its own ErrorItem property naming the failing entry field.
        Assert.Equal(TRACK_COUNTER.TotalSizeCounterList_SizeCounter_SizeCode, Validater.ErrorItem_TRACK_COUNTER)
        Assert.False(Valid.UserAuth.AuthCounter.Valid(objUser, Validater.DefAuth_AuthCounter))
        Assert.Equal(AUTH_COUNTER.TotalSizeCounterList_SizeCounter_Count, Validater.ErrorItem_AUTH_COUNTER)
    End Sub

    <Fact>
    Public Sub SpeedDialValidatorChecksTheFtpPortTheBoxAndTheName()
        Dim strError As String = Nothing
        Dim objAbbr As New Address.CAbbr
        objAbbr.AbbrNo = "1"
        objAbbr.Name = "Office"
        With objAbbr.SendConfiguration.AddressInfo
            .SendMode = "Ftp"
            .FtpServerMode.Address = "ftp.example"
            .FtpServerMode.PortNo = "21"
        End With
        Assert.True(CAbbr.Validator(objAbbr, strError, Boolean.TrueString, Now.ToString, False))
        Assert.Equal("", strError)

        ' 70000 is outside the port range, and the failure names the FTP port field.
        objAbbr.SendConfiguration.AddressInfo.FtpServerMode.PortNo = "70000"
        Assert.False(CAbbr.Validator(objAbbr, strError, Boolean.TrueString, Now.ToString, False))
        Assert.Equal(ABBR.SendConfiguration_AddressInfo_FtpServerMode_PortNo, Validater.ErrorItem_ABBR)
        Assert.Equal("ValidateError_NumericArea", strError)

        ' A box entry needs its box number when box numbers are in use.
        objAbbr.SendConfiguration.AddressInfo.SendMode = "Box"
        Assert.False(CAbbr.Validator(objAbbr, strError, Boolean.TrueString, Now.ToString, False))
        Assert.Equal(ABBR.SendConfiguration_AddressInfo_BoxMode_BoxID, Validater.ErrorItem_ABBR)
        Assert.Equal("ValidateError_Neccesary", strError)

        objAbbr.SendConfiguration.AddressInfo.BoxMode.BoxID = "1"
        ' The box number is now given, so the 25-character name is the failure reported, with
        ' MaxLength.
        objAbbr.Name = New String("n"c, 25)
        Assert.False(CAbbr.Validator(objAbbr, strError, Boolean.TrueString, Now.ToString, False))
        Assert.Equal(ERR_STATUS.MaxLength, Validater.ErrorStatus)
        Assert.Equal("ValidateError_OverLength", strError)
    End Sub

    <Fact>
    Public Sub ProgramKeyValidatorReportsTheFirstBadItemAndAKeyWithNothingToDo()
        Dim strError As String = Nothing
        Dim objKey As New Address.CProgramKey
        objKey.KeyNo = "1"
        objKey.Name = "Scan to office"
        objKey.SendConfiguration.AddressInfo.SendMode = "Fax"
        objKey.SendConfiguration.AddressInfo.FaxMode.PhoneNumber = "0123456"
        Assert.True(CProgramKey.Validator(objKey, strError, "", True, Now.ToString, False))
        Assert.Equal("", strError)

        objKey.KeyNo = "401"
        objKey.Name = ""
        ' Both the key number 401 and the empty name are wrong, but only the range message comes
        ' back, so the number is checked before the name.
        Assert.False(CProgramKey.Validator(objKey, strError, "", True, Now.ToString, False))
        Assert.Equal("ValidateError_NumericArea", strError)

        objKey.KeyNo = "1"
        ' With the number fixed, the empty name is reported.
        Assert.False(CProgramKey.Validator(objKey, strError, "", True, Now.ToString, False))
        Assert.Equal("ValidateError_Neccesary", strError)

        ' A key that sends nothing and scans nothing is refused.
        objKey.Name = "Empty"
        ' With a valid number and name, "None" as send mode gives Error_NoneSendMode.
        objKey.SendConfiguration.AddressInfo.SendMode = "None"
        Assert.False(CProgramKey.Validator(objKey, strError, "", True, Now.ToString, False))
        Assert.Equal("Error_NoneSendMode", strError)
    End Sub

#End Region

#Region "CResource"

    <Fact>
    Public Sub GetResourceMapsDottedAndQualifiedKeysAndFallsBackOnAMiss()
        ' A dotted key is read as the namespaced resource name with "." turned into "_".
        Assert.Equal("Japan", CResource.GetResource("MarketArea.Japan", "", ""))
        ' A key that already starts with the namespace is not prefixed again.
        Assert.Equal("ICType Result1", CResource.GetResource( _
            "DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.User.FEdit.tbFuncLimit.tabICAuth.lblICTypeResult1", "", ""))
        ' A miss gives the caller's fallback text, or, with none, a text naming the namespace,
        ' which MfpCounterInfo treats as "not found".
        Assert.Equal("(no access)", CResource.GetResource("Message_Counter_BySize.NoSuchSize", "(no access)", ""))
        ' Without a fallback argument, a miss returns a text that contains the namespace.
        Assert.Contains("DRADEVIO.bt.psa.v4.Plugin.CaldaLio", CResource.GetResource("Message_Counter_BySize.NoSuchSize"))
    End Sub

#End Region

#Region "CFormUtility"

    <Fact>
    Public Sub SetControlStyleGivesAPanelItsResourceTexts()
        ' The panel calls SetControlStyle(Me, ToolTip1) when it is built; its designer text is
        ' replaced by the resource GUI_Main_AuthRestore_AuthRestoreCompletePanel_btnLog_Acs.
        Using objPanel As New GUI.Main.AuthRestore.AuthRestoreCompletePanel()
            ' The designer's text of btnLog_Acs has been replaced by the resource text "Log".
            Assert.Equal("Log", objPanel.Controls("btnLog_Acs").Text)
        End Using
    End Sub

#End Region

#Region "CListView"

    <Fact>
    Public Sub HiddenColumnsStayOutOfTheListViewAndTheFlexibleColumnTakesTheRest()
        ' The owner column is hidden before the list is built.
        Dim objColumns As CListView.CListColumnCollection = CBox.CreateListColumns()
        objColumns(CBox.SUBITEM_OWNER).ColumnVisible = False

        Using lstView As New ListView()
            lstView.Size = New System.Drawing.Size(500, 200)
            ' ResetListColumns adds only the visible columns. ChangeListViewSize then sizes them
            ' against the 500-pixel width set just above.
            CBox.ResetListColumns(objColumns, lstView)
            GUI.CParameterInfo.ChangeListViewSize(objColumns, lstView)

            ' Only the visible columns, in collection order.
            Assert.Equal({"Box ID", "Box Name", "Box Attribute", "Track No"}, _
                         lstView.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Text).ToArray())
            ' Box name (-2) gets 500 - 22 - (60 + 80 + 80); the others keep their widths.
            Assert.Equal({60, 258, 80, 80}, lstView.Columns.Cast(Of ColumnHeader).Select(Function(c) c.Width).ToArray())
        End Using
    End Sub

#End Region

End Class
