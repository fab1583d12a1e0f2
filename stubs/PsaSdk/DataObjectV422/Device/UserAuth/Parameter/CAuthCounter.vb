' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' A user's counters.
    ''' </summary>
    Public Class CAuthCounter
        Public Property AuthNo As String = ""
        Public Property UserType As String = ""
        Public Property TotalCounterList As List(Of CTypeCounter) = New List(Of CTypeCounter)
        Public Property CopyCounterList As List(Of CTypeCounter) = New List(Of CTypeCounter)
        Public Property PrintCounterList As List(Of CTypeCounter) = New List(Of CTypeCounter)
        Public Property ScanFaxCounterList As List(Of CTypeCounter) = New List(Of CTypeCounter)
        Public Property TotalSizeCounterList As List(Of CTypeCounter) = New List(Of CTypeCounter)

        ''' <summary>The total count (the sum of TotalCounterList).</summary>
        <XmlIgnore()> Public ReadOnly Property TotalCounter As Integer
            Get
                Return CTypeCounter.Sum(TotalCounterList, Nothing)
            End Get
        End Property

        ''' <summary>The colour prints and copies (counters whose type names colour).</summary>
        Public Function ColorCounter(ByVal objColorManage As CUserAndTrack) As Integer
            Return CTypeCounter.Sum(PrintCounterList, True) + CTypeCounter.Sum(CopyCounterList, True)
        End Function

        ''' <summary>The black-and-white prints and copies (the other counters).</summary>
        Public Function BwCounter(ByVal objColorManage As CUserAndTrack) As Integer
            Return CTypeCounter.Sum(PrintCounterList, False) + CTypeCounter.Sum(CopyCounterList, False)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
