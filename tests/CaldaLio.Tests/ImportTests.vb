Imports System.IO
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.AuthRestore
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.Controls
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main.FileIO
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl
Imports DRADEVIO.bt.psa.v4.SdkLibV422

''' <summary>
''' File > Import and File > Auth restore of the device window: CFileImport with its file and key
''' dialogs, AuthRestoreControl with its wizard, CDeviceAccess with the device import. The dialogs
''' are answered from a timer on the test's thread, as a user would answer them. The printers are
''' device files of the printer stand-in (PSA_DEVICE_DIR).
''' </summary>
<Collection("Validater")>
Public Class ImportTests
    Implements IDisposable

    ''' <summary>
    ''' Every backup in these tests is encrypted with this key. The same key is typed into the key
    ''' dialog and handed to AuthRestoreControl.
    ''' </summary>
    Private Const CRYPTO_KEY As String = "import-key"

    Private ReadOnly HOST As String = "import-" & Guid.NewGuid().ToString("N")
    ''' <summary>
    ''' The host of the other printer, whose data the import-from-another-device tests read.
    ''' </summary>
    Private ReadOnly OTHER_HOST As String = "import-other-" & Guid.NewGuid().ToString("N")
    ' One folder for every run: Mono's file dialog reopens the last folder it used and hangs when
    ' that folder is gone, so it is never deleted.
    Private ReadOnly m_Folder As String = Path.Combine(Path.GetTempPath(), "CaldaLioTests.Import")
    ''' <summary>
    ''' Owner of the dialogs. It is never shown, and Dispose frees it.
    ''' </summary>
    Private ReadOnly m_Parent As New Form

    Shared Sub New()
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable(CDeviceStore.DEVICE_DIR_VARIABLE)) Then
            Environment.SetEnvironmentVariable(CDeviceStore.DEVICE_DIR_VARIABLE, Path.Combine(Path.GetTempPath(), "CaldaLioTests.Devices"))
        End If
    End Sub

    Public Sub New()
        ' CreateDirectory does nothing when the folder already exists, which it does after the
        ' first run.
        Directory.CreateDirectory(m_Folder)
    End Sub

    ''' <summary>
    ''' Runs after each test and removes the device files that CDeviceStore.Save may have written
    ''' for this instance's two hosts.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        m_Parent.Dispose()
        File.Delete(CDeviceStore.GetFileName(HOST))
        File.Delete(CDeviceStore.GetFileName(OTHER_HOST))
    End Sub

#Region "Import all from file"

    <Fact>
    Public Sub ImportAddressRestoresTheAddressBookOfTheBackup()
        Dim objInfo As CDeviceManagementInfo = NewManagementInfo()
        Dim strFile As String = Export(NewDevice("Alice"), objInfo, CRYPTO_KEY)
        Dim objDevice As CDevice = Nothing

        Dim objImport As New CFileImport(m_Parent)
        ' The closure holds objDevice, so what ExecuteImportAddress puts into it can be read
        ' below. The file dialog is answered first, then the key dialog.
        Assert.True(RunAnswered(Function() objImport.ExecuteImportAddress(objDevice, objInfo, m_Folder, Now.ToString()),
                                ChooseFile(strFile), TypeKey(CRYPTO_KEY)))

        ' The device started as Nothing, so this name can only come from the backup's speed dial.
        Assert.Equal("Alice", objDevice.DeviceData.Address.AbbrCollection(0).Name)
        ' The entries the device had are all to be replaced on the next write.
        Assert.Equal(Device.Common.CEnumDefine.EEditFlag.Delete, objDevice.DeviceDataB02.Address.AbbrCollection(0).EditFlag)
    End Sub

    <Fact>
    Public Sub ImportAddressRefusesTheBackupOfAnotherDevice()
        Dim objOther As CDeviceManagementInfo = NewManagementInfo()
        ' Only the MAC address differs from the record the import is given, which is
        ' NewManagementInfo with the same host. The refusal therefore rests on the MAC address.
        objOther.MacAddress = "00:00:5E:00:53:99"
        Dim strFile As String = Export(NewDevice("Alice"), objOther, CRYPTO_KEY)
        Dim objDevice As CDevice = NewDevice("Bob")
        Dim objBefore As CDevice = objDevice

        Dim objImport As New CFileImport(m_Parent)
        Assert.False(RunAnswered(Function() objImport.ExecuteImportAddress(objDevice, NewManagementInfo(), m_Folder, Now.ToString()),
                                 ChooseFile(strFile), TypeKey(CRYPTO_KEY)))

        ' The reference is unchanged, so the refused import left the caller's device in place. It
        ' also reports no cancel, because every dialog was confirmed.
        Assert.Same(objBefore, objDevice)
        Assert.False(objImport.UserCancel)
    End Sub

    <Fact>
    Public Sub ImportAddressRefusesAWrongKey()
        Dim objInfo As CDeviceManagementInfo = NewManagementInfo()
        Dim strFile As String = Export(NewDevice("Alice"), objInfo, CRYPTO_KEY)
        Dim objDevice As CDevice = Nothing

        Dim objImport As New CFileImport(m_Parent)
        ' The file is the right one; only the typed key differs from CRYPTO_KEY.
        Assert.False(RunAnswered(Function() objImport.ExecuteImportAddress(objDevice, objInfo, m_Folder, Now.ToString()),
                                 ChooseFile(strFile), TypeKey("another-key")))

        ' Nothing was read, so the device passed in keeps its Nothing.
        Assert.Null(objDevice)
    End Sub

#End Region

#Region "Auth restore"

    <Fact>
    Public Sub AuthRestoreWritesTheUsersOfTheBackupToTheDevice()
        Dim objInfo As CDeviceManagementInfo = NewManagementInfo()
        Dim objCurrent As CDevice = NewDevice("Alice", "carol")
        ' The current device, with user carol, is stored at HOST so the restore has a printer to
        ' write to. The backup holds dave instead.
        CDeviceStore.Save(HOST, objCurrent, "")
        Dim strFile As String = Export(NewDevice("Alice", "dave"), objInfo, CRYPTO_KEY)

        Dim objControl As AuthRestoreControl = ImportAuth(objInfo, objCurrent, strFile)
        ' ClickNext never returns True, so it stays the answer on every tick. It presses Next
        ' through each page until Execute returns.
        Assert.True(RunAnswered(Function() objControl.Execute(), AddressOf ClickNext))

        ' Read back from the store, dave is the only user and carol is gone. The restore therefore
        ' replaced the users rather than adding to them.
        Dim objUsers As Device.UserAuth.CUserInfoCollection = CDeviceStore.Load(HOST, "").DeviceDataB02.Authentication.UserCollection
        Assert.Equal({"dave"}, objUsers.Select(Function(objUser) objUser.AuthUserSetting.UserName).ToArray())
        Assert.Equal("dave", objControl.ResultDevice.DeviceData.Authentication.UserCollection(0).AuthUserSetting.UserName)
    End Sub

    <Fact>
    Public Sub AuthRestoreWithCountersZeroClearsTheCountersOfTheRestoredUsers()
        Dim objInfo As CDeviceManagementInfo = NewManagementInfo()
        Dim objCurrent As CDevice = NewDevice("Alice", "carol")
        CDeviceStore.Save(HOST, objCurrent, "")
        Dim objBackup As CDevice = NewDevice("Alice", "dave")
        Dim objCounter As New Device.UserAuth.Parameter.CTypeCounter
        objCounter.Count = "42"
        ' The backup's one user gets a counter of 42, which the restore has to turn into 0.
        objBackup.DeviceDataB02.Authentication.UserCollection(0).AuthCounter.TotalCounterList.Add(objCounter)
        Dim strFile As String = Export(objBackup, objInfo, CRYPTO_KEY)

        Dim objControl As AuthRestoreControl = ImportAuth(objInfo, objCurrent, strFile)
        ' ChooseCountersZero returns True once the option is checked. ClickNext only takes over
        ' after that, so the choice is made before the first Next.
        Assert.True(RunAnswered(Function() objControl.Execute(), AddressOf ChooseCountersZero, AddressOf ClickNext))

        Dim objUser As Device.UserAuth.CUserInfo = CDeviceStore.Load(HOST, "").DeviceDataB02.Authentication.UserCollection(0)
        Assert.Equal("0", objUser.AuthCounter.TotalCounterList(0).Count)
    End Sub

    <Fact>
    Public Sub AuthRestoreThatCannotWriteEndsAsNotRun()
        Dim objInfo As CDeviceManagementInfo = NewManagementInfo()
        Dim objCurrent As CDevice = NewDevice("Alice", "carol")
        Dim strFile As String = Export(NewDevice("Alice", "dave"), objInfo, CRYPTO_KEY)

        ' No printer answers at the host address.
        Dim objControl As AuthRestoreControl = ImportAuth(objInfo, objCurrent, strFile)
        ' Execute reports False, and the failed write leaves no device file at HOST.
        Assert.False(RunAnswered(Function() objControl.Execute(), AddressOf ClickNext))
        Assert.False(File.Exists(CDeviceStore.GetFileName(HOST)))
    End Sub

    <Fact>
    Public Sub ImportAuthSettingRefusesABackupOfAnotherSecurityLevel()
        Dim objInfo As CDeviceManagementInfo = NewManagementInfo()
        Dim objBackup As CDevice = NewDevice("Alice", "dave")
        ' The backup's level differs from the current device's, which keeps the level NewDevice
        ' leaves.
        objBackup.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Security.SecurityLevel = "High"
        Dim strFile As String = Export(objBackup, objInfo, CRYPTO_KEY)
        Dim objRestore As CDevice = Nothing

        Dim objImport As New CFileImport(m_Parent)
        Assert.False(RunAnswered(Function() objImport.ExecuteImportAuthSetting(objRestore, NewDevice("Alice", "carol"), objInfo, m_Folder),
                                 ChooseFile(strFile), TypeKey(CRYPTO_KEY)))
        ' OnSecurity tells the caller that the security level caused the refusal. The backup is
        ' not handed out.
        Assert.True(objImport.OnSecurity)
        Assert.Null(objRestore)
    End Sub

    ''' <summary>File > Auth restore up to the wizard: the backup read, the control made.</summary>
    Private Function ImportAuth(ByVal objInfo As CDeviceManagementInfo, ByVal objCurrent As CDevice, ByVal strFile As String) As AuthRestoreControl
        ' The import is asserted to succeed, so a test using this helper fails here if the backup
        ' cannot be read. That happens before its wizard is ever run.
        Dim objBackup As CDevice = Nothing
        Dim objImport As New CFileImport(m_Parent)
        Assert.True(RunAnswered(Function() objImport.ExecuteImportAuthSetting(objBackup, objCurrent, objInfo, m_Folder),
                                ChooseFile(strFile), TypeKey(CRYPTO_KEY)))
        ' bDeviceConflict and CanUseAuthDevice are read from the import just run, so they are
        ' taken only after ExecuteImportAuthSetting returns. Nothing runs until the caller calls
        ' Execute.
        Return New AuthRestoreControl(objInfo, objBackup, m_Parent, m_Folder, m_Folder, CRYPTO_KEY, "ImportTests", m_Folder,
                                      objImport.bDeviceConflict, objImport.CanUseAuthDevice)
    End Function

#End Region

#Region "Import from another device"

    <Fact>
    Public Sub LoadAbbrFromOldDeviceAddsTheSpeedDialsOfTheOtherDevice()
        Dim objOther As CDevice = NewDevice("Bob")
        ' Slot 2 of the other device stays empty; Bob is its speed dial 1.
        objOther.DeviceDataB02.Address.AbbrCollection.Add(New Device.Address.CAbbr With {.AbbrNo = "2"})
        CDeviceStore.Save(OTHER_HOST, objOther, "")
        Dim objDevice As CDevice = NewDevice("Alice")
        ' DeviceData is set from DeviceDataB02, and the slots below are added through DeviceData.
        ' Slot 1 holds Alice, and slots 2 and 3 are empty.
        objDevice.DeviceData = objDevice.DeviceDataB02
        objDevice.DeviceData.Address.AbbrCollection.Add(New Device.Address.CAbbr With {.AbbrNo = "2"})
        objDevice.DeviceData.Address.AbbrCollection.Add(New Device.Address.CAbbr With {.AbbrNo = "3"})

        Dim objAccess As New CDeviceAccess(m_Parent, NewParameterInfo(objDevice))
        ' An empty string means the load ended without a message. The cancel test below gets a
        ' message key instead.
        Assert.Equal("", RunAnswered(Function() objAccess.LoadAbbrFromOldDevice(0, 0, objDevice, 0), ChooseDevice(OTHER_HOST)))

        ' Bob, the other device's speed dial 1, lands in slot 2, the first empty slot here,
        ' because Alice holds slot 1. It takes the number 2 of that slot rather than the 1 it had.
        Assert.Equal("Bob", objDevice.DeviceData.Address.AbbrCollection(1).Name)
        Assert.Equal("2", objDevice.DeviceData.Address.AbbrCollection(1).AbbrNo)
        ' The other device's empty slot is not brought over.
        Assert.Equal(Device.Common.CEnumDefine.EEditFlag.NoEntry, objDevice.DeviceData.Address.AbbrCollection(2).EditFlag)
    End Sub

    <Fact>
    Public Sub LoadTrackFromOldDeviceAddsTheAccountsTheDeviceHasNot()
        Dim objOther As CDevice = NewDevice("Bob")
        ' The other device has sales and lab; the device itself already has sales.
        objOther.DeviceDataB02.Authentication.TrackCollection.Add(NewTrack("sales"))
        objOther.DeviceDataB02.Authentication.TrackCollection.Add(NewTrack("lab"))
        CDeviceStore.Save(OTHER_HOST, objOther, "")
        Dim objDevice As CDevice = NewDevice("Alice")
        objDevice.DeviceData = objDevice.DeviceDataB02
        ' Accounts without user authentication, ten at most.
        With objDevice.DeviceData.Authentication
            .AuthSetting.AuthMode.AuthType = "None"
            .AuthSetting.TrackMode.TrackType = "AccountPassword"
            .AuthCapability.MaxEntry = "10"
            .TrackCollection.Add(NewTrack("sales"))
        End With

        Dim objAccess As New CDeviceAccess(m_Parent, NewParameterInfo(objDevice))
        Assert.Equal("", RunAnswered(Function() objAccess.LoadTrackFromOldDevice(objDevice), ChooseDevice(OTHER_HOST)))

        ' sales appears once. Only lab, the account the device lacked, is added, after the
        ' existing entry.
        Assert.Equal({"sales", "lab"}, objDevice.DeviceData.Authentication.TrackCollection.Select(Function(objTrack) objTrack.TrackSetting.TrackName).ToArray())
    End Sub

    <Fact>
    Public Sub LoadAbbrFromOldDeviceThatIsCancelledAddsNothing()
        ' The other device is stored, so only the cancel can stop the load.
        CDeviceStore.Save(OTHER_HOST, NewDevice("Bob"), "")
        Dim objDevice As CDevice = NewDevice("Alice")
        objDevice.DeviceData = objDevice.DeviceDataB02
        objDevice.DeviceData.Address.AbbrCollection.Add(New Device.Address.CAbbr With {.AbbrNo = "2"})

        Dim objAccess As New CDeviceAccess(m_Parent, NewParameterInfo(objDevice))
        ' CancelDialog presses the cancel button of whatever form is on top, here the device
        ' import dialog. The load then returns this message key instead of an empty string.
        Assert.Equal("Message_CancelDataLoad", RunAnswered(Function() objAccess.LoadAbbrFromOldDevice(0, 0, objDevice, 0), AddressOf CancelDialog))
        ' Slot 2 stays empty.
        Assert.Equal("", objDevice.DeviceData.Address.AbbrCollection(1).Name)
    End Sub

#End Region

#Region "Devices and files"

    ''' <summary>The record of the device at HOST, its address book, users and admin settings loaded.</summary>
    Private Function NewManagementInfo() As CDeviceManagementInfo
        ' Every call gives the same host and MAC address, so records built apart still name the
        ' same device. Each test's export and import depend on that match.
        Dim objInfo As New CDeviceManagementInfo
        With objInfo
            .HostAddress = HOST
            .SysObjectId = "1.3.6.1.4.1.99999.1"
            .MacAddress = "00:00:5E:00:53:01"
            .MarketArea = "Japan"
            ' Address book, authentication and admin settings are all marked to be loaded.
            For Each enmFunction As CEnumDefine.EFunction In {CEnumDefine.EFunction.ADDRESS, CEnumDefine.EFunction.AUTH, CEnumDefine.EFunction.ADMIN}
                .LoadConfigList.Add(New CLoadConfig With {.FunctionKind = enmFunction, .DoLoad = True})
            Next
        End With
        Return objInfo
    End Function

    ''' <summary>A device as read from a printer: one speed dial, and the users named.</summary>
    Private Shared Function NewDevice(ByVal strAbbrName As String, ByVal ParamArray arrUserNames() As String) As CDevice
        Dim objDevice As New CDevice
        With objDevice.DeviceDataB02
            ' Speed dial 1 and each user carry the Update flag, like entries read from a printer.
            .Address.AbbrCollection.Add(New Device.Address.CAbbr With {.AbbrNo = "1", .Name = strAbbrName,
                                                                       .EditFlag = Device.Common.CEnumDefine.EEditFlag.Update})
            .Authentication.AuthSetting.AuthMode.AuthType = "Device"
            .Authentication.AuthSetting.TrackMode.TrackType = "None"
            For Each strName As String In arrUserNames
                Dim objUser As New Device.UserAuth.CUserInfo With {.EditFlag = Device.Common.CEnumDefine.EEditFlag.Update}
                objUser.AuthUserSetting.UserName = strName
                .Authentication.UserCollection.Add(objUser)
            Next
            .DeviceAdminSetting.DeviceDetailInfo.LoadingOption.CardAuthenticationDevice = "OFF"
            .DeviceAdminSetting.DeviceDetailInfo.LoadingOption.BiometricAuthenticationDevice = "OFF"
            .DeviceAdminSetting.DeviceDetailInfo.LoadingOption.LoadableDevice = "OFF"
        End With
        ' The other two data sets are filled from DeviceDataB02 only once it holds everything
        ' above.
        objDevice.DeviceData = objDevice.DeviceDataB02.Copy()
        objDevice.DeviceDataB01 = objDevice.DeviceDataB02.Copy()
        Return objDevice
    End Function

    Private Shared Function NewTrack(ByVal strName As String) As Device.UserAuth.CTrackInfo
        Dim objTrack As New Device.UserAuth.CTrackInfo With {.EditFlag = Device.Common.CEnumDefine.EEditFlag.Update}
        objTrack.TrackSetting.TrackName = strName
        Return objTrack
    End Function

    Private Function NewParameterInfo(ByVal objDevice As CDevice) As CParameterInfo
        Return New CParameterInfo(NewManagementInfo(), "ImportTests", m_Folder, m_Folder, objDevice)
    End Function

    ''' <summary>File > Export all: the device's backup, encrypted with the key.</summary>
    Private Function Export(ByVal objDevice As CDevice, ByVal objInfo As CDeviceManagementInfo, ByVal strKey As String) As String
        ' Each export gets a new file name, because the folder is kept between runs and shared by
        ' every test.
        Dim strFile As String = Path.Combine(m_Folder, Guid.NewGuid().ToString("N") & ".bin")
        ' The export is asserted here, so a failing export stops the test before any dialog opens.
        Assert.True(CLocalFileConctol.ExportToFile(objDevice, objInfo.Copy(), strFile, strKey))
        Return strFile
    End Function

#End Region

#Region "Answering the dialogs"

    ''' <summary>
    ''' Runs the call while a timer answers the dialogs it opens: each answer is offered the
    ''' topmost open form and returns True once it is done with it; the answers are used in turn.
    ''' </summary>
    Private Shared Function RunAnswered(Of T)(ByVal objCall As Func(Of T), ByVal ParamArray arrAnswers() As Func(Of Form, Boolean)) As T
        Dim intNext As Integer = 0
        ' A Windows Forms timer ticks on this thread. The call blocks inside each dialog's modal
        ' loop, which keeps dispatching the ticks, so the answers run while the call waits for
        ' them.
        Using objTimer As New Timer With {.Interval = 100}
            AddHandler objTimer.Tick, Sub()
                                          ' Nothing happens once every answer is used or while no
                                          ' form is open. m_Parent is never shown, so it never
                                          ' counts as an open form.
                                          If intNext < arrAnswers.Length AndAlso Application.OpenForms.Count > 0 Then
                                              ' The last open form is taken as the topmost. An
                                              ' answer that returns False is offered again on the
                                              ' next tick, 100 ms later; only True moves on. For
                                              ' example, with ChooseFile then TypeKey, ChooseFile
                                              ' fills the file dialog and returns True, and
                                              ' TypeKey then returns False until the key form is
                                              ' on top.
                                              If arrAnswers(intNext)(Application.OpenForms(Application.OpenForms.Count - 1)) Then
                                                  intNext += 1
                                              End If
                                          End If
                                      End Sub
            objTimer.Start()
            ' The timer is disposed as the call returns, and any answers still unused are dropped.
            Return objCall()
        End Using
    End Function

    ''' <summary>The open file dialog: types the file name and opens it.</summary>
    Private Shared Function ChooseFile(ByVal strFile As String) As Func(Of Form, Boolean)
        Return Function(frm)
                   ' The file name box is the only ComboBox of exactly that type (not a subclass)
                   ' with the DropDown style.
                   Dim objNames = AllControls(frm).OfType(Of ComboBox)().Where(Function(cmb) cmb.GetType() Is GetType(ComboBox) AndAlso cmb.DropDownStyle = ComboBoxStyle.DropDown).ToList()
                   ' If there is no such box, more than one, or no accept button, the form is not
                   ' the file dialog or not ready yet, and the answer waits.
                   If objNames.Count <> 1 OrElse frm.AcceptButton Is Nothing Then
                       Return False
                   End If
                   objNames(0).Text = strFile
                   frm.AcceptButton.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>The key dialog: types the key and confirms it.</summary>
    Private Shared Function TypeKey(ByVal strKey As String) As Func(Of Form, Boolean)
        Return Function(frm)
                   ' Forms other than the key dialog are left for the next tick.
                   If Not TypeOf frm Is FInputCryptoKey Then
                       Return False
                   End If
                   ' Find searches all nested controls. Taking item 0 throws if the dialog has no
                   ' control of that name.
                   frm.Controls.Find("txtPassword", True)(0).Text = strKey
                   DirectCast(frm.Controls.Find("btnOK", True)(0), Button).PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>The device import dialog: picks the printer and confirms.</summary>
    Private Shared Function ChooseDevice(ByVal strHost As String) As Func(Of Form, Boolean)
        Return Function(frm)
                   ' The device import dialog is recognised by its form name.
                   If frm.Name <> "FDeviceImport" Then
                       Return False
                   End If
                   ' The entry equal to the host string is selected before the dialog is
                   ' confirmed.
                   DirectCast(frm.Controls.Find("cmbDevice", True)(0), ComboBox).SelectedItem = strHost
                   frm.AcceptButton.PerformClick()
                   Return True
               End Function
    End Function

    Private Shared Function CancelDialog(ByVal frm As Form) As Boolean
        ' A form without a cancel button is left alone and asked again on the next tick.
        If frm.CancelButton Is Nothing Then
            Return False
        End If
        frm.CancelButton.PerformClick()
        Return True
    End Function

    ''' <summary>The wizard: Next whenever it is enabled, until the wizard closes.</summary>
    Private Shared Function ClickNext(ByVal frm As Form) As Boolean
        ' Only the wizard is pressed; other forms are ignored.
        If TypeOf frm Is AuthRestoreWizard Then
            Dim btnNext As Button = DirectCast(frm.Controls.Find("btnNext_Acs", True)(0), Button)
            ' While Next is disabled the tick does nothing and tries again later.
            If btnNext.Enabled Then
                btnNext.PerformClick()
            End If
        End If
        ' This always returns False, so the answer never ends. It keeps pressing Next until the
        ' wizard closes and the call returns.
        Return False
    End Function

    ''' <summary>The wizard's start page: counters zero.</summary>
    Private Shared Function ChooseCountersZero(ByVal frm As Form) As Boolean
        If Not TypeOf frm Is AuthRestoreWizard Then
            Return False
        End If
        ' The option is checked directly and the page stays open. ClickNext, the next answer, goes
        ' on from there.
        DirectCast(frm.Controls.Find("rdoZero", True)(0), RadioButton).Checked = True
        Return True
    End Function

#End Region

End Class
