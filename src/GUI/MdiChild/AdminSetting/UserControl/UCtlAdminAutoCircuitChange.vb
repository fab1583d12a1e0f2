Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid.Check
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AdminSetting.UserControl

    ''' <summary>
    ''' ファクスの自動切替部品(自動切替・外付け電話の呼出音・呼出時間)
    ''' </summary>
    ''' <remarks>値は CreateValueList の形式 "自動切替:呼出音:呼出時間"(真偽値は "True" / "False")。</remarks>
    Public Class UCtlAdminAutoCircuitChange
        Inherits UCtlAdminBase

        ''' <summary>
        ''' The check boxes and call-time box used by GetValue and ShowValue are created by
        ''' InitializeComponent, so nothing that touches them may run before that call.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            ' この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' コントロールの初期化
        ''' </summary>
        ''' <param name="objDefineItem">呼出時間の項目定義</param>
        ''' <param name="objToolTip">ツールチップ</param>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="enmDispValue">値を一覧に表示するか</param>
        Public Sub InitControl(ByVal objDefineItem As CDefineItem, ByVal objToolTip As ToolTip, _
                               ByVal objParameterInfo As CParameterInfo, ByVal enmDispValue As CConst.DoDispValueOnSpread)
            ' Left as Nothing and passed as the label argument, so the call-time box is
            ' initialised without a separate required-mark label.
            Dim lblNecessary As Label = Nothing

            ' Only the call-time definition is kept; the two check boxes have no definition, and
            ' IsValidValue below checks the call-time text alone.
            m_DefineItem = objDefineItem
            ' The call-time box is set up as a NUMBER input with lblCallTime_Acs as its title
            ' label and the shared tooltip.
            txtCallTime.InitControl(objDefineItem, PsaInputText.ControlType.NUMBER, lblCallTime_Acs, lblNecessary, objToolTip)
        End Sub

        ''' <summary>
        ''' 3つの設定値から部品の値を作る
        ''' </summary>
        ''' <param name="blnAutoCircuitChange">自動切替</param>
        ''' <param name="blnSound">外付け電話の呼出音</param>
        ''' <param name="strCallTime">呼出時間</param>
        ''' <returns>部品の値</returns>
        Public Function CreateValueList(ByVal blnAutoCircuitChange As Boolean, ByVal blnSound As Boolean, ByVal strCallTime As String) As String
            ' Boolean.ToString gives "True" or "False", which ToBoolean reads back; for example
            ' (True, False, "30") gives "True:False:30".
            Return blnAutoCircuitChange.ToString() & ":" & blnSound.ToString() & ":" & strCallTime
        End Function

#Region "値"
        Public Overrides Function GetValue() As String
            ' Builds the value from the live control states, in the same three-part order that
            ' ShowValue splits.
            Return CreateValueList(chkOnOff_Acs.Checked, chkSound_Acs.Checked, txtCallTime.Text)
        End Function

        Protected Overrides Sub ShowValue(ByVal strValue As String)
            ' Appending "::" guarantees at least three parts, so indexes 0 to 2 never go out of
            ' range; "" becomes ["", "", ""] (both unchecked, empty time), and "True:False:30"
            ' becomes ["True", "False", "30", "", ""].
            Dim strValues As String() = (strValue & "::").Split(":"c)
            ' The comparison ignores case, so "true" or "TRUE" checks the box, while "", "1" or
            ' any other text leaves it unchecked.
            chkOnOff_Acs.Checked = ToBoolean(strValues(0))
            chkSound_Acs.Checked = ToBoolean(strValues(1))
            txtCallTime.Text = strValues(2)
        End Sub

        ''' <summary>
        ''' Replaces the base check, which would test the whole "a:b:c" string; here only the
        ''' call-time text is tested against its definition, and the check-box states are never
        ''' rejected.
        ''' </summary>
        Public Overrides Function IsValidValue() As Boolean
            Return CommonCheck.chkDefineItem(txtCallTime.Text, m_DefineItem)
        End Function
#End Region

        ''' <summary>
        ''' One handler covers all three inputs; Data_Changed drops the event while SetValue is
        ''' filling them, so only user edits reach ValueChanged.
        ''' </summary>
        Private Sub Data_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkOnOff_Acs.CheckedChanged, chkSound_Acs.CheckedChanged, txtCallTime.TextChanged
            Data_Changed(sender, e)
        End Sub

    End Class

End Namespace
