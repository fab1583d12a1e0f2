' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' IPP settings.
    ''' </summary>
    Public Class CIpp
        Public Property PrinterUriList As Parameter.CPrinterUriList = New Parameter.CPrinterUriList
        Public Property OperationList As Parameter.COperationList = New Parameter.COperationList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
