' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' Windows network (SMB) settings.
    ''' </summary>
    Public Class CWindowsNetwork
        Public Property Host As String = ""
        Public Property WorkGroup As String = ""
        Public Property PrintFunction As Parameter.CSmbPrintFunction = New Parameter.CSmbPrintFunction
        Public Property Wins As Parameter.CWins = New Parameter.CWins

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
