Namespace GUI.UserComponent

    ''' <summary>
    ''' 数値入力コントロール
    ''' </summary>
    Public Class PsaNumeric
        Inherits System.Windows.Forms.NumericUpDown

        ''' <summary>
        ''' コンストラクタ(デザイナのコンポーネント一覧に登録する)
        ''' </summary>
        ''' <param name="container">コンポーネント一覧</param>
        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            MyBase.New()
            ' Adding itself to the container lets it be disposed together with that container's
            ' other components.
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' 値を小数点以下の桁数に合わせた文字列で取得する
        ''' </summary>
        Public ReadOnly Property ValueText() As String
            Get
                ' DecimalPlaces 2 and Value 3.5 give format F2 and 3.50; the current culture
                ' supplies the decimal separator.
                Return Me.Value.ToString("F" & Me.DecimalPlaces.ToString)
            End Get
        End Property

    End Class

End Namespace
