' Stand-in for the printer (see README): no network. Each printer on this machine is one XML file of
' its CDevice and its admin password, in the folder named by the environment variable PSA_DEVICE_DIR,
' named after the device's host address.
Imports System.IO
Imports System.Xml
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v4.SdkLibV422
    ''' <summary>
    ''' The printers on this machine: reads and stores a device file. A host address with no file is
    ''' a printer that does not answer.
    ''' </summary>
    Public Class CDeviceStore

        ''' <summary>The environment variable naming the folder of the device files.</summary>
        Public Const DEVICE_DIR_VARIABLE As String = "PSA_DEVICE_DIR"

        Private Const FILE_EXTENSION As String = ".xml"

        ''' <summary>The folder of the device files (the current folder when the variable is unset).</summary>
        Public Shared ReadOnly Property DeviceFolder() As String
            Get
                Dim strFolder As String = Environment.GetEnvironmentVariable(DEVICE_DIR_VARIABLE)
                If String.IsNullOrEmpty(strFolder) Then
                    Return Directory.GetCurrentDirectory()
                End If
                Return strFolder
            End Get
        End Property

        ''' <summary>The file of the printer at the host address.</summary>
        Public Shared Function GetFileName(ByVal strHostAddress As String) As String
            Return Path.Combine(DeviceFolder, If(strHostAddress, "") & FILE_EXTENSION)
        End Function

        ''' <summary>The host addresses of the printers on this machine.</summary>
        Public Shared Function GetHostAddresses() As String()
            If Not Directory.Exists(DeviceFolder) Then
                Return New String() {}
            End If
            Return Directory.GetFiles(DeviceFolder, "*" & FILE_EXTENSION).Select(Function(strFile) Path.GetFileNameWithoutExtension(strFile)).OrderBy(Function(strHost) strHost).ToArray()
        End Function

        ''' <summary>
        ''' The device of the printer at the host address and its admin password; Nothing when no
        ''' printer answers there.
        ''' </summary>
        Public Shared Function Load(ByVal strHostAddress As String, ByRef strAdminPassword As String) As CDevice
            Dim strFileName As String = GetFileName(strHostAddress)
            If Not File.Exists(strFileName) Then
                Return Nothing
            End If
            Dim objDocument As New XmlDocument
            objDocument.Load(strFileName)
            strAdminPassword = objDocument.DocumentElement.GetAttribute("AdminPassword")
            Return CXmlCopy.FromXml(Of CDevice)(objDocument.DocumentElement.FirstChild.OuterXml)
        End Function

        ''' <summary>
        ''' Stores the device and its admin password as the printer at the host address. A printer holds
        ''' its entries as registered: the edits its data still carry are applied as a write does.
        ''' </summary>
        Public Shared Sub Save(ByVal strHostAddress As String, ByVal objDevice As CDevice, ByVal strAdminPassword As String)
            objDevice = CXmlCopy.DeepCopy(objDevice)
            For Each objData As DataObjectV422.Device.CDeviceData In New DataObjectV422.Device.CDeviceData() {objDevice.DeviceData, objDevice.DeviceDataB01, objDevice.DeviceDataB02}
                If objData IsNot Nothing Then PublicInterface.CWriteController.applyEdits(objData)
            Next
            Dim objDevicePart As New XmlDocument
            objDevicePart.LoadXml(CXmlCopy.ToXml(objDevice))
            Dim objDocument As New XmlDocument
            objDocument.AppendChild(objDocument.CreateElement("Printer"))
            objDocument.DocumentElement.SetAttribute("AdminPassword", If(strAdminPassword, ""))
            objDocument.DocumentElement.AppendChild(objDocument.ImportNode(objDevicePart.DocumentElement, True))
            Directory.CreateDirectory(DeviceFolder)
            objDocument.Save(GetFileName(strHostAddress))
        End Sub

    End Class
End Namespace
