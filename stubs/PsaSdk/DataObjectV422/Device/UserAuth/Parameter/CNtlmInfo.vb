' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' An NTLM server's settings.
    ''' </summary>
    Public Class CNtlmInfo
        Public Property NtlmDomain As String = ""
    End Class

End Namespace
