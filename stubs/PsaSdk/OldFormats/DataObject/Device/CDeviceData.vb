' Stand-in for the host program's SDK (see README): a device's settings in the v2.0 data format.
Namespace DRADEVIO.bt.psa.v2.DataObject.Device
    ''' <summary>
    ''' The settings of a device in the v2.0 format: the address book and accounts the plug-in reads,
    ''' and all the settings as the v4.22 XML they were converted from.
    ''' </summary>
    Public Class CDeviceData
        Public Property Address As New CAddress
        Public Property Authentication As New CAuthentication
        ''' <summary>The v4.22 device data's XML.</summary>
        Public Property Data As String = ""
    End Class

    ''' <summary>The address book in the v2.0 format.</summary>
    Public Class CAddress
        Public Property AbbrCollection As New Address.CAbbrCollection
    End Class

    ''' <summary>The accounts and users in the v2.0 format.</summary>
    Public Class CAuthentication
        Public Property TrackCollection As New UserAuth.CTrackInfoCollection
    End Class
End Namespace
