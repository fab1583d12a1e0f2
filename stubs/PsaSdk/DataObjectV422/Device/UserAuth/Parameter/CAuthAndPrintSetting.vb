' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' Authenticated printing (print jobs held until the user logs in).
    ''' </summary>
    Public Class CAuthAndPrintSetting
        ''' <summary>"true"/"false"; IsAuthAndPrintEnable reads it as Boolean.</summary>
        Public Property AuthAndPrintEnable As String = "false"
        Public Property AuthAndPrintAction As String = "All"
        Public Property AuthDefaultAction As String = "PrintStart"
        Public Property PublicUserJob As String = "Print"

        <XmlIgnore()> Public Property IsAuthAndPrintEnable As Boolean
            Get
                Return ToBoolean(AuthAndPrintEnable)
            End Get
            Set(ByVal value As Boolean)
                AuthAndPrintEnable = ToText(value)
            End Set
        End Property

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
