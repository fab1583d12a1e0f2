Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl

Namespace GUI.Common

    ''' <summary>
    ''' 一覧の表示項目(列の表示・非表示と並び順)を設定する画面
    ''' </summary>
    ''' <remarks>
    ''' 先頭の列(状態)は常に先頭に表示する。OKで閉じたときだけ ListColumnCollection に結果を返す。
    ''' </remarks>
    Public Class FListColumnSetting

        ''' <summary>
        ''' Holds the collection passed to the constructor until OK is pressed; btnOK_Click then
        ''' replaces it with a newly built collection, so a dialog closed any other way hands back
        ''' the object it was given.
        ''' </summary>
        Private myListColumnCollection As CListView.CListColumnCollection
        Private myHelpFolderPath As String

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="objListColumnCollection">現在の列定義</param>
        ''' <param name="strHelpFolderPath">ヘルプフォルダ</param>
        Public Sub New(ByVal objListColumnCollection As CListView.CListColumnCollection, ByVal strHelpFolderPath As String)

            ' この呼び出しはデザイナーで必要です。
            InitializeComponent()

            myListColumnCollection = objListColumnCollection
            myHelpFolderPath = strHelpFolderPath

            CFormUtility.SetControlStyle(Me, Me.ToolTip1)

            lstHide.DisplayMember = "ColumnText"
            lstShow.DisplayMember = "ColumnText"
            ' Starts at 1 because column 0 is kept out of both lists and btnOK_Click puts it back
            ' first, so the user can neither hide nor move it. Within each list the columns keep
            ' their order in the collection.
            For i As Integer = 1 To objListColumnCollection.Count - 1
                If objListColumnCollection(i).ColumnVisible Then
                    lstShow.Items.Add(objListColumnCollection(i))
                Else
                    lstHide.Items.Add(objListColumnCollection(i))
                End If
            Next
        End Sub

        ''' <summary>
        ''' 設定後の列定義(表示する列を並び順に、その後に表示しない列)
        ''' </summary>
        Public ReadOnly Property ListColumnCollection() As CListView.CListColumnCollection
            Get
                Return myListColumnCollection
            End Get
        End Property

        '表示する
        Private Sub btnSet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSet.Click
            Call moveItem(lstHide, lstShow)
        End Sub

        '表示しない
        Private Sub btnUnset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnset.Click
            Call moveItem(lstShow, lstHide)
        End Sub

        '上へ
        Private Sub btnUp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUp.Click
            ' Up swaps the item above the selection with the selected one, and Down swaps the
            ' selected one with the item below. Example: with index 2 selected, Up calls
            ' swapItem(1), which moves item 1 to index 2 and leaves the selection on index 1.
            Call swapItem(lstShow.SelectedIndex - 1)
        End Sub

        '下へ
        Private Sub btnDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDown.Click
            Call swapItem(lstShow.SelectedIndex)
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            Dim objResult As New CListView.CListColumnCollection

            ' The result holds column 0, then the shown columns in list order, then the hidden
            ' ones. ColumnVisible is rewritten from whichever list each column ended up in.
            objResult.Add(myListColumnCollection(0))
            For Each objColumn As CListView.CListColumn In lstShow.Items
                objColumn.ColumnVisible = True
                objResult.Add(objColumn)
            Next
            For Each objColumn As CListView.CListColumn In lstHide.Items
                objColumn.ColumnVisible = False
                objResult.Add(objColumn)
            Next
            myListColumnCollection = objResult

            ' Setting DialogResult on a modal form closes it, and the caller can then read
            ' ListColumnCollection.
            Me.DialogResult = DialogResult.OK
        End Sub

        Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
            ' The help path is a plain concatenation, so the folder path has to end with a path
            ' separator.
            Help.ShowHelp(Me, myHelpFolderPath & CParameterInfo.HELP_FILE_NAME)
        End Sub

        ''' <summary>
        ''' 選択された列を一方の一覧から他方の一覧の末尾へ移す
        ''' </summary>
        Private Sub moveItem(ByVal lstFrom As ListBox, ByVal lstTo As ListBox)
            ' With nothing selected the click does nothing. The moved column goes to the end of
            ' the target list and is selected there.
            Dim objItem As Object = lstFrom.SelectedItem
            If objItem IsNot Nothing Then
                lstFrom.Items.Remove(objItem)
                lstTo.SelectedIndex = lstTo.Items.Add(objItem)
            End If
        End Sub

        ''' <summary>
        ''' 表示する列の intIndex 番目と次の列を入れ替え、移した列を選択する
        ''' </summary>
        Private Sub swapItem(ByVal intIndex As Integer)
            ' Returns when nothing is selected, on Up from the first item (intIndex is -1), and on
            ' Down from the last item (intIndex + 1 equals Count).
            If lstShow.SelectedIndex < 0 OrElse intIndex < 0 OrElse intIndex + 1 >= lstShow.Items.Count Then
                Return
            End If
            Dim intSelected As Integer = lstShow.SelectedIndex
            Dim objItem As Object = lstShow.Items(intIndex)
            lstShow.Items.RemoveAt(intIndex)
            lstShow.Items.Insert(intIndex + 1, objItem)
            ' The selection follows the moved column. On Down the selected item was at intIndex
            ' and is now at intIndex + 1. On Up it was at intIndex + 1 and is now at intIndex.
            lstShow.SelectedIndex = If(intSelected = intIndex, intIndex + 1, intIndex)
        End Sub

    End Class

End Namespace
