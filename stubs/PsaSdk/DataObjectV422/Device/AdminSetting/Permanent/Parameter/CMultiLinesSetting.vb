' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' Second fax line settings.
    ''' </summary>
    Public Class CMultiLinesSetting
        Public Property LineSetting As CLineSetting = New CLineSetting
        Public Property CircuitParameter As CCircuitParameter = New CCircuitParameter
        Public Property MultiLinesFaxID As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
