Imports System.IO
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication
Imports DRADEVIO.bt.psa.v4.SdkLibV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422
Imports EEditFlag = DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine.EEditFlag
Imports NodeType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.CCaldaLioTypes.FunctionTreeNodeType

''' <summary>
''' The user and account lists (GUI.MdiChild.AuthSetting.MfpUserSetting, MfpTrackSetting) in the device
''' window opened as the host opens it, on a printer of the printer stand-in whose users and accounts the
''' test makes. The dialogs the lists open are answered from a timer, through their own controls.
''' </summary>
<Collection("Validater")>
Public Class UserTrackTests

    ' Menu positions (File = 0, Edit = 1), as the resource keys GUI_Main_FDeviceView_MenuItem_* order them.
    Private Shared ReadOnly MENU_IC_CARD_SERIAL As Integer() = {0, 3, 5, 1}
    ''' <summary>
    ''' Each array is a path through the main menu: the top-level index, then the index within each
    ''' submenu. For example, MENU_LIMIT_USER is the Edit menu, its item 12, then that item's item
    ''' 1.
    ''' </summary>
    Private Shared ReadOnly MENU_COPY As Integer() = {1, 4}
    Private Shared ReadOnly MENU_PASTE As Integer() = {1, 5}
    Private Shared ReadOnly MENU_LIMIT_USER As Integer() = {1, 12, 1}
    Private Shared ReadOnly MENU_CLEAR_TRACK As Integer() = {1, 13, 0}

    ''' <summary>
    ''' Runs once, before the class is first used. It keeps a device folder already named in the
    ''' environment and otherwise uses the same temp folder as the other test classes.
    ''' </summary>
    Shared Sub New()
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable(CDeviceStore.DEVICE_DIR_VARIABLE)) Then
            Environment.SetEnvironmentVariable(CDeviceStore.DEVICE_DIR_VARIABLE, Path.Combine(Path.GetTempPath(), "CaldaLioTests.Devices"))
        End If
    End Sub

#Region "Jobs"
    <Fact>
    Public Sub ListsTheUsersAndTheAccountsOfThePrinter()
        ' Column 1 of each list holds the name, and the rows follow the order the printer was
        ' given.
        Using objForm As FDeviceView = OpenWindow(NewPrinter({"alice", "bob"}, {"Sales"}))
            SelectNode(objForm, NodeType.AuthUserType)
            Assert.Equal({"alice", "bob"}, ListTexts(objForm, "lstUser", 1))
            SelectNode(objForm, NodeType.AuthAccountType)
            Assert.Equal({"Sales"}, ListTexts(objForm, "lstTrack", 1))
        End Using
    End Sub

    <Fact>
    Public Sub AddMakesAnAccountFromATemplateAndWriteStoresIt()
        ' The host is kept as a name so the stored printer can be read again after the window is
        ' closed.
        Dim strHost As String = NewPrinter({"alice"}, {"Sales"})
        Using objForm As FDeviceView = OpenWindow(strHost)
            SelectNode(objForm, NodeType.AuthAccountType)
            ' The answerers follow the order in which the dialogs appear: the template list first,
            ' then the account editor, which gets the new name before its accept button is
            ' clicked.
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnAdd_AcsD").PerformClick(),
                        Accept(Of Track.Template.FList)(),
                        Accept(Of Track.FEdit)(Sub(frm) SetText(frm, "txtTrackName", "Support")))

            ' The new account is appended after the existing one.
            Assert.Equal({"Sales", "Support"}, ListTexts(objForm, "lstTrack", 1))
            ' Write sends the window's changes to the printer, and the check below reads them back
            ' from the store.
            Write(objForm)
        End Using
        ' PrinterTracks loads a fresh device from the store, so this shows what Write stored
        ' rather than the window's copy.
        Assert.Equal({"Sales", "Support"}, PrinterTracks(strHost).Select(Function(objTrack) objTrack.TrackSetting.TrackName).ToArray())
    End Sub

    <Fact>
    Public Sub EditChangesOneUserAndWriteStoresIt()
        Dim strHost As String = NewPrinter({"alice", "bob"}, {"Sales"})
        Using objForm As FDeviceView = OpenWindow(strHost)
            SelectNode(objForm, NodeType.AuthUserType)
            ' Row 1 is the second user, and only that user is edited.
            SelectRows(objForm, "lstUser", 1)
            ' The mail address field is a composite control; its inner txtData box takes the text.
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnEdit_AcsD").PerformClick(),
                        Accept(Of User.FEdit)(Sub(frm) SetText(FindControl(Of Control)(frm, "txtMailAddress"), "txtData", "bob@example.com")))

            ' Before Write, the change is only a flag on the window's copy: Edited.
            Assert.Equal(EEditFlag.Edited, objForm.TargetDevice.DeviceData.Authentication.UserCollection(1).EditFlag)
            Write(objForm)
        End Using
        Assert.Equal("bob@example.com", PrinterUsers(strHost)(1).AuthUserSetting.Address)
    End Sub

    <Fact>
    Public Sub EditOfSeveralAccountsChangesOnlyTheFieldsMarkedForChange()
        Using objForm As FDeviceView = OpenWindow(NewPrinter({}, {"Sales", "Support"}))
            SelectNode(objForm, NodeType.AuthAccountType)
            ' Both accounts are selected, so the editor works on several at once.
            SelectRows(objForm, "lstTrack", 0, 1)
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnEdit_AcsD").PerformClick(),
                        Accept(Of Track.FEdit)(Sub(frm)
                                                   Dim ctlStop As Control = FindControl(Of Control)(frm, "ctlAccountStop")
                                                   ' chkEdit_Acs marks the account-stop field for
                                                   ' change and chkData_Acs gives its new value. The
                                                   ' account info text is typed but not marked.
                                                   FindControl(Of CheckBox)(ctlStop, "chkEdit_Acs").Checked = True
                                                   FindControl(Of CheckBox)(ctlStop, "chkData_Acs").Checked = True
                                                   SetText(FindControl(Of Control)(frm, "txtTrackInfo"), "txtData", "not marked")
                                               End Sub))

            For Each objTrack As CTrackInfo In objForm.TargetDevice.DeviceData.Authentication.TrackCollection
                ' Every selected account gets the marked field and keeps its empty info. The flag
                ' is Edit, unlike the Edited that a single-user edit leaves.
                Assert.True(objTrack.TrackSetting.IsAccountStop)
                Assert.Equal("", objTrack.TrackSetting.TrackInfo)
                Assert.Equal(EEditFlag.Edit, objTrack.EditFlag)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EditOfSeveralUsersSetsTheFunctionsMarkedForChange()
        Using objForm As FDeviceView = OpenWindow(NewPrinter({"alice", "bob"}, {"Sales"}))
            SelectNode(objForm, NodeType.AuthUserType)
            SelectRows(objForm, "lstUser", 0, 1)
            ' Unchecking mobile print in a multi-user edit takes effect on every selected user.
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnEdit_AcsD").PerformClick(),
                        Accept(Of User.FEdit)(Sub(frm) FindControl(Of CheckBox)(frm, "chkMobilePrint").Checked = False))

            For Each objUser As CUserInfo In objForm.TargetDevice.DeviceData.Authentication.UserCollection
                Assert.False(objUser.AuthUserSetting.FunctionLimit.IsEnableMobilePrint)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub DeleteMarksTheUserAndWriteRemovesIt()
        Dim strHost As String = NewPrinter({"alice", "bob"}, {"Sales"})
        Using objForm As FDeviceView = OpenWindow(strHost)
            SelectNode(objForm, NodeType.AuthUserType)
            SelectRows(objForm, "lstUser", 0)
            ' The delete asks for confirmation, which is answered with its first button.
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnDelete_Acs").PerformClick(), AddressOf AnswerMessage)

            ' Deletion only marks the user; the user stays in the collection until Write.
            Assert.Equal(EEditFlag.Deleted, objForm.TargetDevice.DeviceData.Authentication.UserCollection(0).EditFlag)
            Write(objForm)
        End Using
        ' After Write, the printer holds only the remaining user.
        Assert.Equal({"bob"}, PrinterUsers(strHost).Select(Function(objUser) objUser.AuthUserSetting.UserName).ToArray())
    End Sub

    <Fact>
    Public Sub CopyAndPasteCarryUsersToAnotherPrinter()
        Using objSource As FDeviceView = OpenWindow(NewPrinter({"alice"}, {"Sales"}))
            Using objTarget As FDeviceView = OpenWindow(NewPrinter({"bob"}, {"Sales"}))
                SelectNode(objSource, NodeType.AuthUserType)
                SelectRows(objSource, "lstUser", 0)
                ' Copy takes the single selected row of the source window.
                MenuItem(objSource, MENU_COPY).PerformClick()

                SelectNode(objTarget, NodeType.AuthUserType)
                ' No row is selected in the target before pasting, and the pasted user ends up
                ' after the existing one.
                SelectRows(objTarget, "lstUser")
                MenuItem(objTarget, MENU_PASTE).PerformClick()

                Assert.Equal({"bob", "alice"}, ListTexts(objTarget, "lstUser", 1))
                ' The pasted user is flagged Added, the flag of an entry new to this window.
                Assert.Equal(EEditFlag.Added, objTarget.TargetDevice.DeviceData.Authentication.UserCollection(1).EditFlag)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TheColumnSettingShowsAHiddenColumnInTheUserList()
        Using objForm As FDeviceView = OpenWindow(NewPrinter({"alice"}, {"Sales"}))
            SelectNode(objForm, NodeType.AuthUserType)
            ' The column count before the change shows that the setting adds exactly one column.
            Dim intColumns As Integer = FindControl(Of ListView)(objForm, "lstUser").Columns.Count
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnListColumnSetting_AcsD").PerformClick(),
                        Accept(Of GUI.Common.FListColumnSetting)(Sub(frm)
                                                                     ' The first hidden column is selected, and Set moves
                                                                     ' it to the shown columns before the dialog is
                                                                     ' accepted.
                                                                     FindControl(Of ListBox)(frm, "lstHide").SelectedIndex = 0
                                                                     FindControl(Of Button)(frm, "btnSet").PerformClick()
                                                                 End Sub))

            Assert.Equal(intColumns + 1, FindControl(Of ListView)(objForm, "lstUser").Columns.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ClearCountersOfAnAccountAndWriteZeroesThem()
        ' Each account starts with 42 on its counters.
        Dim strHost As String = NewPrinter({}, {"Sales", "Support"}, 42)
        Using objForm As FDeviceView = OpenWindow(strHost)
            SelectNode(objForm, NodeType.AuthAccountType)
            SelectRows(objForm, "lstTrack", 1)
            ' Only the selected second account is cleared.
            RunAnswered(Sub() MenuItem(objForm, MENU_CLEAR_TRACK).PerformClick(), Accept(Of Track.FCounterClear)())

            ' Clearing only sets a flag on the window's copy; Write is what zeroes the counter.
            Assert.False(objForm.TargetDevice.DeviceData.Authentication.TrackCollection(0).IsExecuteCounterClear)
            Assert.True(objForm.TargetDevice.DeviceData.Authentication.TrackCollection(1).IsExecuteCounterClear)
            Write(objForm)
        End Using
        ' After Write, the first account still counts 42 and the second counts 0.
        Assert.Equal({42, 0}, PrinterTracks(strHost).Select(Function(objTrack) objTrack.TrackCounter.TotalCounter).ToArray())
    End Sub

    <Fact>
    Public Sub CounterLimitSetsTheLimitsOfAllUsersFromTheirCounters()
        ' Both users start with 42 full-colour prints.
        Using objForm As FDeviceView = OpenWindow(NewPrinter({"alice", "bob"}, {"Sales"}, 42))
            SelectNode(objForm, NodeType.AuthUserType)
            ' With no rows selected, the limit applies to all users.
            SelectRows(objForm, "lstUser")
            RunAnswered(Sub() MenuItem(objForm, MENU_LIMIT_USER).PerformClick(),
                        Accept(Of User.FCounterLimit)(Sub(frm)
                                                          FindControl(Of CheckBox)(frm, "chkLimitColor_Acs").Checked = True
                                                          SetText(frm, "cmbLimitColor", "100")
                                                          FindControl(Of CheckBox)(frm, "chkForceUpdateSetting_Acs").Checked = True
                                                      End Sub))

            For Each objUser As CUserInfo In objForm.TargetDevice.DeviceData.Authentication.UserCollection
                Assert.True(objUser.AuthUserSetting.ColorPrint.IsLimitOn)
                ' Worked number: the limit comes from the counter, 42 printed plus the 100
                ' entered, giving 142.
                Assert.Equal("142", objUser.AuthUserSetting.ColorPrint.Limit)
                ' The total limit was not checked, so it stays off.
                Assert.False(objUser.AuthUserSetting.TotalPrint.IsLimitOn)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ReadsTheCardIdsOfTheUsersFromTheCardReader()
        Dim strHost As String = NewPrinter({"alice", "bob"}, {"Sales"})
        ' The printer is switched to card authentication before the window opens, so the window
        ' reads that setting.
        Dim objPrinter As DataObjectV422.CDevice = CDeviceStore.Load(strHost, "")
        objPrinter.DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.DeviceAuthMethod = "CardAuth"
        CDeviceStore.Save(strHost, objPrinter, "")
        ' Names the card-reading plug-in as installed for the process. The Finally clears the
        ' variable again so later tests do not see it.
        Environment.SetEnvironmentVariable(DRADEVIO.bt.Library.UserAuth.CCardPluginBase.INSTALLED_VARIABLE, "FICCardSerialRead")
        Try
            Using objForm As FDeviceView = OpenWindow(strHost)
                SelectNode(objForm, NodeType.AuthUserType)
                ' The grid has no name, so the empty name picks the first DataGridView. Row 1,
                ' cell 2 is the second user's card id.
                RunAnswered(Sub() MenuItem(objForm, MENU_IC_CARD_SERIAL).PerformClick(),
                            Accept(Of DRADEVIO.bt.Library.UserAuth.GUI.FICCardSerialRead)(Sub(frm) FindControl(Of DataGridView)(frm, "").Rows(1).Cells(2).Value = "0A1B2C3D"))

                Dim objBob As CUserInfo = objForm.TargetDevice.DeviceData.Authentication.UserCollection(1)
                Assert.Equal("0A1B2C3D", objBob.UserAuthData.AuthData)
                Assert.Equal(EEditFlag.Edited, objBob.EditFlag)
                ' The first user's card id stays empty.
                Assert.Equal("", objForm.TargetDevice.DeviceData.Authentication.UserCollection(0).UserAuthData.AuthData)
            End Using
        Finally
            Environment.SetEnvironmentVariable(DRADEVIO.bt.Library.UserAuth.CCardPluginBase.INSTALLED_VARIABLE, Nothing)
        End Try
    End Sub
#End Region

#Region "Rules"
    <Fact>
    Public Sub AnEditThatBreaksTheRulesIsRefusedWithItsMessageAndChangesNothing()
        Using objForm As FDeviceView = OpenWindow(NewPrinter({"alice", "bob"}, {"Sales"}))
            SelectNode(objForm, NodeType.AuthUserType)
            SelectRows(objForm, "lstUser", 1)
            ' Set by the last answerer, to show that the editor was still open after the message.
            Dim blnStillOpen As Boolean = False
            ' The name of another user: the message, then the dialog still open, cancelled.
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnEdit_AcsD").PerformClick(),
                        Accept(Of User.FEdit)(Sub(frm) SetText(frm, "txtName", "alice")),
                        AddressOf AnswerMessage,
                        Function(frm)
                            ' The fourth answerer is reached only after the message is answered.
                            ' It checks that the form is the editor and then cancels it.
                            blnStillOpen = TypeOf frm Is User.FEdit
                            frm.CancelButton.PerformClick()
                            Return True
                        End Function)

            Assert.True(blnStillOpen)
            ' The cancel leaves both the name and the flag as they were.
            Assert.Equal("bob", objForm.TargetDevice.DeviceData.Authentication.UserCollection(1).AuthUserSetting.UserName)
            Assert.NotEqual(EEditFlag.Edited, objForm.TargetDevice.DeviceData.Authentication.UserCollection(1).EditFlag)
        End Using

        ' The rule itself, with its message: a name longer than the definition allows.
        Define.Validater.Init(m_DataFolder, "Japan", False, "")
        Dim objDevice As DataObjectV422.CDevice = CDeviceStore.Load(NewPrinter({"alice"}, {}), "")
        Dim objUser As New CUserInfo
        Dim strMessage As String = ""
        ' The name is 33 characters long, past the limit the definition sets for a user name.
        objUser.AuthUserSetting.UserName = New String("u"c, 33)
        With objDevice.DeviceDataB02
            ' The validator is called directly, without a window. It returns False, writes the
            ' message key into strMessage and marks the user.
            Assert.False(Utility.CUser.Validator(objUser, .DeviceAdminSetting.PermanentSetting.Security, .Authentication.AuthSetting, 1, .Authentication.UserCollection,
                                                 .Authentication.TrackCollection, False, strMessage, .DeviceAdminSetting.PermanentSetting.AuthDeviceSetting))
        End With
        Assert.Equal("ValidateError_OverLength", strMessage)
        ' A failed validation marks the user Error.
        Assert.Equal(EEditFlag.Error, objUser.EditFlag)
    End Sub

    <Fact>
    Public Sub DeleteOfAnAccountClearsItFromAUserAddedThisSession()
        Dim strSource As String = NewPrinter({"alice", "bob"}, {"Sales"})
        Dim objPrinter As DataObjectV422.CDevice = CDeviceStore.Load(strSource, "")
        ' The second user gets account 1, named Sales, in the source. The target's first account
        ' is also Sales with ID 1, since NewPrinter numbers accounts from 1.
        objPrinter.DeviceDataB02.Authentication.UserCollection(1).AuthUserSetting.TrackID = "1"
        objPrinter.DeviceDataB02.Authentication.UserCollection(1).AuthUserSetting.TrackName = "Sales"
        CDeviceStore.Save(strSource, objPrinter, "")
        Using objSource As FDeviceView = OpenWindow(strSource)
            Using objTarget As FDeviceView = OpenWindow(NewPrinter({"carol"}, {"Sales"}))
                SelectNode(objSource, NodeType.AuthUserType)
                SelectRows(objSource, "lstUser", 1)
                ' Copy from the source, then paste into the target with no row selected, as in the
                ' copy test.
                MenuItem(objSource, MENU_COPY).PerformClick()
                SelectNode(objTarget, NodeType.AuthUserType)
                SelectRows(objTarget, "lstUser")
                MenuItem(objTarget, MENU_PASTE).PerformClick()

                ' The pasted user is not among the users read from the printer.
                SelectNode(objTarget, NodeType.AuthAccountType)
                SelectRows(objTarget, "lstTrack", 0)
                ' Deleting the target's Sales account, confirmed with the first button, reaches
                ' the pasted user too.
                RunAnswered(Sub() FindControl(Of Button)(objTarget, "btnDelete_Acs").PerformClick(), AddressOf AnswerMessage)

                ' The pasted user's account name is cleared.
                Assert.Equal("", objTarget.TargetDevice.DeviceData.Authentication.UserCollection(1).AuthUserSetting.TrackName)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub AddSelectsTheNewAccountWhenTheListShowsADeletedOne()
        Using objForm As FDeviceView = OpenWindow(NewPrinter({}, {"Sales", "Support"}))
            SelectNode(objForm, NodeType.AuthAccountType)
            ' The first account is deleted but stays listed, marked as deleted.
            SelectRows(objForm, "lstTrack", 0)
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnDelete_Acs").PerformClick(), AddressOf AnswerMessage)
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnAdd_AcsD").PerformClick(),
                        Accept(Of Track.Template.FList)(),
                        Accept(Of Track.FEdit)(Sub(frm) SetText(frm, "txtTrackName", "Dev")))

            ' Worked case: the rows are Sales (deleted), Support and Dev, so the new account at
            ' index 2 is the only one selected.
            Assert.Equal({2}, FindControl(Of ListView)(objForm, "lstTrack").SelectedIndices.Cast(Of Integer)().ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub TheCounterLimitTakesValuesWithinTheRangeOfEachCounter()
        ' The definitions supply the limit ranges that the validator checks.
        Define.Validater.Init(m_DataFolder, "Japan", False, "")
        Dim cmbTotal As New ComboBox, cmbColor As New ComboBox, cmbBw As New ComboBox
        Dim chkTotal As New CheckBox, chkColor As New CheckBox, chkBw As New CheckBox
        Dim objResult As New CResultCounterLimitSetting
        ' There is one combo, checkbox and label per counter (total, colour, black-and-white),
        ' followed by the user-setting definition.
        objResult.SetControls(cmbTotal, chkTotal, New Label, cmbColor, chkColor, New Label, cmbBw, chkBw, New Label, Define.Validater.DefAuth_AuthUserSetting)

        ' Having nothing checked is an error of its own.
        Assert.Equal("Message_NoChecked", objResult.Varidator())
        chkColor.Checked = True
        chkBw.Checked = True
        cmbColor.Text = "500"
        ' 9999999 is the largest accepted value; 10000000 is over the limit.
        cmbBw.Text = "9999999"
        Assert.Equal("", objResult.Varidator())
        cmbBw.Text = "10000000"
        Assert.Equal("Message_Limit_Over", objResult.Varidator())
        Assert.Equal(CResultCounterLimitSetting.ErrorPositionType.BwLimit, objResult.ErrorPosition)
        ' 0 is also over the limit, so the range starts at 1.
        cmbBw.Text = "0"
        Assert.Equal("Message_Limit_Over", objResult.Varidator())
        cmbBw.Text = "-5"
        ' A minus sign has its own message.
        Assert.Equal("Message_CannotInputMinus", objResult.Varidator())
        ' Colour is now not numeric while black-and-white still holds -5. The colour message and
        ' position come back, so colour is checked before black-and-white.
        cmbColor.Text = "abc"
        Assert.Equal("Message_NoNumeric", objResult.Varidator())
        Assert.Equal(CResultCounterLimitSetting.ErrorPositionType.ColorLimit, objResult.ErrorPosition)
    End Sub
#End Region

#Region "Printers and the window"
    ''' <summary>
    ''' A printer with the device the plug-in builds for a new local file (its dialogs answered with
    ''' their defaults), users and accounts on, with the users and accounts named, each with the
    ''' given number of colour prints; its host address.
    ''' </summary>
    Private Shared Function NewPrinter(ByVal arrUsers As String(), ByVal arrTracks As String(), Optional ByVal intCounter As Integer = 0) As String
        ' A GUID host keeps each test's printer separate in the shared device folder.
        Dim strHost As String = "usertrack-" & Guid.NewGuid().ToString("N")
        Dim strFile As String = m_DataFolder & strHost & ".dat"
        ' This NewPlugin takes the host, not a record.
        Assert.True(AcceptingDialogs(Function() NewPlugin(strHost).SaveLocalFile("", "", strFile, KEY)))

        Dim objDevice As DataObjectV422.CDevice = MainControl.CLocalFileConctol.GetDeviceData(strFile, KEY)
        With objDevice.DeviceDataB02.Authentication
            ' Authentication and account tracking are switched on so the user and account views
            ' have lists to show.
            .AuthSetting.AuthMode.AuthType = "Device"
            .AuthSetting.AuthMode.AssignedAuthUser = "100"
            .AuthSetting.TrackMode.TrackType = "AccountPassword"
            .AuthCapability.MaxEntry = "200"
            .TrackCollection.Clear()
            For i As Integer = 0 To arrTracks.Length - 1
                ' Accounts get IDs from 1 in array order, the flag Update, and one full-colour
                ' counter in each of the total and print lists.
                Dim objTrack As New CTrackInfo With {.EditFlag = EEditFlag.Update}
                objTrack.TrackSetting.TrackID = (i + 1).ToString
                objTrack.TrackSetting.TrackName = arrTracks(i)
                objTrack.TrackCounter.TotalCounterList.Add(NewCounter(intCounter))
                objTrack.TrackCounter.PrintCounterList.Add(NewCounter(intCounter))
                .TrackCollection.Add(objTrack)
            Next
            .UserCollection.Clear()
            For i As Integer = 0 To arrUsers.Length - 1
                ' Users are built the same way and numbered from 1.
                Dim objUser As New CUserInfo With {.EditFlag = EEditFlag.Update}
                objUser.AuthUserSetting.AuthNo = (i + 1).ToString
                objUser.AuthUserSetting.UserName = arrUsers(i)
                objUser.AuthCounter.TotalCounterList.Add(NewCounter(intCounter))
                objUser.AuthCounter.PrintCounterList.Add(NewCounter(intCounter))
                Utility.CUser.InitReferGroupList(objUser)
                .UserCollection.Add(objUser)
            Next
        End With
        ' The printer is stored with an empty admin password, the same one the loading helpers
        ' use.
        CDeviceStore.Save(strHost, objDevice, "")
        Return strHost
    End Function

    Private Shared Function NewCounter(ByVal intCount As Integer) As Parameter.CTypeCounter
        ' The count is stored as text.
        Return New Parameter.CTypeCounter With {.CounterType = "FullColor", .Count = intCount.ToString}
    End Function

    Private Shared Function PrinterUsers(ByVal strHost As String) As CUserInfoCollection
        Return CDeviceStore.Load(strHost, "").DeviceDataB02.Authentication.UserCollection
    End Function

    Private Shared Function PrinterTracks(ByVal strHost As String) As CTrackInfoCollection
        Return CDeviceStore.Load(strHost, "").DeviceDataB02.Authentication.TrackCollection
    End Function

    ''' <summary>The plug-in as the host sets it up for the printer.</summary>
    Private Shared Function NewPlugin(ByVal strHost As String) As CCaldaLio
        ' The record the host would hold: group G, register R, the model and firmware the
        ' plug-in's new device uses, and the Japan market.
        Dim objRecord As New CDeviceManagementInfo With {.GroupName = "G", .RegisterName = "R", .HostAddress = strHost,
                                                         .SysObjectId = "1.3.6.1.4.1.18334.1.1.1.2.1.70.2.1", .ModelName = "Model 652",
                                                         .FWVersion = "4.0", .MarketArea = "Japan"}
        ' All five functions are set to load.
        For Each enmFunction As CEnumDefine.EFunction In {CEnumDefine.EFunction.SYSTEM, CEnumDefine.EFunction.COUNTER, CEnumDefine.EFunction.ADDRESS,
                                                          CEnumDefine.EFunction.AUTH, CEnumDefine.EFunction.ADMIN}
            objRecord.LoadConfigList.Add(New CLoadConfig With {.FunctionKind = enmFunction, .DoLoad = True})
        Next
        ' All of the plug-in's folders point into the data folder, with the log under a Log
        ' subfolder; the crypto key is the tests' KEY.
        Return New CCaldaLio With {.DataFolderPath = m_DataFolder, .LogFolderPath = Path.Combine(m_DataFolder, "Log"), .HelpFolderPath = m_DataFolder,
                                   .CryptoKey = KEY, .MessageBoxTitle = "Tests", .TargetDeviceManagementInfo = objRecord}
    End Function

    ''' <summary>Opens and shows the device window of the printer as the host does.</summary>
    Private Shared Function OpenWindow(ByVal strHost As String) As FDeviceView
        ' The window stays open, and callers dispose it with Using.
        Dim objForm As FDeviceView = CType(NewPlugin(strHost).GetDeviceInfoForm(), FDeviceView)
        objForm.Show()
        Return objForm
    End Function

    ''' <summary>Selects the function in the tree, which shows its view.</summary>
    Private Shared Sub SelectNode(ByVal objForm As Form, ByVal enmType As NodeType)
        Dim tvwFunction As TreeView = FindControl(Of TreeView)(objForm, "tvwFunction")
        Dim colNodes As New Stack(Of TreeNode)(tvwFunction.Nodes.Cast(Of TreeNode)())
        While colNodes.Count > 0
            Dim objNode As TreeNode = colNodes.Pop()
            If CType(objNode.Tag, NodeType) = enmType Then
                tvwFunction.SelectedNode = objNode
                Return
            End If
            For Each objChild As TreeNode In objNode.Nodes
                colNodes.Push(objChild)
            Next
        End While
        ' A missing node fails the test and names the type that was sought.
        Assert.Fail("no node " & enmType.ToString)
    End Sub

    ''' <summary>Selects the rows of the list (none when no row is given), as a click does.</summary>
    Private Shared Sub SelectRows(ByVal objForm As Form, ByVal strList As String, ParamArray arrRows As Integer())
        Dim lstView As ListView = FindControl(Of ListView)(objForm, strList)
        For Each objItem As ListViewItem In lstView.Items
            ' Every row is set, so rows not listed are deselected and an empty list clears the
            ' selection.
            objItem.Selected = arrRows.Contains(objItem.Index)
        Next
        ' Called so the buttons match the new selection before the test clicks them.
        CType(objForm, FDeviceView).SetButtonsEnabled()
    End Sub

    ''' <summary>The control of that name within the parent (the first of its type when the name is empty).</summary>
    Private Shared Function FindControl(Of T As Control)(ByVal ctlParent As Control, ByVal strName As String) As T
        If strName = "" Then
            ' An empty name returns the first control of type T anywhere under the parent.
            Return AllControls(ctlParent).OfType(Of T)().First()
        End If
        ' A name is searched through all child levels and the first match is cast to T. A name
        ' that is not found throws IndexOutOfRangeException.
        Return CType(ctlParent.Controls.Find(strName, True)(0), T)
    End Function

#End Region

#Region "Answering the dialogs"

    ''' <summary>The dialog of type T: filled by the action, then confirmed with its accept button.</summary>
    Private Shared Function Accept(Of T As Form)(Optional ByVal objFill As Action(Of Form) = Nothing) As Func(Of Form, Boolean)
        Return Function(frm)
                   If Not TypeOf frm Is T Then
                       ' This answerer does not answer any other type of form.
                       Return False
                   End If
                   If objFill IsNot Nothing Then
                       ' The fill runs on the open dialog before the click.
                       objFill(frm)
                   End If
                   ' Clicked after the tick: a message the click shows then gets ticks of its own.
                   frm.BeginInvoke(New Action(AddressOf frm.AcceptButton.PerformClick))
                   Return True
               End Function
    End Function

    ''' <summary>A message box: its first button (Yes, OK).</summary>
    Private Shared Function AnswerMessage(ByVal frm As Form) As Boolean
        ' The device window and forms from other assemblies, such as the plug-in's dialogs, are
        ' left alone; only forms of the Windows Forms assembly itself are answered.
        If TypeOf frm Is FDeviceView OrElse frm.GetType().Assembly IsNot GetType(Form).Assembly Then
            Return False
        End If
        ' The button is clicked at once, rather than after the tick as in Accept.
        frm.AcceptButton.PerformClick()
        Return True
    End Function
#End Region

End Class
