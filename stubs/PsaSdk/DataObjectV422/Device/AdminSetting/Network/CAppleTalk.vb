' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' AppleTalk settings.
    ''' </summary>
    Public Class CAppleTalk
        Public Property PrinterName As String = ""
        Public Property Zone As Parameter.CAppleTalkZone = New Parameter.CAppleTalkZone

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
