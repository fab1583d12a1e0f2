Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl

Namespace Utility
    ''' <summary>
    ''' カウンタ情報画面の一覧の列(カウンタ種別・機能・内訳・カウント)
    ''' </summary>
    Public Class CDeviceCounterInfo

        ''' <summary>
        ''' 一覧の列。最後の列の幅は画面が残りの幅に合わせる。
        ''' </summary>
        Public Shared Function CreateListColumns() As CListView.CListColumnCollection
            ' Four columns whose fixed widths total 110 + 130 + 130 + 80 = 450. Unlike the
            ' item/value lists, none of them uses -2.
            Dim objListColumnCollection As New CListView.CListColumnCollection
            With objListColumnCollection
                .Add(New CListView.CListColumn(0, CResource.GetResource("ListColumn_CounterType", "", ""), 110, HorizontalAlignment.Left, True))
                .Add(New CListView.CListColumn(1, CResource.GetResource("ListColumn_CounterColorGroup", "", ""), 130, HorizontalAlignment.Left, True))
                .Add(New CListView.CListColumn(2, CResource.GetResource("ListColumn_CounterColorType", "", ""), 130, HorizontalAlignment.Left, True))
                ' The count column is right-aligned so that numbers line up at their ends.
                .Add(New CListView.CListColumn(3, CResource.GetResource("ListColumn_CounterCount", "", ""), 80, HorizontalAlignment.Right, True))
            End With
            Return objListColumnCollection
        End Function

        ''' <summary>
        ''' リストカラム再設定(一覧の行も消える)
        ''' </summary>
        Public Shared Sub ResetListColumns(ByVal objListColumnCollection As CListView.CListColumnCollection, ByVal lstView As ListView)
            ' Delegates to the basic information version, so the list is cleared of rows and
            ' columns in the same way.
            CDeviceBasicInfo.ResetListColumns(objListColumnCollection, lstView)
        End Sub

    End Class
End Namespace
