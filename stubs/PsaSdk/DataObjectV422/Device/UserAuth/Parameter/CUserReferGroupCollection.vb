' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' A user's refer groups.
    ''' </summary>
    Public Class CUserReferGroupCollection
        Inherits List(Of CUserReferLicenceGroup)
        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
