' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' Operation level (function lock) settings.
    ''' </summary>
    Public Class COperationLevel
        Public Property FromAddressLock2 As String = ""
        Public Property PriorityJobChangeLock As String = "False"
        Public Property DeleteJobLock As String = "False"
        Public Property AddressLock As String = "False"
        Public Property MagnificationLock As String = "False"
        Public Property OverlayLock As String = "False"
        Public Property AuthDataRegisterLock As String = "False"
        Public Property DirectEditAddressLock2 As String = ""
        Public Property EditFlag As Common.CEnumDefine.EEditFlag

        ''' <summary>True when the settings differ from the device.</summary>
        Public Function IsEdited() As Boolean
            Return Common.CEditFlag.IsEdited(EditFlag)
        End Function

        ''' <summary>True when the settings failed a check.</summary>
        Public Function IsError() As Boolean
            Return Common.CEditFlag.IsError(EditFlag)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
