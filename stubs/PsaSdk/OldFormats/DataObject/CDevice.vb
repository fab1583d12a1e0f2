' Stand-in for the host program's SDK (see README): a device in the v2.0 data format.
Namespace DRADEVIO.bt.psa.v2.DataObject
    ''' <summary>
    ''' A device's data in any of the host's data formats (v2.0 to v4.22).
    ''' </summary>
    Public Interface IDevice
    End Interface

    ''' <summary>
    ''' A device in the v2.0 format: what it is, its edited settings and its settings as loaded.
    ''' </summary>
    Public Class CDevice
        Implements IDevice

        Public Property SysObjectId As String = ""
        Public Property SysName As String = ""
        Public Property HostAddress As String = ""
        Public Property MacAddress As String = ""
        Public Property ModelName As String = ""
        Public Property FWVersion As String = ""
        Public Property DeviceData As Device.CDeviceData
        Public Property DeviceDataB02 As Device.CDeviceData
    End Class
End Namespace
