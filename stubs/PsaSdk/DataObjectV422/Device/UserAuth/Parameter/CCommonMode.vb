' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' Settings common to users and accounts.
    ''' </summary>
    Public Class CCommonMode
        Public Property LimitAction As String = ""
        ''' <summary>"true"/"false"; IsNoAuthPrintOn reads it as Boolean.</summary>
        Public Property NoAuthPrintOn As String = "false"
        Public Property NoAuthPullScanOn As String = "false"
        Public Property LogoutDisplaySetting As String = ""

        <XmlIgnore()> Public Property IsNoAuthPrintOn As Boolean
            Get
                Return ToBoolean(NoAuthPrintOn)
            End Get
            Set(ByVal value As Boolean)
                NoAuthPrintOn = ToText(value)
            End Set
        End Property

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
