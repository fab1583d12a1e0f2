' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' Fax line settings.
    ''' </summary>
    Public Class CCircuitParameter
        Public Property DialType As String = "Pb"
        Public Property ReceiveType As String = "Auto"
        Public Property NumberOfReceive As String = "2"
        Public Property TimeOfReceive As String = "0"
        Public Property NumberOfReDial As String = "3"
        Public Property IntervalOfReDial As String = "3"
        Public Property IsAutoCircuitChange As Boolean
        Public Property OuterTelephone As COuterTelephone = New COuterTelephone
        Public Property IsAnsweringDevice As Boolean
        Public Property CircuitMonitorSound As CCircuitMonitorSound = New CCircuitMonitorSound
        Public Property IsExternalPhoneSeparation As Boolean

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
