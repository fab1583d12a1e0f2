' Stand-in for the host program's SDK (see README): the device models a plug-in supports.
Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
    ''' <summary>
    ''' One supported model: its sysObjectId, firmware version and display name.
    ''' </summary>
    Public Class CDeviceKey

        Public Property SysObjectId As String = ""
        Public Property FirmwareVersion As String = ""
        Public Property ModelName As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal strSysObjectId As String, ByVal strFirmwareVersion As String, ByVal strModelName As String)
            Me.SysObjectId = strSysObjectId
            Me.FirmwareVersion = strFirmwareVersion
            Me.ModelName = strModelName
        End Sub

        ''' <summary>A copy of this key.</summary>
        Public Function Copy() As CDeviceKey
            Return New CDeviceKey(Me.SysObjectId, Me.FirmwareVersion, Me.ModelName)
        End Function

    End Class

    ''' <summary>
    ''' The models a plug-in supports.
    ''' </summary>
    Public Class CDeviceKeyCollection
        Inherits List(Of CDeviceKey)
    End Class
End Namespace
