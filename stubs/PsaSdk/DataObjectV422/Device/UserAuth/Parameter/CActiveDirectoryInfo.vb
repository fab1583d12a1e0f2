' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' An Active Directory server's settings.
    ''' </summary>
    Public Class CActiveDirectoryInfo
        Public Property ActiveDirectoryDomain As String = ""
    End Class

End Namespace
