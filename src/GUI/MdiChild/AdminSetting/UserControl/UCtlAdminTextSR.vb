Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid.Check
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AdminSetting.UserControl

    ''' <summary>
    ''' 管理者設定の送信・受信の2値の文字入力部品
    ''' </summary>
    ''' <remarks>値は "送信の値:受信の値"。</remarks>
    Public Class UCtlAdminTextSR
        Inherits UCtlAdminBase

#Region "変数"
        ' 受信の値の項目定義
        Private m_DefineItem2 As CDefineItem
#End Region

        ''' <summary>
        ''' Both text boxes and their title labels are created by InitializeComponent, so
        ''' InitControl must run after construction.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            ' この呼び出しは Windows フォーム デザイナで必要です。
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' コントロールの初期化
        ''' </summary>
        ''' <param name="objDefineItem">送信の値の項目定義</param>
        ''' <param name="objDefineItem2">受信の値の項目定義</param>
        ''' <param name="enmControlType">入力の種類</param>
        ''' <param name="objToolTip">ツールチップ</param>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="enmReadOnly">読み取り専用か</param>
        ''' <param name="enmDispValue">値を一覧に表示するか</param>
        Public Sub InitControl(ByVal objDefineItem As CDefineItem, ByVal objDefineItem2 As CDefineItem, ByVal enmControlType As PsaInputText.ControlType, _
                               ByVal objToolTip As ToolTip, ByVal objParameterInfo As CParameterInfo, _
                               ByVal enmReadOnly As CConst.IsReadOnly, ByVal enmDispValue As CConst.DoDispValueOnSpread)
            ' Shared Nothing label argument for both boxes, so neither gets a separate
            ' required-mark label.
            Dim lblNecessary As Label = Nothing

            ' The send definition goes into the base field and the receive definition into
            ' m_DefineItem2; IsValidValue checks each box against its own.
            m_DefineItem = objDefineItem
            m_DefineItem2 = objDefineItem2
            ' Both boxes use the same input type but their own definition and title label.
            txtData.InitControl(objDefineItem, enmControlType, lblTitle_Acs, lblNecessary, objToolTip)
            txtData2.InitControl(objDefineItem2, enmControlType, lblTitle2_Acs, lblNecessary, objToolTip)
            txtData.TextReadOnly = (enmReadOnly = CConst.IsReadOnly.Yes)
            ' The receive box copies the send box's read-only state, so the two are always locked
            ' or unlocked together.
            txtData2.TextReadOnly = txtData.TextReadOnly
        End Sub

#Region "値"
        Public Overrides Function GetValue() As String
            ' For example, "10" and "20" give "10:20"; an empty receive value gives "10:".
            Return txtData.Text & ":" & txtData2.Text
        End Function

        Protected Overrides Sub ShowValue(ByVal strValue As String)
            ' Splits at every colon: "10:20" gives ["10", "20"], and "a:b:c" keeps "a" and "b" and
            ' drops "c".
            Dim strValues As String() = strValue.Split(":"c)
            txtData.Text = strValues(0)
            ' A value with no colon, such as "10", fills only the send box and clears the receive
            ' box.
            txtData2.Text = If(strValues.Length > 1, strValues(1), "")
        End Sub

        Public Overrides Function IsValidValue() As Boolean
            ' Both parts must pass their own definition; AndAlso skips the receive check once the
            ' send check fails.
            Return CommonCheck.chkDefineItem(txtData.Text, m_DefineItem) AndAlso CommonCheck.chkDefineItem(txtData2.Text, m_DefineItem2)
        End Function
#End Region

        ''' <summary>
        ''' One handler for both boxes; Data_Changed drops these events while SetValue is filling
        ''' them.
        ''' </summary>
        Private Sub txtData_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtData.TextChanged, txtData2.TextChanged
            Data_Changed(sender, e)
        End Sub

    End Class

End Namespace
