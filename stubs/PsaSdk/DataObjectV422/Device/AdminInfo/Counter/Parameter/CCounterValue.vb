' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminInfo.Counter.Parameter
    ''' <summary>
    ''' One counter: its type and count.
    ''' </summary>
    Public Class CCounterValue
        Public Property CounterType As String = ""
        Public Property Value As Long

        ''' <summary>The count of the counter named strType in the list, or -1 when the device has none.</summary>
        Friend Shared Function Find(ByVal objList As List(Of CCounterValue), ByVal strType As String) As Long
            Dim objItem As CCounterValue = objList.FirstOrDefault(Function(objValue) objValue.CounterType = strType)
            Return If(objItem Is Nothing, -1L, objItem.Value)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
