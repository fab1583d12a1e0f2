' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' One counter: its type (or paper size) and count.
    ''' </summary>
    Public Class CTypeCounter
        Public Property CounterType As String = ""
        Public Property SizeCode As String = ""
        Public Property Count As String = "0"

        ''' <summary>
        ''' The sum of the counts, of all counters (blnColor Nothing), of those whose type names
        ''' colour (True) or of the others (False).
        ''' </summary>
        Public Shared Function Sum(ByVal objList As List(Of CTypeCounter), ByVal blnColor As Boolean?) As Integer
            Dim intSum As Integer = 0
            For Each objCounter As CTypeCounter In objList
                Dim blnIsColor As Boolean = If(objCounter.CounterType, "").IndexOf("Color", StringComparison.OrdinalIgnoreCase) >= 0
                Dim intCount As Integer
                If (Not blnColor.HasValue OrElse blnColor.Value = blnIsColor) AndAlso Integer.TryParse(objCounter.Count, intCount) Then
                    intSum += intCount
                End If
            Next
            Return intSum
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
