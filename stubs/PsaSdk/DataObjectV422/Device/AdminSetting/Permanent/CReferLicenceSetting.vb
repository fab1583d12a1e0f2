' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' Refer (licence) group settings.
    ''' </summary>
    Public Class CReferLicenceSetting
        Public Property ReferLicenceGroupList As Parameter.CReferLicenceGroupList = New Parameter.CReferLicenceGroupList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
