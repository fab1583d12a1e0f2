' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' One file-name prefix.
    ''' </summary>
    Public Class CPrefixSetting
        Public Property Index As String = ""
        Public Property Prefix As String = ""
        Public Property EditFlag As Common.CEnumDefine.EEditFlag

        ''' <summary>Clears the prefix, keeping the number.</summary>
        Public Sub ClearData()
            Prefix = ""
        End Sub

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
