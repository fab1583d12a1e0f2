Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports NodeType = DRADEVIO.bt.psa.v4.Plugin.CaldaLio.CCaldaLioTypes.FunctionTreeNodeType

''' <summary>
''' What the window tests share: the device record the host hands the plug-in, and finding the
''' tree nodes and controls of the window.
''' </summary>
Friend Module WindowDriver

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

End Module
