Imports System.IO
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio
Imports DataObjectV2 = DRADEVIO.bt.psa.v2.DataObject
Imports DataObjectV32 = DRADEVIO.bt.psa.v3.DataObjectV32
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422

''' <summary>
''' The host's calls of the plug-in (CCaldaLio), one job each, on local files and printers (device
''' files of the printer stand-in in PSA_DEVICE_DIR) that the tests make. The data folder is the
''' output folder, which holds the shipped model definitions (Define\CaldaLio).
''' </summary>
<Collection("Validater")>
Public Class PluginTests

    ''' <summary>
    ''' Runs once, before the class is first used. A folder already named in the environment is
    ''' kept; otherwise every printer the tests save goes to one folder under the temp path.
    ''' </summary>
    Shared Sub New()
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("PSA_DEVICE_DIR")) Then
            Environment.SetEnvironmentVariable("PSA_DEVICE_DIR", Path.Combine(Path.GetTempPath(), "CaldaLioTests.Devices"))
        End If
    End Sub

#Region "Helpers"
    ''' <summary>A new local file in the data folder (its name), saved by the plug-in under KEY.</summary>
    Private Shared Function NewLocalFile(ByVal objPlugin As CCaldaLio) As String
        ' A GUID name keeps the files of different tests and runs apart in the shared data folder.
        Dim strName As String = Guid.NewGuid().ToString("N") & ".dat"
        ' Empty source path and key make SaveLocalFile create a new device instead of re-keying an
        ' existing file. AcceptingDialogs answers the dialogs it shows along the way.
        Assert.True(AcceptingDialogs(Function() objPlugin.SaveLocalFile("", "", m_DataFolder & strName, KEY)))
        Return strName
    End Function

    ''' <summary>A printer on this machine with the device of a new local file (its host address).</summary>
    Private Shared Function NewPrinter(ByVal strAdminPassword As String) As String
        Dim strHost As String = "printer-" & Guid.NewGuid().ToString("N")
        ' The plug-in's record carries the new host name, so the device written to the local file
        ' already has that HostAddress. The printer tests check this after loading.
        Dim objPlugin As CCaldaLio = NewPlugin(NewRecord(strHost))
        Dim objDevice As DataObjectV422.CDevice = MainControl.CLocalFileConctol.GetDeviceData(m_DataFolder & NewLocalFile(objPlugin), KEY)
        ' The device is stored under the host with the admin password that ConfirmAdmin checks
        ' later.
        DRADEVIO.bt.psa.v4.SdkLibV422.CDeviceStore.Save(strHost, objDevice, strAdminPassword)
        Return strHost
    End Function

    ''' <summary>Opens the device window of the record as the host does; its device as loaded.</summary>
    Private Shared Function OpenWindow(ByVal objRecord As CDeviceManagementInfo, ByRef strTitle As String) As DataObjectV422.CDevice
        ' The window is shown before its title and device are read. The Finally disposes the
        ' window even when the cast below fails.
        Dim objForm As Form = NewPlugin(objRecord).GetDeviceInfoForm()
        Try
            objForm.Show()
            strTitle = objForm.Text
            Return CType(objForm, GUI.Main.FDeviceView).TargetDevice
        Finally
            objForm.Dispose()
        End Try
    End Function
#End Region

    <Fact>
    Public Sub OpensTheDeviceWindowOnALocalFile()
        Dim strTitle As String = ""
        Dim strFile As String = NewLocalFile(NewPlugin(NewRecord("local-host")))

        ' The record holds only the bare name that NewLocalFile returned, so the window finds the
        ' file in the data folder where it was saved.
        Dim objDevice As DataObjectV422.CDevice = OpenWindow(NewRecord("local-host", strFile), strTitle)

        Assert.NotNull(objDevice)
        Assert.Equal("Model 652", objDevice.ModelName)
        ' Only the tail of the title is checked, the part built from the record's names and host.
        ' Whatever comes before the dash is left free.
        Assert.EndsWith(" - G:R:local-host", strTitle)
    End Sub

    <Fact>
    Public Sub OpensTheDeviceWindowOnAPrinter()
        Dim strTitle As String = ""
        Dim strHost As String = NewPrinter("secret")

        Dim objDevice As DataObjectV422.CDevice = OpenWindow(NewRecord(strHost), strTitle)

        Assert.NotNull(objDevice)
        Assert.Equal(strHost, objDevice.HostAddress)
        Assert.EndsWith(" - G:R:" & strHost, strTitle)
    End Sub

    <Fact>
    Public Sub SavesANewLocalFileAndReKeysItOnlyWithItsKey()
        Dim objPlugin As CCaldaLio = NewPlugin(NewRecord("rekey-host"))
        Dim strFile As String = m_DataFolder & NewLocalFile(objPlugin)
        Dim strReKeyed As String = strFile & ".new"

        ' Re-keying reads the source file with its current key and writes the target under the new
        ' key; here it succeeds.
        Assert.True(objPlugin.SaveLocalFile(strFile, KEY, strReKeyed, "NewKey"))
        ' The re-keyed file no longer opens with the old key, so the call returns False and writes
        ' no target file.
        Assert.False(objPlugin.SaveLocalFile(strReKeyed, KEY, strFile & ".bad", "Other"))
        Assert.False(File.Exists(strFile & ".bad"))
        ' The file opens with the new key and still holds the host that the record gave the new
        ' file.
        Assert.Equal("rekey-host", objPlugin.ConvertToV2DataFormat(strReKeyed, "NewKey").HostAddress)
    End Sub

    <Fact>
    Public Sub ConvertsALocalFileToTheOlderFormats()
        Dim objPlugin As CCaldaLio = NewPlugin(NewRecord("convert-host"))
        Dim strFile As String = m_DataFolder & NewLocalFile(objPlugin)

        Dim objV20 As DataObjectV2.CDevice = objPlugin.ConvertToV2DataFormat(strFile, KEY)
        ' Both conversions read the same file with the same key, and the V2 result must still
        ' carry DeviceDataB02.
        Dim objAll As DataObjectV2.IDevice() = objPlugin.ConvertToAllDataFormat(strFile, KEY)

        Assert.Equal("Model 652", objV20.ModelName)
        Assert.NotNull(objV20.DeviceDataB02)
        ' There are fourteen formats. Index 0 is the V4.22 device, 12 is V2 and 13 is V3.2; the
        ' others are only checked for being set.
        Assert.Equal(14, objAll.Length)
        Assert.IsType(Of DataObjectV422.CDevice)(objAll(0))
        Assert.IsType(Of DataObjectV2.CDevice)(objAll(12))
        Assert.IsType(Of DataObjectV32.CDevice)(objAll(13))
        Assert.All(objAll, Sub(objDevice) Assert.NotNull(objDevice))
    End Sub

    <Fact>
    Public Sub ConfirmsOnlyThePrintersAdminPassword()
        Dim strHost As String = NewPrinter("secret")
        Dim objPlugin As CCaldaLio = NewPlugin(NewRecord(strHost))

        ' Only the password the printer was saved with passes. A host with no stored device gives
        ' False rather than an exception.
        Assert.False(objPlugin.ConfirmAdmin("wrong", Nothing))
        Assert.True(objPlugin.ConfirmAdmin("secret", Nothing))
        Assert.False(NewPlugin(NewRecord("no-such-printer")).ConfirmAdmin("secret", Nothing))
    End Sub

    <Fact>
    Public Sub ReadsTheSupportedModelsFromCaldaLioXmlElseTheBuiltInList()
        ' The file is looked for under the start-up folder of the running process. The test writes
        ' it there and deletes it in the Finally, so later tests get the built-in list.
        Dim strFolder As String = Path.Combine(Application.StartupPath, "plugins\PSDA\runtime\plugins")
        Dim strFile As String = strFolder & "\CaldaLio.xml"
        Dim objPlugin As CCaldaLio = NewPlugin(NewRecord("models-host"))
        Directory.CreateDirectory(strFolder)
        File.WriteAllText(strFile, "<Plugin><SysObjectIds>" &
                          "<SysObjectId Id=""1.2.3""><FirmwareVersion>4.1</FirmwareVersion><DeviceDisplayName>One</DeviceDisplayName></SysObjectId>" &
                          "<SysObjectId Id=""4.5.6""><FirmwareVersion>4.2</FirmwareVersion><DeviceDisplayName>Two</DeviceDisplayName></SysObjectId>" &
                          "</SysObjectIds></Plugin>")
        Try
            Dim objKeys As CDeviceKeyCollection = objPlugin.GetTargetKeyCollection()
            ' Each SysObjectId element becomes one key, in file order, with its Id, firmware
            ' version and display name.
            Assert.Equal({"1.2.3 4.1 One", "4.5.6 4.2 Two"}, objKeys.Select(Function(k) k.SysObjectId & " " & k.FirmwareVersion & " " & k.ModelName))
        Finally
            File.Delete(strFile)
        End Try

        ' Asked again after the file is gone, the same plug-in object returns the built-in list of
        ' 16. The file is therefore read on each call rather than kept.
        Assert.Equal(16, objPlugin.GetTargetKeyCollection().Count)
    End Sub

    <Fact>
    Public Sub FillsTheMarketAreaList()
        Dim objCombo As New ComboBox

        ' Nothing back means success; the call binds the combo itself.
        Assert.Null(NewPlugin(NewRecord("market-host")).SetMarketAreaDataSource(objCombo))

        ' Each list item's ValueMember is the combo's value, and the areas come in the order
        ' Japan, North America, Europe.
        Assert.Equal("ValueMember", objCombo.ValueMember)
        Assert.Equal({"Japan", "NorthAmerica", "Europe"},
                     CType(objCombo.DataSource, System.Collections.ArrayList).Cast(Of DRADEVIO.bt.psa.v2.Library.Combo.CComboBoxListItem)().Select(Function(i) i.ValueMember))
    End Sub

    <Fact>
    Public Sub StampsTheLastAccessOfLoadedFunctionsAndTellsTheHost()
        Dim objRecord As CDeviceManagementInfo = NewRecord("access-host")
        Dim objPlugin As CCaldaLio = NewPlugin(objRecord)
        Dim intNotified As Integer = 0
        ' Counts notifications, so the test can show there is one per call and not one per stamped
        ' function.
        AddHandler objPlugin.ChangeDeviceManagement, Sub(sender, objChanged) intNotified += 1
        objRecord.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.COUNTER).LoadOption = CEnumDefine.ELoadOption.OnDemand
        objRecord.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.AUTH).LoadOption = CEnumDefine.ELoadOption.OnDemand

        ' The result is checked in the record's load-config order.
        objPlugin.NotifyLastAccessDate(objRecord)

        Assert.Equal({False, False, True, False, True}, objRecord.LoadConfigList.Select(Function(c) c.IsNoAccess()))
        Assert.Equal(1, intNotified)
    End Sub

    <Fact>
    Public Sub StampsALocalFileWithoutItsSystemAndTellsTheHostOfItsAddressAndAuthChange()
        Dim objRecord As CDeviceManagementInfo = NewRecord("access-local", "access.dat")
        Dim objPlugin As CCaldaLio = NewPlugin(objRecord)
        Dim intNotified As Integer = 0
        AddHandler objPlugin.ChangeDeviceManagement, Sub(sender, objChanged) intNotified += 1
        ' One function is switched off before stamping. For a local file, the first two entries
        ' and the last one stay without an access stamp.
        objRecord.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.COUNTER).DoLoad = False

        objPlugin.NotifyLastAccessDate(objRecord)

        Assert.Equal({True, True, False, False, True}, objRecord.LoadConfigList.Select(Function(c) c.IsNoAccess()))
        Assert.Equal(1, intNotified)
    End Sub

    <Fact>
    Public Sub LoadsTheBulkCopySourceFromItsPrinter()
        Dim strHost As String = NewPrinter("secret")

        ' Nothing is loaded until Execute runs; its Result is a V2 device read from the printer.
        Dim objTask As IExecutableTask = NewPlugin(NewRecord(strHost)).GetBulkCopySourceDeviceLoadTask("BulkCopy.log")

        Assert.True(objTask.Execute())
        Assert.Equal(strHost, CType(objTask.Result, DataObjectV2.CDevice).HostAddress)
        ' An unknown host makes Execute return False instead of throwing.
        Assert.False(NewPlugin(NewRecord("no-such-printer")).GetBulkCopySourceDeviceLoadTask("BulkCopy.log").Execute())
    End Sub

End Class
