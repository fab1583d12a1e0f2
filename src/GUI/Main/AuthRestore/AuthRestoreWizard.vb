Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.SdkLibV422.PublicInterface

Namespace GUI.Main.AuthRestore
''' <summary>
''' The auth restore wizard: the start page (what to restore), the confirmation (what the backup
''' holds), then the restore and its result. The restore reads the device's current settings,
''' puts the backup's authentication data in their place and writes them back to the device.
''' </summary>
Public Class AuthRestoreWizard

    Private m_HelpFolderPath As String
    Private m_AuthRestoreSetting As AuthRestoreSetting

    ''' <summary>
    ''' The three pages are created once with the wizard and reused, so going back shows the start
    ''' page with the user's choices kept.
    ''' </summary>
    Private m_StartPanel As New AuthRestoreStartPanel
    Private m_ConfirmPanel As New AuthRestoreConfirmPanel
    Private m_CompletePanel As New AuthRestoreCompletePanel
    ''' <summary>
    ''' The page being shown. btnNext_Acs_Click branches on it by reference to decide the next step.
    ''' </summary>
    Private m_CurrentPanel As IWizardPanel

    Public Sub New(ByVal _HelpFolderPath As String)
        InitializeComponent()
        m_HelpFolderPath = _HelpFolderPath
        Call CFormUtility.SetControlStyle(Me, ToolTip1)
    End Sub

    ''' <summary>
    ''' Setting the property fills the start page and shows it.
    ''' </summary>
    Public Property AuthRestoreSetting() As AuthRestoreSetting
        Get
            Return m_AuthRestoreSetting
        End Get
        Set(ByVal value As AuthRestoreSetting)
            m_AuthRestoreSetting = value
            ' The refer licence groups are admin settings: they can be restored only where the
            ' device's admin settings are handled.
            value.CanRestoreReferLicence = value.ManagementInfo.IsLoadFunction(v2.Plugin.InterfaceDefine.CEnumDefine.EFunction.Admin)
            ' Both pages get the same object, so the choices made on the start page are what the
            ' confirmation page and executeRestore see.
            m_StartPanel.AuthRestoreSetting = value
            m_ConfirmPanel.AuthRestoreSetting = value
            Call showPanel(m_StartPanel, "GUI.Main.AuthRestore.Title_Restore")
        End Set
    End Property

    '------------------------------------------------------------------------
    'Name :showPanel
    'Abstract : ページを表示し、ボタンをページの設定に合わせる
    '------------------------------------------------------------------------
    Private Sub showPanel(ByVal objPanel As System.Windows.Forms.UserControl, ByVal strProcessKey As String)
        ' objPanel must implement IWizardPanel, or this cast throws.
        m_CurrentPanel = CType(objPanel, IWizardPanel)
        ' Controls.Clear removes the previous page without disposing it, so that page can be shown
        ' again later.
        pnlMain.Controls.Clear()
        objPanel.Dock = DockStyle.Fill
        pnlMain.Controls.Add(objPanel)
        lblProcess_No.Text = CResource.GetResource(strProcessKey, "", "")

        ' The buttons are taken from the page each time it is shown. Example: for the start page
        ' Back is off, Cancel and Next are on, and both use the wizard's default captions.
        With m_CurrentPanel
            btnBack_Acs.Enabled = .EnableBack
            btnCancel.Enabled = .EnableCancel
            btnNext_Acs.Enabled = .EnableNext
            ' An empty caption stands for the wizard's own.
            If .CaptionNext = "" Then
                btnNext_Acs.Text = CResource.GetResource("GUI.Main.AuthRestore.btnNext_AcsD", "", "")
            Else
                btnNext_Acs.Text = .CaptionNext
            End If
            If .CaptionCancel = "" Then
                btnCancel.Text = CResource.GetResource("GUI.Main.AuthRestore.btnCancel_AcsD", "", "")
            Else
                btnCancel.Text = .CaptionCancel
            End If
        End With
    End Sub

    Private Sub btnNext_Acs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext_Acs.Click
        If m_CurrentPanel Is m_StartPanel Then
            Call showPanel(m_ConfirmPanel, "GUI.Main.AuthRestore.Title_Restore")

        ElseIf m_CurrentPanel Is m_ConfirmPanel Then
            ' All buttons are disabled so the restore cannot be started twice or cancelled
            ' partway. showPanel sets them again for the result page.
            btnBack_Acs.Enabled = False
            btnCancel.Enabled = False
            btnNext_Acs.Enabled = False
            lblProcess_No.Text = CResource.GetResource("GUI.Main.AuthRestore.Title_Restoring", "", "")
            ' Refresh paints the disabled buttons and the new title before the restore blocks the
            ' UI thread.
            Me.Refresh()
            Me.Cursor = Cursors.WaitCursor
            Try
                ' If executeRestore throws, the cursor is still reset, but the exception leaves
                ' the click handler and the result page is not shown.
                Call executeRestore()
            Finally
                Me.Cursor = Cursors.Default
            End Try
            ' The result page reads the result when its setting is assigned.
            m_CompletePanel.AuthRestoreSetting = m_AuthRestoreSetting
            Call showPanel(m_CompletePanel, "GUI.Main.AuthRestore.Title_WizardComplete")

        Else
            ' A failed restore ends as Cancel, so the caller keeps its own device.
            If m_AuthRestoreSetting.EndWithSuccess Then
                Me.DialogResult = DialogResult.OK
            Else
                Me.DialogResult = DialogResult.Cancel
            End If
        End If
    End Sub

    Private Sub btnBack_Acs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack_Acs.Click
        ' Back is reachable only from pages that enable it, and it always returns to the start
        ' page with its choices intact.
        Call showPanel(m_StartPanel, "GUI.Main.AuthRestore.Title_Restore")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Help.ShowHelp(Me, m_HelpFolderPath & CParameterInfo.HELP_FILE_NAME)
    End Sub

    '------------------------------------------------------------------------
    'Name :executeRestore
    'Abstract : 現在の機器設定に、バックアップの認証設定を選択に従って入れて書き込む
    '------------------------------------------------------------------------
    Private Sub executeRestore()
        ' If loading fails this stays Nothing, and the restore ends with EndWithSuccess False.
        ' Only the remote load path also records its error info.
        Dim objDevice As CDevice = Nothing

        With m_AuthRestoreSetting
            ' Reset first so that every early exit reports failure.
            .EndWithSuccess = False

            '現在の機器設定の読み込み
            If .ManagementInfo.IsLocalFileManagement Then
                objDevice = MainControl.CLocalFileConctol.LoadLocalFile(.DataFolderPath, .ManagementInfo, .CryptoKey)
            Else
                Dim objLoad As New CLoadController(.LogFolderPath, .DataFolderPath, .CryptoKey, .ManagementInfo, Me, False, False, True)
                objLoad.Execute()
                If objLoad.LoadResult Then
                    objDevice = objLoad.Device
                    ' The management info returned by the load replaces the caller's copy, and the
                    ' write below uses it.
                    .ManagementInfo = objLoad.DeviceManagementInfo
                Else
                    .LastErrorInfo = objLoad.LastError
                    .OpenApiErrorInfo = objLoad.LastOpenApiError
                End If
            End If
            If objDevice Is Nothing Then
                Exit Sub
            End If
            ' The working DeviceData and DeviceDataB01 both start from copies of the loaded
            ' device's DeviceDataB02. Only the working data is then changed.
            objDevice.DeviceData = objDevice.DeviceDataB02.Copy
            objDevice.DeviceDataB01 = objDevice.DeviceDataB02.Copy

            'バックアップの認証設定を入れる
            Dim objBackup As Device.CDeviceData = .Device.DeviceDataB02
            With objDevice.DeviceData
                ' The whole authentication block comes from the backup. The loops below then
                ' adjust it to follow the start-page choices.
                .Authentication = objBackup.Authentication
                For Each objUser As Device.UserAuth.CUserInfo In .Authentication.UserCollection
                    If Not m_AuthRestoreSetting.RestoreUserAuthData Then
                        ' Without user auth data, the card data, its size (the string "0") and the
                        ' biometric data are all cleared for every user.
                        objUser.UserAuthData.AuthData = ""
                        objUser.UserAuthData.AuthDataSize = "0"
                        objUser.AuthUserSetting.BiometricAuthData = ""
                    End If
                    ' Counters are marked for clearing only for entries whose IsEntry is True, and
                    ' only when the start page chose to zero them.
                    If Not m_AuthRestoreSetting.RestoreCounter AndAlso objUser.IsEntry Then
                        objUser.IsExecuteCounterClear = True
                    End If
                Next
                For Each objTrack As Device.UserAuth.CTrackInfo In .Authentication.TrackCollection
                    If Not m_AuthRestoreSetting.RestoreCounter AndAlso objTrack.IsEntry Then
                        objTrack.IsExecuteCounterClear = True
                    End If
                Next
                ' Users keep only the refer groups the device has when its groups stay.
                If m_AuthRestoreSetting.RestoreReferGroup Then
                    ' Otherwise the device keeps its own refer licence setting, and the users are
                    ' passed with it to Utility.CUser.updateForReffer.
                    .DeviceAdminSetting.PermanentSetting.ReferLicenceSetting = objBackup.DeviceAdminSetting.PermanentSetting.ReferLicenceSetting
                Else
                    Utility.CUser.updateForReffer(.Authentication.UserCollection, .DeviceAdminSetting.PermanentSetting.ReferLicenceSetting)
                End If
                If m_AuthRestoreSetting.RestoreAuthDevice Then
                    ' Without this choice the device keeps its current auth device setting.
                    .DeviceAdminSetting.PermanentSetting.AuthDeviceSetting = objBackup.DeviceAdminSetting.PermanentSetting.AuthDeviceSetting
                End If
            End With

            '書き込み
            Dim blnResult As Boolean
            ' The merged data is written with the management info from the load.
            Dim objWrite As New MainControl.CMfpWriteControl(.ManagementInfo, objDevice, .LogFolderPath, .DataFolderPath, .CryptoKey, False, False, Nothing)
            Dim objResult As CDevice = objWrite.WriteDeviceSetting(blnResult)
            ' The error info and the log file name are copied whether or not the write succeeded.
            .EndWithSuccess = blnResult
            .LastErrorInfo = objWrite.LastError
            .OpenApiErrorInfo = objWrite.LastOpenApiError
            .LogFilename = objWrite.LogFile
            If blnResult Then
                ' Only on success is Device replaced by the written result. The wizard then closes
                ' with OK, and the caller can read the new Device; on failure Device is still the
                ' backup.
                .Device = objResult
            End If
        End With
    End Sub

End Class
End Namespace
