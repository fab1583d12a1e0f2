' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' How many users the device can hold.
    ''' </summary>
    Public Class CAuthCapability
        Public Property MaxEntry As String = "0"

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
