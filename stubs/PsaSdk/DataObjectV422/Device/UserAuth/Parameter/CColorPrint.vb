' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' The colour print limit of a user or an account, and whether it may print in colour.
    ''' </summary>
    Public Class CColorPrint
        ''' <summary>"true"/"false"; IsLimitOn reads it as Boolean.</summary>
        Public Property LimitOn As String = "false"
        Public Property Limit As String = "0"
        ''' <summary>"true"/"false"; IsPrint reads it as Boolean.</summary>
        Public Property Print As String = "true"

        <XmlIgnore()> Public Property IsLimitOn As Boolean
            Get
                Return ToBoolean(LimitOn)
            End Get
            Set(ByVal value As Boolean)
                LimitOn = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsPrint As Boolean
            Get
                Return ToBoolean(Print)
            End Get
            Set(ByVal value As Boolean)
                Print = ToText(value)
            End Set
        End Property

        ''' <summary>The limit as a number (0 when it is not one).</summary>
        <XmlIgnore()> Public ReadOnly Property LimitValue As Integer
            Get
                Dim intValue As Integer
                Integer.TryParse(Limit, intValue)
                Return intValue
            End Get
        End Property

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
