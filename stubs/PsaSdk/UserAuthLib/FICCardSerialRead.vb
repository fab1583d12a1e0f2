' Stand-in for the host program's card reader (see README): a plain dialog where the card ID each user's
' card would give is typed in. Installed only when PSA_CARD_READERS names FICCardSerialRead.
Imports System.Collections.Specialized
Imports System.Drawing
Imports System.Windows.Forms

Namespace DRADEVIO.bt.Library.UserAuth.GUI
    ''' <summary>
    ''' Reads the cards of a list of users: one row a user (AuthNoList, UserNameList), its card ID
    ''' editable. OK writes the IDs back into CardIDList and the card type into CardTypeList.
    ''' </summary>
    Public Class FICCardSerialRead
        Inherits Form

        Private ReadOnly m_grdCards As New DataGridView With {.Location = New Point(12, 12), .Size = New Size(460, 260),
                                                               .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
        Private m_HelpPath As String = ""

        Public Property CardType As String = ""
        Public Property CardType2 As String = ""
        Public Property PrivateCardSetting As String = ""
        Public Property AuthNoList As New StringCollection
        Public Property UserNameList As New StringCollection
        Public Property CardTypeList As New StringCollection
        Public Property CardIDList As New StringCollection

        Public Sub New()
            Dim btnOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(316, 282)}
            Dim btnCancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(397, 282)}
            Me.Text = "IC Card"
            Me.ClientSize = New Size(484, 316)
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.StartPosition = FormStartPosition.CenterParent
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
            m_grdCards.Columns.Add("AuthNo", "No.")
            m_grdCards.Columns.Add("UserName", "User")
            m_grdCards.Columns.Add("CardID", "Card ID")
            m_grdCards.Columns(0).ReadOnly = True
            m_grdCards.Columns(1).ReadOnly = True
            Me.Controls.AddRange(New Control() {m_grdCards, btnOK, btnCancel})
        End Sub

        ''' <summary>The help file the dialog's help opens.</summary>
        Public Sub SetHelpProvider(ByVal strHelpFolderPath As String)
            m_HelpPath = strHelpFolderPath
        End Sub

        Public Function IsInstalled() As Boolean
            Return CCardPluginBase.IsInstalledName(Me.GetType().Name)
        End Function

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            m_grdCards.Rows.Clear()
            For intIndex As Integer = 0 To Me.UserNameList.Count - 1
                m_grdCards.Rows.Add(Me.AuthNoList(intIndex), Me.UserNameList(intIndex), Me.CardIDList(intIndex))
            Next
        End Sub

        Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
            If Me.DialogResult = DialogResult.OK Then
                m_grdCards.EndEdit()
                For intIndex As Integer = 0 To m_grdCards.Rows.Count - 1
                    Me.CardIDList(intIndex) = If(CStr(m_grdCards.Rows(intIndex).Cells(2).Value), "")
                    Me.CardTypeList(intIndex) = Me.CardType
                Next
            End If
            MyBase.OnFormClosing(e)
        End Sub

    End Class
End Namespace
