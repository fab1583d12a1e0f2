' Upper-cases a string and returns an empty string instead of failing when given Nothing or an
' empty string.
Namespace Utility
    Public Class CStringUtil

        Public Shared Function ConvertToUpper(ByVal target As String) As String
            If target Is Nothing OrElse "".Equals(target) Then
                Return ""
            End If

            Return target.ToUpper()
        End Function

    End Class
End Namespace
