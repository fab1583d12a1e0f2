' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' An NDS server's settings.
    ''' </summary>
    Public Class CNdsInfo
        Public Property NdsTree As String = ""
        Public Property NdsContext As String = ""
    End Class

End Namespace
