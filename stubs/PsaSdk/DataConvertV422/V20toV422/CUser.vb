' Stand-in for the host program's SDK (see README): converts a v2.0 user to the v4.22 format.
Imports DataObjectV2 = DRADEVIO.bt.psa.v2.DataObject
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V20toV422.UserAuth
    ''' <summary>
    ''' Converts v2.0 users to the v4.22 format.
    ''' </summary>
    Public Class CUser

        ''' <summary>
        ''' The user in the v4.22 format, written into objTarget or into a new user when objTarget is
        ''' Nothing; a blank v2.0 user gives a new user.
        ''' </summary>
        Public Shared Function ConvertItem(ByVal objItem As DataObjectV2.Device.UserAuth.CUserInfo,
                                           ByVal objTarget As DataObjectV422.Device.UserAuth.CUserInfo) As DataObjectV422.Device.UserAuth.CUserInfo
            Return CConvertXml.FillFromXml(objItem.Data, objTarget)
        End Function

    End Class
End Namespace
