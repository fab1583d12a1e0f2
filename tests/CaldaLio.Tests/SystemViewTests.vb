Imports System.IO
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main
Imports DRADEVIO.bt.psa.v4.SdkLibV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Box
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422
Imports NodeType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.CCaldaLioTypes.FunctionTreeNodeType

''' <summary>
''' The system-info, input/output-device and box views (GUI.MdiChild.DeviceInfo, GUI.MdiChild.BoxInfo)
''' in the device window opened as the host opens it, on a printer of the printer stand-in whose
''' device the test makes.
''' </summary>
<Collection("Validater")>
Public Class SystemViewTests

    ''' <summary>
    ''' Uses the same default folder as the other test classes, named through the store's own
    ''' constant; a value already set is kept.
    ''' </summary>
    Shared Sub New()
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable(CDeviceStore.DEVICE_DIR_VARIABLE)) Then
            Environment.SetEnvironmentVariable(CDeviceStore.DEVICE_DIR_VARIABLE, Path.Combine(Path.GetTempPath(), "CaldaLioTests.Devices"))
        End If
    End Sub

#Region "Jobs"
    <Fact>
    Public Sub SystemInfoListsTheInstalledOptionsAndTheFirmwareVersion()
        ' Using disposes the window even when an assertion fails.
        Using objForm As FDeviceView = OpenWindow(NewPrinter())
            SelectNode(objForm, NodeType.DeviceSystemType)
            Assert.Equal({"Common Item Name", "Common Item Value"}, Headers(objForm, "lstDeviceOption"))
            ' Fax 1, fax 2, internet fax, SIP adapter, HDD, prefix/suffix connection.
            Assert.Equal({"Installed", "Not Installed", "Installed", "Installed", "Installed", "Not Installed"}, ListTexts(objForm, "lstDeviceOption", 1))
            ' There is one row: the model name in column 0 and the firmware version in column 1.
            Assert.Equal({"Model 652"}, ListTexts(objForm, "lstFirmwareVersion", 0))
            Assert.Equal({"4.0"}, ListTexts(objForm, "lstFirmwareVersion", 1))
        End Using
    End Sub

    <Fact>
    Public Sub InOutDeviceInfoListsTheReadersWithTheirCardTypesAndTheOutputFunctions()
        Using objForm As FDeviceView = OpenWindow(NewPrinter())
            SelectNode(objForm, NodeType.DeviceInOutputType)
            ' The card types set in NewPrinter are joined with a comma and a space, and the unit
            ' type Au102 is shown as Biometric Auth102.
            Assert.Equal({"Common Item Name", "Common Item Value"}, Headers(objForm, "lstTrayUnit"))
            ' Scanner, card reader, biometric unit.
            Assert.Equal({"Off", "Card Type Felica, Card Type Mifare", "Biometric Auth102"}, ListTexts(objForm, "lstTrayUnit", 1))
            ' Copy, print.
            Assert.Equal({"On", "On"}, ListTexts(objForm, "lstOutputFunction", 1))
        End Using
    End Sub

    <Fact>
    Public Sub BoxInfoListsTheBoxesAndCountsThePublicOnes()
        Using objForm As FDeviceView = OpenWindow(NewPrinter())
            SelectNode(objForm, NodeType.BoxRootType)
            Assert.Equal({"Box ID", "Box Name", "Box Attribute", "Box Owner", "Track No"}, Headers(objForm, "lstData"))
            ' The first row in full: an empty owner and an empty track number show as empty cells.
            Assert.Equal({"1", "Shared", "Public", "", ""}, FindControl(Of ListView)(objForm, "lstData").Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(objSub) objSub.Text).ToArray())
            ' The attribute value PrivateAndPublic is displayed with spaces, as Private And
            ' Public.
            Assert.Equal({"Public", "Private", "Private And Public", "Group"}, ListTexts(objForm, "lstData", 2))
            Assert.Equal({"", "alice", "alice", ""}, ListTexts(objForm, "lstData", 3))
            ' Only the group box carries a track number.
            Assert.Equal({"", "", "", "7"}, ListTexts(objForm, "lstData", 4))
            ' Only the box that is public alone counts as public.
            Assert.Equal("4 (Public: 1)", FindControl(Of Label)(objForm, "lblBoxItemCount").Text)
        End Using
    End Sub
#End Region

#Region "Helpers"
    ''' <summary>
    ''' A printer of the printer stand-in (its device built by the plug-in for a new local file, the
    ''' dialogs answered with their defaults) with a SIP adapter and no second fax line, a card reader
    ''' for FeliCa and Mifare, a biometric unit Au102, no scanner, and four boxes; its host address.
    ''' </summary>
    Private Shared Function NewPrinter() As String
        ' The local file is only a source for the device, so it sits in the temp folder.
        Dim strHost As String = "system-" & Guid.NewGuid().ToString("N")
        Dim strFile As String = Path.Combine(Path.GetTempPath(), strHost & ".dat")
        Assert.True(AcceptingDialogs(Function() NewPlugin(NewRecord(strHost)).SaveLocalFile("", "", strFile, KEY)))

        ' The device is read back as an object so its settings can be changed before it is stored
        ' as the printer.
        Dim objDevice As DataObjectV422.CDevice = MainControl.CLocalFileConctol.GetDeviceData(strFile, KEY)
        With objDevice.DeviceDataB02.DeviceAdminSetting.DeviceDetailInfo
            ' These support flags are strings, hence Boolean.FalseString. Fax2 then shows as Not
            ' Installed and Scan as Off.
            .SupportFunction.Fax2 = Boolean.FalseString
            .SupportFunction.Scan = Boolean.FalseString
            .SupportFunction.IsSupportSipAdapter = True
            .SystemConnection.IsPrefixSuffix = False
            ' The card reader is switched on so that its card types are listed.
            .LoadingOption.CardAuthenticationDevice = "On"
            .LoadingOption.EnableCardType = New DataObjectV422.Device.AdminSetting.DetailInfo.CEnableCardType With {.EnableFelica = True, .EnableMifare = True}
            .LoadingOption.BiometricAuthenticationDevice = "On"
            .LoadingOption.BiometricAuthDeviceType = "Au102"
        End With
        With objDevice.DeviceDataB02.DeviceBox.UserBoxList
            ' The list is cleared first, so the view counts exactly these four boxes: 4 in all, 1
            ' of them public.
            .Clear()
            .Add(NewBox("1", "Shared", "Public", "", ""))
            .Add(NewBox("2", "Mine", "Private", "alice", ""))
            .Add(NewBox("3", "Both", "PrivateAndPublic", "alice", ""))
            .Add(NewBox("4", "Team", "Group", "", "7"))
        End With
        ' The edits went into DeviceDataB02 only. Copying it into DeviceData and DeviceDataB01
        ' makes all three data sets carry them, whichever one the window shows.
        objDevice.DeviceData = objDevice.DeviceDataB02.Copy()
        objDevice.DeviceDataB01 = objDevice.DeviceDataB02.Copy()
        CDeviceStore.Save(strHost, objDevice, "")
        Return strHost
    End Function

    Private Shared Function NewBox(ByVal strID As String, ByVal strName As String, ByVal strAttribute As String, ByVal strOwner As String, ByVal strTrack As String) As CBoxInfo
        ' Empty owner and track strings are kept as they are and show as empty cells.
        Dim objBox As New CBoxInfo With {.BoxID = strID, .TrackID = strTrack}
        objBox.ComInf.BoxName = strName
        objBox.ComInf.BoxAttribute.Attribute = strAttribute
        objBox.CreateInf.UserName = strOwner
        Return objBox
    End Function

    ''' <summary>Selects the function in the tree, which shows its view.</summary>
    Private Shared Sub SelectNode(ByVal objForm As Form, ByVal enmType As NodeType)
        ' Depth-first search with a stack, starting from all root nodes; the first node whose Tag
        ' equals the type is selected.
        Dim colNodes As New Stack(Of TreeNode)(FindControl(Of TreeView)(objForm, "tvwFunction").Nodes.Cast(Of TreeNode)())
        While colNodes.Count > 0
            Dim objNode As TreeNode = colNodes.Pop()
            If CType(objNode.Tag, NodeType) = enmType Then
                objNode.TreeView.SelectedNode = objNode
                Return
            End If
            For Each objChild As TreeNode In objNode.Nodes
                colNodes.Push(objChild)
            Next
        End While
        ' A missing node fails the test at once instead of leaving the previous view on screen.
        Throw New InvalidOperationException("no node " & enmType.ToString())
    End Sub

    Private Shared Function Headers(ByVal objForm As Form, ByVal strList As String) As String()
        ' Returns the header texts in column order.
        Return FindControl(Of ListView)(objForm, strList).Columns.Cast(Of ColumnHeader)().Select(Function(objColumn) objColumn.Text).ToArray()
    End Function

#End Region

End Class
