' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' Fax settings.
    ''' </summary>
    Public Class CPermanentFax
        Public Property FaxID As Parameter.CFaxID = New Parameter.CFaxID
        Public Property FaxSender As Parameter.CFaxSender = New Parameter.CFaxSender
        Public Property Information As Parameter.CFaxInformation = New Parameter.CFaxInformation
        Public Property CircuitParameter As Parameter.CCircuitParameter = New Parameter.CCircuitParameter
        Public Property MultiLinesSetting As Parameter.CMultiLinesSetting = New Parameter.CMultiLinesSetting

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
