Namespace GUI.Setting.Authentication.UserControl
''' <summary>
''' 編集画面の1項目(項目名と入力欄)。複数編集では「変更する」チェックをした項目だけを入力でき、変更する。
''' </summary>
Public Class UCtlEditItem

    ''' <summary>
    ''' 入力欄の種類
    ''' </summary>
    Public Enum ItemType
        Text = 0
        Combo
        Check
    End Enum

    ''' <summary>
    ''' Starts as Text, but input visibility changes only when DataType is assigned, so until then
    ''' the designer's visibility stays.
    ''' </summary>
    Private myItemType As ItemType = ItemType.Text
    Private myMultiEdit As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>入力欄の種類(文字入力 txtData・選択 cmbData・チェック chkData_Acs)</summary>
    Public Property DataType() As ItemType
        Get
            Return myItemType
        End Get
        Set(ByVal value As ItemType)
            myItemType = value
            ' Exactly one of the three inputs is shown; for Check the title label is hidden too,
            ' leaving chkData_Acs alone for the item.
            txtData.Visible = (value = ItemType.Text)
            cmbData.Visible = (value = ItemType.Combo)
            chkData_Acs.Visible = (value = ItemType.Check)
            lblTitle_Acs.Visible = (value <> ItemType.Check)
        End Set
    End Property

    ''' <summary>複数編集か(「変更する」チェックを表示する)</summary>
    Public Property MultiEdit() As Boolean
        Get
            Return myMultiEdit
        End Get
        Set(ByVal value As Boolean)
            ' Assigned before setEnabled runs, since IsEdit reads this field to decide the inputs'
            ' state.
            myMultiEdit = value
            chkEdit_Acs.Visible = value
            Call setEnabled()
        End Set
    End Property

    ''' <summary>この項目を変更するか(1件編集では常に True)</summary>
    Public ReadOnly Property IsEdit() As Boolean
        Get
            Return Not myMultiEdit OrElse chkEdit_Acs.Checked
        End Get
    End Property

    ''' <summary>入力欄の状態(複数編集の編集状態 CTextBox / CComboBox の CheckState)</summary>
    Public ReadOnly Property EditCheckState() As CheckState
        Get
            ' Never Indeterminate: single edit always gives Checked, and multi edit gives Checked
            ' only while chkEdit_Acs is ticked.
            If IsEdit Then
                Return CheckState.Checked
            End If
            Return CheckState.Unchecked
        End Get
    End Property

    Private Sub chkEdit_Acs_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEdit_Acs.CheckedChanged
        Call setEnabled()
    End Sub

    Private Sub setEnabled()
        ' All three inputs get the same state, hidden ones included, so a later DataType change
        ' shows an input that already matches the change box.
        txtData.Enabled = IsEdit
        cmbData.Enabled = IsEdit
        chkData_Acs.Enabled = IsEdit
    End Sub

End Class
End Namespace
