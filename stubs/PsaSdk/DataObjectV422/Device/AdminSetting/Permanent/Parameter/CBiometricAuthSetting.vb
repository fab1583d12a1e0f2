' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' Biometric reader settings.
    ''' </summary>
    Public Class CBiometricAuthSetting
        Public Property SecurityLevel As String = ""
        Public Property IsAlarmSound As Boolean
        Public Property BioActionSetting As String = ""
        Public Property BiometricAuthDeviceType As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
