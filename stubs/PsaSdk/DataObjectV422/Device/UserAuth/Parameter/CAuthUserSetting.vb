' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' A user's settings: number, name, password, account, limits and rights.
    ''' </summary>
    Public Class CAuthUserSetting
        Public Property AuthNo As String = ""
        Public Property UserType As String = ""
        Public Property UserName As String = ""
        Public Property Password As String = ""
        Public Property Address As String = ""
        Public Property TrackID As String = ""
        Public Property TrackName As String = ""
        Public Property ServerName As String = ""
        Public Property IconID As String = ""
        Public Property BiometricAuthData As String = ""
        Public Property CardAuthData As String = ""
        ''' <summary>"true"/"false"; IsAccountStop reads it as Boolean.</summary>
        Public Property AccountStop As String = "false"
        Public Property Valid As String = "true"
        Public Property BoxNumberLimit As CBoxNumberLimit = New CBoxNumberLimit
        Public Property TotalPrint As CTotalPrint = New CTotalPrint
        Public Property ColorPrint As CColorPrint = New CColorPrint
        Public Property BwPrint As CBwPrint = New CBwPrint
        Public Property ColorSend As CColorSend = New CColorSend
        Public Property FunctionLimit As CFunctionLimit = New CFunctionLimit
        Public Property ReferLicence As CUserReferLicence = New CUserReferLicence

        <XmlIgnore()> Public Property IsAccountStop As Boolean
            Get
                Return ToBoolean(AccountStop)
            End Get
            Set(ByVal value As Boolean)
                AccountStop = ToText(value)
            End Set
        End Property

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CAuthUserSetting
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
