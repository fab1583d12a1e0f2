Imports System.IO
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Address.PrefixSuffix
Imports DRADEVIO.bt.psa.v4.SdkLibV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Counter.Parameter
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Status
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422
Imports EEditFlag = DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine.EEditFlag
Imports NodeType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.CCaldaLioTypes.FunctionTreeNodeType

''' <summary>
''' The device info, counter and address-book views (GUI.MdiChild.DeviceInfo, GUI.MdiChild.AddressSetting)
''' in the device window opened as the host opens it, on a printer of the printer stand-in whose
''' device the test makes. The dialogs the views open are answered from a timer, through their own
''' controls.
''' </summary>
<Collection("Validater")>
Public Class InfoAddressViewTests

    Shared Sub New()
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable(CDeviceStore.DEVICE_DIR_VARIABLE)) Then
            Environment.SetEnvironmentVariable(CDeviceStore.DEVICE_DIR_VARIABLE, Path.Combine(Path.GetTempPath(), "CaldaLioTests.Devices"))
        End If
    End Sub

#Region "Jobs"
    <Fact>
    Public Sub DeviceInfoShowsTheDeviceAndThePrinterAndScannerStatus()
        Using objForm As FDeviceView = OpenWindow(NewPrinter())
            SelectNode(objForm, NodeType.DeviceInfoRootType)
            Assert.Contains("Model 652", ListTexts(objForm, "lstDeviceBasicInfo", 1))
            ' The status list shows the printer status, then the scanner status, both as
            ' NewPrinter sets them.
            Assert.Equal({"ビジー", "片面読可能"}, ListTexts(objForm, "lstDeviceStatus", 1))
            Assert.Equal({1, 2}, FindControl(Of ListView)(objForm, "lstDeviceStatus").Items.Cast(Of ListViewItem)().Select(Function(objItem) objItem.StateImageIndex).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub CounterInfoListsTheCountersByTypeAndByKnownPaperSize()
        Using objForm As FDeviceView = OpenWindow(NewPrinter())
            SelectNode(objForm, NodeType.DeviceCounterType)
            ' These are the counts NewPrinter stores. The total 1234 comes first, ahead of the
            ' by-size rows.
            Dim arrCounts As String() = ListTexts(objForm, "lstCounter", 3)
            Assert.Equal("1234", arrCounts(0))
            Assert.Contains("56", arrCounts)
            ' A paper size the resources do not name is left out.
            Assert.DoesNotContain("78", arrCounts)
        End Using
    End Sub

    <Fact>
    Public Sub EditingAPrefixMarksTheTreeAndWriteStoresIt()
        Dim strHost As String = NewPrinter()
        Using objForm As FDeviceView = OpenWindow(strHost)
            SelectNode(objForm, NodeType.AddressPrefixSuffixType)
            ' Row 1 is prefix 2, the empty one; row 0 holds PRE.
            SelectRows(objForm, 1)
            ' The Edit click opens the single-edit dialog, and Accept fills the prefix and suffix
            ' and confirms it.
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnEdit_AcsD").PerformClick(),
                        Accept(Of FSingleEdit)(Sub(frm)
                                                   SetText(frm, "txtPrefix", "SCAN_")
                                                   SetText(frm, "txtSuffix", "_END")
                                               End Sub))

            ' The list now shows both prefixes. The bold node marks the prefix branch as changed
            ' but not yet written.
            Assert.Equal({"PRE", "SCAN_"}, ListTexts(objForm, "lstData", 2))
            Assert.True(FindNode(objForm, NodeType.AddressPrefixSuffixType).NodeFont.Bold)
            Write(objForm)
        End Using
        With Printer(strHost).DeviceAdminSetting.PermanentSetting.Scan
            Assert.Equal("SCAN_", .PrefixSettingList(1).Prefix)
            Assert.Equal("_END", .SuffixSettingList(1).Suffix)
        End With
    End Sub

    <Fact>
    Public Sub ABadPrefixIsRefusedAndTheDialogStaysOpen()
        Using objForm As FDeviceView = OpenWindow(NewPrinter())
            SelectNode(objForm, NodeType.AddressPrefixSuffixType)
            SelectRows(objForm, 0)
            ' The answers follow the dialog's path. They confirm the full-width prefix, dismiss
            ' the message box that refuses it, then cancel the edit dialog, which is still open.
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnEdit_AcsD").PerformClick(),
                        Accept(Of FSingleEdit)(Sub(frm) SetText(frm, "txtPrefix", "ＰＲＥ")),
                        AddressOf AnswerMessage,
                        Function(frm) TypeOf frm Is FSingleEdit AndAlso Click(frm, "btnCancel"))

            ' The device still holds PRE and the node is not bold, so the refused value was never
            ' applied.
            Assert.Equal("PRE", objForm.TargetDevice.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList(0).Prefix)
            Assert.False(FindNode(objForm, NodeType.AddressPrefixSuffixType).NodeFont.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub AddressInfoCountsTheSpeedDialsGroupsAndProgramKeys()
        Using objForm As FDeviceView = OpenWindow(NewPrinter())
            SelectNode(objForm, NodeType.AddressRootType)
            ' These come from NewAddress: one of three speed dial slots in use, no errors, one
            ' group and two program keys.
            Assert.Equal({"1", "3", "0"}, {"lblEntryAbbr", "lblMaxAbbr", "lblErrorAbbr"}.Select(Function(strName) FindControl(Of Label)(objForm, strName).Text))
            Assert.Equal("1", FindControl(Of Label)(objForm, "lblEntryGroup").Text)
            Assert.Equal("2", FindControl(Of Label)(objForm, "lblEntryProgram").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAGroupDeletesItsProgramKeyMarksTheTreeAndWriteStoresIt()
        Dim strHost As String = NewPrinter()
        Using objForm As FDeviceView = OpenWindow(strHost)
            SelectNode(objForm, NodeType.AddressGroupType)
            ' Group 1 is Team, followed by two empty slots.
            Assert.Equal({"Team", "", ""}, ListTexts(objForm, "lstData", 2))
            SelectRows(objForm, 0)
            ' AnswerMessage answers the message box that the delete opens.
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnDelete_Acs").PerformClick(), AddressOf AnswerMessage)

            Assert.Equal({"", "", ""}, ListTexts(objForm, "lstData", 2))
            ' The row shows the deleted icon of the send-mode icon list.
            Assert.Equal(11, FindControl(Of ListView)(objForm, "lstData").Items(0).ImageIndex)
            Assert.Equal("0/3", FindControl(Of Label)(objForm, "lblGroupItemCount").Text)
            Assert.True(FindNode(objForm, NodeType.AddressGroupType).NodeFont.Bold)
            SelectNode(objForm, NodeType.AddressProgramType)
            ' ToTeam, the key that sent to the deleted group, is gone from slot 1. ToOffice, which
            ' sends to the speed dial, stays.
            Assert.Equal({"", "ToOffice", ""}, ListTexts(objForm, "lstData", 2))
            Write(objForm)
        End Using
        ' After Write, the stored printer has group 1 and program key 1 empty, with program key 2
        ' still in place.
        With Printer(strHost).Address
            Assert.False(.GroupAbbrCollection(0).IsEntry())
            Assert.False(.ProgramKeyCollection(0).IsEntry())
            Assert.True(.ProgramKeyCollection(1).IsEntry())
        End With
    End Sub

    <Fact>
    Public Sub DeletingAProgramKeyMarksTheTreeAndWriteStoresIt()
        Dim strHost As String = NewPrinter()
        Using objForm As FDeviceView = OpenWindow(strHost)
            SelectNode(objForm, NodeType.AddressProgramType)
            SelectRows(objForm, 1)
            ' Row 1 is ToOffice.
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnDelete_Acs").PerformClick(), AddressOf AnswerMessage)

            ' Only ToOffice goes; ToTeam and the group it sends to stay.
            Assert.Equal({"ToTeam", "", ""}, ListTexts(objForm, "lstData", 2))
            Assert.True(FindNode(objForm, NodeType.AddressProgramType).NodeFont.Bold)
            Write(objForm)
        End Using
        With Printer(strHost).Address
            Assert.True(.ProgramKeyCollection(0).IsEntry())
            Assert.False(.ProgramKeyCollection(1).IsEntry())
        End With
    End Sub

    <Fact>
    Public Sub APastedProgramKeyTakesTheNextEmptyKey()
        Using objForm As FDeviceView = OpenWindow(NewPrinter())
            SelectNode(objForm, NodeType.AddressProgramType)
            SelectRows(objForm, 1)
            FindControl(Of Button)(objForm, "btnCopy_Acs").PerformClick()
            ' Row 0 is selected for the paste, yet the paste does not overwrite it.
            SelectRows(objForm, 0)
            FindControl(Of Button)(objForm, "btnPaste_Acs").PerformClick()

            Assert.Equal({"ToTeam", "ToOffice", "ToOffice"}, ListTexts(objForm, "lstData", 2))
            ' The pasted key takes slot 3, the next empty key, with key number 3.
            Assert.Equal("3", objForm.TargetDevice.DeviceData.Address.ProgramKeyCollection(2).KeyNo)
            Assert.True(FindNode(objForm, NodeType.AddressProgramType).NodeFont.Bold)
        End Using
    End Sub
#End Region

#Region "Rules"
    <Fact>
    Public Sub APrefixOutsideAsciiIsRefusedWithItsMessage()
        ' The validator checks against the model definitions that Init reads, so Init has to run
        ' before Validator.
        Define.Validater.Init(m_DataFolder, "Japan", False, "")
        Dim objScan As New DataObjectV422.Device.AdminSetting.Permanent.CScan
        objScan.PrefixSettingList.Add(New DataObjectV422.Device.AdminSetting.Permanent.Parameter.CPrefixSetting With {.Index = "1", .Prefix = "ＰＲＥ"})
        Dim strError As String = ""

        ' strError receives a message key. The full-width prefix fails as not ASCII, while the
        ' ASCII PRE passes the same call.
        Assert.False(Utility.CPrefixSuffix.Validator(objScan, strError))
        Assert.Equal("ValidateError_NotAscii", strError)
        objScan.PrefixSettingList(0).Prefix = "PRE"
        Assert.True(Utility.CPrefixSuffix.Validator(objScan, strError))
    End Sub

    <Fact>
    Public Sub DeletingASpeedDialUnlinksItFromItsGroupAndItsProgramKey()
        Dim objAddress As DataObjectV422.Device.CAddress = NewAddress()

        ' The group removal is also given the program keys. Between the two calls both keys are
        ' cleared: key 1 sends to the group left empty, and key 2 sends to speed dial 001.
        Utility.CGroupAbbr.RemoveAbbrData(objAddress.GroupAbbrCollection, New ArrayList From {"001"}, objAddress.ProgramKeyCollection,
                                          New DataObjectV422.Device.AdminSetting.Permanent.CTsi)
        Utility.CProgramKey.RemoveAbbrData(objAddress.ProgramKeyCollection, "001")

        ' The group lost its only member, so it goes, with the program key sending to it.
        Assert.Equal(EEditFlag.Delete, objAddress.GroupAbbrCollection(0).EditFlag)
        Assert.Empty(objAddress.GroupAbbrCollection(0).AbbrNoList)
        Assert.False(objAddress.ProgramKeyCollection(0).IsExist())
        Assert.False(objAddress.ProgramKeyCollection(1).IsExist())
    End Sub
#End Region

#Region "Helpers"
    ''' <summary>
    ''' Three slots each of speed dials, groups and program keys: speed dial 1 (e-mail) in group 1,
    ''' program key 1 sending to the group and program key 2 to the speed dial.
    ''' </summary>
    Private Shared Function NewAddress() As DataObjectV422.Device.CAddress
        Dim objAddress As New DataObjectV422.Device.CAddress
        With objAddress
            For i As Integer = 1 To 3
                ' Speed dial and group numbers are three digits, 001 to 003, while key numbers are
                ' plain 1 to 3. These are the forms the tests compare with.
                .AbbrCollection.Add(New CAbbr With {.AbbrNo = i.ToString("000")})
                .GroupAbbrCollection.Add(New CGroupAbbr With {.GroupAbbrNo = i.ToString("000")})
                .ProgramKeyCollection.Add(New CProgramKey With {.KeyNo = i.ToString()})
            Next
            With .AbbrCollection(0)
                .Name = "Office"
                .EditFlag = EEditFlag.Update
                .SendConfiguration.AddressInfo.SendMode = "Email"
                .SendConfiguration.AddressInfo.EmailMode.ToInfo = "office@example.com"
            End With
            With .GroupAbbrCollection(0)
                .Name = "Team"
                .EditFlag = EEditFlag.Update
                ' The group's member list refers to speed dial 001 by its number.
                .AbbrNoList.Add("001")
            End With
            With .ProgramKeyCollection(0)
                .Name = "ToTeam"
                .EditFlag = EEditFlag.Update
                .SendConfiguration.AddressInfo.SendMode = "GroupAbbr"
                .SendConfiguration.AddressInfo.GroupAbbrNo = "001"
            End With
            With .ProgramKeyCollection(1)
                .Name = "ToOffice"
                .EditFlag = EEditFlag.Update
                .SendConfiguration.AddressInfo.SendMode = "Abbr"
                .SendConfiguration.AddressInfo.AbbrNo = "001"
            End With
        End With
        Return objAddress
    End Function

    ''' <summary>
    ''' A printer of the printer stand-in (its device built by the plug-in for a new local file, the
    ''' dialogs answered with their defaults) holding NewAddress, prefix 1 "PRE" and an empty prefix 2,
    ''' counters and a busy printer; its host address.
    ''' </summary>
    Private Shared Function NewPrinter() As String
        ' Each call makes a new host, so every test works on a printer of its own.
        Dim strHost As String = "infoaddress-" & Guid.NewGuid().ToString("N")
        Dim strFile As String = Path.Combine(Path.GetTempPath(), strHost & ".dat")
        ' The plug-in saves a local file for a new record while AcceptingDialogs takes each
        ' dialog's defaults. The device is then read back from that file with the same KEY and
        ' built up further.
        Assert.True(AcceptingDialogs(Function() NewPlugin(NewRecord(strHost)).SaveLocalFile("", "", strFile, KEY)))

        Dim objDevice As DataObjectV422.CDevice = MainControl.CLocalFileConctol.GetDeviceData(strFile, KEY)
        ' The address book the plug-in built is replaced with NewAddress.
        objDevice.DeviceDataB02.Address = NewAddress()
        With objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan
            .PrefixSettingList.Clear()
            .SuffixSettingList.Clear()
            ' Prefix 1 holds PRE and suffix 1 stays empty, while setting 2 of each keeps its
            ' defaults. Rows 0 and 1 of the prefix list are therefore settings 1 and 2.
            .PrefixSettingList.Add(New DataObjectV422.Device.AdminSetting.Permanent.Parameter.CPrefixSetting With {.Index = "1", .Prefix = "PRE", .EditFlag = EEditFlag.NoSetting})
            .PrefixSettingList.Add(New DataObjectV422.Device.AdminSetting.Permanent.Parameter.CPrefixSetting With {.Index = "2"})
            .SuffixSettingList.Add(New DataObjectV422.Device.AdminSetting.Permanent.Parameter.CSuffixSetting With {.Index = "1", .EditFlag = EEditFlag.NoSetting})
            .SuffixSettingList.Add(New DataObjectV422.Device.AdminSetting.Permanent.Parameter.CSuffixSetting With {.Index = "2"})
        End With
        With objDevice.AdminDeviceInfo
            .PrinterStatus.Status = CPrinterStatus.EDevicePrinterStatus.E91_ビジー
            .ScannerStatus.Status = CScannerStatus.EDeviceScannerStatus.I02_片面読可能
            .CounterInfo.TotalCounterInfoList.Add(New CCounterValue With {.CounterType = "TotalType", .Value = 1234})
            .CounterInfo.DetailCounterInfo.BySizeCounterInfoList.Add(New CBySizeCounterInfo With {.SizeCode = "A4", .PaperType = "General", .Count = 56})
            ' This row differs from the A4 one only in size code and count, and only the A4 count
            ' shows in the counter view.
            .CounterInfo.DetailCounterInfo.BySizeCounterInfoList.Add(New CBySizeCounterInfo With {.SizeCode = "Z9", .PaperType = "General", .Count = 78})
        End With
        ' The other two data sets are filled from DeviceDataB02 once it is complete. The device is
        ' then stored at the host the window opens.
        objDevice.DeviceData = objDevice.DeviceDataB02.Copy()
        objDevice.DeviceDataB01 = objDevice.DeviceDataB02.Copy()
        CDeviceStore.Save(strHost, objDevice, "")
        Return strHost
    End Function

    Private Shared Function Click(ByVal ctlParent As Control, ByVal strName As String) As Boolean
        ' This always returns True, so it can end an answer. Callers put a type check before it
        ' with AndAlso, so the click happens only when the check passes.
        FindControl(Of Button)(ctlParent, strName).PerformClick()
        Return True
    End Function
#End Region

#Region "Answering the dialogs"

    ''' <summary>
    ''' The dialog of type T: filled by the action, then confirmed with its accept button (posted, so
    ''' that a message box it opens is answered in turn).
    ''' </summary>
    Private Shared Function Accept(Of T As Form)(ByVal objFill As Action(Of Form)) As Func(Of Form, Boolean)
        Return Function(frm)
                   ' Forms of another type are left for the next tick.
                   If Not TypeOf frm Is T Then
                       Return False
                   End If
                   ' The action receives the dialog as a Form and fills its controls by name.
                   objFill(frm)
                   ' The click is posted, so this answer returns True before the click runs. If
                   ' the click ran inline and opened a message box, the answer would not return
                   ' until that box closed.
                   frm.BeginInvoke(New Action(AddressOf frm.AcceptButton.PerformClick))
                   Return True
               End Function
    End Function

#End Region

End Class
