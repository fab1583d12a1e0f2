Namespace GUI.Setting.Authentication.UserControl
''' <summary>
''' 編集画面のカウンター上限設定(合計・カラー・白黒)とカウンタークリア。
''' 複数編集では「変更する」チェックをした場合だけ入力でき、変更する。
''' </summary>
Public Class UCtlLimit

    ''' <summary>
    ''' Stays False until MultiEdit is set, so IsEdit is True until then.
    ''' </summary>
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
            ' Assigned before setEnabled, which reads it through IsEdit.
            myMultiEdit = value
            chkEdit_Acs.Visible = value
            Call setEnabled()
        End Set
    End Property

    ''' <summary>上限・カウンタークリアを変更するか(1件編集では常に True)</summary>
    Public ReadOnly Property IsEdit() As Boolean
        Get
            ' Single edit returns True without reading the check box.
            Return Not myMultiEdit OrElse chkEdit_Acs.Checked
        End Get
    End Property

    ''' <summary>
    ''' 値と複数編集の状態からチェックの状態を返す(値が異なる項目は Indeterminate)
    ''' </summary>
    ''' <param name="blnValue">値</param>
    ''' <param name="enmEditState">複数編集の状態(CCheckBox / CLimitBox の CheckState)</param>
    Public Shared Function GetCheckState(ByVal blnValue As Boolean, ByVal enmEditState As CheckState) As CheckState
        ' Indeterminate takes precedence over the value; otherwise only the value matters, so
        ' (True, Unchecked) gives Checked, (False, Checked) gives Unchecked and (True,
        ' Indeterminate) gives Indeterminate.
        If enmEditState = CheckState.Indeterminate Then
            Return CheckState.Indeterminate
        ElseIf blnValue Then
            Return CheckState.Checked
        End If
        Return CheckState.Unchecked
    End Function

    Private Sub chkEdit_Acs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEdit_Acs.CheckedChanged
        Call setEnabled()
    End Sub

    Private Sub setEnabled()
        ' The three limit rows and the counter clear box share one switch, so in multi edit they
        ' are changed together or not at all.
        ctlTotal.Enabled = IsEdit
        ctlColor.Enabled = IsEdit
        ctlBw.Enabled = IsEdit
        chkClearCounter_Acs.Enabled = IsEdit
    End Sub

End Class
End Namespace
