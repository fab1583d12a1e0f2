Namespace Utility
    ''' <summary>
    ''' システム情報画面(装着オプション・ファームウェアバージョン)の一覧の列
    ''' </summary>
    Public Class CDeviceSystemInfo

        ''' <summary>
        ''' 一覧の列(項目名・値)
        ''' </summary>
        Public Shared Function CreateListColumns() As MainControl.CListView.CListColumnCollection
            ' Same resource names as the basic information list, so the system list gets the same
            ' two headers, with widths 180 and -2.
            Return CDeviceBasicInfo.CreateItemValueColumns("ListColumn_CommonItemName", "ListColumn_CommonItemValue")
        End Function

    End Class
End Namespace
