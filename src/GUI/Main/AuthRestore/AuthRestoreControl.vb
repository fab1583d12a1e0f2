Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Main.AuthRestore
Public Class AuthRestoreControl

    Private m_AuthRestoreSetting As AuthRestoreSetting
    Private m_ParentForm As Form

    Private m_HelpFolderPath As String = ""

    ''' <summary>
    ''' Bundles the inputs into a fresh AuthRestoreSetting, runs the restore wizard as a modal
    ''' dialog, and then exposes what the wizard left in that setting. The wizard pages read and
    ''' update the shared setting. That is why the Result properties are meaningful only after
    ''' Execute returns. The management info is stored through its Copy method, while the device
    ''' object is stored as passed.
    ''' </summary>
    Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _Device As CDevice, ByVal _Parent As Form, ByVal _LogFolderPath As String, ByVal _DataFolderPath As String, ByVal _CryptoKey As String, ByVal _MessageBoxTitle As String, ByVal _HelpFolderPath As String, ByVal _DeviceConflict As Boolean, ByVal _CanUseAuthDevice As Boolean)
        m_ParentForm = _Parent
        m_HelpFolderPath = _HelpFolderPath

        m_AuthRestoreSetting = New AuthRestoreSetting()
        With m_AuthRestoreSetting
            .ManagementInfo = _DeviceManagementInfo.Copy()
            .Device = _Device
            .LogFolderPath = _LogFolderPath
            .DataFolderPath = _DataFolderPath
            .CryptoKey = _CryptoKey
            .MessageBoxTitle = _MessageBoxTitle
            .DeviceConflict = _DeviceConflict
            .EnableAuthDevice = _CanUseAuthDevice
        End With
    End Sub

    ''' <summary>
    ''' Returns False only when the wizard closes with Cancel; every other dialog result counts as
    ''' True.
    ''' </summary>
    Public Function Execute() As Boolean
        'ウィザード呼び出し
        Dim oWizard As AuthRestoreWizard = New AuthRestoreWizard(Me.m_HelpFolderPath)
        'パラメータの設定
        oWizard.AuthRestoreSetting = m_AuthRestoreSetting
        'ダイアログの位置を設定
        oWizard.StartPosition = FormStartPosition.CenterParent
        ' The call blocks until the wizard closes. The wizard is then disposed, and only the
        ' result captured here is checked.
        Dim rslt As DialogResult = oWizard.ShowDialog(Form.ActiveForm)
        oWizard.Dispose()
        If rslt = Windows.Forms.DialogResult.Cancel Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' After Execute, this returns the device held in the setting, which the wizard pages may have
    ''' replaced or changed.
    ''' </summary>
    Public ReadOnly Property ResultDevice() As CDevice
        Get
            Return m_AuthRestoreSetting.Device
        End Get
    End Property

    Public ReadOnly Property ResultManagementInfo() As CDeviceManagementInfo
        Get
            Return Me.m_AuthRestoreSetting.ManagementInfo
        End Get
    End Property

    ''' <summary>
    ''' The value is whatever the wizard stored in the shared setting; before Execute it is the
    ''' setting's default.
    ''' </summary>
    Public ReadOnly Property ResultCanRestoreReferLicence() As Boolean
        Get
            Return Me.m_AuthRestoreSetting.CanRestoreReferLicence
        End Get
    End Property

End Class
End Namespace
