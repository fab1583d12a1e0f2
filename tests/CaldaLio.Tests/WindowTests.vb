Imports System.IO
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main
Imports DRADEVIO.bt.psa.v4.SdkLibV422
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422
Imports EEditFlag = DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine.EEditFlag
Imports NodeType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.CCaldaLioTypes.FunctionTreeNodeType

''' <summary>
''' The device window (GUI.Main.FDeviceView) opened as the host opens it, on printers of the printer
''' stand-in (device files in PSA_DEVICE_DIR) whose device the plug-in itself builds.
''' </summary>
<Collection("Validater")>
Public Class WindowTests

    ' Menu positions (File = 0, Edit = 1), as the resource keys GUI_Main_FDeviceView_MenuItem_* order them.
    Private Shared ReadOnly MENU_LOAD As Integer() = {0, 0}
    ''' <summary>
    ''' Each array is a path of item indexes from the form's main menu down: the first index picks
    ''' File or Edit, and each later index picks a child of the item before it.
    ''' </summary>
    Private Shared ReadOnly MENU_WRITE As Integer() = {0, 1}
    Private Shared ReadOnly MENU_IMPORT As Integer() = {0, 3}
    ''' <summary>
    ''' Import All is the ninth item under File &gt; Import.
    ''' </summary>
    Private Shared ReadOnly MENU_IMPORT_ALL As Integer() = {0, 3, 8}
    Private Shared ReadOnly MENU_EXPORT As Integer() = {0, 4}
    Private Shared ReadOnly MENU_EXPORT_ALL As Integer() = {0, 4, 4}
    ''' <summary>
    ''' This path is four levels deep: File &gt; Import &gt; its sixth item &gt; that item's second
    ''' child.
    ''' </summary>
    Private Shared ReadOnly MENU_IC_CARD_SERIAL As Integer() = {0, 3, 5, 1}
    Private Shared ReadOnly MENU_AUTH_RESTORE As Integer() = {0, 6}
    ''' <summary>
    ''' The Edit items at 12, 13 and 14 are submenus, so these paths pick their children.
    ''' </summary>
    Private Shared ReadOnly MENU_LIMIT_TRACK As Integer() = {1, 12, 0}
    Private Shared ReadOnly MENU_LIMIT_USER As Integer() = {1, 12, 1}
    Private Shared ReadOnly MENU_CLEAR_TRACK As Integer() = {1, 13, 0}
    Private Shared ReadOnly MENU_AUTH_MODE As Integer() = {1, 14, 0}
    Private Shared ReadOnly MENU_COUNTER_DIVISION As Integer() = {1, 14, 1}

    ''' <summary>
    ''' A shared constructor runs before the class is first used, so the device folder is fixed
    ''' before any test builds a printer. A folder already set in the environment is kept.
    ''' </summary>
    Shared Sub New()
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("PSA_DEVICE_DIR")) Then
            Environment.SetEnvironmentVariable("PSA_DEVICE_DIR", Path.Combine(Path.GetTempPath(), "CaldaLioTests.Devices"))
        End If
    End Sub

#Region "Helpers"
    ''' <summary>
    ''' A printer whose device the plug-in builds for a new local file (its dialogs answered with their
    ''' defaults), with accounts and users set as given; its host address.
    ''' </summary>
    Private Shared Function NewPrinter(ByVal strAuthType As String, ByVal strTrackType As String, ParamArray strTrackNames As String()) As String
        ' A GUID in "N" format adds 32 hex digits with no hyphens, so each call gets its own host
        ' and its own device files, even across repeated runs.
        Dim strHost As String = "window-" & Guid.NewGuid().ToString("N")
        Dim strFile As String = m_DataFolder & strHost & ".dat"
        Dim objPlugin As CCaldaLio = NewPlugin(NewRecord(strHost))
        ' SaveLocalFile with empty first arguments has the plug-in build a new device into
        ' strFile. Every modal dialog it opens on the way gets its default button, and the call
        ' must report success.
        Assert.True(AcceptingDialogs(Function() objPlugin.SaveLocalFile("", "", strFile, KEY)))

        ' The built device is read back with the same key and edited here. It is then saved under
        ' the host, so the window later loads it as the printer's data.
        Dim objDevice As DataObjectV422.CDevice = MainControl.CLocalFileConctol.GetDeviceData(strFile, KEY)
        With objDevice.DeviceDataB02.Authentication
            .AuthSetting.AuthMode.AuthType = strAuthType
            .AuthSetting.TrackMode.TrackType = strTrackType
            For Each strName As String In strTrackNames
                ' The flag None makes the added accounts count as already on the printer, so the
                ' window opens with nothing to write.
                Dim objTrack As New DataObjectV422.Device.UserAuth.CTrackInfo With {.EditFlag = EEditFlag.None}
                objTrack.TrackSetting.TrackName = strName
                .TrackCollection.Add(objTrack)
            Next
        End With
        ' The empty third argument matches every CDeviceStore.Load in these tests, so saves and
        ' loads reach the same stored device.
        CDeviceStore.Save(strHost, objDevice, "")
        Return strHost
    End Function

    ''' <summary>Opens and shows the device window of the printer as the host does.</summary>
    Private Shared Function OpenWindow(ByVal objRecord As CDeviceManagementInfo) As FDeviceView
        ' Unlike the module's OpenWindow, this takes a ready record, so a test can change its load
        ' list before the window opens.
        Dim objForm As FDeviceView = CType(NewPlugin(objRecord).GetDeviceInfoForm(), FDeviceView)
        objForm.Show()
        Return objForm
    End Function

    ''' <summary>Selects the function in the tree; the view it shows (Nothing when none).</summary>
    Private Shared Function SelectNode(ByVal objForm As Form, ByVal enmType As NodeType) As Control
        ' The view of the selected function is put into pnlView, and its first child is returned.
        FindControl(Of TreeView)(objForm, "tvwFunction").SelectedNode = FindNode(objForm, enmType)
        ' FirstOrDefault gives Nothing when the selected node shows no view.
        Return FindControl(Of Panel)(objForm, "pnlView").Controls.Cast(Of Control)().FirstOrDefault()
    End Function

    ''' <summary>
    ''' Runs the call while a timer answers the dialogs it opens, in turn: each answer is offered
    ''' the topmost open form and returns True once it has answered it.
    ''' </summary>
    Private Shared Sub RunAnswered(ByVal objCall As Action, ByVal ParamArray arrAnswers() As Func(Of Form, Boolean))
        ' The index of the answer now waiting is captured by the tick handler and advances only
        ' when that answer reports True.
        Dim intNext As Integer = 0
        Using objTimer As New Timer With {.Interval = 100}
            AddHandler objTimer.Tick, Sub()
                                          ' The newest open form is offered to the current answer.
                                          ' A False result keeps the same answer waiting for the
                                          ' next tick, 100 ms later. Unlike the module's version,
                                          ' this does not require the form to be modal and
                                          ' visible, and no count of used answers is checked
                                          ' afterwards.
                                          If intNext < arrAnswers.Length AndAlso arrAnswers(intNext)(Application.OpenForms(Application.OpenForms.Count - 1)) Then
                                              intNext += 1
                                          End If
                                      End Sub
            objTimer.Start()
            ' objCall runs on the UI thread, and ticks still reach the handler while a modal
            ' dialog runs its own message loop. Leaving the Using block disposes the timer, which
            ' stops further answers.
            objCall()
        End Using
    End Sub

    ''' <summary>The file dialog: types the file name and accepts it.</summary>
    Private Shared Function ChooseFile(ByVal strFile As String) As Func(Of Form, Boolean)
        Return Function(objForm)
                   ' The form's controls are gathered at every depth by a recursive lambda. It is
                   ' declared as Nothing first so that it can call itself.
                   Dim colAll As New List(Of Control)
                   Dim objAdd As Action(Of Control) = Nothing
                   objAdd = Sub(ctlParent)
                                For Each ctlChild As Control In ctlParent.Controls
                                    colAll.Add(ctlChild)
                                    objAdd(ctlChild)
                                Next
                            End Sub
                   objAdd(objForm)
                   ' Only controls whose exact type is ComboBox with an editable drop-down count,
                   ' so subclasses and fixed lists are skipped. Any other form is refused because
                   ' it has zero or several such boxes, or no accept button.
                   Dim colNames = colAll.OfType(Of ComboBox)().Where(Function(cmb) cmb.GetType() Is GetType(ComboBox) AndAlso cmb.DropDownStyle = ComboBoxStyle.DropDown).ToList()
                   If colNames.Count <> 1 OrElse objForm.AcceptButton Is Nothing Then
                       Return False
                   End If
                   ' The file name is typed into the one box and accepted, so the dialog closes
                   ' with that path.
                   colNames(0).Text = strFile
                   objForm.AcceptButton.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>The crypto key dialog: types the key (twice) and confirms it.</summary>
    Private Shared Function TypeKey(ByVal objForm As Form) As Boolean
        ' Forms other than the key dialog are left alone, so this answer waits until that dialog
        ' is the newest form.
        If Not TypeOf objForm Is GUI.Main.FileIO.FInputCryptoKey Then
            Return False
        End If
        ' The same KEY the plug-in was given goes into both fields, so the confirmation matches.
        FindControl(Of TextBox)(objForm, "txtPassword").Text = KEY
        FindControl(Of TextBox)(objForm, "txtPasswordConfirm").Text = KEY
        FindControl(Of Button)(objForm, "btnOK").PerformClick()
        Return True
    End Function

    ''' <summary>The auth restore wizard: Next whenever it is enabled, until it closes.</summary>
    Private Shared Function ClickNext(ByVal objForm As Form) As Boolean
        ' Next is clicked on each tick where the wizard is open and the button is enabled.
        If TypeOf objForm Is GUI.Main.AuthRestore.AuthRestoreWizard AndAlso FindControl(Of Button)(objForm, "btnNext_Acs").Enabled Then
            FindControl(Of Button)(objForm, "btnNext_Acs").PerformClick()
        End If
        ' Returning False keeps this answer current for the rest of the call, so it keeps pressing
        ' Next until the wizard closes and the call returns. It must therefore be the last answer
        ' given.
        Return False
    End Function

    ''' <summary>File > Export > All from the window, to a new file; the file.</summary>
    Private Shared Function ExportAll(ByVal objForm As FDeviceView) As String
        ' The file name is unique under the temp folder, so exports never collide.
        Dim strFile As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".bin")
        ' Export All must be enabled, so a disabled menu fails here with a clear assert.
        Assert.True(MenuItem(objForm, MENU_EXPORT_ALL).Enabled)
        ' The menu item is looked up once when the delegate is made. The file dialog is answered
        ' first, then the key dialog.
        RunAnswered(AddressOf MenuItem(objForm, MENU_EXPORT_ALL).PerformClick, ChooseFile(strFile), AddressOf TypeKey)
        Assert.True(File.Exists(strFile))
        Return strFile
    End Function

    ''' <summary>
    ''' The Write button and File &gt; Write must always agree. The check asserts this on every use
    ''' and returns the button's state.
    ''' </summary>
    Private Shared Function IsWriteEnabled(ByVal objForm As Form) As Boolean
        Dim blnButton As Boolean = FindControl(Of Button)(objForm, "btnWrite_AcsD").Enabled
        Assert.Equal(blnButton, MenuItem(objForm, MENU_WRITE).Enabled)
        Return blnButton
    End Function
#End Region

    <Fact>
    Public Sub OpensOnAPrinterAndShowsTheViewOfTheSelectedFunction()
        ' The printer has no authentication mode, account tracking and one account, Sales.
        Using objForm As FDeviceView = OpenWindow(NewRecord(NewPrinter("None", "AccountPassword", "Sales")))
            ' The window holds the account read from the printer's stored device.
            Assert.Equal("Sales", objForm.TargetDevice.DeviceData.Authentication.TrackCollection(0).TrackSetting.TrackName)
            ' It opens on the first function, the device information.
            Assert.IsType(Of GUI.MdiChild.DeviceInfo.MfpDeviceInfo)(FindControl(Of Panel)(objForm, "pnlView").Controls.Cast(Of Control)().FirstOrDefault())
            ' Each SelectNode returns the view that the node put into pnlView, and the view's type
            ' is checked.
            Assert.IsType(Of GUI.MdiChild.DeviceInfo.MfpCounterInfo)(SelectNode(objForm, NodeType.DeviceCounterType))
            Assert.IsType(Of GUI.MdiChild.AuthSetting.MfpTrackSetting)(SelectNode(objForm, NodeType.AuthAccountType))
            Assert.IsType(Of GUI.MdiChild.AddressSetting.MfpAbbrSetting)(SelectNode(objForm, NodeType.AddressSpeedDialType))
            ' A device just loaded carries no edits, so writing is off.
            Assert.False(IsWriteEnabled(objForm))
        End Using
    End Sub

    <Fact>
    Public Sub TheTreeAndMenusFollowTheAuthSettingsAndTheSelectedFunction()
        ' Users with accounts: both lists are in the tree, and the account list offers its own limit
        ' and counter items and the restore of the auth settings.
        Using objForm As FDeviceView = OpenWindow(NewRecord(NewPrinter("Device", "AccountPassword")))
            Assert.NotNull(FindNode(objForm, NodeType.AuthUserType))
            SelectNode(objForm, NodeType.AuthAccountType)
            Assert.True(MenuItem(objForm, MENU_LIMIT_TRACK).Enabled)
            Assert.False(MenuItem(objForm, MENU_LIMIT_USER).Enabled)
            Assert.True(MenuItem(objForm, MENU_CLEAR_TRACK).Enabled)
            Assert.True(MenuItem(objForm, MENU_AUTH_RESTORE).Enabled)
            SelectNode(objForm, NodeType.AuthRootType)
            ' Counter division is offered at the auth root only while accounts are tracked. The
            ' no-auth printer below has it off.
            Assert.True(MenuItem(objForm, MENU_COUNTER_DIVISION).Enabled)
            SelectNode(objForm, NodeType.DeviceCounterType)
            ' Leaving the auth branch turns off its limit, restore and mode items.
            Assert.False(MenuItem(objForm, MENU_LIMIT_TRACK).Enabled)
            Assert.False(MenuItem(objForm, MENU_AUTH_RESTORE).Enabled)
            Assert.False(MenuItem(objForm, MENU_AUTH_MODE).Enabled)
            ' Only the all-in-one export is on here, and File > Export opens to it.
            Assert.False(MenuItem(objForm, MENU_IMPORT).Enabled)
            Assert.True(MenuItem(objForm, MENU_EXPORT_ALL).Enabled)
            Assert.True(MenuItem(objForm, MENU_EXPORT).Enabled)
        End Using

        ' No authentication: no lists, and only the mode can be changed.
        Using objForm As FDeviceView = OpenWindow(NewRecord(NewPrinter("None", "None")))
            ' With auth and tracking both None, neither list node is built.
            Assert.Null(FindNode(objForm, NodeType.AuthAccountType))
            Assert.Null(FindNode(objForm, NodeType.AuthUserType))
            SelectNode(objForm, NodeType.AuthRootType)
            Assert.True(MenuItem(objForm, MENU_AUTH_MODE).Enabled)
            Assert.False(MenuItem(objForm, MENU_COUNTER_DIVISION).Enabled)
        End Using

        ' Auth not loaded: no auth branch at all.
        Dim objRecord As CDeviceManagementInfo = NewRecord(NewPrinter("Device", "AccountPassword"))
        ' The record from NewRecord loads all five functions. Turning off AUTH before the window
        ' opens leaves the tree without an auth root.
        objRecord.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.AUTH).DoLoad = False
        Using objForm As FDeviceView = OpenWindow(objRecord)
            Assert.Null(FindNode(objForm, NodeType.AuthRootType))
        End Using
    End Sub

    <Fact>
    Public Sub ReadingTheCardIdsOfPidOrWorkplaceCardsNeedsTheTypeAPlugIn()
        ' Each card type gets a fresh printer, so the first pass leaves nothing behind for the
        ' second.
        For Each strCardType As String In {"PID", "WorkPlaceID"}
            Dim strHost As String = NewPrinter("Device", "None")
            Dim objPrinter As DataObjectV422.CDevice = CDeviceStore.Load(strHost, "")
            Dim objUser As New DataObjectV422.Device.UserAuth.CUserInfo With {.EditFlag = EEditFlag.Update}
            objUser.AuthUserSetting.UserName = "carol"
            With objPrinter.DeviceDataB02
                .Authentication.UserCollection.Add(objUser)
                ' Card authentication of the given type is set in the printer's admin settings,
                ' beside one user.
                .DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.DeviceAuthMethod = "CardAuth"
                .DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.CardAuthSetting.CardType = strCardType
            End With
            CDeviceStore.Save(strHost, objPrinter, "")

            Using objForm As FDeviceView = OpenWindow(NewRecord(strHost))
                SelectNode(objForm, NodeType.AuthUserType)
                ' Without the variable naming an installed card plug-in, reading the card serial
                ' is off.
                Assert.False(MenuItem(objForm, MENU_IC_CARD_SERIAL).Enabled)
                Try
                    Environment.SetEnvironmentVariable(DRADEVIO.bt.Library.UserAuth.CCardPluginBase.INSTALLED_VARIABLE, "CICCardPlugin")
                    ' The menu state is worked out again only when a node is selected, so the user
                    ' node is left and chosen again.
                    SelectNode(objForm, NodeType.AuthRootType)
                    SelectNode(objForm, NodeType.AuthUserType)
                    Assert.True(MenuItem(objForm, MENU_IC_CARD_SERIAL).Enabled)
                Finally
                    ' The variable is process-wide and is cleared even on failure. Tests in the
                    ' same xUnit collection do not run in parallel, so none of them sees it set.
                    Environment.SetEnvironmentVariable(DRADEVIO.bt.Library.UserAuth.CCardPluginBase.INSTALLED_VARIABLE, Nothing)
                End Try
            End Using
        Next
    End Sub

    <Fact>
    Public Sub AnEditMarksItsNodesAndEnablesWriteAndAnErrorDisablesIt()
        Using objForm As FDeviceView = OpenWindow(NewRecord(NewPrinter("None", "AccountPassword", "Sales")))
            ' The track is the window's own object, so it is edited in place.
            Dim objTrack As DataObjectV422.Device.UserAuth.CTrackInfo = objForm.TargetDevice.DeviceData.Authentication.TrackCollection(0)
            Dim strCaption As String = FindNode(objForm, NodeType.AuthAccountType).Text

            objTrack.TrackSetting.TrackName = "Support"
            objTrack.EditFlag = EEditFlag.Modified
            ' Assigning DeviceData makes the window re-read its device. Node captions, fonts and
            ' the write state follow the edit flags.
            objForm.DeviceData = objForm.TargetDevice
            Assert.True(IsWriteEnabled(objForm))
            ' A modified account changes its node's caption and makes the auth root bold.
            Assert.NotEqual(strCaption, FindNode(objForm, NodeType.AuthAccountType).Text)
            Assert.True(FindNode(objForm, NodeType.AuthRootType).NodeFont.Bold)

            ' Any item in Error turns writing off and makes its list node italic, even when other
            ' edits are pending.
            objTrack.EditFlag = EEditFlag.Error
            objForm.DeviceData = objForm.TargetDevice
            Assert.False(IsWriteEnabled(objForm))
            Assert.True(FindNode(objForm, NodeType.AuthAccountType).NodeFont.Italic)

            ' An admin setting with no view open is compared with the device as loaded.
            objTrack.EditFlag = EEditFlag.None
            ' No view of the TCP socket is open, so only the comparison with the device as first
            ' loaded can detect this change.
            objForm.TargetDevice.DeviceData.DeviceAdminSetting.NetworkSetting.TcpSocket.PortNo = "9999"
            objForm.DeviceData = objForm.TargetDevice
            Assert.True(IsWriteEnabled(objForm))
            ' The changed node and its admin root both turn bold.
            Assert.True(FindNode(objForm, NodeType.AdminTcpSocketType).NodeFont.Bold)
            Assert.True(FindNode(objForm, NodeType.AdminRootType).NodeFont.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub WriteSendsTheEditsToThePrinterAndLoadReadsItAgain()
        Dim strHost As String = NewPrinter("None", "AccountPassword", "Sales")
        Using objForm As FDeviceView = OpenWindow(NewRecord(strHost))
            With objForm.TargetDevice.DeviceData.Authentication.TrackCollection(0)
                .TrackSetting.TrackName = "Support"
                .EditFlag = EEditFlag.Modified
            End With
            objForm.DeviceData = objForm.TargetDevice

            ' The click writes the modified account to the stored device of the printer.
            FindControl(Of Button)(objForm, "btnWrite_AcsD").PerformClick()

            Dim objPrinter As DataObjectV422.CDevice = CDeviceStore.Load(strHost, "")
            Assert.Equal("Support", objPrinter.DeviceDataB02.Authentication.TrackCollection(0).TrackSetting.TrackName)
            ' After a successful write nothing is pending, so Write turns off again.
            Assert.False(IsWriteEnabled(objForm))

            ' The printer is changed outside the window. File > Load must then replace the
            ' window's data with what is stored.
            objPrinter.DeviceDataB02.Authentication.TrackCollection(0).TrackSetting.TrackName = "Service"
            CDeviceStore.Save(strHost, objPrinter, "")
            MenuItem(objForm, MENU_LOAD).PerformClick()
            Assert.Equal("Service", objForm.TargetDevice.DeviceData.Authentication.TrackCollection(0).TrackSetting.TrackName)
        End Using
    End Sub

    <Fact>
    Public Sub ImportAllBringsBackTheAddressBookOfAnExport()
        Dim strHost As String = NewPrinter("None", "None")
        Dim objPrinter As DataObjectV422.CDevice = CDeviceStore.Load(strHost, "")
        ' The first speed-dial entry is named Alice on the printer, before the export.
        With objPrinter.DeviceDataB02.Address.AbbrCollection(0)
            .Name = "Alice"
            .EditFlag = EEditFlag.Update
        End With
        CDeviceStore.Save(strHost, objPrinter, "")

        Using objForm As FDeviceView = OpenWindow(NewRecord(strHost))
            Dim strFile As String = ExportAll(objForm)
            ' The window's copy is changed to Bob without reassigning DeviceData, so only the
            ' import can bring Alice back.
            objForm.TargetDevice.DeviceData.Address.AbbrCollection(0).Name = "Bob"

            ' The import items are off on the counter node, so the address root is selected first.
            SelectNode(objForm, NodeType.AddressRootType)
            ' Import All reads the exported file back. Its answers are the file name, then the
            ' key.
            RunAnswered(AddressOf MenuItem(objForm, MENU_IMPORT_ALL).PerformClick, ChooseFile(strFile), AddressOf TypeKey)

            Assert.Equal("Alice", objForm.TargetDevice.DeviceData.Address.AbbrCollection(0).Name)
            ' Imported data counts as an edit, so writing turns on.
            Assert.True(IsWriteEnabled(objForm))
        End Using
    End Sub

    <Fact>
    Public Sub AuthRestoreWritesTheUsersOfAnExportToThePrinter()
        Dim strHost As String = NewPrinter("Device", "None")
        Dim objPrinter As DataObjectV422.CDevice = CDeviceStore.Load(strHost, "")
        Dim objUser As New DataObjectV422.Device.UserAuth.CUserInfo With {.EditFlag = EEditFlag.Update}
        objUser.AuthUserSetting.UserName = "carol"
        objPrinter.DeviceDataB02.Authentication.UserCollection.Add(objUser)
        CDeviceStore.Save(strHost, objPrinter, "")

        Using objForm As FDeviceView = OpenWindow(NewRecord(strHost))
            ' The export holds carol. The printer is then changed to erin, through the same loaded
            ' object, while the window stays open.
            Dim strFile As String = ExportAll(objForm)
            objPrinter.DeviceDataB02.Authentication.UserCollection(0).AuthUserSetting.UserName = "erin"
            CDeviceStore.Save(strHost, objPrinter, "")

            SelectNode(objForm, NodeType.AuthRootType)
            Assert.True(MenuItem(objForm, MENU_AUTH_RESTORE).Enabled)
            ' The restore asks for the file and the key, and then runs its wizard, which is driven
            ' through with Next.
            RunAnswered(AddressOf MenuItem(objForm, MENU_AUTH_RESTORE).PerformClick, ChooseFile(strFile), AddressOf TypeKey, AddressOf ClickNext)

            ' The restore writes carol back both to the stored printer and to the window's device.
            Assert.Equal("carol", CDeviceStore.Load(strHost, "").DeviceDataB02.Authentication.UserCollection(0).AuthUserSetting.UserName)
            Assert.Equal("carol", objForm.TargetDevice.DeviceData.Authentication.UserCollection(0).AuthUserSetting.UserName)
        End Using
    End Sub

    <Fact>
    Public Sub ANewFelicaPrivateDeviceKeepsTheDriverFileAsItIs()
        ' The driver file holds three known bytes, beside the new local file named after it.
        Dim strDriver As String = m_DataFolder & Guid.NewGuid().ToString("N") & ".bin"
        File.WriteAllBytes(strDriver, New Byte() {1, 2, 3})
        Dim strFile As String = strDriver & ".dat"
        ' SaveLocalFile builds a new device for host "felica". The local-file settings dialog is
        ' answered by choosing private FeliCa card authentication, and the file dialog is answered
        ' with the driver path.
        RunAnswered(Sub() Assert.True(NewPlugin(NewRecord("felica")).SaveLocalFile("", "", strFile, KEY)),
                    Function(frm)
                        If Not TypeOf frm Is FLocalFileSettingMs2 Then Return False
                        FindControl(Of ComboBox)(frm, "cmbDeviceAuthMethod").SelectedItem = FLocalFileSettingMs2.DeviceAuthMethodType.CardTypeFelicaPrivate
                        frm.AcceptButton.PerformClick()
                        Return True
                    End Function,
                    ChooseFile(strDriver))
        ' The stored driver data is read back from the new file with the same key and compared
        ' with fixed text for those bytes.
        Assert.Equal("AQID", MainControl.CLocalFileConctol.GetDeviceData(strFile, KEY).DeviceDataB02.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting.CardAuthSetting.CardAuthAttributeSetting.FelicaPrivate.LoadableDriverData)
    End Sub

    <Fact>
    Public Sub TheColumnDialogShowsMovesAndHidesColumnsBehindTheFirst()
        ' The list columns are built for the account list, with at least one column hidden.
        Dim objColumns As MainControl.CListView.CListColumnCollection = Utility.CTrack.CreateListColumns(False)
        Dim strHidden As String = objColumns.First(Function(c) Not c.ColumnVisible).ColumnText
        Dim strSecond As String = objColumns(1).ColumnText

        Using objDialog As New GUI.Common.FListColumnSetting(objColumns, m_DataFolder)
            objDialog.Show()
            Dim lstHide As ListBox = FindControl(Of ListBox)(objDialog, "lstHide")
            Dim lstShow As ListBox = FindControl(Of ListBox)(objDialog, "lstShow")
            ' The first hidden column is moved into the shown list.
            lstHide.SelectedIndex = 0
            FindControl(Of Button)(objDialog, "btnSet").PerformClick()
            ' The top shown item is moved down one place. The asserts expect the old second column
            ' to end up third overall, with the first column still in front.
            lstShow.SelectedIndex = 0
            FindControl(Of Button)(objDialog, "btnDown").PerformClick()
            ' The next-to-last shown column is hidden. The asserts expect the last column of the
            ' result to be hidden.
            lstShow.SelectedIndex = lstShow.Items.Count - 2
            FindControl(Of Button)(objDialog, "btnUnset").PerformClick()
            FindControl(Of Button)(objDialog, "btnOK").PerformClick()

            Dim colResult As MainControl.CListView.CListColumnCollection = objDialog.ListColumnCollection
            ' The first column is the very same object, never moved by the dialog.
            Assert.Same(objColumns(0), colResult(0))
            Assert.Equal(strSecond, colResult(2).ColumnText)
            Assert.True(colResult.First(Function(c) c.ColumnText = strHidden).ColumnVisible)
            ' Moving and hiding only reorder the columns and switch their visibility, so the count
            ' stays the same.
            Assert.Equal(objColumns.Count, colResult.Count)
            Assert.False(colResult.Last().ColumnVisible)
        End Using
    End Sub

End Class
