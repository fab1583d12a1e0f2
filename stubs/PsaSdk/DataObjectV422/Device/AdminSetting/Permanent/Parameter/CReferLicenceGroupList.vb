' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' The refer (licence) groups.
    ''' </summary>
    Public Class CReferLicenceGroupList
        Inherits List(Of CReferLicenceGroup)

        ''' <summary>The group whose number (ReferGroupNo) is strIndex, or Nothing.</summary>
        Public Function GetItemByIndex(ByVal strIndex As String) As CReferLicenceGroup
            Return Me.FirstOrDefault(Function(objGroup) objGroup.ReferGroupNo = strIndex)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
