' Holds shared helpers for a prefix/suffix settings list. Scan settings are checked through
' Define.Validater, and any failure is turned into an error resource string. Edit and error
' queries are passed straight through to the prefix and suffix setting collections. A four-column
' list definition is built, with its column indices taken from the SUBITEM constants, and
' ResetListColumns can rebuild a ListView's columns from the collection that CreateListColumns
' returns.
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter

Namespace Utility
''' <summary>
''' プレフィックス・サフィックスユーティリティー
''' </summary>
Public Class CPrefixSuffix

#Region "プロパティ"
    ''' <summary>編集モード</summary>
    Public Const SUBITEM_EDIT_MODE As Integer = 0
    ''' <summary>No.</summary>
    Public Const SUBITEM_NUMBER As Integer = 1
    ''' <summary>プレフィックス</summary>
    Public Const SUBITEM_PREFIX As Integer = 2
    ''' <summary>サフィックス</summary>
    Public Const SUBITEM_SUFFIX As Integer = 3
#End Region

#Region "スキャン設定チェック"
    ''' <summary>
    ''' スキャン設定チェック
    ''' </summary>
    ''' <param name="objScan">スキャン設定クラス</param>
    ''' <param name="strErrorResource">エラーリソース</param>
    ''' <returns>チェック結果 (True=OK/False=NG)</returns>
    Public Shared Function Validator(ByVal objScan As DataObjectV422.Device.AdminSetting.Permanent.CScan, _
                                     ByRef strErrorResource As String) As Boolean
        ' The output is cleared first, so a caller that gets True always sees an empty string
        ' rather than text from an earlier call.
        strErrorResource = ""

        ' Define.Validater holds the failure details after Execute returns, so ErrorStatus and
        ' ErrorFormatPatternValue are only meaningful when read after this call.
        If Define.Validater.Execute(objScan) = False Then
            ' The status and format pattern are combined into one resource string for the caller
            ' to show; the function then returns False.
            strErrorResource = CValidateError.ToResource(Define.Validater.ErrorStatus, _
                                                         Define.Validater.ErrorFormatPatternValue)
            Return False
        End If

        Return True
    End Function
#End Region

#Region "編集チェック"
    ''' <summary>
    ''' プレフィックス編集チェック
    ''' </summary>
    ''' <param name="objPrefixSettingCollection">プレフィックス設定コレクションクラス</param>
    ''' <returns>編集があればTrue</returns>
    Public Shared Function IsPrefixEdited(ByVal objPrefixSettingCollection As CPrefixSettingCollection) As Boolean
        ' The call is forwarded unchanged, so a Nothing collection raises NullReferenceException
        ' here; the other three checks below behave the same way.
        Return objPrefixSettingCollection.IsEdited
    End Function

    ''' <summary>
    ''' プレフィックスチェック
    ''' </summary>
    ''' <param name="objPrefixSettingCollection">プレフィックス設定コレクションクラス</param>
    ''' <returns>エラーがあればTrue</returns>
    Public Shared Function IsPrefixError(ByVal objPrefixSettingCollection As CPrefixSettingCollection) As Boolean
        ' True means the prefix collection reports an error, which is the opposite sense from
        ' Validator, where True means OK.
        Return objPrefixSettingCollection.IsError
    End Function

    ''' <summary>
    ''' サフィックス編集チェック
    ''' </summary>
    ''' <param name="objSuffixSettingCollection">サフィックス設定コレクションクラス</param>
    ''' <returns>編集があればTrue</returns>
    Public Shared Function IsSuffixEdited(ByVal objSuffixSettingCollection As CSuffixSettingCollection) As Boolean
        Return objSuffixSettingCollection.IsEdited
    End Function


    ''' <summary>
    ''' サフィックスチェック
    ''' </summary>
    ''' <param name="objSuffixSettingCollection">サフィックス設定コレクションクラス</param>
    ''' <returns>エラーがあればTrue</returns>
    Public Shared Function IsSuffixError(ByVal objSuffixSettingCollection As CSuffixSettingCollection) As Boolean
        Return objSuffixSettingCollection.IsError
    End Function
#End Region

#Region "リストカラム"
    ''' <summary>
    ''' リストカラムを作成する
    ''' </summary>
    ''' <returns>リストカラムコレクションクラス</returns>
    Public Shared Function CreateListColumns() As MainControl.CListView.CListColumnCollection
        ' Each column is created with its SUBITEM constant as its index, so the sub-item positions
        ' used elsewhere must stay in line with these constants.
        Dim objListColumnCollection As New MainControl.CListView.CListColumnCollection

        With objListColumnCollection
            ' Column headers are looked up by resource key, so the displayed text depends on the
            ' loaded resources rather than on these literals.
            .Add(New MainControl.CListView.CListColumn( _
                  SUBITEM_EDIT_MODE, _
                  Library.CResource.GetResource("ListColumn_Status", "", ""), _
                  65, _
                  HorizontalAlignment.Left, _
                  True))

            .Add(New MainControl.CListView.CListColumn( _
                  SUBITEM_NUMBER, _
                  Library.CResource.GetResource("ListColumn_No", "", ""), _
                  40, _
                  HorizontalAlignment.Center, _
                  True))

            .Add(New MainControl.CListView.CListColumn( _
                  SUBITEM_PREFIX, _
                  Library.CResource.GetResource("ListColumn_Prefix", "", ""), _
                  100, _
                  HorizontalAlignment.Left, _
                  True))

            .Add(New MainControl.CListView.CListColumn( _
                  SUBITEM_SUFFIX, _
                  Library.CResource.GetResource("ListColumn_Suffix", "", ""), _
                  100, _
                  HorizontalAlignment.Left, _
                  True))
        End With

        Return objListColumnCollection
    End Function

    ''' <summary>
    ''' リストカラムを再作成する
    ''' </summary>
    ''' <param name="lstView">リストビュー</param>
    Public Shared Sub ResetListColumns(ByVal objListColumnCollection As MainControl.CListView.CListColumnCollection, _
                                       ByVal lstView As System.Windows.Forms.ListView)
        With lstView
            ' ListView.Clear removes every item as well as every column, so any rows already shown
            ' are lost and must be added again after the columns are rebuilt.
            .Clear()

            Dim objListColumn As MainControl.CListView.CListColumn
            For Each objListColumn In objListColumnCollection
                ' Each column adds itself to the view in collection order, so the columns appear
                ' in the order they were added in CreateListColumns.
                objListColumn.AddColumn(.Columns)
            Next
        End With
    End Sub
#End Region

End Class
End Namespace
