Namespace Define.Objects.Defines.Parameter

    ''' <summary>
    ''' 項目別定義。機種定義ファイル(Define\CaldaLio\ModelDefine.xml)の一項目を保持し、
    ''' Check.CommonCheck.chkDefineItem が値をこの定義で検査する。
    ''' </summary>
    Public Class CDefineItem

        ''' <summary>型: 数値</summary>
        Public Const TYPE_NUMERIC As String = "Numeric"
        ''' <summary>型: 真偽値(true/false)</summary>
        Public Const TYPE_BOOL As String = "Bool"
        ''' <summary>型: 列挙値(Values のいずれか)</summary>
        Public Const TYPE_ENUM As String = "Enum"

        ''' <summary>必須入力</summary>
        Public Property Necessary As Boolean

        ''' <summary>型 (Numeric/Bool/Enum、空は文字列)</summary>
        Public Property Type As String = ""

        ''' <summary>最小値 (数値型、空は下限なし)</summary>
        Public Property Min As String = ""

        ''' <summary>最大値 (数値型、空は上限なし)</summary>
        Public Property Max As String = ""

        ''' <summary>最小文字数 (0は制限なし)</summary>
        Public Property MinLength As Integer

        ''' <summary>最大文字数 (0は制限なし)</summary>
        Public Property MaxLength As Integer

        ''' <summary>許される値 (列挙型)</summary>
        Public Property Values As New List(Of String)

        ''' <summary>書式の名前 (不一致時に Validater.ErrorFormatPatternValue へ入る)</summary>
        Public Property FormatPatternValue As String = ""

        ''' <summary>書式の正規表現 (空は書式チェックなし)</summary>
        Public Property FormatPattern As String = ""

    End Class

End Namespace
