' Stand-in for the host program's SDK (see README): how and when the host loads each function of a device.
Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
    ''' <summary>
    ''' The load setting of one function of a device, and when it was last accessed.
    ''' </summary>
    Public Class CLoadConfig

        Public Property FunctionKind As CEnumDefine.EFunction
        Public Property DoLoad As Boolean
        Public Property LoadOption As CEnumDefine.ELoadOption
        Public Property LastAccessDate As Date = Date.MinValue

        ''' <summary>True while the function has never been accessed.</summary>
        Public Function IsNoAccess() As Boolean
            Return Me.LastAccessDate = Date.MinValue
        End Function

    End Class

    ''' <summary>
    ''' The load settings of a device, one a function.
    ''' </summary>
    Public Class CLoadConfigList
        Inherits List(Of CLoadConfig)

        ''' <summary>The setting of the function, Nothing when the list has none.</summary>
        Public Function ItemByFunction(ByVal enmFunction As CEnumDefine.EFunction) As CLoadConfig
            Return Me.Find(Function(objConfig) objConfig.FunctionKind = enmFunction)
        End Function

    End Class
End Namespace
