' Stand-in for the printer (see README): reads a printer's settings.
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement

Namespace DRADEVIO.bt.psa.v4.SdkLibV422.PublicInterface
    ''' <summary>
    ''' Reads the device of the record's printer: Device is the device as the printer keeps it.
    ''' </summary>
    Public Class CLoadController
        Inherits CSdkController

        Public Sub New(ByVal strLogFolderPath As String, ByVal strDataFolderPath As String, ByVal strCryptoKey As String,
                       ByVal objDeviceManagementInfo As CDeviceManagementInfo, ByVal objParent As Form,
                       ByVal blnDeviceInfo As Boolean, ByVal blnLocalInfo As Boolean, ByVal blnReload As Boolean)
            MyBase.New(objDeviceManagementInfo)
        End Sub

        ''' <summary>The models the caller supports.</summary>
        Public Property SysOID_Collection As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CDeviceKeyCollection

        Public Overrides Sub Execute()
            Dim strAdminPassword As String = ""
            m_Device = readPrinter(strAdminPassword)
            m_LoadResult = m_Device IsNot Nothing
            If m_LoadResult Then
                m_DeviceManagementInfo = answeredRecord(m_Device)
            End If
        End Sub

    End Class
End Namespace
