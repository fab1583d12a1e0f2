' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' Mail defaults of a scan job: the subject and body text chosen.
    ''' </summary>
    Public Class CSendDetailEmail
        Public Property SubjectNo As String = ""
        Public Property ContentNo As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
