Imports DRADEVIO.bt.psa.v2.Library.Combo
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid.Check
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AdminSetting.UserControl

    ''' <summary>
    ''' 参照権限グループの部品(グループ名・参照可能レベル)
    ''' </summary>
    ''' <remarks>値は CreateValueList の形式 "グループ名:参照可能レベル"。</remarks>
    Public Class UCtlAdminReferLevel
        Inherits UCtlAdminBase

        ''' <summary>
        ''' txtData, cmbLevel and lblName_Acs exist only after InitializeComponent, so InitControl
        ''' must run after construction.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            ' この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' コントロールの初期化
        ''' </summary>
        ''' <param name="objDefineItem">グループ名の項目定義</param>
        ''' <param name="objItemList">参照可能レベルの選択肢(CComboBoxListItem)</param>
        ''' <param name="enmControlType">グループ名の入力の種類</param>
        ''' <param name="objToolTip">ツールチップ</param>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="enmReadOnly">読み取り専用か</param>
        ''' <param name="enmDispValue">値を一覧に表示するか</param>
        Public Sub InitControl(ByVal objDefineItem As CDefineItem, ByVal objItemList As ArrayList, ByVal enmControlType As PsaInputText.ControlType, _
                               ByVal objToolTip As ToolTip, ByVal objParameterInfo As CParameterInfo, _
                               ByVal enmReadOnly As CConst.IsReadOnly, ByVal enmDispValue As CConst.DoDispValueOnSpread)
            ' Left as Nothing and passed as the label argument, so the name box is initialised
            ' without a separate required-mark label.
            Dim lblNecessary As Label = Nothing

            ' This definition belongs to the group name only; IsValidValue tests the name text
            ' against it and never checks the level.
            m_DefineItem = objDefineItem
            ' 入力欄はグループ名(選択はレベルの一覧)
            txtData.InitControl(objDefineItem, PsaInputText.ControlType.TextBox, lblName_Acs, lblNecessary, objToolTip)
            ' Read-only applies to the name box only; the level combo is left selectable either
            ' way.
            txtData.TextReadOnly = (enmReadOnly = CConst.IsReadOnly.Yes)
            cmbLevel.Items.Clear()
            ' Items must be CComboBoxListItem, because GetLevel and ShowValue cast them with
            ' DirectCast.
            cmbLevel.Items.AddRange(objItemList.ToArray())
        End Sub

        ''' <summary>
        ''' グループ名と参照可能レベルから部品の値を作る
        ''' </summary>
        ''' <param name="strName">グループ名</param>
        ''' <param name="strLevel">参照可能レベル</param>
        ''' <returns>部品の値</returns>
        Public Function CreateValueList(ByVal strName As String, ByVal strLevel As String) As String
            ' For example, ("Sales", "2") gives "Sales:2"; since the name may itself contain ":",
            ' ShowValue splits at the last colon.
            Return strName & ":" & strLevel
        End Function

#Region "値"
        ''' <summary>
        ''' グループ名
        ''' </summary>
        Public Function GetName() As String
            ' Returns the raw name text exactly as typed.
            Return txtData.Text
        End Function

        ''' <summary>
        ''' 参照可能レベル(未選択は "")
        ''' </summary>
        Public Function GetLevel() As String
            ' With no level selected the level part is "", so GetValue gives, for example,
            ' "Sales:".
            If cmbLevel.SelectedItem Is Nothing Then
                Return ""
            End If
            ' Returns the stored level value, not its caption.
            Return DirectCast(cmbLevel.SelectedItem, CComboBoxListItem).ValueMember
        End Function

        Public Overrides Function GetValue() As String
            ' The value is built from the stored level value, while GetText below uses the
            ' caption.
            Return CreateValueList(GetName(), GetLevel())
        End Function

        Public Overrides Function GetText() As String
            ' Uses the combo's shown text, so for a level whose caption differs from its value,
            ' GetText and GetValue differ in the part after ":".
            Return txtData.Text & ":" & cmbLevel.Text
        End Function

        Protected Overrides Sub ShowValue(ByVal strValue As String)
            ' グループ名は ":" を含みうるので、最後の ":" で分ける
            Dim intPos As Integer = strValue.LastIndexOf(":"c)
            ' For "A:B:3", intPos is 3, so the level is "3" and the name is "A:B"; for "Sales"
            ' with no colon, the name is "Sales" and the level is "".
            Dim strLevel As String = If(intPos < 0, "", strValue.Substring(intPos + 1))

            ' With no colon the whole string becomes the name, so a bare name loads with no level
            ' selected.
            txtData.Text = If(intPos < 0, strValue, strValue.Substring(0, intPos))
            ' Cleared first so that an unmatched level leaves the combo empty rather than keeping
            ' the previous choice.
            cmbLevel.SelectedIndex = -1
            ' There is no early exit, so if values repeat, the last matching item is the one
            ' selected.
            For intIndex As Integer = 0 To cmbLevel.Items.Count - 1
                If DirectCast(cmbLevel.Items(intIndex), CComboBoxListItem).ValueMember = strLevel Then
                    cmbLevel.SelectedIndex = intIndex
                End If
            Next
        End Sub

        Public Overrides Function IsValidValue() As Boolean
            ' Only the name is validated; any level, including none selected, passes.
            Return CommonCheck.chkDefineItem(txtData.Text, m_DefineItem)
        End Function
#End Region

        ''' <summary>
        ''' Both name edits and level picks report through Data_Changed, which drops them while
        ''' SetValue is loading.
        ''' </summary>
        Private Sub Data_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtData.TextChanged, cmbLevel.SelectedIndexChanged
            Data_Changed(sender, e)
        End Sub

    End Class

End Namespace
