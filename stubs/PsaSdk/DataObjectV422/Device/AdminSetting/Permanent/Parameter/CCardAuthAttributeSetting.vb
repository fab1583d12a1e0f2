' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' Settings of the card types that need them.
    ''' </summary>
    Public Class CCardAuthAttributeSetting
        Public Property HidIClass As CHidIClassAttribute = New CHidIClassAttribute
        Public Property MifarePid As CMifarePidAttribute = New CMifarePidAttribute
        Public Property LegicPid As CLegicPidAttribute = New CLegicPidAttribute
        Public Property FelicaPrivate As CFelicaPrivateAttribute = New CFelicaPrivateAttribute

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
