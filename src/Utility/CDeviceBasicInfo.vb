Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl

Namespace Utility
    ''' <summary>
    ''' 機器情報画面(基本情報・最終アクセス・ステータス)の一覧の列
    ''' </summary>
    Public Class CDeviceBasicInfo

        ''' <summary>
        ''' 基本情報一覧の列(項目名・値)
        ''' </summary>
        Public Shared Function CreateBasicListColumns() As CListView.CListColumnCollection
            ' Uses the same helper and resource names as the system information list, so both
            ' lists get identical headers and widths.
            Return CreateItemValueColumns("ListColumn_CommonItemName", "ListColumn_CommonItemValue")
        End Function

        ''' <summary>
        ''' 最終アクセス一覧の列(機能名・最終アクセス日時)
        ''' </summary>
        Public Shared Function CreateLastAccessListColumns() As CListView.CListColumnCollection
            Return CreateItemValueColumns("ListColumn_FunctionName", "ListColumn_LastAccessDate")
        End Function

        ''' <summary>
        ''' ステータス一覧の列(項目・状態)
        ''' </summary>
        Public Shared Function CreateDeviceStatusListColumns() As CListView.CListColumnCollection
            Return CreateItemValueColumns("ListColumn_DeviceStatusItem", "ListColumn_DeviceStatusValue")
        End Function

        ''' <summary>
        ''' 項目・値の二列(値の列は残りの幅)
        ''' </summary>
        Friend Shared Function CreateItemValueColumns(ByVal strItemResource As String, ByVal strValueResource As String) As CListView.CListColumnCollection
            ' A new collection is built on each call, so changing one screen's column definitions
            ' does not affect another screen.
            Dim objListColumnCollection As New CListView.CListColumnCollection
            With objListColumnCollection
                ' The item-name column is item 0 with a fixed width of 180. The value column is
                ' item 1 with a width of -2.
                .Add(New CListView.CListColumn(0, CResource.GetResource(strItemResource, "", ""), 180, HorizontalAlignment.Left, True))
                .Add(New CListView.CListColumn(1, CResource.GetResource(strValueResource, "", ""), -2, HorizontalAlignment.Left, True))
            End With
            Return objListColumnCollection
        End Function

        ''' <summary>
        ''' リストカラム再設定(一覧の行も消える)
        ''' </summary>
        Public Shared Sub ResetListColumns(ByVal objListColumnCollection As CListView.CListColumnCollection, ByVal lstView As ListView)
            ' ListView.Clear removes both the rows and the columns, so the caller must fill the
            ' rows again after resetting.
            lstView.Clear()
            ' Columns are added back in collection order. Definitions whose visible flag is false
            ' are skipped by AddColumn.
            For Each objListColumn As CListView.CListColumn In objListColumnCollection
                objListColumn.AddColumn(lstView.Columns)
            Next
        End Sub

    End Class
End Namespace
