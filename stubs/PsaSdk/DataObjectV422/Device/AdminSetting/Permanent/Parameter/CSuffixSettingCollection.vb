' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' The file-name suffixes.
    ''' </summary>
    Public Class CSuffixSettingCollection
        Inherits List(Of CSuffixSetting)

        ''' <summary>True when a suffix differs from the device.</summary>
        Public Function IsEdited() As Boolean
            Return Me.Any(Function(objItem) Common.CEditFlag.IsEdited(objItem.EditFlag))
        End Function

        ''' <summary>True when a suffix failed a check.</summary>
        Public Function IsError() As Boolean
            Return Me.Any(Function(objItem) Common.CEditFlag.IsError(objItem.EditFlag))
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
