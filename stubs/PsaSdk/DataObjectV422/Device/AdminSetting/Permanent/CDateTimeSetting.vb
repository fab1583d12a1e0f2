' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' The device clock and summer time.
    ''' </summary>
    Public Class CDateTimeSetting
        Public Property ComDateTime As Parameter.CComDateTime = New Parameter.CComDateTime
        Public Property SummerTime As Parameter.CSummerTime = New Parameter.CSummerTime

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
