' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' The settings common to a program key's jobs.
    ''' </summary>
    Public Class CJobCommonConfiguration
        Public Property ColorInfo As CColorInfo = New CColorInfo
    End Class

    ''' <summary>
    ''' The colour mode of a job (Color, Black ...) or automatic.
    ''' </summary>
    Public Class CColorInfo
        Public Property Mode As String = ""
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

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CColorInfo
            Return DeepCopy(Me)
        End Function
    End Class

End Namespace
