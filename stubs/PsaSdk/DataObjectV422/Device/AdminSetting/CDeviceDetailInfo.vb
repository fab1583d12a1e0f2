' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting
    ''' <summary>
    ''' The device's details: general info, supported functions, installed options.
    ''' </summary>
    Public Class CDeviceDetailInfo
        Public Property DeviceGeneralInfo As DetailInfo.CDeviceGeneralInfo = New DetailInfo.CDeviceGeneralInfo
        Public Property SupportFunction As DetailInfo.CSupportFunction = New DetailInfo.CSupportFunction
        Public Property SystemConnection As DetailInfo.CSystemConnection = New DetailInfo.CSystemConnection
        Public Property LoadingOption As DetailInfo.CLoadingOption = New DetailInfo.CLoadingOption

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
