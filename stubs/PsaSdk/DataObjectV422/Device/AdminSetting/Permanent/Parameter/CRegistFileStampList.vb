' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' The stamps registered for file lists.
    ''' </summary>
    Public Class CRegistFileStampList
        Inherits List(Of CRegistFileStamp)

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
