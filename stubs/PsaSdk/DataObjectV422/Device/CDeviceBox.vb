' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device

    ''' <summary>
    ''' The device's boxes.
    ''' </summary>
    Public Class CDeviceBox
        Public Property UserBoxList As Box.CUserBoxList = New Box.CUserBoxList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
