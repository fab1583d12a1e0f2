' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' Mifare PID card settings.
    ''' </summary>
    Public Class CMifarePidAttribute
        Public Property MifareKey1 As String = ""
        Public Property MifareKey2 As String = ""
        Public Property BlockNo As String = ""
        Public Property KeyNo As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
