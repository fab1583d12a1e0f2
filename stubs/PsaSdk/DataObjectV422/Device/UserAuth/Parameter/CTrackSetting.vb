' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' An account's (track's) settings: number, name, password and limits.
    ''' </summary>
    Public Class CTrackSetting
        Public Property TrackID As String = ""
        Public Property TrackName As String = ""
        Public Property TrackPassword As String = ""
        Public Property TrackInfo As String = ""
        ''' <summary>"true"/"false"; IsAccountStop reads it as Boolean.</summary>
        Public Property AccountStop As String = "false"
        Public Property Valid As String = "true"
        Public Property BoxNumberLimit As CBoxNumberLimit = New CBoxNumberLimit
        Public Property TotalPrint As CTotalPrint = New CTotalPrint
        Public Property ColorPrint As CColorPrint = New CColorPrint
        Public Property BwPrint As CBwPrint = New CBwPrint
        Public Property ColorSend As CColorSend = New CColorSend

        <XmlIgnore()> Public Property IsAccountStop As Boolean
            Get
                Return ToBoolean(AccountStop)
            End Get
            Set(ByVal value As Boolean)
                AccountStop = ToText(value)
            End Set
        End Property

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CTrackSetting
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
