' Stand-in for the printer (see README): checks a printer's admin password.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.SdkLibV422.ComSequence

Namespace DRADEVIO.bt.psa.v4.SdkLibV422.PublicInterface
    ''' <summary>
    ''' Logs in to the record's printer as its admin: LoadResult is True when the printer takes the
    ''' password, and DeviceManagementInfo then holds the identity the printer reports.
    ''' </summary>
    Public Class CConfirmAdminController
        Inherits CSdkController

        Private m_AdminPassword As String

        Public Sub New(ByVal strLogFolderPath As String, ByVal strDataFolderPath As String, ByVal strCryptoKey As String,
                       ByVal objDeviceManagementInfo As CDeviceManagementInfo, ByVal strAdminPassword As String)
            MyBase.New(objDeviceManagementInfo)
            m_AdminPassword = If(strAdminPassword, "")
        End Sub

        Public Overrides Sub Execute()
            Dim strAdminPassword As String = ""
            m_LoadResult = False
            Dim objDevice = readPrinter(strAdminPassword)
            If objDevice Is Nothing Then
                Return
            End If
            If strAdminPassword <> m_AdminPassword Then
                m_LastError = CSdkSequence.ESDKLIBERROR.COMMON_AUTH_ERROR
                Return
            End If
            m_DeviceManagementInfo = answeredRecord(objDevice)
            m_LoadResult = True
        End Sub

    End Class
End Namespace
