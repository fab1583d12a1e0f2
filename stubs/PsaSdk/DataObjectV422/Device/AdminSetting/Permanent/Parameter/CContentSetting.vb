' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' One mail body text.
    ''' </summary>
    Public Class CContentSetting
        Public Property ContentNo As String = ""
        Public Property Content As String = ""
        Public Property EditFlag As Common.CEnumDefine.EEditFlag

        ''' <summary>Clears the content, keeping the number.</summary>
        Public Sub ClearData()
            Content = ""
        End Sub

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
