Namespace Library

    ''' <summary>
    ''' ウィザードの一画面。ウィザードはボタンの表示と有効・無効をこの画面から取る。
    ''' </summary>
    Public Interface IWizardPanel

        ''' <summary>キャンセルボタンの表示文字列(空はウィザードの既定)</summary>
        ReadOnly Property CaptionCancel() As String

        ''' <summary>次へボタンの表示文字列(空はウィザードの既定)</summary>
        ReadOnly Property CaptionNext() As String

        ''' <summary>戻るボタンを有効にするか</summary>
        ReadOnly Property EnableBack() As Boolean

        ''' <summary>キャンセルボタンを有効にするか</summary>
        ReadOnly Property EnableCancel() As Boolean

        ''' <summary>次へボタンを有効にするか</summary>
        ReadOnly Property EnableNext() As Boolean

        ''' <summary>画面が次へ進むことを求める</summary>
        Event OnNextEvent(ByVal sender As Object, ByVal e As EventArgs)

    End Interface

End Namespace
