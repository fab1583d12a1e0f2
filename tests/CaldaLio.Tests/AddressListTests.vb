Imports System.IO
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main
Imports DRADEVIO.bt.psa.v4.SdkLibV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422
Imports EEditFlag = DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine.EEditFlag
Imports NodeType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.CCaldaLioTypes.FunctionTreeNodeType

''' <summary>
''' The address-book lists of speed dials, mail subjects, mail texts and program-key page names
''' (GUI.MdiChild.AddressSetting.MfpAbbrSetting, MfpTitleSetting, MfpTextSetting, MfpPageNameSetting)
''' in the device window opened as the host opens it, on a printer of the printer stand-in whose
''' device the test makes. Message boxes are answered from a timer.
''' </summary>
<Collection("Validater")>
Public Class AddressListTests

    ''' <summary>
    ''' Runs once, before any test of the class makes a printer. When the device-folder variable is
    ''' unset, the printers the tests make are kept in a folder under the temp path; a value that is
    ''' already set is left as it is.
    ''' </summary>
    Shared Sub New()
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable(CDeviceStore.DEVICE_DIR_VARIABLE)) Then
            Environment.SetEnvironmentVariable(CDeviceStore.DEVICE_DIR_VARIABLE, Path.Combine(Path.GetTempPath(), "CaldaLioTests.Devices"))
        End If
    End Sub

#Region "Jobs"
    <Fact>
    Public Sub TheSpeedDialsAreListed()
        ' NewPrinter fills only speed dial 1 of its three slots. So column 2 (name) and column 4
        ' (address) are blank for rows 2 and 3, and the count label reads one filled slot of
        ' three.
        Using objForm As FDeviceView = OpenWindow(NewPrinter())
            SelectNode(objForm, NodeType.AddressSpeedDialType)
            Assert.Equal({"1", "2", "3"}, ListTexts(objForm, 1))
            Assert.Equal({"Office", "", ""}, ListTexts(objForm, 2))
            Assert.Equal({"office@example.com", "", ""}, ListTexts(objForm, 4))
            Assert.Equal("1/3", FindControl(Of Label)(objForm, "lblDialItemCount").Text)
            ' No editor, search or renumbering.
            Assert.False(FindControl(Of Button)(objForm, "btnEdit_AcsD").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DeletingASpeedDialUnlinksItMarksTheTreeAndWriteStoresIt()
        ' The host is kept so the printer can be read back after the window is closed.
        Dim strHost As String = NewPrinter()
        Using objForm As FDeviceView = OpenWindow(strHost)
            SelectNode(objForm, NodeType.AddressSpeedDialType)
            SelectRows(objForm, 0)
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnDelete_Acs").PerformClick(), AddressOf AnswerMessage)

            Assert.Equal({"", "", ""}, ListTexts(objForm, 2))
            Assert.Equal("0/3", FindControl(Of Label)(objForm, "lblDialItemCount").Text)
            ' A bold tree node marks a list with edits that are not yet written.
            Assert.True(FindNode(objForm, NodeType.AddressSpeedDialType).NodeFont.Bold)
            ' Its only group goes, with the key sending to the group and the key sending to it.
            SelectNode(objForm, NodeType.AddressGroupType)
            Assert.Equal({"", "", ""}, ListTexts(objForm, 2))
            SelectNode(objForm, NodeType.AddressProgramType)
            Assert.Equal({"", "", ""}, ListTexts(objForm, 2))
            Write(objForm)
        End Using
        With Printer(strHost).Address
            Assert.False(.AbbrCollection(0).IsEntry())
            Assert.False(.GroupAbbrCollection(0).IsEntry())
            Assert.False(.ProgramKeyCollection(0).IsEntry())
            Assert.False(.ProgramKeyCollection(1).IsEntry())
        End With

        ' Edit > clear all blanks the whole address book; once written, the printer holds nothing edited.
        strHost = NewPrinter()
        Using objForm As FDeviceView = OpenWindow(strHost)
            ' Menu indices 1, 15 and 0 reach Edit > clear all, so moving that menu item breaks
            ' this line. Its confirmation is answered by AnswerMessage.
            RunAnswered(AddressOf objForm.Menu.MenuItems(1).MenuItems(15).MenuItems(0).PerformClick, AddressOf AnswerMessage)
            Assert.True(FindNode(objForm, NodeType.AddressSpeedDialType).NodeFont.Bold)
            Write(objForm)
        End Using
        Using objForm As FDeviceView = OpenWindow(strHost)
            Assert.False(FindNode(objForm, NodeType.AddressSpeedDialType).NodeFont.Bold)
            Assert.False(FindControl(Of Button)(objForm, "btnWrite_AcsD").Enabled)
        End Using
        Assert.False(Printer(strHost).Address.AbbrCollection(0).IsEntry())
    End Sub

    <Fact>
    Public Sub ACopiedSpeedDialIsPastedIntoAFreeSlot()
        Using objForm As FDeviceView = OpenWindow(NewPrinter())
            SelectNode(objForm, NodeType.AddressSpeedDialType)
            SelectRows(objForm, 0)
            FindControl(Of Button)(objForm, "btnCopy_Acs").PerformClick()
            SelectRows(objForm, 0)
            ' Row 0 is taken, so the paste lands in the first free slot after it, index 1. That
            ' slot keeps its own number 002 rather than the copied 001.
            FindControl(Of Button)(objForm, "btnPaste_Acs").PerformClick()

            Assert.Equal({"Office", "Office", ""}, ListTexts(objForm, 2))
            Assert.Equal("002", objForm.TargetDevice.DeviceData.Address.AbbrCollection(1).AbbrNo)
            Assert.True(FindNode(objForm, NodeType.AddressSpeedDialType).NodeFont.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub TheSubjectTextAndPageNameListsShowTheirEntries()
        Using objForm As FDeviceView = OpenWindow(NewPrinter())
            SelectNode(objForm, NodeType.AddressTitleType)
            ' Take(2) compares only the two entries NewPrinter set, since each list may hold
            ' further slots.
            Assert.Equal({"Report", "Scan"}, ListTexts(objForm, 2).Take(2))
            SelectNode(objForm, NodeType.AddressTextType)
            Assert.Equal({"Hello", "Bye"}, ListTexts(objForm, 2).Take(2))
            SelectNode(objForm, NodeType.AddressPageName)
            Assert.Equal({"PAGE1", "PAGE2"}, ListTexts(objForm, 2).Take(2))
        End Using
    End Sub

    <Fact>
    Public Sub DeletedSubjectsAndPageNamesAndTheDefaultTextReachThePrinterOnWrite()
        Dim strHost As String = NewPrinter()
        Using objForm As FDeviceView = OpenWindow(strHost)
            SelectNode(objForm, NodeType.AddressTitleType)
            ' Row 1 is "Scan". After the write, "Report" stays and the second subject slot is
            ' blank.
            SelectRows(objForm, 1)
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnDelete_Acs").PerformClick(), AddressOf AnswerMessage)
            Assert.True(FindNode(objForm, NodeType.AddressTitleType).NodeFont.Bold)

            SelectNode(objForm, NodeType.AddressTextType)
            ' The node is checked before the default is changed, so the bold asserted below comes
            ' from the default button alone.
            Assert.False(FindNode(objForm, NodeType.AddressTextType).NodeFont.Bold)
            SelectRows(objForm, 1)
            ' This makes row 1, "Bye", the default. On the printer the e-mail default's content
            ' number becomes 2, one more than the row index.
            FindControl(Of Button)(objForm, "btnDefaultSetting_Acs").PerformClick()
            Assert.True(FindNode(objForm, NodeType.AddressTextType).NodeFont.Bold)

            SelectNode(objForm, NodeType.AddressPageName)
            SelectRows(objForm, 1)
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnDelete_Acs").PerformClick(), AddressOf AnswerMessage)
            Assert.True(FindNode(objForm, NodeType.AddressPageName).NodeFont.Bold)
            Write(objForm)
        End Using
        With Printer(strHost)
            With .DeviceAdminSetting.PermanentSetting.Scan
                Assert.Equal({"Report", ""}, .SubjectSettingList.Take(2).Select(Function(objItem) objItem.Subject))
                Assert.Equal("2", .ScanDefault.SendDetailMode.Email.ContentNo)
            End With
            ' The deleted second page name is a blank slot, while the first page name is still an
            ' entry.
            Assert.False(.Address.ProgramPageNameInf.ProgramPageNameList(1).IsEntry)
            Assert.True(.Address.ProgramPageNameInf.ProgramPageNameList(0).IsEntry)
        End With
    End Sub
#End Region

#Region "Rules"
    <Fact>
    Public Sub APasteWithNoFreeSlotFromTheSelectedRowOnIsRefusedWithItsMessage()
        Using objForm As FDeviceView = OpenWindow(NewPrinter())
            SelectNode(objForm, NodeType.AddressSpeedDialType)
            SelectRows(objForm, 0)
            FindControl(Of Button)(objForm, "btnCopy_Acs").PerformClick()
            ' The first paste with row 2 selected fills slot 3, the only free slot from row 2 on.
            SelectRows(objForm, 2)
            FindControl(Of Button)(objForm, "btnPaste_Acs").PerformClick()
            ' Slot 2 is free but before the selected row: nothing is placed.
            SelectRows(objForm, 2)
            ' Now no slot from row 2 on is free. The refusal message is answered, and the list
            ' stays as the first paste left it.
            RunAnswered(Sub() FindControl(Of Button)(objForm, "btnPaste_Acs").PerformClick(), AddressOf AnswerMessage)

            Assert.Equal({"Office", "", "Office"}, ListTexts(objForm, 2))
        End Using
    End Sub
#End Region

#Region "Helpers"
    ''' <summary>
    ''' A printer of the printer stand-in (its device built by the plug-in for a new local file, the
    ''' dialogs answered with their defaults) holding three slots each of speed dials, groups and
    ''' program keys (speed dial 1 in group 1, program key 1 sending to the group and 2 to the speed
    ''' dial), subjects "Report" and "Scan", texts "Hello" and "Bye" (default: the first of each),
    ''' and the page names the plug-in makes; its host address.
    ''' </summary>
    Private Shared Function NewPrinter() As String
        ' A fresh GUID in N form (32 hex digits, no hyphens) gives each test its own printer, so
        ' no test sees another's writes.
        Dim strHost As String = "addresslist-" & Guid.NewGuid().ToString("N")
        Dim strFile As String = Path.Combine(Path.GetTempPath(), strHost & ".dat")
        ' The plug-in saves a local file for a new record with its dialogs accepted. The device
        ' read back from that file is the base the printer is built on.
        Assert.True(AcceptingDialogs(Function() NewPlugin(NewRecord(strHost)).SaveLocalFile("", "", strFile, KEY)))

        Dim objDevice As DataObjectV422.CDevice = MainControl.CLocalFileConctol.GetDeviceData(strFile, KEY)
        With objDevice.DeviceDataB02.Address
            ' The plug-in's own entries are cleared so the three slots added below are the only
            ' ones. They are numbered 001 to 003 for speed dials and groups, and 1 to 3 for
            ' program keys.
            .AbbrCollection.Clear()
            .GroupAbbrCollection.Clear()
            .ProgramKeyCollection.Clear()
            For i As Integer = 1 To 3
                .AbbrCollection.Add(New CAbbr With {.AbbrNo = i.ToString("000")})
                .GroupAbbrCollection.Add(New CGroupAbbr With {.GroupAbbrNo = i.ToString("000")})
                .ProgramKeyCollection.Add(New CProgramKey With {.KeyNo = i.ToString()})
            Next
            With .AbbrCollection(0)
                .Name = "Office"
                .EditFlag = EEditFlag.None
                .SendConfiguration.AddressInfo.SendMode = "Email"
                .SendConfiguration.AddressInfo.EmailMode.ToInfo = "office@example.com"
            End With
            .GroupAbbrCollection(0).Name = "Team"
            .GroupAbbrCollection(0).EditFlag = EEditFlag.None
            ' Group 1 holds only speed dial 001. That is why deleting the speed dial empties the
            ' group in the deletion test.
            .GroupAbbrCollection(0).AbbrNoList.Add("001")
            With .ProgramKeyCollection(0)
                .Name = "ToTeam"
                .EditFlag = EEditFlag.None
                .SendConfiguration.AddressInfo.SendMode = "GroupAbbr"
                ' Key 1 sends to group 001 and key 2 sends to speed dial 001, so deleting that
                ' speed dial blanks both keys.
                .SendConfiguration.AddressInfo.GroupAbbrNo = "001"
            End With
            With .ProgramKeyCollection(1)
                .Name = "ToOffice"
                .EditFlag = EEditFlag.None
                .SendConfiguration.AddressInfo.SendMode = "Abbr"
                .SendConfiguration.AddressInfo.AbbrNo = "001"
            End With
        End With
        With objDevice.DeviceDataB02.DeviceAdminSetting.PermanentSetting.Scan
            ' Subjects and contents reuse slots the plug-in already made, and only the first two
            ' of each are filled.
            .SubjectSettingList(0).Subject = "Report"
            .SubjectSettingList(0).EditFlag = EEditFlag.None
            .SubjectSettingList(1).Subject = "Scan"
            .SubjectSettingList(1).EditFlag = EEditFlag.None
            .ContentSettingList(0).Content = "Hello"
            .ContentSettingList(0).EditFlag = EEditFlag.None
            .ContentSettingList(1).Content = "Bye"
            .ContentSettingList(1).EditFlag = EEditFlag.None
        End With
        objDevice.DeviceData = objDevice.DeviceDataB02.Copy()
        objDevice.DeviceDataB01 = objDevice.DeviceDataB02.Copy()
        CDeviceStore.Save(strHost, objDevice, "")
        Return strHost
    End Function

    ''' <summary>Selects the rows of the shown list, as a click does.</summary>
    Private Shared Sub SelectRows(ByVal objForm As Form, ParamArray arrRows As Integer())
        For Each objItem As ListViewItem In ShownList(objForm).Items
            ' Every row not named is deselected, so a selection left by an earlier step never
            ' carries over.
            objItem.Selected = arrRows.Contains(objItem.Index)
        Next
        ' The buttons' enabled state is brought in line with the new selection. PerformClick does
        ' nothing on a disabled button, so without this line a Copy or Paste click could be
        ' silently lost.
        CType(objForm, FDeviceView).SetButtonsEnabled()
    End Sub

    ''' <summary>The list of the view shown.</summary>
    Private Shared Function ShownList(ByVal objForm As Form) As ListView
        ' The view shown is the first control in pnlView, and its list is the ListView named
        ' lstData.
        Return FindControl(Of ListView)(FindControl(Of Panel)(objForm, "pnlView").Controls(0), "lstData")
    End Function

    Private Shared Function ListTexts(ByVal objForm As Form, ByVal intColumn As Integer) As String()
        ' Each row gives the text of one column, in row order. Column 0 is the item's own text,
        ' and higher numbers are its subitems.
        Return ShownList(objForm).Items.Cast(Of ListViewItem)().Select(Function(objItem) objItem.SubItems(intColumn).Text).ToArray()
    End Function

#End Region

End Class
