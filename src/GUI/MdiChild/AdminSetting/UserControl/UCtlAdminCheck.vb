Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AdminSetting.UserControl

    ''' <summary>
    ''' 管理者設定のオン・オフ部品(チェックボックス・説明)
    ''' </summary>
    ''' <remarks>値は "True" / "False"、表示文字列はオン・オフの文字列。</remarks>
    Public Class UCtlAdminCheck
        Inherits UCtlAdminBase

#Region "変数"
        ''' <summary>
        ''' Captions used by GetText; both stay "" until InitControl runs, so GetText returns ""
        ''' before then.
        ''' </summary>
        Private m_OnText As String = ""
        Private m_OffText As String = ""
#End Region

        Public Sub New()
            MyBase.New()

            ' この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' コントロールの初期化
        ''' </summary>
        ''' <param name="strOnText">オンの表示文字列</param>
        ''' <param name="strOffText">オフの表示文字列</param>
        ''' <param name="objToolTip">ツールチップ</param>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="enmDispValue">値を一覧に表示するか</param>
        Public Sub InitControl(ByVal strOnText As String, ByVal strOffText As String, ByVal objToolTip As ToolTip, _
                               ByVal objParameterInfo As CParameterInfo, ByVal enmDispValue As CConst.DoDispValueOnSpread)
            ' Only the captions are kept; no definition is stored, so the base IsValidValue treats
            ' every value as valid.
            m_OnText = strOnText
            m_OffText = strOffText
        End Sub

#Region "値"
        Public Overrides Function GetValue() As String
            ' Gives "True" or "False", the form ShowValue reads back through ToBoolean.
            Return chkData_Acs.Checked.ToString()
        End Function

        Public Overrides Function GetText() As String
            ' Returns the caption instead of the stored value, for example m_OnText when checked,
            ' so shown text and saved value can differ.
            Return If(chkData_Acs.Checked, m_OnText, m_OffText)
        End Function

        Protected Overrides Sub ShowValue(ByVal strValue As String)
            ' Any value other than a case-insensitive "True" unchecks the box, including "" and
            ' unexpected strings.
            chkData_Acs.Checked = ToBoolean(strValue)
        End Sub
#End Region

        Private Sub chkData_Acs_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkData_Acs.CheckedChanged
            ' Goes through Data_Changed so that checks made by SetValue do not raise ValueChanged.
            Data_Changed(sender, e)
        End Sub

    End Class

End Namespace
