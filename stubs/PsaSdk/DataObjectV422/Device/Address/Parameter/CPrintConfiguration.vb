' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' The print settings of a program key.
    ''' </summary>
    Public Class CPrintConfiguration
        Public Property TextPrintInfo As CTextPrintInfo = New CTextPrintInfo
    End Class

    ''' <summary>
    ''' The texts printed on the pages: date, page number and stamp.
    ''' </summary>
    Public Class CTextPrintInfo
        Public Property DateStamp As CTextStamp = New CTextStamp
        Public Property PageStamp As CTextStamp = New CTextStamp
        Public Property Stamp As CTextStamp = New CTextStamp
    End Class

    ''' <summary>
    ''' One printed text and where it goes.
    ''' </summary>
    Public Class CTextStamp
        Public Property PositionAdjust As CPositionAdjust = New CPositionAdjust
    End Class

    ''' <summary>
    ''' The shift of a printed text.
    ''' </summary>
    Public Class CPositionAdjust
        Public Property Horizontal As CBind = New CBind
        Public Property Vertical As CBind = New CBind
    End Class

End Namespace
