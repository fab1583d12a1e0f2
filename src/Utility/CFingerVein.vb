Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl

Namespace Utility
    ''' <summary>
    ''' 静脈認証の一覧の列
    ''' </summary>
    Public Class CFingerVein

        ''' <summary>
        ''' 一覧の列(番号・ユーザー名)
        ''' </summary>
        Public Shared Function CreateListColumns() As CListView.CListColumnCollection
            ' A new two-column collection is built on each call.
            Dim objListColumnCollection As New CListView.CListColumnCollection
            With objListColumnCollection
                ' The number column is narrow (40) and centered. The user-name column, item 1 with
                ' width -2, takes the rest.
                .Add(New CListView.CListColumn(0, CResource.GetResource("ListColumn_No", "", ""), 40, HorizontalAlignment.Center, True))
                .Add(New CListView.CListColumn(1, CResource.GetResource("ListColumn_UserName", "", ""), -2, HorizontalAlignment.Left, True))
            End With
            Return objListColumnCollection
        End Function

    End Class
End Namespace
