' Supplies the option lists for the combo boxes of the authentication prohibition settings, plus
' two pass-through checks on an operation level. Each list function builds a new ArrayList of
' CComboBoxListItem pairs. In each pair, the first argument is the stored value and the second is
' a localized caption from CResource. Six of the seven lists offer the same two-item Boolean
' choice, and only the sender address list uses three named string values.
Imports System.Collections
Imports DRADEVIO.bt.psa.v2.Library
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainForm.AuthSettingPage.AuthMethodSetting.CAuthProhibitionPage
Namespace Utility

Public Class CAuthProhibitionSetting

    ''' <summary>
    ''' A fresh list is built on every call, so a caller may add, remove or bind items without
    ''' touching the list another combo box received.
    ''' </summary>
    Public Shared Function GetPriorityJobChangeLockItemList() As ArrayList
        Dim objList As New ArrayList
        With objList
            ' CStr(False) yields "False" and CStr(True) yields "True", so the stored value text
            ' maps Permission to False and Prohibition to True, in that order.
            .Add(New v2.Library.Combo.CComboBoxListItem(CStr(False), CResource.GetResource("Permission")))
            .Add(New v2.Library.Combo.CComboBoxListItem(CStr(True), CResource.GetResource("Prohibition")))
        End With

        Return objList

    End Function

    Public Shared Function GetDeleteJobLockItemList() As ArrayList
        Dim objList As New ArrayList
        With objList
            .Add(New v2.Library.Combo.CComboBoxListItem(CStr(False), CResource.GetResource("Permission")))
            .Add(New v2.Library.Combo.CComboBoxListItem(CStr(True), CResource.GetResource("Prohibition")))
        End With

        Return objList

    End Function

    Public Shared Function GetAddressLockItemList() As ArrayList
        Dim objList As New ArrayList
        With objList
            .Add(New v2.Library.Combo.CComboBoxListItem(CStr(False), CResource.GetResource("Permission")))
            .Add(New v2.Library.Combo.CComboBoxListItem(CStr(True), CResource.GetResource("Prohibition")))
        End With

        Return objList

    End Function

    Public Shared Function GetMagnificationLockItemList() As ArrayList
        Dim objList As New ArrayList
        With objList
            .Add(New v2.Library.Combo.CComboBoxListItem(CStr(False), CResource.GetResource("Permission")))
            .Add(New v2.Library.Combo.CComboBoxListItem(CStr(True), CResource.GetResource("Prohibition")))
        End With

        Return objList

    End Function

    'SEのコメントに従った
    Public Shared Function GetFromAddressLockItemList() As ArrayList
        ' Unlike the other lists, the values here are the literal strings "Allow",
        ' "FixedAdminAddr" and "PriorityUserAddr" rather than Boolean text, so code that compares
        ' a selection with True or False will match none of these items.
        Dim objList As New ArrayList
        With objList
            .Add(New v2.Library.Combo.CComboBoxListItem("Allow", CResource.GetResource("Enabled")))
            .Add(New v2.Library.Combo.CComboBoxListItem("FixedAdminAddr", CResource.GetResource("Prohibition_AdminAddress")))
            .Add(New v2.Library.Combo.CComboBoxListItem("PriorityUserAddr", CResource.GetResource("Prohibition_UserAddress")))
        End With

        Return objList

    End Function

    Public Shared Function GetOverlayLockItemList() As ArrayList
        Dim objList As New ArrayList
        With objList
            .Add(New v2.Library.Combo.CComboBoxListItem(CStr(False), CResource.GetResource("Permission")))
            .Add(New v2.Library.Combo.CComboBoxListItem(CStr(True), CResource.GetResource("Prohibition")))
        End With

        Return objList

    End Function

    Public Shared Function GetAuthDataRegisterLockItemList() As ArrayList
        Dim objList As New ArrayList
        With objList
            .Add(New v2.Library.Combo.CComboBoxListItem(CStr(False), CResource.GetResource("Permission")))
            .Add(New v2.Library.Combo.CComboBoxListItem(CStr(True), CResource.GetResource("Prohibition")))
        End With

        Return objList

    End Function


    ''' <summary>
    ''' Delegates directly to the operation level, so a Nothing argument raises a
    ''' NullReferenceException rather than returning False.
    ''' </summary>
    Public Shared Function IsEdited(ByVal objOperationLevel As COperationLevel) As Boolean
        Return objOperationLevel.IsEdited
    End Function

    Public Shared Function IsError(ByVal objOperationLevel As COperationLevel) As Boolean
        Return objOperationLevel.IsError
    End Function

End Class

End Namespace
