' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' The authentication servers and what server users may do.
    ''' </summary>
    Public Class CServerSetting
        Public Property DefaultServer As String = ""
        Public Property ServerType As String = ""
        Public Property DefaultServerModifyFlag As Boolean
        Public Property NtlmDomain As String = ""
        Public Property ActiveDirectoryTicket As CActiveDirectoryTicket = New CActiveDirectoryTicket
        Public Property FunctionLimit As CServerFunctionLimit = New CServerFunctionLimit
        Public Property AuthenticationServerInfoList As CAuthenticationServerInfoList = New CAuthenticationServerInfoList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

    ''' <summary>
    ''' The Active Directory ticket.
    ''' </summary>
    Public Class CActiveDirectoryTicket
        Public Property ReusableTime As String = ""
    End Class

    ''' <summary>
    ''' What server users may do.
    ''' </summary>
    Public Class CServerFunctionLimit
        Public Property EnableScanToUsb As String = "true"
        Public Property EditFlag As CEnumDefine.EEditFlag

        ''' <summary>True when the setting differs from the device.</summary>
        Public Function IsModified() As Boolean
            Return CEditFlag.IsEdited(EditFlag)
        End Function

        ''' <summary>True when the setting failed a check.</summary>
        Public Function IsError() As Boolean
            Return CEditFlag.IsError(EditFlag)
        End Function
    End Class

End Namespace
