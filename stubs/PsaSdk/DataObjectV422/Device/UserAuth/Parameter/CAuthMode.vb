' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' How users are authenticated: None, Device, Server, MiddleServer.
    ''' </summary>
    Public Class CAuthMode
        Public Property AuthType As String = "None"
        Public Property AssignedAuthUser As String = "0"
        ''' <summary>"true"/"false"; IsListOn reads it as Boolean.</summary>
        Public Property ListOn As String = "false"
        ''' <summary>"true"/"false"; IsPublicUser reads it as Boolean.</summary>
        Public Property PublicUser As String = "false"
        Public Property PublicUserDefaultLogin As String = "false"
        Public Property BoxAdmin As String = ""
        Public Property EnableHomeAddress As String = "false"
        Public Property SendAddressLimit As String = "false"
        Public Property ServerSetting As CServerSetting = New CServerSetting

        <XmlIgnore()> Public Property IsListOn As Boolean
            Get
                Return ToBoolean(ListOn)
            End Get
            Set(ByVal value As Boolean)
                ListOn = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsPublicUser As Boolean
            Get
                Return ToBoolean(PublicUser)
            End Get
            Set(ByVal value As Boolean)
                PublicUser = ToText(value)
            End Set
        End Property

        ''' <summary>True when users are authenticated by a server.</summary>
        Public Function IsAuthTypeServer() As Boolean
            Return AuthType = "Server"
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
