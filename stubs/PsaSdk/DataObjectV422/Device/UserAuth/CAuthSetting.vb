' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth

    ''' <summary>
    ''' The authentication mode: users, accounts (tracks), servers, public user.
    ''' </summary>
    Public Class CAuthSetting
        Public Property AuthMode As Parameter.CAuthMode = New Parameter.CAuthMode
        Public Property TrackMode As Parameter.CTrackMode = New Parameter.CTrackMode
        Public Property CommonMode As Parameter.CCommonMode = New Parameter.CCommonMode
        Public Property UserAndTrack As Parameter.CUserAndTrack = New Parameter.CUserAndTrack
        Public Property AuthAndPrintSetting As Parameter.CAuthAndPrintSetting = New Parameter.CAuthAndPrintSetting
        Public Property PublicUserSetting As Parameter.CPublicUserSetting = New Parameter.CPublicUserSetting
        Public Property EditFlag As CEnumDefine.EEditFlag

        ''' <summary>
        ''' The mode in short. The restore wizard's names share the values of the modes they
        ''' mean (LocalUser = TrackAccount ... NetworkUserCode = UserAuthAndTrack).
        ''' </summary>
        Public Enum EAuthModeSimple
            None = 0
            No_Authentication = 0
            TrackAccount = 1
            TrackAuth_Only = 1
            LocalUser = 1
            TrackPasswordOnly = 2
            NetworkUser = 2
            UserAuth = 3
            UserAuth_Only = 3
            MainUnitCertification = 3
            UserAuthAndTrack = 4
            UserAuth_And_TrackAuth = 4
            NetworkUserCode = 4
            Unsupported = 5
            MachinaryCode = 5
            AuthSetToDevice = 6
        End Enum

        ''' <summary>Where users are authenticated (AuthMode.AuthType).</summary>
        Public Enum EAuthMode
            None = 0
            Device = 1
            Server = 2
            LocalMFP = 3
        End Enum

        ''' <summary>The mode in short, from AuthMode.AuthType and TrackMode.TrackType.</summary>
        <XmlIgnore()> Public ReadOnly Property SimpleAuthenticateMode As EAuthModeSimple
            Get
                If AuthMode.AuthType = "None" Then
                    Select Case TrackMode.TrackType
                        Case "None"
                            Return EAuthModeSimple.None
                        Case "AccountPassword"
                            Return EAuthModeSimple.TrackAccount
                        Case "Password"
                            Return EAuthModeSimple.TrackPasswordOnly
                    End Select
                ElseIf AuthenticateMode <> EAuthMode.None Then
                    If TrackMode.TrackType = "None" Then
                        Return EAuthModeSimple.UserAuth
                    End If
                    Return EAuthModeSimple.UserAuthAndTrack
                End If
                Return EAuthModeSimple.Unsupported
            End Get
        End Property

        ''' <summary>Where users are authenticated: Device, Server or a local MFP (MiddleServer).</summary>
        <XmlIgnore()> Public ReadOnly Property AuthenticateMode As EAuthMode
            Get
                Select Case AuthMode.AuthType
                    Case "Device"
                        Return EAuthMode.Device
                    Case "Server"
                        Return EAuthMode.Server
                    Case "MiddleServer"
                        Return EAuthMode.LocalMFP
                End Select
                Return EAuthMode.None
            End Get
        End Property

        ''' <summary>True when accounts are used beside authenticated users.</summary>
        <XmlIgnore()> Public ReadOnly Property IsTrackWithAuthentication As Boolean
            Get
                Return SimpleAuthenticateMode = EAuthModeSimple.UserAuthAndTrack
            End Get
        End Property

        ''' <summary>True when the setting differs from the device.</summary>
        Public Function IsEdited() As Boolean
            Return CEditFlag.IsEdited(EditFlag)
        End Function

        ''' <summary>True when the setting failed a check.</summary>
        Public Function IsError() As Boolean
            Return CEditFlag.IsError(EditFlag)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
