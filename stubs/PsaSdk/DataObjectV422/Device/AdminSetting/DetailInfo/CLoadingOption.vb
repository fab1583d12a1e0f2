' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.DetailInfo
    ''' <summary>
    ''' Installed options.
    ''' </summary>
    Public Class CLoadingOption
        Public Property CardAuthenticationDevice As String = "Off"
        Public Property LoadableDevice As String = "Off"
        Public Property BiometricAuthenticationDevice As String = "Off"
        Public Property BiometricAuthDeviceType As String = ""
        Public Property EnableCardType As CEnableCardType = New CEnableCardType
        Public Property Hdd As CHdd = New CHdd

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
