Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AdminSetting.UserControl

    ''' <summary>
    ''' 管理者設定の文字入力部品(項目名・入力欄・説明)
    ''' </summary>
    Public Class UCtlAdminText
        Inherits UCtlAdminBase

        ''' <summary>
        ''' 入力の種類
        ''' </summary>
        Public Enum ControlType
            ''' <summary>
            ''' Text is 0 and Tel is implicitly 1; the overload that takes this enum maps both to
            ''' the TextBox input type.
            ''' </summary>
            Text = 0
            Tel
        End Enum

#Region "変数"
        ' 読み込んだときの値
        Private m_OriginalValue As String = ""
#End Region

        ''' <summary>
        ''' txtData and lblTitle_Acs are created by InitializeComponent, so InitControl must run
        ''' after construction.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            ' この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()
        End Sub

#Region "初期化"
        ''' <summary>
        ''' コントロールの初期化(入力の種類は入力部品の種類で指定)
        ''' </summary>
        ''' <param name="objDefineItem">項目定義</param>
        ''' <param name="enmControlType">入力の種類</param>
        ''' <param name="objToolTip">ツールチップ</param>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="enmReadOnly">読み取り専用か</param>
        ''' <param name="enmDispValue">値を一覧に表示するか</param>
        Public Sub InitControl(ByVal objDefineItem As CDefineItem, ByVal enmControlType As PsaInputText.ControlType, ByVal objToolTip As ToolTip, _
                               ByVal objParameterInfo As CParameterInfo, ByVal enmReadOnly As CConst.IsReadOnly, ByVal enmDispValue As CConst.DoDispValueOnSpread)
            ' Left as Nothing and passed as the label argument, so the input box is initialised
            ' without a separate required-mark label.
            Dim lblNecessary As Label = Nothing

            ' Stored even when it is Nothing; this class does not override IsValidValue, so the
            ' base then accepts any text.
            m_DefineItem = objDefineItem
            ' Without a definition, txtData.InitControl is skipped, so the box keeps its designer
            ' settings and the input type argument has no effect.
            If objDefineItem IsNot Nothing Then
                txtData.InitControl(objDefineItem, enmControlType, lblTitle_Acs, lblNecessary, objToolTip)
            End If
            ' Read-only is applied whether or not a definition was given.
            txtData.TextReadOnly = (enmReadOnly = CConst.IsReadOnly.Yes)
            ' The tooltip goes on the whole control (Me), whereas the combo control attaches it to
            ' its inner combo box.
            SetTitleToolTip(objToolTip, Me, lblTitle_Acs)
        End Sub

        ''' <summary>
        ''' コントロールの初期化(文字・電話番号)
        ''' </summary>
        Public Sub InitControl(ByVal objDefineItem As CDefineItem, ByVal enmControlType As ControlType, ByVal objToolTip As ToolTip, _
                               ByVal objParameterInfo As CParameterInfo, ByVal enmReadOnly As CConst.IsReadOnly, ByVal enmDispValue As CConst.DoDispValueOnSpread)
            ' 電話番号の書式は項目定義でチェックする
            InitControl(objDefineItem, PsaInputText.ControlType.TextBox, objToolTip, objParameterInfo, enmReadOnly, enmDispValue)
        End Sub

        ''' <summary>
        ''' コントロールの初期化(項目定義なし)
        ''' </summary>
        Public Sub InitControl(ByVal objToolTip As ToolTip, ByVal objParameterInfo As CParameterInfo, ByVal enmDispValue As CConst.DoDispValueOnSpread)
            ' No definition and IsReadOnly.No: the box stays editable and any text passes
            ' validation.
            InitControl(Nothing, PsaInputText.ControlType.TextBox, objToolTip, objParameterInfo, CConst.IsReadOnly.No, enmDispValue)
        End Sub
#End Region

#Region "値"
        Public Overrides Function GetValue() As String
            ' Returns the raw text; no trimming or formatting is done here.
            Return txtData.Text
        End Function

        Protected Overrides Sub ShowValue(ByVal strValue As String)
            ' Plain text assignment; the base wraps this call, so the TextChanged it raises does
            ' not become ValueChanged.
            txtData.Text = strValue
        End Sub

        ''' <summary>
        ''' 読み込んだときの値を取得する
        ''' </summary>
        Public Function GetOriginalValue() As String
            ' Neither SetValue nor user edits update this; it holds only what SetOriginalValue
            ' last stored, and "" until then.
            Return m_OriginalValue
        End Function

        ''' <summary>
        ''' 読み込んだときの値を設定する
        ''' </summary>
        Public Sub SetOriginalValue(ByVal strValue As String)
            ' Nothing is stored as "", so GetOriginalValue never returns Nothing.
            m_OriginalValue = If(strValue, "")
        End Sub
#End Region

        Private Sub txtData_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtData.TextChanged
            ' Goes through Data_Changed so that text set by SetValue does not raise ValueChanged.
            Data_Changed(sender, e)
        End Sub

    End Class

End Namespace
