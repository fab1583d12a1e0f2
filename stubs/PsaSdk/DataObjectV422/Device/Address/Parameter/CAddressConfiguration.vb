' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' How many entries of a kind the address book holds.
    ''' </summary>
    Public Class CAddressConfiguration
        Public Property MaxValue As String = "0"
    End Class

End Namespace
