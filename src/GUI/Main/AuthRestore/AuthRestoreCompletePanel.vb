' Shows the final page of the authentication restore wizard and reports the result of a restore
' that has already run. Assigning AuthRestoreSetting at once sets up the page through
' dataSetToBtn. That method decides from the management type, the success flag and the error codes
' whether the log button is shown, and swaps in the failure label text. The log button opens the
' file at LogFilename if it exists. The wizard properties allow only the Next action, which
' completes the wizard.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.SdkLibV422.ComSequence

Namespace GUI.Main.AuthRestore
Public Class AuthRestoreCompletePanel
    Inherits System.Windows.Forms.UserControl
    Implements IWizardPanel

    ''' <summary>
    ''' The setting shared by the wizard pages; it is read only through the property setter and the
    ''' log button handler.
    ''' </summary>
    Private m_AuthRestoreSetting As AuthRestoreSetting

    ''' <summary>
    ''' Key compared with OpenApiErrorInfo; a match shows an error box and forces the log button
    ''' visible.
    ''' </summary>
    Private Const OverInspectLogLimit As String = "GeneralOverInspectLogLimit"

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
            ' The setting must not be Nothing: dataSetToBtn, called next, reads its ManagementInfo
            ' without a check.
            m_AuthRestoreSetting = value
            Call Me.dataSetToBtn()
        End Set
    End Property

    ''' <summary>
    ''' The setting must already hold the restore outcome, since this runs once per assignment and
    ''' is not repeated when the result changes later.
    ''' </summary>
    Private Sub dataSetToBtn()
        '管理機器の場合
        Dim oManagementInfo As CDeviceManagementInfo = Me.m_AuthRestoreSetting.ManagementInfo

        If oManagementInfo.IsLocalFileManagement = True Then
            '機器ファイルの場合
            Me.btnLog_Acs.Visible = False
        Else
            If Me.m_AuthRestoreSetting.EndWithSuccess = False Then
                ' Example: a failure with COMMON_SSL_ERROR hides the log button, while any failure
                ' code not listed here shows it.
                Select Case Me.m_AuthRestoreSetting.LastErrorInfo
                    Case CSdkSequence.ESDKLIBERROR.COMMON_SERVER_ERROR _
                    , CSdkSequence.ESDKLIBERROR.COMMON_SSL_ERROR _
                    , CSdkSequence.ESDKLIBERROR.COMMON_NOSERVICE _
                    , CSdkSequence.ESDKLIBERROR.COMMON_AUTH_ERROR _
                    , CSdkSequence.ESDKLIBERROR.COMMON_USERREAUTHERROR
                        Me.btnLog_Acs.Visible = False
                    Case Else
                        Me.btnLog_Acs.Visible = True

                End Select

                ' This check runs after the Select, so a log-limit error shows the button even
                ' when the error code hid it.
                If m_AuthRestoreSetting.OpenApiErrorInfo = Me.OverInspectLogLimit Then
                    Dim oMsgBox As CMessageBox = New CMessageBox(m_AuthRestoreSetting.MessageBoxTitle)
                    oMsgBox.ShowErrorMsg("Message_OverInspectLogLimit", "")
                    Me.btnLog_Acs.Visible = True
                End If


            Else
                ' A successful restore on a managed device never offers the log.
                Me.btnLog_Acs.Visible = False
            End If
        End If

        '結果がNOだったらラベルのメセージを変える。
        If m_AuthRestoreSetting.EndWithSuccess = False Then
            ' Only a failed run changes the label; on success it keeps its designer text.
            Me.lblResult_No.Text = CResource.GetResource("Message_WriteError", "", "")
        End If


        '管理機器情報解放
        '------------------------------------------------------------------------
        oManagementInfo = Nothing
    End Sub

    Public ReadOnly Property CaptionCancel() As String Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.CaptionCancel
        Get
            Return ""
        End Get
    End Property

    Public ReadOnly Property CaptionNext() As String Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.CaptionNext
        Get
            Return CResource.GetResource("btnComplete_AcsD", "", "")
        End Get
    End Property

    ''' <summary>
    ''' Back and Cancel are both disabled, so Next is the only way off this page.
    ''' </summary>
    Public ReadOnly Property EnableBack() As Boolean Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.EnableBack
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property EnableCancel() As Boolean Implements DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.IWizardPanel.EnableCancel
        Get
            Return False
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

    Public Event OnNextEvent As IWizardPanel.OnNextEventEventHandler Implements IWizardPanel.OnNextEvent

    Private Sub btnLog_Acs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLog_Acs.Click
        ' If the log file is missing, the click does nothing; otherwise Process.Start opens it
        ' with the program the shell associates with its type.
        Dim sLogFilename As String = m_AuthRestoreSetting.LogFilename

        'ログファイルの存在確認()
        If System.IO.File.Exists(sLogFilename) Then

            Call System.Diagnostics.Process.Start(sLogFilename)
        End If
    End Sub

End Class
End Namespace
