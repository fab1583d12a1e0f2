Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Main.FileIO
    ''' <summary>
    ''' Asks for the crypto key of a backup file. With EnableConfirm the key is typed twice and both
    ''' entries must agree; OK closes the dialog and Key returns what was typed.
    ''' </summary>
    Public Class FInputCryptoKey

        ''' <summary>
        ''' What the key is asked for: a restore of the address book or an auth restore.
        ''' </summary>
        Public Enum OpenMode
            DoRestore
            DoAuthRestore
        End Enum

        Private m_HelpFolderPath As String
        Private m_EnableConfirm As Boolean = True

        Public Sub New(ByVal _HelpFolderPath As String, ByVal _OpenMode As OpenMode)
            InitializeComponent()
            m_HelpFolderPath = _HelpFolderPath
            Call CFormUtility.SetControlStyle(Me, ToolTip1)
            ' The auth restore asks under the title of its wizard.
            If _OpenMode = OpenMode.DoAuthRestore Then
                Me.Text = CResource.GetResource("GUI.Main.AuthRestore.AuthRestoreWizard", Me.Text, "")
            End If
        End Sub

        ''' <summary>
        ''' True asks for the key a second time (the default); False hides the second entry.
        ''' </summary>
        Public Property EnableConfirm() As Boolean
            Get
                Return m_EnableConfirm
            End Get
            Set(ByVal value As Boolean)
                m_EnableConfirm = value
                lblPasswordConfirm_Acs.Visible = value
                txtPasswordConfirm.Visible = value
            End Set
        End Property

        ''' <summary>
        ''' The key as typed.
        ''' </summary>
        Public ReadOnly Property Key() As String
            Get
                Return txtPassword.Text
            End Get
        End Property

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
            If m_EnableConfirm AndAlso txtPassword.Text <> txtPasswordConfirm.Text Then
                Dim objMsgBox As New CMessageBox(Me.Text)
                objMsgBox.ShowErrorMsg("GUI.Main.FileIO.FInputCryptoKey.PasswordError", "")
                txtPasswordConfirm.Focus()
                Return
            End If
            Me.DialogResult = DialogResult.OK
        End Sub

        Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
            Help.ShowHelp(Me, m_HelpFolderPath & CParameterInfo.HELP_FILE_NAME)
        End Sub

    End Class
End Namespace
