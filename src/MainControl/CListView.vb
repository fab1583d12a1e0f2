Namespace MainControl

    ''' <summary>
    ''' リストビューの列定義。CListColumn が一列を、CListColumnCollection が一覧の列の並びを保持する。
    ''' 一覧は表示する列だけを並び順に ListView へ追加する。
    ''' </summary>
    Public Class CListView

        ''' <summary>
        ''' 列定義
        ''' </summary>
        Public Class CListColumn

            ''' <summary>
            ''' Item number, fixed by the constructor and only readable afterwards. AddColumn does
            ''' not use it, so it has no effect on where the column lands in the ListView.
            ''' </summary>
            Private m_ItemNo As Integer
            Private m_ColumnText As String
            Private m_ColumnWidth As Integer
            Private m_ColumnAlign As HorizontalAlignment
            ''' <summary>
            ''' When false, AddColumn adds nothing, so later visible columns shift left. For
            ''' example, with item numbers 0, 1 and 2 and item 1 hidden, the ListView gets two
            ''' columns and item 2 sits at column index 1.
            ''' </summary>
            Private m_ColumnVisible As Boolean

            ''' <summary>
            ''' コンストラクタ
            ''' </summary>
            ''' <param name="itemNo">項目番号(SUBITEM 定数)</param>
            ''' <param name="text">列名</param>
            ''' <param name="width">列幅(-2 は残りの幅を埋める)</param>
            ''' <param name="align">配置</param>
            ''' <param name="visible">表示する列か</param>
            Public Sub New(ByVal itemNo As Integer, ByVal text As String, ByVal width As Integer, _
                           ByVal align As HorizontalAlignment, ByVal visible As Boolean)
                ' Values are stored without checks, so a width of -2 reaches the ListView
                ' unchanged when the column is added.
                m_ItemNo = itemNo
                m_ColumnText = text
                m_ColumnWidth = width
                m_ColumnAlign = align
                m_ColumnVisible = visible
            End Sub

            ''' <summary>項目番号</summary>
            Public ReadOnly Property ItemNo() As Integer
                Get
                    Return m_ItemNo
                End Get
            End Property

            ''' <summary>列名</summary>
            Public Property ColumnText() As String
                Get
                    Return m_ColumnText
                End Get
                Set(ByVal value As String)
                    m_ColumnText = value
                End Set
            End Property

            ''' <summary>列幅</summary>
            Public Property ColumnWidth() As Integer
                Get
                    Return m_ColumnWidth
                End Get
                Set(ByVal value As Integer)
                    ' Setters change only this definition. A ListView that already has its columns
                    ' keeps them until they are cleared and added again, as ResetListColumns does.
                    m_ColumnWidth = value
                End Set
            End Property

            ''' <summary>配置</summary>
            Public Property ColumnAlign() As HorizontalAlignment
                Get
                    Return m_ColumnAlign
                End Get
                Set(ByVal value As HorizontalAlignment)
                    m_ColumnAlign = value
                End Set
            End Property

            ''' <summary>表示する列か</summary>
            Public Property ColumnVisible() As Boolean
                Get
                    Return m_ColumnVisible
                End Get
                Set(ByVal value As Boolean)
                    m_ColumnVisible = value
                End Set
            End Property

            ''' <summary>
            ''' 表示する列だけを ListView の列に追加する
            ''' </summary>
            ''' <param name="objColumns">ListView の列</param>
            Public Sub AddColumn(ByVal objColumns As ListView.ColumnHeaderCollection)
                ' Called once per definition in collection order, so the order of the collection
                ' is the left-to-right order of the ListView.
                If m_ColumnVisible Then
                    ' Uses the Add(text, width, alignment) overload, so header text, width and
                    ' alignment all come from this definition.
                    objColumns.Add(m_ColumnText, m_ColumnWidth, m_ColumnAlign)
                End If
            End Sub

        End Class

        ''' <summary>
        ''' 列定義のコレクション(追加順)
        ''' </summary>
        Public Class CListColumnCollection
            Inherits System.Collections.ObjectModel.Collection(Of CListColumn)
        End Class

    End Class

End Namespace
