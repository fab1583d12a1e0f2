' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device

    ''' <summary>
    ''' One set of a device's settings: address book, authentication, admin settings and boxes.
    ''' </summary>
    Public Class CDeviceData
        Public Property Address As CAddress = New CAddress
        Public Property Authentication As CAuthentication = New CAuthentication
        Public Property DeviceAdminSetting As CDeviceAdminSetting = New CDeviceAdminSetting
        Public Property DeviceBox As CDeviceBox = New CDeviceBox

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CDeviceData
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
