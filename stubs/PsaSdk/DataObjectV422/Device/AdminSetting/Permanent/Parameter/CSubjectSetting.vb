' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' One mail subject.
    ''' </summary>
    Public Class CSubjectSetting
        Public Property SubjectNo As String = ""
        Public Property Subject As String = ""
        Public Property EditFlag As Common.CEnumDefine.EEditFlag
        Public Property Entry As String = "false"

        ''' <summary>Clears the subject, keeping the number.</summary>
        Public Sub ClearData()
            Subject = ""
        End Sub

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
