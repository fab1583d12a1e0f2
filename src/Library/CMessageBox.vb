Namespace Library

    ''' <summary>
    ''' リソースのメッセージを表示するメッセージボックス
    ''' </summary>
    Public Class CMessageBox

        ''' <summary>タイトル</summary>
        Private m_Title As String

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="strTitle">メッセージボックスのタイトル</param>
        Public Sub New(ByVal strTitle As String)
            ' Every box shown by this instance uses this title.
            m_Title = strTitle
        End Sub

        ''' <summary>
        ''' エラーメッセージを表示する
        ''' </summary>
        ''' <param name="strResourceKey">メッセージのリソースキー</param>
        ''' <param name="strAddMessage">メッセージの後ろに改行して付ける文字列(空は付けない)</param>
        Public Sub ShowErrorMsg(ByVal strResourceKey As String, ByVal strAddMessage As String)
            ' GetResource returns the prefixed key itself when the resource is missing, so a
            ' missing message shows its key rather than an empty box.
            ShowErrorMsgJapanese(CResource.GetResource(strResourceKey, "", ""), strAddMessage)
        End Sub

        ''' <summary>
        ''' 組み立て済みのエラーメッセージを表示する
        ''' </summary>
        ''' <param name="strMessage">メッセージ</param>
        ''' <param name="strAddMessage">メッセージの後ろに改行して付ける文字列(空は付けない)</param>
        Public Sub ShowErrorMsgJapanese(ByVal strMessage As String, ByVal strAddMessage As String)
            ' In Visual Basic, Nothing compares equal to an empty string, so Nothing adds no line
            ' either.
            If strAddMessage <> "" Then
                strMessage = strMessage & ControlChars.NewLine & strAddMessage
            End If
            ' Error icon and a single OK button; the result is not returned.
            MessageBox.Show(strMessage, m_Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ''' <summary>
        ''' はい・いいえの確認メッセージを表示する
        ''' </summary>
        ''' <param name="strResourceKey">メッセージのリソースキー</param>
        ''' <returns>押されたボタン</returns>
        Public Function ShowYesNoMsg(ByVal strResourceKey As String) As DialogResult
            ' The caller compares the result with DialogResult.Yes or No; the message comes from
            ' the same GetResource lookup as the errors.
            Return MessageBox.Show(CResource.GetResource(strResourceKey, "", ""), m_Title, _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        End Function

    End Class

End Namespace
