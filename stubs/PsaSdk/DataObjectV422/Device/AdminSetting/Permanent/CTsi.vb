' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' TSI (fax sender routing) settings of the first and the second line.
    ''' </summary>
    Public Class CTsi
        Public Property TsiList As Parameter.CTsiInfoList = New Parameter.CTsiInfoList
        Public Property TsiConfiguration2 As Parameter.CTsiConfiguration = New Parameter.CTsiConfiguration

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
