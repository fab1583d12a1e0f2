Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Main.AuthRestore
''' <summary>
''' First page of the restore wizard: what to restore. A choice that the backup and the device
''' cannot take is fixed to "not restore", and the reason is added to the description.
''' </summary>
Public Class AuthRestoreStartPanel
    Inherits System.Windows.Forms.UserControl
    Implements IWizardPanel

    ''' <summary>
    ''' The setting object shared with the wizard and its other pages. This page writes its choices
    ''' into it.
    ''' </summary>
    Private m_AuthRestoreSetting As AuthRestoreSetting

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        initControl()
    End Sub

    Public Property AuthRestoreSetting() As AuthRestoreSetting
        Get
            Return m_AuthRestoreSetting
        End Get
        Set(ByVal value As AuthRestoreSetting)
            m_AuthRestoreSetting = value
            ' Assigning the setting fills the controls and writes their defaults back, so the
            ' setting holds valid choices even if the user changes nothing. Warnings are appended
            ' to the description on every assignment, and nothing clears earlier ones.
            Call Me.dataSetToControl()
        End Set
    End Property

    '------------------------------------------------------------------------
    'Name :dataSetToControl
    'Abstract : 復元できる項目を選択可能にし、できない理由を説明に加える
    '------------------------------------------------------------------------
    Private Sub dataSetToControl()
        With m_AuthRestoreSetting
            ' Card and biometric data of the users need an auth device of the same kind.
            Dim blnAuthDevice As Boolean = .EnableAuthDevice AndAlso Not .DeviceConflict

            ' Warnings stack. Example: with EnableAuthDevice False and DeviceConflict True, three
            ' lines are added: no auth device, the method conflict, and no user auth data.
            If Not .EnableAuthDevice Then
                addWarning("GUI.Main.AuthRestore.WarningMsg_CanRestoreAuthDevice")
            End If
            If .DeviceConflict Then
                addWarning("GUI.Main.AuthRestore.WarningMsg_DeviceAuthMethod")
            End If
            If Not blnAuthDevice Then
                addWarning("GUI.Main.AuthRestore.WarningMsg_CanRestoreUserAuthData")
            End If
            If Not .CanRestoreReferLicence Then
                addWarning("GUI.Main.AuthRestore.WarningMsg_CanRestoreReferLicence")
            End If

            ' The user auth data and auth device groups use the same condition. A disabled group
            ' is forced to "not restore", so controlToData writes False for it.
            grpUserAuthData.Enabled = blnAuthDevice
            rdoDoRestoreAuthData.Checked = blnAuthDevice
            rdoNotRestoreAuthData.Checked = Not blnAuthDevice

            grpAuthDevice.Enabled = blnAuthDevice
            rdoDoRestoreAuthDevice.Checked = blnAuthDevice
            rdoNotRestoreAuthDevice.Checked = Not blnAuthDevice

            ' The refer group choice is governed only by CanRestoreReferLicence, which the wizard
            ' sets before assigning the setting.
            grpReferGroup.Enabled = .CanRestoreReferLicence
            rdoDoRestore.Checked = .CanRestoreReferLicence
            rdoNotRestore.Checked = Not .CanRestoreReferLicence

            ' The counter choice defaults to keeping the backup's counters, and its group is never
            ' disabled.
            rdoBackup.Checked = True
            rdoZero.Checked = False
        End With
        ' Setting Checked to its current value raises no CheckedChanged event, so this explicit
        ' call makes sure the setting matches the controls.
        Call controlToData()
    End Sub

    Private Sub addWarning(ByVal strKey As String)
        ' Each warning goes on a new line after the text already in the description.
        lblDescription.Text &= vbCrLf & CResource.GetResource(strKey, "", "")
    End Sub

    '------------------------------------------------------------------------
    'Name :controlToData
    'Abstract : 選択内容を設定に反映する
    '------------------------------------------------------------------------
    Private Sub controlToData()
        ' The handlers can fire before any setting is assigned, for example while the controls are
        ' being initialised, and this guard skips those calls.
        If m_AuthRestoreSetting Is Nothing Then
            Exit Sub
        End If
        With m_AuthRestoreSetting
            ' Only the "do" button of each pair is read; its "not" partner in the same group is
            ' always its complement.
            .RestoreUserAuthData = rdoDoRestoreAuthData.Checked
            .RestoreCounter = rdoBackup.Checked
            .RestoreReferGroup = rdoDoRestore.Checked
            .RestoreAuthDevice = rdoDoRestoreAuthDevice.Checked
        End With
    End Sub

    ''' <summary>
    ''' Only the "do" buttons are handled. Checking the "not" button of a pair unchecks its partner,
    ''' which raises that partner's CheckedChanged event.
    ''' </summary>
    Private Sub rdo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDoRestoreAuthData.CheckedChanged, rdoBackup.CheckedChanged, rdoDoRestore.CheckedChanged, rdoDoRestoreAuthDevice.CheckedChanged
        Call controlToData()
    End Sub

    ''' <summary>
    ''' Empty captions make the wizard use its own button texts.
    ''' </summary>
    Public ReadOnly Property CaptionCancel() As String Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.CaptionCancel
        Get
            Return ""
        End Get
    End Property

    Public ReadOnly Property CaptionNext() As String Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.CaptionNext
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' Back is off because this is the first page.
    ''' </summary>
    Public ReadOnly Property EnableBack() As Boolean Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.EnableBack
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property EnableCancel() As Boolean Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.EnableCancel
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property EnableNext() As Boolean Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.EnableNext
        Get
            Return True
        End Get
    End Property

    '------------------------------------------------------------------------
    'Name :initControl
    'Abstract : 画面の初期化処理を行う
    '------------------------------------------------------------------------
    Private Sub initControl()
        Call CFormUtility.SetControlStyle(Me, ToolTip1)
    End Sub

    ''' <summary>
    ''' Declared to satisfy the interface. This panel never raises it.
    ''' </summary>
    Public Event OnNextEvent As IWizardPanel.OnNextEventEventHandler Implements IWizardPanel.OnNextEvent

End Class
End Namespace
