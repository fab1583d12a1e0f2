' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' How an address or program key sends: its group (Fax, Scan ...) and destination.
    ''' </summary>
    Public Class CSendConfiguration
        Public Property SendGroup As String = ""
        Public Property AddressInfo As CAddressInfo = New CAddressInfo
    End Class

End Namespace
