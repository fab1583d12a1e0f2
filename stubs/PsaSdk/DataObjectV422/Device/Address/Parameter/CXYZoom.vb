' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' A zoom: across X and down Y.
    ''' </summary>
    Public Class CXYZoom
        Public Property X As String = ""
        Public Property Y As String = ""
    End Class

End Namespace
