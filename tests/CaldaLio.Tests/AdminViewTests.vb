Imports System.IO
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting
Imports DRADEVIO.bt.psa.v4.SdkLibV422
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422
Imports NodeType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.CCaldaLioTypes.FunctionTreeNodeType

''' <summary>
''' The admin settings views (GUI.MdiChild.AdminSetting), shown by the device window for the selected
''' node on a printer of the printer stand-in, edited through their input controls.
''' </summary>
<Collection("Validater")>
Public Class AdminViewTests

    ''' <summary>
    ''' The shared constructor runs once, before this class first touches the device store. It
    ''' points PSA_DEVICE_DIR at a folder under the temp path only when the variable is unset or
    ''' empty, so a value set earlier by the environment or by another test class is kept.
    ''' </summary>
    Shared Sub New()
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("PSA_DEVICE_DIR")) Then
            Environment.SetEnvironmentVariable("PSA_DEVICE_DIR", Path.Combine(Path.GetTempPath(), "CaldaLioTests.Devices"))
        End If
    End Sub

#Region "Helpers"
    ''' <summary>
    ''' The record is what the plug-in receives from the host. The host address ties it to the
    ''' device saved under that address, and the market area selects the fax limits. Each of the
    ''' five function kinds is added with DoLoad set.
    ''' </summary>
    Private Shared Function NewRecord(ByVal strHost As String, ByVal strMarketArea As String) As CDeviceManagementInfo
        Dim objRecord As New CDeviceManagementInfo With {.GroupName = "G", .RegisterName = "R", .HostAddress = strHost, .MarketArea = strMarketArea}
        For Each enmFunction As CEnumDefine.EFunction In {CEnumDefine.EFunction.SYSTEM, CEnumDefine.EFunction.COUNTER, CEnumDefine.EFunction.ADDRESS,
                                                          CEnumDefine.EFunction.AUTH, CEnumDefine.EFunction.ADMIN}
            objRecord.LoadConfigList.Add(New CLoadConfig With {.FunctionKind = enmFunction, .DoLoad = True})
        Next
        Return objRecord
    End Function

    ''' <summary>
    ''' A printer of the market area whose device the plug-in builds for a new local file (its dialogs
    ''' answered with their defaults); its host address.
    ''' </summary>
    Private Shared Function NewPrinter(ByVal strMarketArea As String) As String
        ' The "N" format gives 32 hex digits with no hyphens, so every printer gets its own
        ' address and tests sharing the device folder never load each other's device.
        Dim strHost As String = "admin-" & Guid.NewGuid().ToString("N")
        ' This is plain concatenation, not Path.Combine, so the name is appended to m_DataFolder
        ' exactly as it stands.
        Dim strFile As String = m_DataFolder & strHost & ".dat"
        ' SaveLocalFile runs inside AcceptingDialogs with empty first and second arguments. A
        ' False result fails the test before anything is stored.
        Assert.True(AcceptingDialogs(Function() NewPlugin(NewRecord(strHost, strMarketArea)).SaveLocalFile("", "", strFile, KEY)))
        ' The file just written is read back with the same KEY, and its device is stored under the
        ' host address, where OpenWindow's plug-in finds it.
        CDeviceStore.Save(strHost, MainControl.CLocalFileConctol.GetDeviceData(strFile, KEY), "")
        Return strHost
    End Function

    ''' <summary>Opens and shows the device window of the printer as the host does.</summary>
    Private Shared Function OpenWindow(ByVal strHost As String) As FDeviceView
        ' The record passed here always says "Europe". The Japan test still gets Japanese limits,
        ' so the limits are taken from the stored device and not from this record.
        Dim objForm As FDeviceView = CType(NewPlugin(NewRecord(strHost, "Europe")).GetDeviceInfoForm(), FDeviceView)
        ' Show is called as the host would call it, so the form's load-time code runs before a
        ' node is selected. The caller's Using block disposes the form.
        objForm.Show()
        Return objForm
    End Function

    ''' <summary>Selects the function in the tree; the view the window shows for it.</summary>
    Private Shared Function SelectNode(Of T As Control)(ByVal objForm As FDeviceView, ByVal enmType As NodeType) As T
        ' Setting SelectedNode raises the tree's AfterSelect. The view is then taken as the first
        ' child of pnlView, so the cast throws if T is not the view shown for that node.
        FindControl(Of TreeView)(objForm, "tvwFunction").SelectedNode = FindNode(objForm, enmType)
        Return CType(FindControl(Of Panel)(objForm, "pnlView").Controls(0), T)
    End Function

    ''' <summary>Types the text into the input box of the view's input control, as the user does.</summary>
    Private Shared Sub TypeText(ByVal objView As Control, ByVal strInput As String, ByVal strText As String)
        ' Input controls nest: the named control holds txtData, whose first TextBox gets the text.
        ' Setting Text raises TextChanged as typing does, which is what the stored values and node
        ' marks checked below respond to. First() throws if txtData has no TextBox.
        FindControl(Of Control)(FindControl(Of Control)(objView, strInput), "txtData").Controls.OfType(Of TextBox)().First().Text = strText
    End Sub

    ''' <summary>Chooses the item of the view's selection, as the user does.</summary>
    Private Shared Sub Choose(ByVal objView As Control, ByVal strInput As String, ByVal strCombo As String, ByVal intIndex As Integer)
        ' Setting SelectedIndex raises SelectedIndexChanged as a click does. The index is
        ' zero-based, so 2 is the third item.
        FindControl(Of ComboBox)(FindControl(Of Control)(objView, strInput), strCombo).SelectedIndex = intIndex
    End Sub

    ''' <summary>
    ''' The Write button's state is the window's summary: the tests expect it off while nothing is
    ''' edited or any node is in error.
    ''' </summary>
    Private Shared Function IsWriteEnabled(ByVal objForm As FDeviceView) As Boolean
        Return FindControl(Of Button)(objForm, "btnWrite_AcsD").Enabled
    End Function

    ''' <summary>
    ''' Node fonts carry the edit state. Bold alone means a valid change; italic means an error, so
    ''' bold and italic together counts as an error, not as edited.
    ''' </summary>
    Private Shared Function IsEdited(ByVal objForm As FDeviceView, ByVal enmType As NodeType) As Boolean
        Return FindNode(objForm, enmType).NodeFont.Bold AndAlso Not FindNode(objForm, enmType).NodeFont.Italic
    End Function

    ''' <summary>
    ''' Italic means error whether or not the node is also bold.
    ''' </summary>
    Private Shared Function IsError(ByVal objForm As FDeviceView, ByVal enmType As NodeType) As Boolean
        Return FindNode(objForm, enmType).NodeFont.Italic
    End Function
#End Region

    <Fact>
    Public Sub AFaxValueWithinItsLimitsIsStoredAndWrittenAndOneOutsideIsRefused()
        Dim strHost As String = NewPrinter("Europe")
        Using objForm As FDeviceView = OpenWindow(strHost)
            Dim objView As MfpFaxSetting = SelectNode(Of MfpFaxSetting)(objForm, NodeType.AdminFaxRootType)
            ' A freshly opened window has nothing edited, so Write starts off.
            Assert.False(IsWriteEnabled(objForm))

            TypeText(objView, "ctlNumberOfRedial", "5")
            ' A valid typed value goes straight into the working DeviceData, not only into the
            ' control.
            Assert.Equal("5", objForm.TargetDevice.DeviceData.DeviceAdminSetting.PermanentSetting.Fax.CircuitParameter.NumberOfReDial)
            Assert.True(IsEdited(objForm, NodeType.AdminFaxRootType))
            Assert.True(IsWriteEnabled(objForm))

            ' Seven redials at most: the value is not stored, the node is in error and nothing can be written.
            TypeText(objView, "ctlNumberOfRedial", "11")
            ' The refused text never reaches the data, which keeps the last valid value.
            Assert.Equal("5", objForm.TargetDevice.DeviceData.DeviceAdminSetting.PermanentSetting.Fax.CircuitParameter.NumberOfReDial)
            Assert.True(IsError(objForm, NodeType.AdminFaxRootType))
            ' The error also shows on the parent AdminRootType, so an error below the admin root
            ' is visible on the root.
            Assert.True(IsError(objForm, NodeType.AdminRootType))
            Assert.False(IsWriteEnabled(objForm))

            ' Typing a valid value again clears the error and re-enables Write. The click then
            ' stores the device, and the check reads DeviceDataB02 of the device loaded back from
            ' the store.
            TypeText(objView, "ctlNumberOfRedial", "5")
            FindControl(Of Button)(objForm, "btnWrite_AcsD").PerformClick()
            Assert.Equal("5", CDeviceStore.Load(strHost, "").DeviceDataB02.DeviceAdminSetting.PermanentSetting.Fax.CircuitParameter.NumberOfReDial)
        End Using
    End Sub

    <Fact>
    Public Sub TheFaxLimitsFollowTheFaxMarketArea()
        ' A Japanese line waits 3 to 14 seconds for a receive and redials at most twice.
        Using objForm As FDeviceView = OpenWindow(NewPrinter("Japan"))
            Dim objView As MfpFaxSetting = SelectNode(Of MfpFaxSetting)(objForm, NodeType.AdminFaxRootType)
            TypeText(objView, "ctlNumberOfRedial", "2")
            TypeText(objView, "ctlTimeOfReceive", "14")
            ' ReviewSubItem re-checks the view's current data and returns its edit flag. It is
            ' Modified here because 2 redials and 14 seconds are both within the Japanese limits.
            Assert.Equal(DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Modified, objView.ReviewSubItem())
            TypeText(objView, "ctlTimeOfReceive", "2")
            ' 2 seconds is below the minimum of 3, so the view reports Error.
            Assert.Equal(DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Error, objView.ReviewSubItem())
            ' The refused 2 is not stored, so the data keeps the 14 typed before it.
            Assert.Equal("14", objForm.TargetDevice.DeviceData.DeviceAdminSetting.PermanentSetting.Fax.CircuitParameter.TimeOfReceive)
        End Using
    End Sub

    <Fact>
    Public Sub MultiLineScannerAndReferGroupChangesAreStored()
        Using objForm As FDeviceView = OpenWindow(NewPrinter("Europe"))
            Dim objMultiLine As Fax.MfpMultiLineSetting = SelectNode(Of Fax.MfpMultiLineSetting)(objForm, NodeType.AdminFaxMultiLineType)
            ' The test expects item index 2 to be stored as the setting value "ReceiveOnly", a
            ' name rather than an index.
            Choose(objMultiLine, "ctlLine2Setting", "cmbData", 2)
            Assert.Equal("ReceiveOnly", objForm.TargetDevice.DeviceData.DeviceAdminSetting.PermanentSetting.Fax.MultiLinesSetting.LineSetting.Line2Setting)

            ' Selecting another node replaces the view in pnlView, so objMultiLine is no longer
            ' the view shown.
            Dim objScanner As MfpScannerSetting = SelectNode(Of MfpScannerSetting)(objForm, NodeType.AdminScanType)
            Choose(objScanner, "ctlCompressMono", "cmbData", 2)
            Assert.Equal("Mmr", objForm.TargetDevice.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.CompressMono)
            Assert.True(IsEdited(objForm, NodeType.AdminScanType))

            Dim objReferGroup As MfpReferGroupSetting = SelectNode(Of MfpReferGroupSetting)(objForm, NodeType.AdminReferenceGroupSettingType)
            TypeText(objReferGroup, "ctlReferLevel03", "Sales")
            ' On the level selection, index 2 is stored as "2"; the name typed just before lands
            ' in the same list entry.
            Choose(objReferGroup, "ctlReferLevel03", "cmbLevel", 2)
            ' The list is looked up by the string index "3", the entry edited through
            ' ctlReferLevel03.
            With objForm.TargetDevice.DeviceData.DeviceAdminSetting.PermanentSetting.ReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("3")
                Assert.Equal("Sales", .ReferGroupName)
                Assert.Equal("2", .ReferPossibleLevel)
            End With
            Assert.True(IsEdited(objForm, NodeType.AdminReferenceGroupSettingType))
        End Using
    End Sub

    <Fact>
    Public Sub AnAdminNodeWithNoViewIsCheckedAgainstItsDefinition()
        Using objForm As FDeviceView = OpenWindow(NewPrinter("Europe"))
            ' Valid and changed: edited; out of its definition (ports end at 65535): in error.
            objForm.TargetDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Ntp.PortNo = "124"
            ' The port was changed directly in the data, bypassing any view. Assigning DeviceData
            ' is what makes the window re-check its nodes, and the font and Write checks right
            ' after depend on it.
            objForm.DeviceData = objForm.TargetDevice
            Assert.True(IsEdited(objForm, NodeType.AdminTimeCompensationType))
            Assert.True(IsWriteEnabled(objForm))

            objForm.TargetDevice.DeviceData.DeviceAdminSetting.NetworkSetting.Ntp.PortNo = "70000"
            objForm.DeviceData = objForm.TargetDevice
            Assert.True(IsError(objForm, NodeType.AdminTimeCompensationType))
            Assert.False(IsWriteEnabled(objForm))

            ' Its view answers the same.
            Dim objView As Network.MfpTimeCompensationSetting = SelectNode(Of Network.MfpTimeCompensationSetting)(objForm, NodeType.AdminTimeCompensationType)
            ' The view, built after the bad port was set, reports Error as well, so the check made
            ' without a view and the view's own check agree.
            Assert.Equal(DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Error, objView.ReviewSubItem())
        End Using
    End Sub

End Class
