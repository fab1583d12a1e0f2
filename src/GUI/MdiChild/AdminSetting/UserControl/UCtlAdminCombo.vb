Imports DRADEVIO.bt.psa.v2.Library.Combo
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AdminSetting.UserControl

    ''' <summary>
    ''' 管理者設定の選択部品(項目名・選択欄・説明)
    ''' </summary>
    ''' <remarks>選択肢はCComboBoxListItem(値と表示文字列)の一覧。</remarks>
    Public Class UCtlAdminCombo
        Inherits UCtlAdminBase

#Region "変数"
        ' 選択肢にない値を表示したときの値
        Private m_Value As String = ""
#End Region

        ''' <summary>
        ''' cmbData and lblTitle_Acs are created by InitializeComponent, so InitControl must run
        ''' only after construction.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            ' この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' コントロールの初期化
        ''' </summary>
        ''' <param name="objDefineItem">項目定義</param>
        ''' <param name="objItemList">選択肢(CComboBoxListItem)</param>
        ''' <param name="objToolTip">ツールチップ</param>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="enmDispValue">値を一覧に表示するか</param>
        Public Sub InitControl(ByVal objDefineItem As CDefineItem, ByVal objItemList As ArrayList, ByVal objToolTip As ToolTip, _
                               ByVal objParameterInfo As CParameterInfo, ByVal enmDispValue As CConst.DoDispValueOnSpread)
            ' Kept for the base IsValidValue, which checks the GetValue result, meaning the
            ' selected ValueMember or the remembered raw value.
            m_DefineItem = objDefineItem
            ' Clearing first means a repeated InitControl replaces the list instead of appending
            ' to it; every item must be a CComboBoxListItem, because GetValue, GetText and
            ' ShowValue cast with DirectCast.
            cmbData.Items.Clear()
            cmbData.Items.AddRange(objItemList.ToArray())
            ' The tooltip is attached to the combo box and shows the title label text.
            SetTitleToolTip(objToolTip, cmbData, lblTitle_Acs)
        End Sub

#Region "値"
        Public Overrides Function GetValue() As String
            ' With no selection, the raw value last given to ShowValue is returned, so a device
            ' value missing from the list survives unchanged; for example, ShowValue("9") with
            ' items "0" and "1" selects nothing and GetValue returns "9".
            If cmbData.SelectedItem Is Nothing Then
                Return m_Value
            End If
            ' Returns the stored value, not the shown text, as the part written back to the
            ' setting.
            Return DirectCast(cmbData.SelectedItem, CComboBoxListItem).ValueMember
        End Function

        Public Overrides Function GetText() As String
            If cmbData.SelectedItem Is Nothing Then
                ' The same fallback applies to the display, which shows the raw value because
                ' there is no caption for an unlisted value.
                Return m_Value
            End If
            ' Shows the item's caption rather than its stored value.
            Return DirectCast(cmbData.SelectedItem, CComboBoxListItem).DisplayMember
        End Function

        Protected Overrides Sub ShowValue(ByVal strValue As String)
            ' Remembered before matching, so the fallback in GetValue and GetText holds whether or
            ' not a match is found.
            m_Value = strValue
            ' Clearing the selection first ensures that an unmatched value leaves nothing selected
            ' instead of keeping the old item.
            cmbData.SelectedIndex = -1
            ' The loop has no early exit, so if two items share a ValueMember, the last one ends
            ' up selected.
            For intIndex As Integer = 0 To cmbData.Items.Count - 1
                If DirectCast(cmbData.Items(intIndex), CComboBoxListItem).ValueMember = strValue Then
                    cmbData.SelectedIndex = intIndex
                End If
            Next
        End Sub
#End Region

        ''' <summary>
        ''' Selection changes made by ShowValue inside SetValue are dropped by Data_Changed; only
        ''' user picks raise ValueChanged.
        ''' </summary>
        Private Sub cmbData_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbData.SelectedIndexChanged
            Data_Changed(sender, e)
        End Sub

    End Class

End Namespace
