' Builds the column layout of the run list, with status, day and weekday columns, and applies a
' column set to a WinForms ListView. CreateListColumns returns a fresh collection whose header
' texts come from CResource lookups. ResetListColumns clears the view and lets each column add
' itself. The usual order is to build the collection, pass it to ResetListColumns, and then fill
' the rows.
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl

Namespace Utility
    ''' <summary>
    ''' run setting utility
    ''' </summary>
    Public Class CRunSetting

#Region "To setting - create list columns"

        ''' <summary>
        ''' Create the list columns
        ''' </summary>
        ''' <returns>list columns</returns>
        Public Shared Function CreateListColumns() As CListView.CListColumnCollection
            Dim objListColumnCollection As New CListView.CListColumnCollection
            With objListColumnCollection
                ' Columns take indexes 0 to 2 in the order they are added, and each header text is
                ' looked up by resource key with two empty extra arguments.
                .Add(New CListView.CListColumn(0, CResource.GetResource("ListColumn_RunStatus", "", ""), 120, HorizontalAlignment.Left, True))
                .Add(New CListView.CListColumn(1, CResource.GetResource("ListColumn_RunDay", "", ""), 100, HorizontalAlignment.Center, True))
                .Add(New CListView.CListColumn(2, CResource.GetResource("ListColumn_RunWeekDay", "", ""), 100, HorizontalAlignment.Center, True))
            End With

            Return objListColumnCollection
        End Function

        ''' <summary>
        ''' Reset the list columns
        ''' </summary>
        ''' <param name="objListColumnCollection">list column collection</param>
        ''' <param name="lstView">list view</param>
        Public Shared Sub ResetListColumns(ByVal objListColumnCollection As CListView.CListColumnCollection, ByVal lstView As ListView)
            Dim objListColumn As CListView.CListColumn
            With lstView
                ' ListView.Clear drops existing items as well as columns, so repeated calls never
                ' stack duplicate columns, but any rows must be loaded again afterwards.
                .Clear()
                For Each objListColumn In objListColumnCollection
                    objListColumn.AddColumn(.Columns)
                Next
            End With
        End Sub
#End Region
    End Class
End Namespace
