' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device
    ''' <summary>
    ''' The device's admin settings: permanent settings, network settings and device details.
    ''' </summary>
    Public Class CDeviceAdminSetting
        Public Property PermanentSetting As AdminSetting.CDevicePermanentSetting = New AdminSetting.CDevicePermanentSetting
        Public Property NetworkSetting As AdminSetting.CNetworkSetting = New AdminSetting.CNetworkSetting
        Public Property DeviceDetailInfo As AdminSetting.CDeviceDetailInfo = New AdminSetting.CDeviceDetailInfo

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CDeviceAdminSetting
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
