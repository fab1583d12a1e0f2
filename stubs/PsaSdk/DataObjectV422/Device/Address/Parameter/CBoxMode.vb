' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' A box destination.
    ''' </summary>
    Public Class CBoxMode
        Public Property BoxID As String = ""
        Public Property Name As String = ""
    End Class

End Namespace
