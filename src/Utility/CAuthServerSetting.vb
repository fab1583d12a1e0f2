' Supports the authentication server settings screen. It reports whether server settings were
' edited or hold errors, builds and rebuilds the server list view columns, supplies the LDAP
' authentication method choices and validates server entries. Validator runs the single-item check
' before the duplicate-name check in IsDuplicate. AllValidator applies Validator to each entered
' item of a list and marks failures on the items themselves.
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant.Fixed
Imports System.Windows.Forms

Namespace Utility
Public Class CAuthServerSetting

    '---------------------------------------------------------------------------
    ' プロパティ -----------------------------------------------------------------
    '---------------------------------------------------------------------------

    Public Const SUBITEM_EDIT_MODE As Integer = 0
    ''' <summary>
    ''' The four constants number the columns 0 to 3 in display order, matching the order in which
    ''' CreateListColumns adds them.
    ''' </summary>
    Public Const SUBITEM_NUMBER As Integer = 1 '//bug8668
    Public Const SUBITEM_NAME As Integer = 2
    Public Const SUBITEM_SERVER_TYPE As Integer = 3

    '---------------------------------------------------------------------------
    ' メソッド -------------------------------------------------------------------
    '---------------------------------------------------------------------------

    '>> IsEdited
    ' 機能: 編集されたものがあるか返す
    ' 戻値: Boolean 編集されたものがある場合:True それ以外はFalse
    Public Shared Function IsEdited(ByVal objServerSetting As CServerSetting) As Boolean
        ' The default-server flag counts as an edit even when the server list and function limits
        ' are unchanged.
        Return (objServerSetting.AuthenticationServerInfoList.IsEdited() OrElse _
                objServerSetting.FunctionLimit.IsModified() OrElse _
                   objServerSetting.DefaultServerModifyFlag)
    End Function

    '>> isError
    ' 機能: エラーがあるか返す
    ' 戻値: Boolean エラーがある場合:True それ以外はFalse
    Public Shared Function IsError(ByVal objServerSetting As CServerSetting) As Boolean
        ' Unlike IsEdited, the default-server flag plays no part here, so errors come only from
        ' the server list or the function limits.
        Return objServerSetting.AuthenticationServerInfoList.IsError OrElse _
                objServerSetting.FunctionLimit.IsError()
    End Function
    Public Shared Function CreateListColumns() As CListView.CListColumnCollection
        Dim objCollection As New CListView.CListColumnCollection

        With objCollection

            .Add(New CListView.CListColumn(CAuthServerSetting.SUBITEM_EDIT_MODE, CResource.GetResource("ListColumn_Status", , ), 65, HorizontalAlignment.Left, True))

            .Add(New CListView.CListColumn(CAuthServerSetting.SUBITEM_NUMBER, CResource.GetResource("ListColumn_No", , ), 40, HorizontalAlignment.Center, True))
            .Add(New CListView.CListColumn(CAuthServerSetting.SUBITEM_NAME, CResource.GetResource("ListColumn_DomainName", , ), 100, HorizontalAlignment.Left, True))

              .Add(New CListView.CListColumn(CAuthServerSetting.SUBITEM_SERVER_TYPE, CResource.GetResource("ListColumn_ServerType", , ), -2, HorizontalAlignment.Left, True))

        End With

        Return objCollection

    End Function

    '/bug8668
    Public Shared Sub ResetListColumns(ByVal objListColumnCollection As CListView.CListColumnCollection, ByVal lstView As ListView)

        With lstView
            ' ListView.Clear removes both items and columns, so the rows must be filled again
            ' after the columns are re-added.
            .Clear()

            For Each objColumn As CListView.CListColumn In objListColumnCollection
                objColumn.AddColumn(.Columns)
            Next
        End With

    End Sub

    Public Shared Function GetLdapAuthenticationItemList() As ArrayList

        Dim objList As New ArrayList

        With objList
            .Add(New v2.Library.Combo.CComboBoxListItem("Simple", CResource.GetResource("AuthenticationMethod_Simple")))
            .Add(New v2.Library.Combo.CComboBoxListItem("Sasl", CResource.GetResource("AuthenticationMethod_Sasl")))
        End With

        Return objList

    End Function

    Public Shared Function Validator(ByVal objAuthenticationServerInfo As CAuthenticationServerInfo, _
                                     ByVal intListIndex As Integer, ByVal objAuthenticationServerInfoList As CAuthenticationServerInfoList, _
                                     ByRef strErrorResource As String) As Boolean

        strErrorResource = ""

        ' 入力チェック（単項目）
        If (Not Define.Validater.Execute(objAuthenticationServerInfo)) Then
            ' Reads the status and format pattern held on Define.Validater after the failed
            ' Execute and turns them into a resource key for the caller.
            strErrorResource = CValidateError.ToResource(Define.Validater.ErrorStatus, Define.Validater.ErrorFormatPatternValue)
            Return False
        End If

        ' 入力チェック（複数項目）
        If (IsDuplicate(objAuthenticationServerInfo, intListIndex, objAuthenticationServerInfoList)) Then
            ' The duplicate check runs only once the item has passed its own checks; on a
            ' duplicate the item is flagged and ServerName is recorded as the failing field.
            objAuthenticationServerInfo.EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.DUPLICATE
            strErrorResource = "ValidateError_ServerNameDuplicated"
            Define.Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = AUTH_SETTING_AUTHENTICATION_SERVER_INFO.ServerName
            Return False
        End If

        ' Reaching here means both checks passed, so strErrorResource is still empty and the
        ' result is True.
        Return (strErrorResource = "")

    End Function

    Public Shared Sub AllValidator(ByVal objAuthenticationServerInfoList As CAuthenticationServerInfoList)

        Dim strErrorResource As String = ""
        Dim intIndex As Integer = 0

        With objAuthenticationServerInfoList

            ' Items whose IsEntry is false are not validated, yet IsDuplicate still compares
            ' against them. On failure, EditFlag becomes ERROR, which replaces a DUPLICATE flag
            ' that Validator may have set, and the error key is discarded.
            For intIndex = 0 To .Count - 1
                If (.Item(intIndex).IsEntry) Then
                    If (Not Validator(.Item(intIndex), intIndex, objAuthenticationServerInfoList, strErrorResource)) Then
                        .Item(intIndex).EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.ERROR
                    End If
                End If
            Next

        End With

    End Sub

    Public Shared Function IsDuplicate(ByVal objAuthenticationServerInfo As CAuthenticationServerInfo, ByVal intListIndex As Integer, _
                                        ByVal objAuthenticationServerInfoList As CAuthenticationServerInfoList) As Boolean

        Dim boolResult As Boolean = False
        Dim intIndex As Integer

        With objAuthenticationServerInfoList

            ' Skips the item's own index and empty names, and stops at the first match. Example:
            ' for names "A", "", "A" checked at index 0, the loop skips index 0, skips the empty
            ' index 1 and matches at index 2, returning True. An item with an empty name never
            ' counts as a duplicate.
            For intIndex = 0 To .Count - 1
                With .Item(intIndex)
                    If (intIndex <> intListIndex) Then
                        If (.ServerName <> "") Then
                            If (.ServerName = objAuthenticationServerInfo.ServerName) Then
                                boolResult = True
                                Exit For
                            End If
                        End If
                    End If

                End With
            Next

        End With

        Return boolResult
    End Function

End Class
End Namespace
