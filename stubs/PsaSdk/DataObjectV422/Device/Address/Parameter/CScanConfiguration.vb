' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' The scan settings of a program key.
    ''' </summary>
    Public Class CScanConfiguration
        Public Property FileFormat As String = ""
        Public Property Bind As CBind = New CBind
        Public Property OriginalImage As COriginalImage = New COriginalImage
        Public Property OriginalSize As COriginalSize = New COriginalSize
        Public Property OriginalErase As COriginalErase = New COriginalErase
        Public Property Zoom As CZoom = New CZoom

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CScanConfiguration
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

    ''' <summary>
    ''' The binding margin.
    ''' </summary>
    Public Class CBind
        Public Property Value As String = ""
    End Class

    ''' <summary>
    ''' The kind of original (Text, Photo, TextPrintedPhoto ...).
    ''' </summary>
    Public Class COriginalImage
        Public Property Type As String = ""
    End Class

    ''' <summary>
    ''' The size of the original.
    ''' </summary>
    Public Class COriginalSize
        Public Property Dimension As CDimension2 = New CDimension2
    End Class

    ''' <summary>
    ''' Erasing the frame (and centre) of the original: widths.
    ''' </summary>
    Public Class COriginalErase
        ''' <summary>"true"/"false"; IsFrameErase reads it as Boolean.</summary>
        Public Property FrameErase As String = "false"
        Public Property Center As String = ""
        Public Property Top As String = ""
        Public Property Bottom As String = ""
        Public Property Left As String = ""
        Public Property Right As String = ""

        <XmlIgnore()> Public Property IsFrameErase As Boolean
            Get
                Return ToBoolean(FrameErase)
            End Get
            Set(ByVal value As Boolean)
                FrameErase = ToText(value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The zoom of a scan.
    ''' </summary>
    Public Class CZoom
        Public Property XYZoom As CXYZoom = New CXYZoom
    End Class

End Namespace
