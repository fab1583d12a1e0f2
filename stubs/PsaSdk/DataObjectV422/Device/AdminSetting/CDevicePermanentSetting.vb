' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting
    ''' <summary>
    ''' The device's permanent (system) settings.
    ''' </summary>
    Public Class CDevicePermanentSetting
        Public Property Admin As Permanent.CAdmin = New Permanent.CAdmin
        Public Property DateTimeSetting As Permanent.CDateTimeSetting = New Permanent.CDateTimeSetting
        Public Property Security As Permanent.CSecurity = New Permanent.CSecurity
        Public Property AuthDeviceSetting As Permanent.CAuthDeviceSetting = New Permanent.CAuthDeviceSetting
        Public Property ReferLicenceSetting As Permanent.CReferLicenceSetting = New Permanent.CReferLicenceSetting
        Public Property Scan As Permanent.CScan = New Permanent.CScan
        Public Property OperationLevel As Permanent.COperationLevel = New Permanent.COperationLevel
        Public Property Fax As Permanent.CPermanentFax = New Permanent.CPermanentFax
        Public Property NetworkFaxPermanentInf As Permanent.CNetworkFaxPermanentInf = New Permanent.CNetworkFaxPermanentInf
        Public Property Power As Permanent.CPower = New Permanent.CPower
        Public Property WeeklyTimer As Permanent.CWeeklyTimer = New Permanent.CWeeklyTimer
        Public Property WorkingDaySetting As Permanent.CWorkingDaySetting = New Permanent.CWorkingDaySetting
        Public Property Box As Permanent.CBox = New Permanent.CBox

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
