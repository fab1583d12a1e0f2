' Stand-in for the host program's SDK (see README): an account in the v2.0 data format.
Namespace DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth
    ''' <summary>An account in the v2.0 format: its setting (counters are not carried).</summary>
    Public Class CTrackInfo
        Public Property TrackSetting As New Parameter.CTrackSetting
    End Class

    ''' <summary>The accounts of a device in the v2.0 format.</summary>
    Public Class CTrackInfoCollection
        Inherits List(Of CTrackInfo)
    End Class
End Namespace

Namespace DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth.Parameter
    ''' <summary>An account's setting in the v2.0 format, as the v4.22 XML it was converted from.</summary>
    Public Class CTrackSetting
        ''' <summary>The v4.22 account setting's XML; empty for a blank setting.</summary>
        Public Property Data As String = ""
    End Class
End Namespace
