' Stand-in for the printer (see README): the model's detail information for a device kept in a local file.
Imports System.IO
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement

Namespace DRADEVIO.bt.psa.v4.SdkLibV422.ComSequence
    ''' <summary>
    ''' Loads a model's detail information. For a device kept in a local file, ExtractforLacal lays
    ''' out the model's service descriptions under the data folder (Define\CaldaLio\WSDL), as the
    ''' plug-in expects them there.
    ''' </summary>
    Public Class CDetailInfoLoadSequence

        Private Const WSDL_FOLDER As String = "Define\CaldaLio\WSDL"

        Private m_DataFolderPath As String

        Public Property DeviceManagementInfo As CDeviceManagementInfo
        Public Property Parent As Form

        Public Sub New(ByVal strLogFolderPath As String, ByVal strDataFolderPath As String, ByVal strCryptoKey As String,
                       ByVal blnDeviceInfo As Boolean, ByVal blnLocalInfo As Boolean, ByVal blnReload As Boolean)
            m_DataFolderPath = strDataFolderPath
        End Sub

        ''' <summary>Lays out the service description folder of the model for local use.</summary>
        Public Sub ExtractforLacal()
            Directory.CreateDirectory(m_DataFolderPath & WSDL_FOLDER)
        End Sub

    End Class
End Namespace
