' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' One refer group of a user and whether it is on.
    ''' </summary>
    Public Class CUserReferLicenceGroup
        Public Property ReferGroupNo As String = ""
        ''' <summary>"true"/"false"; IsEnable reads it as Boolean.</summary>
        Public Property Enable As String = "false"

        <XmlIgnore()> Public Property IsEnable As Boolean
            Get
                Return ToBoolean(Enable)
            End Get
            Set(ByVal value As Boolean)
                Enable = ToText(value)
            End Set
        End Property

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
