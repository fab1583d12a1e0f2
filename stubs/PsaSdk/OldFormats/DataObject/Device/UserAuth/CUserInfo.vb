' Stand-in for the host program's SDK (see README): a user in the v2.0 data format.
Namespace DRADEVIO.bt.psa.v2.DataObject.Device.UserAuth
    ''' <summary>A user in the v2.0 format, as the v4.22 XML it was converted from.</summary>
    Public Class CUserInfo
        ''' <summary>The v4.22 user's XML; empty for a blank user.</summary>
        Public Property Data As String = ""
    End Class
End Namespace
