Imports System.IO
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Main
Imports DRADEVIO.bt.psa.v4.SdkLibV422
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422
Imports NodeType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.CCaldaLioTypes.FunctionTreeNodeType

''' <summary>
''' What the window tests share: the plug-in and the device record the host hands it, opening the
''' window and finding, choosing and typing into its tree nodes, lists and controls, answering the
''' dialogs it opens, and what the printer then holds.
''' </summary>
Friend Module WindowDriver

    Public Const KEY As String = "TestKey"
    Public ReadOnly m_DataFolder As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>The record of the printer (or, with a file name, of the local file) with every function loaded.</summary>
    Public Function NewRecord(ByVal strHost As String, Optional ByVal strLocalFile As String = "") As CDeviceManagementInfo
        Dim objRecord As New CDeviceManagementInfo With {.GroupName = "G", .RegisterName = "R", .HostAddress = strHost,
                                                         .SysObjectId = "1.3.6.1.4.1.18334.1.1.1.2.1.70.2.1", .ModelName = "Model 652",
                                                         .FWVersion = "4.0", .MarketArea = "Japan",
                                                         .LocalFileName = strLocalFile, .IsLocalFileManagement = strLocalFile <> ""}
        For Each enmFunction As CEnumDefine.EFunction In {CEnumDefine.EFunction.SYSTEM, CEnumDefine.EFunction.COUNTER, CEnumDefine.EFunction.ADDRESS,
                                                          CEnumDefine.EFunction.AUTH, CEnumDefine.EFunction.ADMIN}
            objRecord.LoadConfigList.Add(New CLoadConfig With {.FunctionKind = enmFunction, .DoLoad = True})
        Next
        Return objRecord
    End Function

    ''' <summary>The tree node of the function, Nothing when the tree has none.</summary>
    Public Function FindNode(ByVal objForm As Form, ByVal enmType As NodeType) As TreeNode
        Dim colNodes As New Stack(Of TreeNode)(FindControl(Of TreeView)(objForm, "tvwFunction").Nodes.Cast(Of TreeNode)())
        While colNodes.Count > 0
            Dim objNode As TreeNode = colNodes.Pop()
            If CType(objNode.Tag, NodeType) = enmType Then
                Return objNode
            End If
            For Each objChild As TreeNode In objNode.Nodes
                colNodes.Push(objChild)
            Next
        End While
        Return Nothing
    End Function

    Public Function FindControl(Of T As Control)(ByVal ctlParent As Control, ByVal strName As String) As T
        Return CType(ctlParent.Controls.Find(strName, True)(0), T)
    End Function

    ''' <summary>Runs the call, answering each dialog it opens with its default button.</summary>
    Public Function AcceptingDialogs(Of T)(ByVal funcCall As Func(Of T)) As T
        Using objTimer As New Timer With {.Interval = 200}
            AddHandler objTimer.Tick, Sub()
                                          For Each objForm As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                              If objForm.Modal AndAlso objForm.AcceptButton IsNot Nothing Then
                                                  objForm.AcceptButton.PerformClick()
                                              End If
                                          Next
                                      End Sub
            objTimer.Start()
            Return funcCall()
        End Using
    End Function

    Public Function NewPlugin(ByVal objRecord As CDeviceManagementInfo) As CCaldaLio
        Return New CCaldaLio With {.DataFolderPath = m_DataFolder, .LogFolderPath = Path.Combine(m_DataFolder, "Log"), .HelpFolderPath = m_DataFolder,
                                   .CryptoKey = KEY, .MessageBoxTitle = "Tests", .TargetDeviceManagementInfo = objRecord}
    End Function

    ''' <summary>
    ''' Runs the call while a timer answers the dialogs it opens, each answer offered the newest open
    ''' form and True once done with it; all answers must have been used.
    ''' </summary>
    Public Sub RunAnswered(ByVal objCall As Action, ByVal ParamArray arrAnswers() As Func(Of Form, Boolean))
        Dim intNext As Integer = 0
        Using objTimer As New Timer With {.Interval = 100}
            AddHandler objTimer.Tick, Sub()
                                          If intNext < arrAnswers.Length AndAlso Application.OpenForms.Count > 0 Then
                                              Dim objForm As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                                              If objForm.Modal AndAlso objForm.Visible AndAlso arrAnswers(intNext)(objForm) Then
                                                  intNext += 1
                                              End If
                                          End If
                                      End Sub
            objTimer.Start()
            objCall()
        End Using
        Assert.Equal(arrAnswers.Length, intNext)
    End Sub

    ''' <summary>A message box: its first button (Yes, OK).</summary>
    Public Function AnswerMessage(ByVal frm As Form) As Boolean
        If frm.GetType().Assembly IsNot GetType(Form).Assembly Then
            Return False
        End If
        frm.AcceptButton.PerformClick()
        Return True
    End Function

    ''' <summary>Opens and shows the device window of the printer as the host does.</summary>
    Public Function OpenWindow(ByVal strHost As String) As FDeviceView
        Dim objForm As FDeviceView = CType(NewPlugin(NewRecord(strHost)).GetDeviceInfoForm(), FDeviceView)
        objForm.Show()
        Return objForm
    End Function

    ''' <summary>Selects the function in the tree, which shows its view.</summary>
    Public Sub SelectNode(ByVal objForm As Form, ByVal enmType As NodeType)
        FindControl(Of TreeView)(objForm, "tvwFunction").SelectedNode = FindNode(objForm, enmType)
    End Sub

    Public Function ListTexts(ByVal objForm As Form, ByVal strList As String, ByVal intColumn As Integer) As String()
        Return FindControl(Of ListView)(objForm, strList).Items.Cast(Of ListViewItem)().Select(Function(objItem) objItem.SubItems(intColumn).Text).ToArray()
    End Function

    Public Sub Write(ByVal objForm As Form)
        FindControl(Of Button)(objForm, "btnWrite_AcsD").PerformClick()
    End Sub

    ''' <summary>Selects the rows of the shown list, as a click does.</summary>
    Public Sub SelectRows(ByVal objForm As Form, ParamArray arrRows As Integer())
        For Each objItem As ListViewItem In FindControl(Of ListView)(objForm, "lstData").Items
            objItem.Selected = arrRows.Contains(objItem.Index)
        Next
        CType(objForm, FDeviceView).SetButtonsEnabled()
    End Sub

    ''' <summary>What the printer holds.</summary>
    Public Function Printer(ByVal strHost As String) As DataObjectV422.Device.CDeviceData
        Return CDeviceStore.Load(strHost, "").DeviceDataB02
    End Function

    Public Function AllControls(ByVal ctlParent As Control) As IEnumerable(Of Control)
        Return ctlParent.Controls.Cast(Of Control)().SelectMany(Function(ctl) {ctl}.Concat(AllControls(ctl)))
    End Function

    Public Function MenuItem(ByVal objForm As Form, ByVal intPath As Integer()) As MenuItem
        Dim colItems As Menu.MenuItemCollection = objForm.Menu.MenuItems
        Dim objItem As MenuItem = Nothing
        For Each intIndex As Integer In intPath
            objItem = colItems(intIndex)
            colItems = objItem.MenuItems
        Next
        Return objItem
    End Function

    Public Sub SetText(ByVal ctlParent As Control, ByVal strName As String, ByVal strText As String)
        FindControl(Of Control)(ctlParent, strName).Text = strText
    End Sub

End Module
