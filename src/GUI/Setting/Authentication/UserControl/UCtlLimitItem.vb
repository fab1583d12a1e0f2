Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter

Namespace GUI.Setting.Authentication.UserControl
''' <summary>
''' 上限設定の1行(上限の有無、カウンター値、現在の上限値、設定する上限値、設定範囲)
''' </summary>
Public Class UCtlLimitItem

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>上限の有無(複数編集で値が異なる場合は Indeterminate)</summary>
    Public ReadOnly Property LimitState() As CheckState
        Get
            ' Passes the check box's tri-state straight through, so Indeterminate reaches the
            ' caller while the box stays in that state.
            Return chkSetting_Acs.CheckState
        End Get
    End Property

    ''' <summary>設定する上限値</summary>
    Public ReadOnly Property Limit() As String
        Get
            ' Returned as typed, without parsing or checking against the range shown in
            ' lblMaxValue.
            Return txtLimit.Text
        End Get
    End Property

    ''' <summary>
    ''' 行の内容を表示する
    ''' </summary>
    ''' <param name="enmLimitState">上限の有無(Indeterminate は複数編集で値が異なる)</param>
    ''' <param name="strLimit">上限値</param>
    ''' <param name="strCounter">カウンター値</param>
    ''' <param name="strCurrentLimit">現在の上限値</param>
    ''' <param name="objDefineItem">上限値の定義(桁数・範囲)</param>
    Public Sub SetValue(ByVal enmLimitState As CheckState, ByVal strLimit As String, ByVal strCounter As String, _
                        ByVal strCurrentLimit As String, ByVal objDefineItem As CDefineItem)
        ' Setting CheckState raises CheckStateChanged only when the state changes, so
        ' txtLimit.Enabled is set again at the end to cover the unchanged case.
        chkSetting_Acs.CheckState = enmLimitState
        txtLimit.Text = strLimit
        ' A zero or negative MaxLength leaves the text box's current limit in place.
        If objDefineItem.MaxLength > 0 Then
            txtLimit.MaxLength = objDefineItem.MaxLength
        End If
        lblCounterValue.Text = strCounter
        lblLimitValue.Text = strCurrentLimit
        ' For Min 0 and Max 9999 the label reads (0-9999).
        lblMaxValue.Text = "(" & objDefineItem.Min & "-" & objDefineItem.Max & ")"
        ' Both Unchecked and Indeterminate lock the value input.
        txtLimit.Enabled = (enmLimitState = CheckState.Checked)
    End Sub

    '上限ありのときだけ上限値を入力できる
    Private Sub chkSetting_Acs_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSetting_Acs.CheckStateChanged
        txtLimit.Enabled = (chkSetting_Acs.CheckState = CheckState.Checked)
    End Sub

End Class
End Namespace
