' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' One file-name suffix.
    ''' </summary>
    Public Class CSuffixSetting
        Public Property Index As String = ""
        Public Property Suffix As String = ""
        Public Property EditFlag As Common.CEnumDefine.EEditFlag

        ''' <summary>Clears the suffix, keeping the number.</summary>
        Public Sub ClearData()
            Suffix = ""
        End Sub

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
