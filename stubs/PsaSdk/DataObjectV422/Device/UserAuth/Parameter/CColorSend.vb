' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' Whether a user or an account may send in colour.
    ''' </summary>
    Public Class CColorSend
        ''' <summary>"true"/"false"; IsSend reads it as Boolean.</summary>
        Public Property Send As String = "true"

        <XmlIgnore()> Public Property IsSend As Boolean
            Get
                Return ToBoolean(Send)
            End Get
            Set(ByVal value As Boolean)
                Send = ToText(value)
            End Set
        End Property

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
