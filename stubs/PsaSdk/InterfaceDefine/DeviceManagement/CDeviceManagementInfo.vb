' Stand-in for the host program's SDK (see README): the host's record of a managed device.
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
    ''' <summary>
    ''' The host's record of one device: where it is (a printer on the network or a local file),
    ''' what it is, and which of its functions are loaded.
    ''' </summary>
    Public Class CDeviceManagementInfo

        Public Property GroupName As String = ""
        Public Property RegisterName As String = ""
        Public Property HostAddress As String = ""
        Public Property MacAddress As String = ""
        Public Property SysName As String = ""
        Public Property SysObjectId As String = ""
        Public Property ModelName As String = ""
        Public Property FWVersion As String = ""
        Public Property MarketArea As String = ""
        ''' <summary>True when the device is kept in a local file instead of read from the printer.</summary>
        Public Property IsLocalFileManagement As Boolean
        ''' <summary>The local file's name, under the data folder.</summary>
        Public Property LocalFileName As String = ""
        Public Property LoadConfigList As New CLoadConfigList
        Public Property SuperRestoreInfo As New CSuperRestoreInfo

        ''' <summary>True when the function is set to be loaded.</summary>
        Public Function IsLoadFunction(ByVal enmFunction As CEnumDefine.EFunction) As Boolean
            Dim objConfig As CLoadConfig = Me.LoadConfigList.ItemByFunction(enmFunction)
            Return objConfig IsNot Nothing AndAlso objConfig.DoLoad
        End Function

        ''' <summary>A deep copy of this record.</summary>
        Public Function Copy() As CDeviceManagementInfo
            Return CXmlCopy.DeepCopy(Me)
        End Function

    End Class
End Namespace
