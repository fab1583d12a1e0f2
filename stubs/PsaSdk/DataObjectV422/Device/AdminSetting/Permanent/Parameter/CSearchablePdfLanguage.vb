' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' One searchable-PDF language.
    ''' </summary>
    Public Class CSearchablePdfLanguage
        Public Property Language As String = ""

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CSearchablePdfLanguage
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
