Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.SdkLibV422.PublicInterface

Namespace MainControl
    ''' <summary>
    ''' 管理者パスワードを確認する
    ''' The device's printer is asked whether the password is its admin password. On success
    ''' DeviceManagementInfo holds the device record as the printer reports it.
    ''' </summary>
    Public Class CConfirmAdminControl

#Region "Private Variables"
        ''' <summary>
        ''' Replaced only after a successful Execute; until then it is the record given to the
        ''' constructor.
        ''' </summary>
        Private m_DeviceManagementInfo As CDeviceManagementInfo
        Private m_LogFolderPath As String
        ''' <summary>
        ''' Its DataFolderPath and CryptoKey are read at each Execute, not at construction.
        ''' </summary>
        Private m_CaldaLio As CCaldaLio
#End Region

#Region "Constructors"
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, _
                       ByVal _LogFolderPath As String, _
                       ByVal _CaldaLio As CCaldaLio)
            m_DeviceManagementInfo = _DeviceManagementInfo
            m_LogFolderPath = _LogFolderPath
            m_CaldaLio = _CaldaLio
        End Sub
#End Region

#Region "Interface"
        ''' <summary>
        ''' 管理者パスワードを確認する
        ''' </summary>
        ''' <param name="password">管理者パスワード</param>
        ''' <returns>管理者として認証された場合True</returns>
        Public Function Execute(ByVal password As String) As Boolean
            ' A new controller per call, so nothing but the device record carries from one attempt
            ' to the next.
            Dim _ConfirmCtl As New CConfirmAdminController(m_LogFolderPath, m_CaldaLio.DataFolderPath, m_CaldaLio.CryptoKey, _
                                                           m_DeviceManagementInfo, password)
            _ConfirmCtl.Execute()
            ' On failure the held record is kept, so DeviceManagementInfo reflects the last
            ' success or the constructor argument.
            If _ConfirmCtl.LoadResult Then
                m_DeviceManagementInfo = _ConfirmCtl.DeviceManagementInfo
            End If
            ' LoadResult is read only after Execute has run on the controller.
            Return _ConfirmCtl.LoadResult
        End Function

        Public ReadOnly Property DeviceManagementInfo() As CDeviceManagementInfo
            Get
                Return m_DeviceManagementInfo
            End Get
        End Property
#End Region

    End Class
End Namespace
