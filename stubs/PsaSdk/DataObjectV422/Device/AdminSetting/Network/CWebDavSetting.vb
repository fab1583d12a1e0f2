' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' WebDAV client settings.
    ''' </summary>
    Public Class CWebDavSetting
        Public Property IsEnable As Boolean
        Public Property Proxy As Parameter.CProxy = New Parameter.CProxy

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
