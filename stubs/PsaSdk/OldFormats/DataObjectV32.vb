' Stand-in for the host program's SDK (see README): a device in the v3.2 data format.
Namespace DRADEVIO.bt.psa.v3.DataObjectV32
    ''' <summary>
    ''' A device in the v3.2 format, held as the v4.22 XML it was converted from.
    ''' </summary>
    Public Class CDevice
        Implements DRADEVIO.bt.psa.v2.DataObject.IDevice

        ''' <summary>The v4.22 device's XML.</summary>
        Public Property Data As String = ""
        Public Property DeviceDataB02 As CDeviceData
    End Class

    ''' <summary>A device's settings in the v3.2 format, held as the v4.22 XML they were converted from.</summary>
    Public Class CDeviceData
        ''' <summary>The v4.22 device data's XML.</summary>
        Public Property Data As String = ""
    End Class
End Namespace
