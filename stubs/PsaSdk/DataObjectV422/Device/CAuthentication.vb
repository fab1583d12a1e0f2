' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device

    ''' <summary>
    ''' The authentication settings: the mode, the users, the accounts (tracks) and how many
    ''' entries the device can hold.
    ''' </summary>
    Public Class CAuthentication
        Public Property AuthSetting As UserAuth.CAuthSetting = New UserAuth.CAuthSetting
        Public Property UserCollection As UserAuth.CUserInfoCollection = New UserAuth.CUserInfoCollection
        Public Property TrackCollection As UserAuth.CTrackInfoCollection = New UserAuth.CTrackInfoCollection
        Public Property AuthCapability As UserAuth.Parameter.CAuthCapability = New UserAuth.Parameter.CAuthCapability

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
