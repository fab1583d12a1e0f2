' Shared helpers for the subject, mail-text (content) and page-name lists of the device settings.
' Validation wrappers turn a Define.Validater failure into an error resource string. Edit and
' error checks compare the current permanent settings against the original ones, and builders
' create the ListView column sets. The three SUBITEM constants fix the column positions used by
' every column builder here, and ResetListColumns applies any built collection to a view. The edit
' checks first compare the selected subject or content number, then fall back to the list's own
' IsEdited flag.
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace Utility
    ''' <summary>
    '''  subject and content utility
    ''' </summary>
    Public Class CSubjectContent
        ''' <summary>
        ''' Column positions shared by the content, subject and page-name builders: edit status
        ''' first, then number, then name. Because they are public, other code can refer to the same
        ''' positions by name.
        ''' </summary>
        Public Const SUBITEM_EDIT_MODE As Integer = 0
        Public Const SUBITEM_NUMBER As Integer = 1
        Public Const SUBITEM_NAME As Integer = 2

#Region "Validator"

        ''' <summary>
        ''' Validator CScan object
        ''' </summary>
        ''' <param name="objScan">CScan object</param>
        ''' <param name="strErrorResource">Error string</param>
        ''' <returns>Invalid or valid</returns>
        Public Shared Function Validator(ByVal objScan As CScan, ByRef strErrorResource As String) As Boolean
            ' Cleared first so that a caller reusing the variable gets an empty string on success
            ' rather than an earlier message.
            strErrorResource = ""
            If Not Define.Validater.Execute(objScan) Then
                ' On failure, the ErrorStatus and ErrorFormatPatternValue left on Define.Validater
                ' are combined into a resource string that is returned through the ByRef argument.
                strErrorResource = CValidateError.ToResource(Define.Validater.ErrorStatus, Define.Validater.ErrorFormatPatternValue)
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' Validator CProgramPageName object
        ''' </summary>
        ''' <param name="objPageName">CProgramPageName object</param>
        ''' <param name="strErrorResource">Error string</param>
        ''' <returns>Invalid or valid</returns>
        Public Shared Function Validator(ByVal objPageName As CProgramPageName, ByRef strErrorResource As String) As Boolean
            ' Same contract as the CScan overload, but it runs Executes on a single page-name
            ' entry. The error text is reset first and filled only when validation fails.
            strErrorResource = ""
            If Not Define.Validater.Executes(objPageName) Then
                strErrorResource = CValidateError.ToResource(Define.Validater.ErrorStatus, Define.Validater.ErrorFormatPatternValue)
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' Validator CProgramPageNameList object
        ''' </summary>
        ''' <param name="objPageNameList">CProgramPageNameList object</param>
        Public Shared Sub ImportDataValidator(ByVal objPageNameList As CProgramPageNameList)
            ' The error text from each call is thrown away, and only the edit flag records the
            ' outcome.
            Dim strErrorResource As String = ""
            Dim i As Integer
            For i = 0 To objPageNameList.Count - 1
                '# is entry and is invalid
                If objPageNameList(i).IsEntry Then
                    ' Only entries with IsEntry set are checked. An entry that fails validation
                    ' has its EditFlag set to Add, while valid entries and non-entries keep their
                    ' current flag. An empty list changes nothing.
                    If Not Validator(objPageNameList(i), strErrorResource) Then
                        objPageNameList(i).EditFlag = CEnumDefine.EEditFlag.Add
                    End If
                End If
            Next
        End Sub
#End Region

#Region "subject edited"

        ''' <summary>
        ''' Checks the subject is edited
        ''' </summary>
        ''' <param name="objDevicePermanentSetting">CDevicePermanentSetting object</param>
        ''' <param name="objOriginalDevicePermanentSetting">CDevicePermanentSetting object</param>
        ''' <returns>If true then setting has been edited.</returns>
        Public Shared Function IsSubjectEdited(ByVal objDevicePermanentSetting As CDevicePermanentSetting, ByVal objOriginalDevicePermanentSetting As CDevicePermanentSetting) As Boolean
            ' A non-numeric SubjectNo counts as 0, so a value of "abc" in one setting and "0" in
            ' the other compare as unchanged here.
            Dim strSubjectNo As Integer
            If IsNumeric(objDevicePermanentSetting.Scan.ScanDefault.SendDetailMode.Email.SubjectNo) Then
                ' IsNumeric also accepts digit strings beyond the Integer range, and for those
                ' CInt throws an OverflowException instead of returning a number.
                strSubjectNo = CInt(objDevicePermanentSetting.Scan.ScanDefault.SendDetailMode.Email.SubjectNo)
            Else
                strSubjectNo = 0
            End If
            Dim strSubjectNoOriginal As Integer
            If IsNumeric(objOriginalDevicePermanentSetting.Scan.ScanDefault.SendDetailMode.Email.SubjectNo) Then
                strSubjectNoOriginal = CInt(objOriginalDevicePermanentSetting.Scan.ScanDefault.SendDetailMode.Email.SubjectNo)
            Else
                strSubjectNoOriginal = 0
            End If
            ' A changed number alone counts as an edit. For example, 3 against 5 returns True at
            ' once, while 3 against 3 falls through to the list check.
            If strSubjectNo <> strSubjectNoOriginal Then
                Return True
            End If
            ' Only the current setting's list is consulted here, because the original setting
            ' supplies nothing but its number.
            Return objDevicePermanentSetting.Scan.SubjectSettingList.IsEdited
        End Function

        ''' <summary>
        ''' Checks the subject has invalea
        ''' </summary>
        ''' <param name="objSubjectSettingCollection">CSubjectSettingCollection object</param>
        ''' <returns>If true then setting has invalids.</returns>
        Public Shared Function IsSubjectError(ByVal objSubjectSettingCollection As CSubjectSettingCollection) As Boolean
            ' Forwards the collection's own error flag without any further checks.
            Return objSubjectSettingCollection.IsError
        End Function

#End Region

#Region "Mail text edited"
        ''' <summary>
        ''' Checks the content is edited
        ''' </summary>
        ''' <param name="objDevicePermanentSetting">CDevicePermanentSetting object</param>
        ''' <param name="objOriginalDevicePermanentSetting">CDevicePermanentSetting object</param>
        ''' <returns>If true then setting has been edited.</returns>
        Public Shared Function IsContentEdited(ByVal objDevicePermanentSetting As CDevicePermanentSetting, ByVal objOriginalDevicePermanentSetting As CDevicePermanentSetting) As Boolean
            ' Mirrors IsSubjectEdited using ContentNo and ContentSettingList. A non-numeric number
            ' counts as 0, a differing number returns True at once, and otherwise the current
            ' content list's IsEdited decides.
            Dim strContentNo As Integer
            If IsNumeric(objDevicePermanentSetting.Scan.ScanDefault.SendDetailMode.Email.ContentNo) Then
                strContentNo = CInt(objDevicePermanentSetting.Scan.ScanDefault.SendDetailMode.Email.ContentNo)
            Else
                strContentNo = 0
            End If
            Dim strContentNoOriginal As Integer
            If IsNumeric(objOriginalDevicePermanentSetting.Scan.ScanDefault.SendDetailMode.Email.ContentNo) Then
                strContentNoOriginal = CInt(objOriginalDevicePermanentSetting.Scan.ScanDefault.SendDetailMode.Email.ContentNo)
            Else
                strContentNoOriginal = 0
            End If
            If strContentNo <> strContentNoOriginal Then
                Return True
            End If
            Return objDevicePermanentSetting.Scan.ContentSettingList.IsEdited
        End Function

        ''' <summary>
        ''' Checks the content has invalea
        ''' </summary>
        ''' <param name="objContentSettingCollection">CContentSettingCollection object</param>
        ''' <returns>If true then setting has invalids.</returns>
        Public Shared Function IsContentError(ByVal objContentSettingCollection As CContentSettingCollection) As Boolean
            Return objContentSettingCollection.IsError
        End Function
#End Region

#Region "空ＤＯＮＵ追加 To setting - create list columns"

        ''' <summary>
        ''' Create the list content columns
        ''' </summary>
        ''' <returns>list columns</returns>
        Public Shared Function CreateListContentColumns() As CListView.CListColumnCollection
            ' The content and subject layouts differ only in the resource key of the name header;
            ' the status column is 65 wide and the number column 40.
            Dim objListColumnCollection As New CListView.CListColumnCollection
            With objListColumnCollection
                .Add(New CListView.CListColumn(SUBITEM_EDIT_MODE, CResource.GetResource("ListColumn_Status", "", ""), 65, HorizontalAlignment.Left, True))
                .Add(New CListView.CListColumn(SUBITEM_NUMBER, CResource.GetResource("ListColumn_No", "", ""), 40, HorizontalAlignment.Center, True))
                ' The name column gets a width of -2 instead of a positive size. If CListColumn
                ' passes it to the ListView unchanged, WinForms sizes that column to its header,
                ' or to fill the remaining width when it is the last column.
                .Add(New CListView.CListColumn(SUBITEM_NAME, CResource.GetResource("ListColumn_MailText", "", ""), -2, HorizontalAlignment.Left, True))
            End With

            Return objListColumnCollection
        End Function

        ''' <summary>
        ''' Create the list subject columns
        ''' </summary>
        ''' <returns>list columns</returns>
        Public Shared Function CreateListSubjectColumns() As CListView.CListColumnCollection
            Dim objListColumnCollection As New CListView.CListColumnCollection
            With objListColumnCollection
                .Add(New CListView.CListColumn(SUBITEM_EDIT_MODE, CResource.GetResource("ListColumn_Status", "", ""), 65, HorizontalAlignment.Left, True))
                .Add(New CListView.CListColumn(SUBITEM_NUMBER, CResource.GetResource("ListColumn_No", "", ""), 40, HorizontalAlignment.Center, True))
                ' Same layout as the content columns, with only the header resource key of the
                ' name column changed.
                .Add(New CListView.CListColumn(SUBITEM_NAME, CResource.GetResource("ListColumn_MailTitle", "", ""), -2, HorizontalAlignment.Left, True))
            End With

            Return objListColumnCollection
        End Function


        ''' <summary>
        ''' Reset the list columns
        ''' </summary>
        ''' <param name="objListColumnCollection">list column collection</param>
        ''' <param name="lstView">list view</param>
        Public Shared Sub ResetListColumns(ByVal objListColumnCollection As CListView.CListColumnCollection, ByVal lstView As ListView)
            ' Works like CRunSetting.ResetListColumns: ListView.Clear removes existing columns and
            ' items, then each column adds itself to the view's Columns in collection order, so
            ' rows must be filled again afterwards.
            Dim objListColumn As CListView.CListColumn
            With lstView
                .Clear()
                For Each objListColumn In objListColumnCollection
                    objListColumn.AddColumn(.Columns)
                Next
            End With
        End Sub
#End Region

#Region "Config Fax Address Name"
        ''' <summary>
        ''' Create the list PageName columns
        ''' </summary>
        ''' <returns>list columns</returns>
        Public Shared Function CreateListPageNameColumns() As CListView.CListColumnCollection
            ' The page-name layout keeps the shared column positions but makes the number column
            ' 70 wide instead of 40.
            Dim objListColumnCollection As New CListView.CListColumnCollection
            With objListColumnCollection
                .Add(New CListView.CListColumn(SUBITEM_EDIT_MODE, CResource.GetResource("ListColumn_Status", "", ""), 65, HorizontalAlignment.Left, True))
                .Add(New CListView.CListColumn(SUBITEM_NUMBER, CResource.GetResource("ListColumn_No", "", ""), 70, HorizontalAlignment.Center, True))
                .Add(New CListView.CListColumn(SUBITEM_NAME, CResource.GetResource("ListColumn_PageName", "", ""), -2, HorizontalAlignment.Left, True))
            End With

            Return objListColumnCollection
        End Function

        ''' <summary>
        ''' Checks the PageName has invalid
        ''' </summary>
        ''' <param name="objPageNameSettingCollection">CProgramPageNameList object</param>
        ''' <returns>If true then setting has invalid.</returns>
        Public Shared Function IsPageNameError(ByVal objPageNameSettingCollection As CProgramPageNameList) As Boolean
            Return objPageNameSettingCollection.IsError
        End Function

        ''' <summary>
        ''' Unlike IsSubjectEdited and IsContentEdited, this has no number to compare with an
        ''' original setting, so the answer is just the list's own IsEdited flag.
        ''' </summary>
        Public Shared Function IsPageNameEdited(ByVal objPageNameSetting As CProgramPageNameList) As Boolean
            Return objPageNameSetting.IsEdited
        End Function
#End Region

    End Class
End Namespace
