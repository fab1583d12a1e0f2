Namespace GUI.Setting.Authentication.UserControl
''' <summary>
''' 編集画面のボックス番号の上限設定。複数編集では「変更する」チェックをした場合だけ入力でき、変更する。
''' </summary>
Public Class UCtlBoxLimit

    Private myMultiEdit As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>複数編集か(「変更する」チェックを表示する)</summary>
    Public Property MultiEdit() As Boolean
        Get
            Return myMultiEdit
        End Get
        Set(ByVal value As Boolean)
            ' Stored before ctlBox is re-enabled two lines below, because IsEdit reads this field;
            ' entering multi edit with the check box cleared disables the box input at once.
            myMultiEdit = value
            chkEdit_Acs.Visible = value
            ctlBox.Enabled = IsEdit
        End Set
    End Property

    ''' <summary>上限を変更するか(1件編集では常に True)</summary>
    Public ReadOnly Property IsEdit() As Boolean
        Get
            ' In single edit the check box is never consulted, so a hidden but checked chkEdit_Acs
            ' cannot affect the result.
            Return Not myMultiEdit OrElse chkEdit_Acs.Checked
        End Get
    End Property

    Private Sub chkEdit_Acs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEdit_Acs.CheckedChanged
        ctlBox.Enabled = IsEdit
    End Sub

End Class
End Namespace
