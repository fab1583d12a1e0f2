Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid.Check

Namespace GUI.MdiChild.AdminSetting.UserControl

    ''' <summary>
    ''' 管理者設定の入力部品の基底クラス
    ''' </summary>
    ''' <remarks>
    ''' 値は文字列で読み書きする(GetValue・SetValue、表示文字列はGetText)。
    ''' InitControlで渡された項目定義で値をチェックし、利用者が値を変えるとValueChangedを起こす。
    ''' </remarks>
    Public Class UCtlAdminBase
        Inherits System.Windows.Forms.UserControl

#Region "変数"
        ' 値のチェックに使う項目定義(Nothingはチェックしない)
        Protected m_DefineItem As CDefineItem
        ' 値を表示中(ValueChangedを起こさない)
        Private m_Setting As Boolean = False
#End Region

        ''' <summary>
        ''' 利用者が値を変えた
        ''' </summary>
        Public Event ValueChanged As EventHandler

#Region "値"
        ''' <summary>
        ''' 値を取得する
        ''' </summary>
        Public Overridable Function GetValue() As String
            ' The base has no input of its own, so it yields ""; each derived control overrides
            ' this to build its value string from its inputs.
            Return ""
        End Function

        ''' <summary>
        ''' 表示文字列を取得する
        ''' </summary>
        Public Overridable Function GetText() As String
            ' By default the display text equals the stored value; the check, combo and
            ' refer-level controls override this to show captions instead of raw values.
            Return GetValue()
        End Function

        ''' <summary>
        ''' 値を表示する(ValueChangedは起こさない)
        ''' </summary>
        ''' <param name="strValue">値</param>
        Public Sub SetValue(ByVal strValue As String)
            ' While this flag is set, every change handler that goes through Data_Changed is
            ' silenced, so loading a value programmatically never looks like a user edit.
            m_Setting = True
            Try
                ' Nothing becomes "", so ShowValue overrides can call Split, LastIndexOf or
                ' Substring without a null check.
                ShowValue(If(strValue, ""))
            Finally
                ' Reset inside Finally so that a ShowValue exception cannot leave the flag stuck
                ' at True, which would silence ValueChanged for good.
                m_Setting = False
            End Try
        End Sub

        ''' <summary>
        ''' 値を部品に表示する
        ''' </summary>
        Protected Overridable Sub ShowValue(ByVal strValue As String)
        End Sub

        ''' <summary>
        ''' 値が項目定義に合っているか
        ''' </summary>
        Public Overridable Function IsValidValue() As Boolean
            ' A control initialised without a definition accepts any value.
            If m_DefineItem Is Nothing Then
                Return True
            End If
            ' Checks the complete GetValue string; the composite controls override IsValidValue to
            ' check each part against its own definition instead.
            Return CommonCheck.chkDefineItem(GetValue(), m_DefineItem)
        End Function

        ''' <summary>
        ''' 部品の値が変わったときに派生クラスが呼ぶ
        ''' </summary>
        Protected Sub Data_Changed(ByVal sender As Object, ByVal e As EventArgs)
            ' Events caused by SetValue are dropped here, and the event is raised with Me as
            ' sender and empty args, so listeners see the composite control, not the inner check
            ' box or text box.
            If Not m_Setting Then
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End If
        End Sub
#End Region

#Region "共通処理"
        ''' <summary>
        ''' 真偽値の文字列("True"/"true"...)を真偽値にする
        ''' </summary>
        Protected Shared Function ToBoolean(ByVal strValue As String) As Boolean
            ' Case-insensitive match against "True": "true" and "TRUE" give True, while "False",
            ' "", "1" or Nothing give False.
            Return String.Equals(strValue, Boolean.TrueString, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>
        ''' 項目名をツールチップに設定する
        ''' </summary>
        Protected Shared Sub SetTitleToolTip(ByVal objToolTip As ToolTip, ByVal ctlTarget As Control, ByVal lblTitle As Label)
            ' If either the tooltip or the title label is missing, the call silently does nothing,
            ' so no tooltip is set.
            If objToolTip IsNot Nothing AndAlso lblTitle IsNot Nothing Then
                objToolTip.SetToolTip(ctlTarget, lblTitle.Text)
            End If
        End Sub
#End Region

    End Class

End Namespace
