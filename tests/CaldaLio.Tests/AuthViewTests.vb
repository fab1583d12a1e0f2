Imports System.IO
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main
Imports DRADEVIO.bt.psa.v4.SdkLibV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422
Imports EEditFlag = DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine.EEditFlag
Imports NodeType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.CCaldaLioTypes.FunctionTreeNodeType

''' <summary>
''' The authentication views (GUI.MdiChild.AuthSetting.MfpAuthSetting, MfpServerSetting,
''' MfpAuthProhibitionSetting, MfpAuthDeviceInfo) in the device window opened as the host opens it, on a
''' printer of the printer stand-in whose device the test makes, changed through their own controls.
''' </summary>
<Collection("Validater")>
Public Class AuthViewTests

    ''' <summary>
    ''' The shared constructor runs once per class. It sets the device folder variable named by
    ''' CDeviceStore only when that variable is unset or empty, so a folder chosen earlier, for
    ''' example by another test class, stays in use.
    ''' </summary>
    Shared Sub New()
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable(CDeviceStore.DEVICE_DIR_VARIABLE)) Then
            Environment.SetEnvironmentVariable(CDeviceStore.DEVICE_DIR_VARIABLE, Path.Combine(Path.GetTempPath(), "CaldaLioTests.Devices"))
        End If
    End Sub

#Region "Jobs"
    <Fact>
    Public Sub ChangingTheUserMethodConvertsTheAssignedUsersMarksTheNodeAndWriteStoresIt()
        ' With the hard disk marked as not installed, the user counter shows 1000 after the switch
        ' instead of 800.
        Dim strHost As String = NewPrinter(Sub(objData) objData.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.Hdd.Installed = "false")
        Using objForm As FDeviceView = OpenWindow(strHost)
            SelectNode(objForm, NodeType.AuthRootType)
            ' 800 is the user share NewPrinter's device starts with, read from the label inside
            ' ctlUserCounter.
            Assert.Equal("800", FindControl(Of Label)(FindControl(Of Control)(objForm, "ctlUserCounter"), "lblData").Text)
            ' Item index 1 is the method that the store later reports as AuthType "Server" with
            ' 1000 assigned users.
            ChooseItem(objForm, "ctlUserMethod", 1)

            ' A device without a hard disk gives every entry to the users in user-only mode.
            Assert.Equal("1000", FindControl(Of Label)(FindControl(Of Control)(objForm, "ctlUserCounter"), "lblData").Text)
            ' Bold marks the unwritten change. After Write the node is no longer bold, so the
            ' written data becomes the state the window compares against.
            Assert.True(FindNode(objForm, NodeType.AuthRootType).NodeFont.Bold)
            Write(objForm)
            Assert.False(FindNode(objForm, NodeType.AuthRootType).NodeFont.Bold)
        End Using
        ' Printer reads the stored device after the window is disposed, so these values come from
        ' the store, not from the form.
        With Printer(strHost).Authentication.AuthSetting.AuthMode
            Assert.Equal("Server", .AuthType)
            Assert.Equal("1000", .AssignedAuthUser)
        End With
    End Sub

    <Fact>
    Public Sub ASettingTheSecurityLevelBansMarksTheNodeInErrorAndTurnsWriteOff()
        Using objForm As FDeviceView = OpenWindow(NewPrinter(Sub(objData) objData.DeviceAdminSetting.PermanentSetting.Security.SecurityLevel = "High"))
            SelectNode(objForm, NodeType.AuthRootType)
            ' Under security level "High", turning this box on breaks a rule. The node turns
            ' italic and Write is disabled.
            FindControl(Of CheckBox)(FindControl(Of Control)(objForm, "ctlUserList"), "chkData_Acs").Checked = True

            Assert.True(FindNode(objForm, NodeType.AuthRootType).NodeFont.Italic)
            Assert.False(FindControl(Of Button)(objForm, "btnWrite_AcsD").Enabled)
            ' Turned off again, the setting is as loaded.
            FindControl(Of CheckBox)(FindControl(Of Control)(objForm, "ctlUserList"), "chkData_Acs").Checked = False
            ' The node is not even bold once the box is turned back off. The window compares the
            ' data with what was loaded instead of remembering that an edit happened.
            Assert.False(FindNode(objForm, NodeType.AuthRootType).NodeFont.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub TheServerListShowsTheServersWithTheDefaultInBold()
        Using objForm As FDeviceView = OpenWindow(NewPrinter(AddressOf AddServers))
            SelectNode(objForm, NodeType.AuthModeServerType)
            ' Column 2 holds each server's domain. The third row exists but is empty, because only
            ' the first two entries have IsEntryInfo set.
            Assert.Equal({"CORP", "WORK", ""}, ListTexts(objForm, "lstData", 2).Take(3))
            ' Column 3 shows the display text "Active Directory" for the stored type
            ' "ActiveDirectory".
            Assert.Equal({"Active Directory", "Ntlm", ""}, ListTexts(objForm, "lstData", 3).Take(3))
            ' DefaultServer "1" is one-based, so the first row is the bold one.
            Assert.True(FindControl(Of ListView)(objForm, "lstData").Items(0).Font.Bold)
            ' Opening the list alone does not mark the node as edited.
            Assert.False(FindNode(objForm, NodeType.AuthModeServerType).NodeFont.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAServerAndChoosingTheDefaultMarkTheNodeAndWriteStoresThem()
        Dim strHost As String = NewPrinter(AddressOf AddServers)
        Using objForm As FDeviceView = OpenWindow(strHost)
            SelectNode(objForm, NodeType.AuthModeServerType)
            ' The default is moved to row 1 first, before row 0 is deleted, so the default does
            ' not sit on the server being deleted.
            SelectRows(objForm, 1)
            FindControl(Of Button)(objForm, "btnDefaultSetting_Acs").PerformClick()
            SelectRows(objForm, 0)
            FindControl(Of Button)(objForm, "btnDelete_Acs").PerformClick()

            ' The deleted server's row stays but is empty, so row positions keep matching server
            ' numbers.
            Assert.Equal({"", "WORK"}, ListTexts(objForm, "lstData", 2).Take(2))
            Assert.True(FindControl(Of ListView)(objForm, "lstData").Items(1).Font.Bold)
            Assert.True(FindNode(objForm, NodeType.AuthModeServerType).NodeFont.Bold)
            Write(objForm)
        End Using
        With Printer(strHost).Authentication.AuthSetting.AuthMode.ServerSetting
            ' Row 1 made default is stored as "2" because server numbers are one-based. The
            ' deleted entry is no longer an entry, while the other one still is.
            Assert.Equal("2", .DefaultServer)
            Assert.False(.AuthenticationServerInfoList(0).IsEntry())
            Assert.True(.AuthenticationServerInfoList(1).IsEntry())
        End With
    End Sub

    <Fact>
    Public Sub AnOperationLockChangeMarksTheNodeAndWriteStoresIt()
        ' Nothing means no change is applied before the device is stored.
        Dim strHost As String = NewPrinter(Nothing)
        Using objForm As FDeviceView = OpenWindow(strHost)
            SelectNode(objForm, NodeType.AuthProhibitionSetting)
            ChooseItem(objForm, "ctlDeleteJobLock", 1)
            ' Index 1 of the delete-job lock is stored as "True". Index 0 of ctlFromAddressLock is
            ' stored as "Allow" in FromAddressLock2.
            ChooseItem(objForm, "ctlFromAddressLock", 0)

            Assert.True(FindNode(objForm, NodeType.AuthProhibitionSetting).NodeFont.Bold)
            Assert.True(FindControl(Of Button)(objForm, "btnWrite_AcsD").Enabled)
            Write(objForm)
        End Using
        With Printer(strHost).DeviceAdminSetting.PermanentSetting.OperationLevel
            Assert.Equal("True", .DeleteJobLock)
            Assert.Equal("Allow", .FromAddressLock2)
            ' The untouched OverlayLock is read back as "False".
            Assert.Equal("False", .OverlayLock)
        End With
    End Sub

    <Fact>
    Public Sub TheAuthDeviceViewShowsTheCardReaderOfTheDevice()
        Using objForm As FDeviceView = OpenWindow(NewPrinter(Sub(objData)
                                                                 With objData.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting
                                                                     .DeviceAuthMethod = "CardAuth"
                                                                     .CardAuthSetting.CardType = "Mifare"
                                                                 End With
                                                             End Sub))
            SelectNode(objForm, NodeType.AuthDeviceInfoType)
            Dim lstCard As ListView = FindControl(Of ListView)(objForm, "lstICCardDeviceSetting")
            ' Single throws unless exactly one row reads "CardType"; the card type sits in that
            ' row's second column.
            Assert.Equal("Mifare", lstCard.Items.Cast(Of ListViewItem)().Single(Function(objItem) objItem.Text = "CardType").SubItems(1).Text)
            ' The authentication method appears in column 1 of the common setting list.
            Assert.Contains("CardAuth", ListTexts(objForm, "lstCommonSetting", 1))
        End Using
    End Sub
#End Region

#Region "Rules"
    <Fact>
    Public Sub ServersOfTheSameNameAreInErrorOnceTheListIsOpened()
        Using objForm As FDeviceView = OpenWindow(NewPrinter(Sub(objData)
                                                                 AddServers(objData)
                                                                 ' Both servers are now named "ad1".
                                                                 objData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList(1).ServerName = "ad1"
                                                             End Sub))
            SelectNode(objForm, NodeType.AuthModeServerType)
            ' The duplicate is found without any edit: selecting the list is enough to put the
            ' node in error and turn Write off.
            Assert.True(FindNode(objForm, NodeType.AuthModeServerType).NodeFont.Italic)
            Assert.False(FindControl(Of Button)(objForm, "btnWrite_AcsD").Enabled)
            ' The second of the two same-named entries carries Error on its own EditFlag.
            Assert.Equal(EEditFlag.Error, objForm.TargetDevice.DeviceData.Authentication.AuthSetting.AuthMode.ServerSetting.AuthenticationServerInfoList(1).EditFlag)
        End Using
    End Sub

    <Fact>
    Public Sub AReusableTimeOutOfRangeIsRefusedWhileActiveDirectoryIsUsed()
        Using objForm As FDeviceView = OpenWindow(NewPrinter(Sub(objData)
                                                                 ' These values override NewPrinter's "Device" mode,
                                                                 ' because objChange runs after NewPrinter sets its
                                                                 ' defaults.
                                                                 objData.Authentication.AuthSetting.AuthMode.AuthType = "Server"
                                                                 objData.Authentication.AuthSetting.AuthMode.ServerSetting.ServerType = "ActiveDirectory"
                                                             End Sub))
            SelectNode(objForm, NodeType.AuthRootType)
            ' Here the text is set on txtData itself, not on a TextBox inside it. 1000 is refused
            ' while Active Directory is in use.
            FindControl(Of Control)(FindControl(Of Control)(objForm, "ctlADReusableTime"), "txtData").Text = "1000"
            Assert.True(FindNode(objForm, NodeType.AuthRootType).NodeFont.Italic)
            FindControl(Of Control)(FindControl(Of Control)(objForm, "ctlADReusableTime"), "txtData").Text = "60"
            ' A value back in range clears the error but stays a change from the loaded value, so
            ' the node ends bold and not italic.
            Assert.True(FindNode(objForm, NodeType.AuthRootType).NodeFont.Bold)
            Assert.False(FindNode(objForm, NodeType.AuthRootType).NodeFont.Italic)
        End Using
    End Sub
#End Region

#Region "Helpers"
    ''' <summary>Two servers: 1 Active Directory (CORP), 2 NTLM (WORK); server 1 the default.</summary>
    Private Shared Sub AddServers(ByVal objData As DataObjectV422.Device.CDeviceData)
        With objData.Authentication.AuthSetting.AuthMode.ServerSetting
            ' DefaultServer is one-based, so "1" names the entry at index 0. Only entries with
            ' IsEntryInfo set are treated as servers.
            .DefaultServer = "1"
            With .AuthenticationServerInfoList(0)
                .IsEntryInfo = True
                .ServerName = "ad1"
                .ServerType = "ActiveDirectory"
                .ActiveDirectoryInfo.ActiveDirectoryDomain = "CORP"
            End With
            With .AuthenticationServerInfoList(1)
                .IsEntryInfo = True
                .ServerName = "nt1"
                .ServerType = "Ntlm"
                .NtlmInfo.NtlmDomain = "WORK"
            End With
        End With
    End Sub

    ''' <summary>
    ''' A printer of the printer stand-in (its device built by the plug-in for a new local file, the
    ''' dialogs answered with their defaults) in user-only authentication by the device, 800 of 1000
    ''' entries for users, changed by objChange; its host address.
    ''' </summary>
    Private Shared Function NewPrinter(ByVal objChange As Action(Of DataObjectV422.Device.CDeviceData)) As String
        ' The "auth-" prefix and a GUID make every printer unique in the shared device folder.
        ' This file goes under the temp path, not m_DataFolder.
        Dim strHost As String = "auth-" & Guid.NewGuid().ToString("N")
        Dim strFile As String = Path.Combine(Path.GetTempPath(), strHost & ".dat")
        ' SaveLocalFile runs with its dialogs accepted; a False result fails the test before
        ' anything is stored.
        Assert.True(AcceptingDialogs(Function() NewPlugin(strHost).SaveLocalFile("", "", strFile, KEY)))

        Dim objDevice As DataObjectV422.CDevice = MainControl.CLocalFileConctol.GetDeviceData(strFile, KEY)
        With objDevice.DeviceDataB02.Authentication
            ' Device authentication and no tracking are set before objChange, so a test's change
            ' can override them.
            .AuthSetting.AuthMode.AuthType = "Device"
            .AuthSetting.TrackMode.TrackType = "None"
        End With
        If objChange IsNot Nothing Then
            objChange(objDevice.DeviceDataB02)
        End If
        ' DeviceData and DeviceDataB01 are both taken from the changed DeviceDataB02, so all three
        ' start out with this test's changes before the device is stored.
        objDevice.DeviceData = objDevice.DeviceDataB02.Copy()
        objDevice.DeviceDataB01 = objDevice.DeviceDataB02.Copy()
        CDeviceStore.Save(strHost, objDevice, "")
        Return strHost
    End Function

    ''' <summary>The plug-in as the host sets it up for the printer.</summary>
    Private Shared Function NewPlugin(ByVal strHost As String) As CCaldaLio
        ' Data and help share the data folder, and logs go to its Log subfolder. CryptoKey is the
        ' same KEY that reads and writes the local files.
        Return New CCaldaLio With {.DataFolderPath = m_DataFolder, .LogFolderPath = Path.Combine(m_DataFolder, "Log"), .HelpFolderPath = m_DataFolder,
                                   .CryptoKey = KEY, .MessageBoxTitle = "Tests", .TargetDeviceManagementInfo = NewRecord(strHost)}
    End Function

    ''' <summary>Opens and shows the device window of the printer as the host does.</summary>
    Private Shared Function OpenWindow(ByVal strHost As String) As FDeviceView
        ' The plug-in is built for the same host the device was stored under, so the window opens
        ' that device.
        Dim objForm As FDeviceView = CType(NewPlugin(strHost).GetDeviceInfoForm(), FDeviceView)
        objForm.Show()
        Return objForm
    End Function

    ''' <summary>Chooses an item of the drop-down of the setting control, as a click does.</summary>
    Private Shared Sub ChooseItem(ByVal objForm As Form, ByVal strSetting As String, ByVal intItem As Integer)
        ' The drop-down is the cmbData inside the named setting control. The index is zero-based,
        ' and setting it raises SelectedIndexChanged.
        FindControl(Of ComboBox)(FindControl(Of Control)(objForm, strSetting), "cmbData").SelectedIndex = intItem
    End Sub

#End Region

End Class
