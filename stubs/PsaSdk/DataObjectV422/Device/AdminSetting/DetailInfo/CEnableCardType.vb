' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.DetailInfo
    ''' <summary>
    ''' The card types the installed reader takes.
    ''' </summary>
    Public Class CEnableCardType
        Public Property EnableFelica As Boolean
        Public Property EnableFelicaPrivate As Boolean
        Public Property EnableMifare As Boolean
        Public Property EnableMifarePid As Boolean
        Public Property EnableHid As Boolean
        Public Property EnableHidiClass As Boolean
        Public Property EnableLegicPid As Boolean
        Public Property EnableFcfGeneral As Boolean
        Public Property EnableFcfCampus As Boolean
        Public Property EnableSsfc As Boolean

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
