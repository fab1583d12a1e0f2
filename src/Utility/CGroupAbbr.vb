Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address
Imports DeviceAddress = DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library.CResource
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace Utility


    ''' <summary>
    ''' CGroupAbbr
    ''' </summary>
    Public Class CGroupAbbr

#Region " Constant "

        ''' <summary>
        ''' "SubItemCollection" Index of EditMode
        ''' </summary>
        Public Const SUBITEM_EDIT_MODE As Integer = 0

        ''' <summary>
        ''' "SubItemCollection" Index of Number
        ''' </summary>
        Public Const SUBITEM_NUMBER As Integer = 1

        ''' <summary>
        ''' "SubItemCollection" Index of Name
        ''' </summary>
        Public Const SUBITEM_NAME As Integer = 2

        ''' <summary>
        ''' "SubItemCollection" Index of Address
        ''' </summary>
        Public Const SUBITEM_ADDRESS As Integer = 3

#End Region

#Region " Validate "

        ''' <summary>
        ''' Validate
        ''' </summary>
        ''' <param name="objGroupAbbr">Parameter object of Group Abbreviation</param>
        ''' <param name="strErrorResource">Resource of Error</param>
        ''' <returns>True if the item is valid value, False otherwise</returns>
        Public Shared Function Validator(ByVal objGroupAbbr As DeviceAddress.CGroupAbbr, ByRef strErrorResource As String) As Boolean

            ' The error resource is cleared first, so a caller always sees an empty string on
            ' success.
            strErrorResource = ""
            If Not Validater.Execute(objGroupAbbr) Then
                ' The error details are read from Validater straight after the failed Execute
                ' call.
                strErrorResource = CValidateError.ToResource(Validater.ErrorStatus, Validater.ErrorFormatPatternValue)
                Return False
            End If

            Return True

        End Function

#End Region

#Region " Data Management "

        ''' <summary>
        ''' Counting entries
        ''' </summary>
        ''' <param name="objGroupAbbrCollection">Collection object of Group Abbreviation</param>
        ''' <param name="intEntryCount">Number of entry item</param>
        ''' <param name="intEmptyCount">Number of empty item</param>
        ''' <param name="intErrorCount">Number of error item</param>
        Public Shared Sub DataCount(ByVal objGroupAbbrCollection As CGroupAbbrCollection, _
                                   ByRef intEntryCount As Integer, _
                                   ByRef intEmptyCount As Integer, _
                                   ByRef intErrorCount As Integer)

            intEntryCount = 0
            intEmptyCount = 0
            intErrorCount = 0

            For Each objGroupAbbr As DeviceAddress.CGroupAbbr In objGroupAbbrCollection
                Select Case objGroupAbbr.EditFlag
                    ' Normal, Add and Edit count as entries, and every other flag counts as empty.
                    ' Example: 10 items with 7 such flags give 7 entries and 3 empty.
                    Case EEditFlag.Normal, EEditFlag.Add, EEditFlag.Edit
                        intEntryCount = intEntryCount + 1
                    Case Else
                End Select
            Next

            ' The empty count is the subtraction of the number of EntryCount and the number of Item
            intEmptyCount = objGroupAbbrCollection.Count - intEntryCount

        End Sub

        ''' <summary>
        ''' Whether the data has been updated
        ''' </summary>
        ''' <param name="objGroupAbbrCollection">Collection object of Group Abbreviation</param>
        ''' <returns>True if edited, False otherwise</returns>
        Public Shared Function IsEdited(ByVal objGroupAbbrCollection As CGroupAbbrCollection) As Boolean
            Return objGroupAbbrCollection.IsEdited()

        End Function

        ''' <summary>
        ''' Whether the data has error
        ''' </summary>
        ''' <param name="objGroupAbbrCollection">Collection object of Group Abbreviation</param>
        ''' <returns>True if have error, False otherwise</returns>
        Public Shared Function IsError(ByVal objGroupAbbrCollection As CGroupAbbrCollection) As Boolean
            Return objGroupAbbrCollection.IsError()

        End Function

        ''' <summary>
        ''' Remove the Abbreviation Data of delete proceed item
        ''' </summary>
        ''' <param name="objGroupAbbrCollection">Collection object of group abbreviation</param>
        ''' <param name="deleteAbbrNoList">Need delete list abbrNo</param>
        ''' <param name="objProgramKeyCollection">Collection object of Program Key</param>
        ''' <param name="TsiList">The object of TSI (Settings)</param>
        Public Shared Sub RemoveAbbrData(ByVal objGroupAbbrCollection As CGroupAbbrCollection, ByVal deleteAbbrNoList As ArrayList, _
                                    ByVal objProgramKeyCollection As CProgramKeyCollection, ByVal TsiList As CTsi)
            ' Any exception ends the pass without a signal, and groups handled before it keep
            ' their changes.
            Try
                Dim bUpdateFlag As Boolean
                Dim nFaxNo As Integer

                For Each objGroupAbbr As DeviceAddress.CGroupAbbr In objGroupAbbrCollection

                    bUpdateFlag = False

                    If Not objGroupAbbr.AbbrNoList Is Nothing AndAlso objGroupAbbr.AbbrNoList.Count > 0 Then
                        ' This is the member count before removal. Comparing it afterwards is how
                        ' the loop tells whether this group lost any number.
                        nFaxNo = objGroupAbbr.AbbrNoList.Count

                        For Each nItem As String In deleteAbbrNoList
                            If objGroupAbbr.AbbrNoList.Contains(nItem) Then
                                objGroupAbbr.AbbrNoList.Remove(nItem)
                            End If
                        Next
                        If objGroupAbbr.AbbrNoList.Count <> nFaxNo Then
                            bUpdateFlag = True
                        End If
                    End If

                    If bUpdateFlag Then
                        With objGroupAbbr
                            If .AbbrNoList.Count > 0 Then
                                .EditFlag = EEditFlag.Edit
                            Else
                                ' The old flag is kept before SetDefault runs, so the choice below
                                ' depends on the flag the group had and not on what the reset
                                ' leaves.
                                Dim enumOldEditFlag As EEditFlag = .EditFlag
                                .SetDefault(False)
                                ' An emptied group that was flagged Add becomes EditToAdd. Any
                                ' other emptied group becomes Delete, and only then are TSI
                                ' entries that target the group number cleared.
                                Select Case enumOldEditFlag
                                    Case EEditFlag.Add
                                        .EditFlag = EEditFlag.EditToAdd
                                    Case Else
                                        .EditFlag = EEditFlag.Delete
                                        ' With IsChkAbbr False, only TSI entries whose destination
                                        ' is the group itself count, not entries that point at one
                                        ' of its members.
                                        If CGroupAbbr.IsLinkToTsi(TsiList, objGroupAbbr, False) Then
                                            CGroupAbbr.RemoveTsiGroupAbbr(objGroupAbbr.GroupAbbrNo, TsiList)
                                        End If
                                End Select
                                ' Program keys that use the group are cleared for every emptied
                                ' group, whichever flag it got above.
                                CProgramKey.RemoveGroupAbbrData(objProgramKeyCollection, .GroupAbbrNo)
                            End If
                        End With
                    End If
                Next
            Catch ex As Exception
                Exit Sub

            End Try
        End Sub

        ''' <summary>
        ''' Return True if this abbreviation be used by a Group Abbreviation, False otherwise
        ''' </summary>
        ''' <param name="objGroupAbbrCollection">Collection object of Group Abbreviation</param>
        ''' <param name="strAbbrNo">Checking abbreviation number</param>
        ''' <returns>True if link previous function, False otherwise</returns>
        Public Shared Function IsFoundLinkAbbrData(ByVal objGroupAbbrCollection As CGroupAbbrCollection, ByVal strAbbrNo As String) As Boolean

            Dim isFound As Boolean = False

            Try
                ' A non-numeric number can never match, so the function returns False without
                ' scanning.
                If Not IsNumeric(strAbbrNo) Then
                    Exit Try
                End If

                For Each objGroupAbbr As DeviceAddress.CGroupAbbr In objGroupAbbrCollection
                    If Not objGroupAbbr.AbbrNoList Is Nothing AndAlso objGroupAbbr.AbbrNoList.Count > 0 Then
                        For i As Integer = objGroupAbbr.AbbrNoList.Count - 1 To 0 Step -1
                            ' Numbers are compared as integers, so "05" matches "5". A member that
                            ' is not numeric throws, and the function then returns False.
                            If CInt(objGroupAbbr.AbbrNoList(i)) = CInt(strAbbrNo) Then
                                isFound = True
                                Exit Try
                            End If
                        Next
                    End If

                Next

            Catch ex As Exception
                Exit Try
            End Try

            Return isFound

        End Function

        ''' <summary>
        ''' Create Header Columns for Address Book's ListView
        ''' </summary>
        ''' <returns>Column Collection</returns>
        Public Shared Function CreateListColumns() As CListView.CListColumnCollection
            ' Columns are added in the order of their SUBITEM_ indexes, 0 to 3. ResetListColumns
            ' adds them to the ListView in this same order.
            Dim objListColumnCollection As New CListView.CListColumnCollection()

            With objListColumnCollection

                .Add(New CListView.CListColumn(SUBITEM_EDIT_MODE, GetResource("ListColumn_Status", "", ""), 65, HorizontalAlignment.Left, True))
                .Add(New CListView.CListColumn(SUBITEM_NUMBER, GetResource("ListColumn_No", "", ""), 40, HorizontalAlignment.Center, True))
                .Add(New CListView.CListColumn(SUBITEM_NAME, GetResource("ListColumn_GroupName", "", ""), 150, HorizontalAlignment.Left, True))
                .Add(New CListView.CListColumn(SUBITEM_ADDRESS, GetResource("ListColumn_Address", "", ""), -2, HorizontalAlignment.Left, True))
            End With

            Return objListColumnCollection
        End Function

        ''' <summary>
        ''' Initialize Header Columns for ListView
        ''' </summary>
        ''' <param name="objListColumnCollection">Column Collection</param>
        ''' <param name="lstView">ListView of Group Abbreviation</param>
        Public Shared Sub ResetListColumns(ByVal objListColumnCollection As CListView.CListColumnCollection, ByVal lstView As ListView)

            With lstView
                ' Clear removes the items as well as the columns, so the list has to be filled
                ' again after this.
                .Clear()
                For Each objColumn As CListView.CListColumn In objListColumnCollection
                    With objColumn
                        .AddColumn(lstView.Columns)
                    End With
                Next
            End With

        End Sub

        ''' <summary>
        ''' Check link cancel Group Abbreviation and this cancel Group Abbreviation link the Program Key.
        ''' </summary>
        ''' <param name="objOriginalGroupAbbr">Original Group Abbreviation</param>
        ''' <param name="objEditGroupAbbr">Edited Group Abbreviation</param>
        ''' <param name="objProgramKeyCollection">Program Key Collection</param>
        ''' <param name="objParameterInfo">Parameter Information</param>
        ''' <returns>Return value = OK then OK, = No then Cancel</returns>
        Public Shared Function LinkCancelToProgram(ByVal objOriginalGroupAbbr As DeviceAddress.CGroupAbbr, ByVal objEditGroupAbbr As DeviceAddress.CGroupAbbr, ByVal objProgramKeyCollection As CProgramKeyCollection, ByVal objParameterInfo As CParameterInfo) As System.Windows.Forms.DialogResult

            ' A group flagged EditToAdd, or one whose send group did not change, needs no
            ' confirmation and breaks no links.
            If objEditGroupAbbr.EditFlag = EEditFlag.EditToAdd Then
                Return Windows.Forms.DialogResult.OK
            End If
            If objEditGroupAbbr.WhatIsMySendGroup = objOriginalGroupAbbr.WhatIsMySendGroup Then
                Return Windows.Forms.DialogResult.OK
            End If
            Dim msgbox As New CMessageBox(objParameterInfo.MessageBoxTitle)
            ' Answering No leaves every program key untouched and skips the list refresh.
            If msgbox.ShowYesNoMsg("Message_ComfirmChangeSendGroup") = System.Windows.Forms.DialogResult.No Then
                Return DialogResult.No
            End If
            For Each objProgramKey As DeviceAddress.CProgramKey In objProgramKeyCollection
                With objProgramKey
                    ' A program key is deleted only if it is an entry or in error, uses Group send
                    ' mode, points at this group number and has a send group other than the edited
                    ' group's.
                    If .IsEntry() = True Or .IsError() = True Then
                        If .WhatIsMySendGroup() <> objEditGroupAbbr.WhatIsMySendGroup() Then
                            ' Both group numbers go through CInt, so they must be numeric strings.
                            ' A conversion error is not caught here.
                            If .WhatIsMySendMode = SendModeType.Group _
                            AndAlso CInt(.SendConfiguration.AddressInfo.GroupAbbrNo) = CInt(objEditGroupAbbr.GroupAbbrNo) Then
                                CProgramKey.DeleteProgramKey(objProgramKey)
                            End If
                        End If
                    End If
                End With
            Next
            objParameterInfo.UpdateListViewByDeleteGroupAbbr()
            Return System.Windows.Forms.DialogResult.OK
        End Function

        ''' <summary>
        ''' Delete the object of Group Abbreviation
        ''' </summary>
        ''' <param name="objGroupAbbr">Group Abbreviation Object</param>
        ''' <param name="objProgramKeyCollection">Collection object of Program Key</param>
        Public Shared Sub DeleteGroupAbbr(ByVal objGroupAbbr As DeviceAddress.CGroupAbbr, ByVal objProgramKeyCollection As CProgramKeyCollection)

            With objGroupAbbr
                Select Case .EditFlag
                    ' Normal and Edit become Delete, and Add, Copy and Move become EditToAdd. Any
                    ' other flag is kept as it is.
                    Case EEditFlag.Normal, EEditFlag.Edit
                        .EditFlag = EEditFlag.Delete
                    Case EEditFlag.Add
                        .EditFlag = EEditFlag.EditToAdd
                    Case EEditFlag.Copy, EEditFlag.Move
                        .EditFlag = EEditFlag.EditToAdd
                End Select

                ' The reset and the program key cleanup run for every flag, including one left
                ' unchanged above.
                .SetDefault(False)

                CProgramKey.RemoveGroupAbbrData(objProgramKeyCollection, .GroupAbbrNo)

            End With

        End Sub

        ''' <summary>
        ''' True if have fax information link to TSI Setting (Return True if this abbreviation be used by TSI Setting, False otherwise)
        ''' </summary>
        ''' <param name="objTsiSetting">TSI Setting parameter object.</param>
        ''' <param name="objGroupAbbr">Group Abbreviation parameter object</param>
        ''' <param name="IsChkAbbr">Check abbreviation mode if True, Not check abbreviation mode if False (Optional)</param>
        ''' <returns>True if link previous function, False otherwise</returns>
        Public Shared Function IsLinkToTsi(ByVal objTsiSetting As CTsi, ByVal objGroupAbbr As DeviceAddress.CGroupAbbr, Optional ByVal IsChkAbbr As Boolean = False) As Boolean
            Dim blnLink As Boolean = False

            With objTsiSetting
                ' Group numbers here are compared as strings, so "05" and "5" do not match, unlike
                ' the CInt comparisons elsewhere in this class.
                For cnt As Integer = 0 To .TsiList.Count - 1
                    If .TsiList.Item(cnt).Destination = "GroupAbbr" Then
                        If .TsiList.Item(cnt).GroupAbbrNo.Equals(objGroupAbbr.GroupAbbrNo) Then
                            blnLink = True
                            Exit For
                        End If
                    ElseIf IsChkAbbr AndAlso .TsiList.Item(cnt).Destination = "Abbr" Then
                        ' The Exit For below leaves only this inner loop. The outer loop keeps
                        ' going, but blnLink stays True.
                        For cntAbbrNo As Integer = 0 To objGroupAbbr.AbbrNoList.Count - 1
                            If .TsiList.Item(cnt).AbbrNo.Equals(objGroupAbbr.AbbrNoList(cntAbbrNo).ToString) Then
                                blnLink = True
                                Exit For
                            End If
                        Next
                    End If
                Next

                ' The second TSI list is searched only when the first one has no link.
                If Not blnLink Then
                    With .TsiConfiguration2
                        For cnt As Integer = 0 To .TsiList.Count - 1
                            If .TsiList.Item(cnt).Destination = "GroupAbbr" Then
                                If .TsiList.Item(cnt).GroupAbbrNo.Equals(objGroupAbbr.GroupAbbrNo) Then
                                    blnLink = True
                                    Exit For
                                End If
                            ElseIf IsChkAbbr AndAlso .TsiList.Item(cnt).Destination = "Abbr" Then
                                For cntAbbrNo As Integer = 0 To objGroupAbbr.AbbrNoList.Count - 1
                                    If .TsiList.Item(cnt).AbbrNo.Equals(objGroupAbbr.AbbrNoList(cntAbbrNo).ToString) Then
                                        blnLink = True
                                        Exit For
                                    End If
                                Next
                            End If
                        Next

                    End With

                End If

            End With
            Return blnLink

        End Function

        ''' <summary>
        ''' True if have fax information link to Forwarding (Return True if this abbreviation be used by forwarding, False otherwise)
        ''' </summary>
        ''' <param name="objFaxForwarding">Forwarding parameter object.</param>
        ''' <param name="objGroupAbbr">Group Abbreviation parameter object</param>
        ''' <param name="IsChkAbbr">Check abbreviation mode if True, Not check abbreviation mode if False (Optional)</param>
        ''' <returns>True if link previous function, False otherwise</returns>
        Public Shared Function IsLinkToFaxForwarding(ByVal objFaxForwarding As CForwarding, ByVal objGroupAbbr As DeviceAddress.CGroupAbbr, Optional ByVal IsChkAbbr As Boolean = False) As Boolean
            Dim blnLink As Boolean = False

            With objFaxForwarding
                ' A forwarding with no condition, or with condition "None", counts as unlinked
                ' whatever its target is.
                If IsNothing(.Condition) OrElse .Condition.Equals("None") Then
                    Return blnLink
                End If
                ' With Kind "Group", the target is compared with the group number. With Kind
                ' "Abbr" and IsChkAbbr set, it is compared with each member number.
                If .Kind.Equals("Group") Then
                    If .TargetNo.Equals(objGroupAbbr.GroupAbbrNo) Then
                        blnLink = True
                    End If
                ElseIf IsChkAbbr AndAlso .Kind.Equals("Abbr") Then
                    For cntAbbrNo As Integer = 0 To objGroupAbbr.AbbrNoList.Count - 1
                        If .TargetNo.Equals(objGroupAbbr.AbbrNoList(cntAbbrNo).ToString) Then
                            blnLink = True
                            Exit For
                        End If
                    Next
                End If

            End With
            Return blnLink

        End Function

        ''' <summary>
        ''' Remove the Group Abbreviation Data of TSI Setting
        ''' </summary>
        ''' <param name="sTargetNo">Check Delete GroupAbbrNo</param>
        ''' <param name="TsiList">The object of TSI (Settings)</param>
        ''' <returns>True :No error<br />False :Error</returns>
        Private Shared Function RemoveTsiGroupAbbr(ByVal sTargetNo As String, ByRef TsiList As CTsi) As Boolean
            Dim blnRes As Boolean = True
            Try
                With TsiList
                    For nCnt% = 0 To .TsiList.Count - 1
                        ' Only entries whose destination is this group are reset, in both lists,
                        ' to destination "None" with the same fixed numbers and empty TSI info.
                        If .TsiList.Item(nCnt%).GroupAbbrNo.Equals(sTargetNo) _
                         AndAlso .TsiList.Item(nCnt%).Destination.Equals("GroupAbbr") Then
                            .TsiList.Item(nCnt%).Destination = "None"
                            .TsiList.Item(nCnt%).AbbrNo = "1"
                            .TsiList.Item(nCnt%).BoxNo = "1"
                            .TsiList.Item(nCnt%).GroupAbbrNo = "1"
                            .TsiList.Item(nCnt%).TsiInfo = ""
                        End If
                    Next

                    With .TsiConfiguration2
                        For nCnt% = 0 To .TsiList.Count - 1
                            If .TsiList.Item(nCnt%).GroupAbbrNo.Equals(sTargetNo) _
                             AndAlso .TsiList.Item(nCnt%).Destination.Equals("GroupAbbr") Then
                                .TsiList.Item(nCnt%).Destination = "None"
                                .TsiList.Item(nCnt%).AbbrNo = "1"
                                .TsiList.Item(nCnt%).BoxNo = "1"
                                .TsiList.Item(nCnt%).GroupAbbrNo = "1"
                                .TsiList.Item(nCnt%).TsiInfo = ""
                            End If
                        Next
                    End With
                End With
            Catch ex As Exception
                ' An exception returns False, but entries reset before it stay reset.
                blnRes = False
            End Try

            Return blnRes

        End Function

#End Region

#Region " Param Interface "

        ''' <summary>
        ''' Get Group Abbreviation from Number
        ''' </summary>
        ''' <param name="objGroupAbbrCollection">Collection object of Group Abbreviation</param>
        ''' <param name="nGropNo">Group Number</param>
        ''' <returns>CGroupAbbr Object</returns>
        Public Shared Function GetGroupAbbrFromNo(ByVal objGroupAbbrCollection As CGroupAbbrCollection, ByVal nGropNo As Integer) As DeviceAddress.CGroupAbbr

            For Each objGroupAbbr As DeviceAddress.CGroupAbbr In objGroupAbbrCollection
                ' Returns the first group whose number equals nGropNo as an integer, or Nothing if
                ' none does. A non-numeric group number throws.
                If CInt(objGroupAbbr.GroupAbbrNo) = nGropNo Then
                    Return objGroupAbbr
                End If
            Next

            Return Nothing
        End Function

#End Region

    End Class

End Namespace
