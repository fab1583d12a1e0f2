' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' Power off at a time of day.
    ''' </summary>
    Public Class CAutoPowerOff
        Public Property Enable As String = "false"
        Public Property Time As Common.CCommonTimeAccessValue = New Common.CCommonTimeAccessValue

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
