' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' The fax settings of an address or program key.
    ''' </summary>
    Public Class CFaxConfiguration
        Public Property FaxCommonMode As CFaxCommonMode = New CFaxCommonMode
        Public Property NetworkFaxMode As CNetworkFaxMode = New CNetworkFaxMode
    End Class

    ''' <summary>
    ''' The line a fax goes out on.
    ''' </summary>
    Public Class CFaxCommonMode
        Public Property CommLine As CCommLine = New CCommLine
    End Class

    ''' <summary>
    ''' The fax line (Line1, Line2) or automatic.
    ''' </summary>
    Public Class CCommLine
        Public Property CommLine As String = "Line1"
        ''' <summary>"true"/"false"; IsAutoInfo reads it as Boolean.</summary>
        Public Property AutoInfo As String = "true"

        <XmlIgnore()> Public Property IsAutoInfo As Boolean
            Get
                Return ToBoolean(AutoInfo)
            End Get
            Set(ByVal value As Boolean)
                AutoInfo = ToText(value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The network fax model: Color or Mono.
    ''' </summary>
    Public Class CNetworkFaxMode
        Public Property Model As String = "Mono"
    End Class

End Namespace
