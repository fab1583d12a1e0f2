' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' An e-mail (or internet fax) destination.
    ''' </summary>
    Public Class CEmailMode
        Public Property ToInfo As String = ""
    End Class

End Namespace
