Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Main.SuperRestore
    ''' <summary>
    ''' 復元ウィザード
    ''' Shows which device is to be restored and from which backup, and asks whether to restore
    ''' it now (Next) or not; Cancel leaves the choice for later.
    ''' </summary>
    Public Class FSuperRestoreWizard

        Private m_HelpFolderPath As String

        Public Sub New(ByVal _HelpFolderPath As String, ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _BackupDate As Date)
            InitializeComponent()
            m_HelpFolderPath = _HelpFolderPath
            Call CFormUtility.SetControlStyle(Me, ToolTip1)
            With _DeviceManagementInfo
                m_ConfirmPanel.lblGroup.Text = .GroupName
                m_ConfirmPanel.lblRegistname.Text = .RegisterName
                m_ConfirmPanel.lblMfpAddress.Text = .HostAddress
            End With
            m_ConfirmPanel.lblFunctionName.Text = CResource.GetResource("Message_LastAccess_AuthSetting", "", "")
            m_ConfirmPanel.lblBackupDate.Text = _BackupDate.ToString()
        End Sub

        ''' <summary>
        ''' 復元するが選択されているか
        ''' </summary>
        Public ReadOnly Property DoSuperRestore() As Boolean
            Get
                Return m_ConfirmPanel.rdoDoSuperRestore_Acs.Checked
            End Get
        End Property

        Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
            Help.ShowHelp(Me, m_HelpFolderPath & CParameterInfo.HELP_FILE_NAME)
        End Sub

    End Class
End Namespace
