' Stand-in for the host program (see README): the device-management program that loads the plug-in.
' It creates the plug-in CCaldaLio, hands it its folders, crypto key, message title and the record of one
' device (a local file, or a printer on this machine: a device file of the printer stand-in), and calls
' it as the host does. Settings are name=value pairs, from Host.settings beside the exe and then the
' command line; the one other argument is the verb (default "open"):
'   open        GetDeviceInfoForm and runs the window it returns
'   models      GetTargetKeyCollection          market    SetMarketAreaDataSource
'   newlocal    SaveLocalFile of a new device   rekey     SaveLocalFile of the file "from" under a new key
'   v2, all     ConvertToV2DataFormat, ConvertToAllDataFormat
'   confirm     ConfirmAdmin                    lastaccess  NotifyLastAccessDate
'   bulkload    GetBulkCopySourceDeviceLoadTask and runs the task
'   printer     makes the printer "host" from the local file "file", with the admin password "password"
' auto=1 answers every dialog the plug-in opens with its default button and closes the device window
' once it is shown, so a run needs nobody at the screen.
Imports System.IO
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio

Module CHost

    Private ReadOnly m_Settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>The functions of a device record, by the names the settings use.</summary>
    Private ReadOnly m_Functions As String() = {"SYSTEM", "COUNTER", "ADDRESS", "AUTH", "ADMIN"}

    <STAThread()>
    Function Main(ByVal args As String()) As Integer
        Dim strVerb As String = "open"
        Dim strSettingsFile As String = Path.Combine(Application.StartupPath, "Host.settings")
        If File.Exists(strSettingsFile) Then
            For Each strLine As String In File.ReadAllLines(strSettingsFile)
                addSetting(strLine)
            Next
        End If
        For Each strArg As String In args
            If strArg.Contains("=") Then
                addSetting(strArg)
            Else
                strVerb = strArg.ToLowerInvariant()
            End If
        Next
        Application.EnableVisualStyles()
        If GetSetting("auto", "") = "1" Then
            Dim objTimer As New Timer With {.Interval = 1000, .Enabled = True}
            AddHandler objTimer.Tick, AddressOf answerWindows
        End If

        Dim objPlugin As CCaldaLio = createPlugin()
        Dim strFile As String = GetSetting("file", objPlugin.DataFolderPath & objPlugin.TargetDeviceManagementInfo.LocalFileName)
        Dim strKey As String = GetSetting("filekey", objPlugin.CryptoKey)
        Select Case strVerb
            Case "open"
                Dim objForm As Form = objPlugin.GetDeviceInfoForm()
                If objForm Is Nothing Then
                    Console.WriteLine("no window")
                    Return 1
                End If
                AddHandler objForm.Shown, Sub() Console.WriteLine("window: " & objForm.Text & vbLf & "device: " & describe(CType(objForm, GUI.Main.FDeviceView).TargetDevice))
                Application.Run(objForm)
                Console.WriteLine("closed")
            Case "models"
                For Each objKey As CDeviceKey In objPlugin.GetTargetKeyCollection()
                    Console.WriteLine(objKey.SysObjectId & " " & objKey.FirmwareVersion & " " & objKey.ModelName)
                Next
            Case "market"
                Dim objCombo As New ComboBox
                Dim objReturned As Object = objPlugin.SetMarketAreaDataSource(objCombo)
                For Each objItem As DRADEVIO.bt.psa.v2.Library.Combo.CComboBoxListItem In CType(objCombo.DataSource, System.Collections.ArrayList)
                    Console.WriteLine(objItem.ValueMember & ": " & objItem.DisplayMember)
                Next
                Console.WriteLine("returned: " & If(objReturned Is Nothing, "Nothing", objReturned.ToString()))
            Case "newlocal"
                Console.WriteLine("saved: " & objPlugin.SaveLocalFile("", "", strFile, strKey))
            Case "rekey"
                Console.WriteLine("saved: " & objPlugin.SaveLocalFile(GetSetting("from", ""), GetSetting("fromkey", objPlugin.CryptoKey), strFile, strKey))
            Case "v2"
                Console.WriteLine("v2.0: " & describe(objPlugin.ConvertToV2DataFormat(strFile, strKey)))
            Case "all"
                Dim objDevices As DRADEVIO.bt.psa.v2.DataObject.IDevice() = objPlugin.ConvertToAllDataFormat(strFile, strKey)
                For intIndex As Integer = 0 To objDevices.Length - 1
                    Console.WriteLine(intIndex & ": " & If(objDevices(intIndex) Is Nothing, "Nothing", objDevices(intIndex).GetType().FullName))
                Next
            Case "confirm"
                Console.WriteLine("admin: " & objPlugin.ConfirmAdmin(GetSetting("password", ""), Nothing))
                Console.WriteLine("record: " & describe(objPlugin.TargetDeviceManagementInfo))
            Case "lastaccess"
                Dim objRecord As CDeviceManagementInfo = objPlugin.TargetDeviceManagementInfo
                AddHandler objPlugin.ChangeDeviceManagement, Sub(sender, objChanged) Console.WriteLine("host told of the changed record")
                objPlugin.NotifyLastAccessDate(objRecord)
                For Each objConfig As CLoadConfig In objRecord.LoadConfigList
                    Console.WriteLine(m_Functions(objConfig.FunctionKind) & ": " & If(objConfig.IsNoAccess(), "never", objConfig.LastAccessDate.ToString("s")))
                Next
            Case "bulkload"
                Dim objTask As IExecutableTask = objPlugin.GetBulkCopySourceDeviceLoadTask(GetSetting("logfile", "BulkCopy.log"))
                Console.WriteLine("loaded: " & objTask.Execute())
                Console.WriteLine("device: " & describe(objTask.Result))
            Case "printer"
                Dim objBackup = DRADEVIO.bt.psa.v4.BackupV422.CBackupDataFactory.LoadFromFileWithCrypto(strFile, strKey)
                If objBackup Is Nothing Then
                    Console.WriteLine("no local file " & strFile)
                    Return 1
                End If
                Dim objDevice = objBackup.MfpDataList(0).IntegratedMfpData.Device
                objDevice.HostAddress = objPlugin.TargetDeviceManagementInfo.HostAddress
                DRADEVIO.bt.psa.v4.SdkLibV422.CDeviceStore.Save(objDevice.HostAddress, objDevice, GetSetting("password", ""))
                Console.WriteLine("printer: " & DRADEVIO.bt.psa.v4.SdkLibV422.CDeviceStore.GetFileName(objDevice.HostAddress))
            Case Else
                Console.WriteLine("unknown verb " & strVerb)
                Return 2
        End Select
        Return 0
    End Function

    ''' <summary>The setting's value, or the default when it is not set.</summary>
    Private Function GetSetting(ByVal strName As String, ByVal strDefault As String) As String
        Dim strValue As String = Nothing
        Return If(m_Settings.TryGetValue(strName, strValue), strValue, strDefault)
    End Function

    Private Sub addSetting(ByVal strLine As String)
        Dim intPos As Integer = strLine.IndexOf("="c)
        If intPos > 0 AndAlso Not strLine.TrimStart().StartsWith("#") Then
            m_Settings(strLine.Substring(0, intPos).Trim()) = strLine.Substring(intPos + 1).Trim()
        End If
    End Sub

    ''' <summary>The folder with a separator at its end, made when missing.</summary>
    Private Function folder(ByVal strName As String, ByVal strDefault As String) As String
        Dim strFolder As String = Path.GetFullPath(GetSetting(strName, Path.Combine(Application.StartupPath, strDefault)))
        Directory.CreateDirectory(strFolder)
        Return strFolder.TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
    End Function

    ''' <summary>The plug-in, set up as the host sets it up, with the record of the device.</summary>
    Private Function createPlugin() As CCaldaLio
        Dim objPlugin As New CCaldaLio
        Dim objRecord As New CDeviceManagementInfo
        Dim strLoad As String() = GetSetting("load", String.Join(",", m_Functions)).ToUpperInvariant().Split(","c)
        Dim strOnDemand As String() = GetSetting("ondemand", "").ToUpperInvariant().Split(","c)

        objPlugin.DataFolderPath = folder("data", ".")
        objPlugin.LogFolderPath = folder("log", "Log")
        objPlugin.HelpFolderPath = folder("help", "Help")
        objPlugin.CryptoKey = GetSetting("key", "CaldaLio")
        objPlugin.MessageBoxTitle = GetSetting("title", "Host")
        Dim objModel As CDeviceKey = objPlugin.TargetDeviceKeyCollection(0)
        With objRecord
            .GroupName = GetSetting("group", "Group")
            .RegisterName = GetSetting("register", "Register")
            .HostAddress = GetSetting("host", "127.0.0.1")
            .MacAddress = GetSetting("mac", "")
            .SysName = GetSetting("sysname", "")
            .SysObjectId = GetSetting("sysoid", objModel.SysObjectId)
            .ModelName = GetSetting("model", objModel.ModelName)
            .FWVersion = GetSetting("fw", objModel.FirmwareVersion)
            .MarketArea = GetSetting("market", "Japan")
            .LocalFileName = GetSetting("local", "")
            .IsLocalFileManagement = .LocalFileName <> ""
            For intFunction As Integer = 0 To m_Functions.Length - 1
                .LoadConfigList.Add(New CLoadConfig With {.FunctionKind = CType(intFunction, CEnumDefine.EFunction), .DoLoad = strLoad.Contains(m_Functions(intFunction)),
                                    .LoadOption = If(strOnDemand.Contains(m_Functions(intFunction)), CEnumDefine.ELoadOption.OnDemand, CEnumDefine.ELoadOption.Always)})
            Next
            .SuperRestoreInfo.FileName = GetSetting("restore", "")
            .SuperRestoreInfo.Enable = .SuperRestoreInfo.FileName <> ""
        End With
        objPlugin.TargetDeviceManagementInfo = objRecord
        Return objPlugin
    End Function

    ''' <summary>What a device or record is, in one line.</summary>
    Private Function describe(ByVal objDevice As Object) As String
        If objDevice Is Nothing Then
            Return "Nothing"
        End If
        Return objDevice.ModelName & " (" & objDevice.SysObjectId & ") at " & objDevice.HostAddress
    End Function

    ''' <summary>auto=1: accepts the open dialog, or closes the window once it has been shown.</summary>
    Private Sub answerWindows(ByVal sender As Object, ByVal e As EventArgs)
        For Each objForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If objForm.Modal AndAlso objForm.AcceptButton IsNot Nothing Then
                objForm.AcceptButton.PerformClick()
            ElseIf Not objForm.Modal AndAlso objForm.Visible Then
                objForm.Close()
            End If
        Next
    End Sub

End Module
