' Defines the column layout of the box list view and rebuilds a list view's columns from it. The
' SUBITEM_ constants give each column's subitem index, and CreateListColumns builds the five
' columns in that same order with header text from resources, a width and an alignment.
' ResetListColumns clears a list view and re-adds the collection's columns, so rows have to be
' filled in afterwards.
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl

Namespace Utility
    ''' <summary>
    ''' Holds only constants and Shared members.
    ''' </summary>
    Public Class CBox
        ''' <summary>Subitem インデックス(Box ID)</summary>
        Public Const SUBITEM_BOX_ID As Integer = 0
        ''' <summary>Subitem インデックス(Box Name)</summary>
        Public Const SUBITEM_BOX_NAME As Integer = 1
        ''' <summary>Subitem インデックス(Box Attribute)</summary>
        Public Const SUBITEM_BOX_ATTRIBUTE As Integer = 2
        ''' <summary>Subitem インデックス(Owner User)</summary>
        Public Const SUBITEM_OWNER As Integer = 3
        ''' <summary>Subitem インデックス(Track No)</summary>
        Public Const SUBITEM_TRACK_ID As Integer = 4


#Region " リストカラム作成用 "
        ''' <summary>
        ''' リストカラム情報作成
        ''' </summary>
        ''' <returns>カラム情報コレクション</returns>
        ''' <remarks></remarks>
        Public Shared Function CreateListColumns() As CListView.CListColumnCollection
            Dim objListColumnCollection As New CListView.CListColumnCollection

            With objListColumnCollection
                ' Each column takes its index from a SUBITEM_ constant, so column order matches
                ' subitem positions 0 to 4.
                .Add(New CListView.CListColumn( _
                                    CBox.SUBITEM_BOX_ID, _
                                    Library.CResource.GetResource("ListColumn_BoxID", "", ""), _
                                    60, HorizontalAlignment.Center, True))
                ' The box name column is the only one given -2 instead of a fixed pixel width.
                .Add(New CListView.CListColumn( _
                                    CBox.SUBITEM_BOX_NAME, _
                                    Library.CResource.GetResource("ListColumn_BoxName", "", ""), _
                                    -2, HorizontalAlignment.Left, True))
                .Add(New CListView.CListColumn( _
                                    CBox.SUBITEM_BOX_ATTRIBUTE, _
                                    Library.CResource.GetResource("ListColumn_BoxAttribute", "", ""), _
                                    80, HorizontalAlignment.Left, True))
                .Add(New CListView.CListColumn( _
                                    CBox.SUBITEM_OWNER, _
                                    Library.CResource.GetResource("ListColumn_BoxOwner", "", ""), _
                                    80, HorizontalAlignment.Left, True))
                .Add(New CListView.CListColumn( _
                                    CBox.SUBITEM_TRACK_ID, _
                                    Library.CResource.GetResource("ListColumn_TrackNo", "", ""), _
                                    80, HorizontalAlignment.Left, True))
            End With

            Return objListColumnCollection

        End Function

        ''' <summary>
        ''' リストカラム再設定
        ''' </summary>
        ''' <param name="objListColumnCollection">カラム情報コレクション</param>
        ''' <param name="lstView">リストビューオブジェクト</param>
        ''' <remarks></remarks>
        Public Shared Sub ResetListColumns(ByVal objListColumnCollection As CListView.CListColumnCollection, _
                                           ByVal lstView As ListView)

            With lstView
                ' ListView.Clear removes items as well as columns, so the view is empty after this
                ' and its rows must be added again.
                .Clear()

                For Each objListColumn As CListView.CListColumn In objListColumnCollection
                    ' Each column adds itself to the view's Columns collection, in the
                    ' collection's order.
                    objListColumn.AddColumn(.Columns)
                Next
            End With

        End Sub
#End Region


    End Class
End Namespace
