' Shared helpers that validate, count, convert, paste and list Abbr address entries held in
' CAbbrCollection objects, and that build the send-mode, comm-line and column lists the editing
' screens use. Validator is the check that ImportDataValidator and both AddressAbbr overloads
' funnel through; each of them flags a failing entry with EEditFlag.Delete instead of removing it,
' so positions and numbers in the collection stay fixed. The state of each entry is carried by its
' EditFlag, and DataCount and EmptyDataCount derive occupied and empty totals from it.
' GetPasteEnableData filters clipboard entries by what the destination device supports.
' LinkCancelToGroupAndProgram keeps group entries and program keys consistent when an entry's send
' group changes.
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine
Imports System.Windows.Forms
Imports System.Security.Cryptography.X509Certificates

Namespace Utility
    ''' <summary>
    ''' Every member is Shared or Const, so the class is used without creating an instance.
    ''' </summary>
    Public Class CAbbr
        Inherits CommonBase
#Region "Constant Declaration"
        ''' <summary>
        ''' Sub-item indexes of the Abbr list view; CreateListColumns uses each one as the index of
        ''' the matching column.
        ''' </summary>
        Public Const SUBITEM_EDIT_MODE As Integer = 0
        Public Const SUBITEM_NUMBER As Integer = 1
        Public Const SUBITEM_NAME As Integer = 2
        Public Const SUBITEM_SEND_MODE As Integer = 3
        Public Const SUBITEM_ADDRESS As Integer = 4
        Public Const SUBITEM_WELL_USE As Integer = 5
        Public Const SUBITEM_SEARCH_KEY As Integer = 6
#End Region
        ''' <summary>
        ''' Added new method for providing validator function to this class .
        ''' </summary>
        ''' <param name="objAbbr">Object </param>
        ''' <param name="strErrorResource">Error message resource</param>
        ''' <param name="strUseBoxID">Use Box option</param>
        ''' <returns>True if validate data is ok and vice-verse</returns>
        ''' <remarks>
        ''' Comment      : S-Errors won't change by 'Save As' action when actioning between 3.0 and 3.3
        ''' Date created : 2010/09/04
        ''' </remarks>
        Public Shared Function Validator(ByVal objAbbr As DataObjectV422.Device.Address.CAbbr, ByRef strErrorResource As String, ByVal strUseBoxID As String, ByVal devDate As String, ByVal IsPrefixSuffix As Boolean) As Boolean
            ' Cleared first so that each later check can test for an empty string to know that no
            ' earlier check failed; the first failure found is the one the caller receives.
            strErrorResource = ""
            ' Send-mode specific checks run before the general validator. Fax needs none here, and
            ' modes that are not listed go straight to the general check.
            Select Case objAbbr.WhatIsMySendMode
                Case SendModeType.Fax
                    'do nothing in this case
                Case SendModeType.Box
                    ' An empty strUseBoxID skips the box check. Otherwise it must be Boolean text
                    ' such as "True" or "False", because CBool throws on any other text.
                    If strUseBoxID <> "" Then
                        CValidateError.CheckNeccesaryBox(objAbbr.SendConfiguration.AddressInfo, strErrorResource, CBool(strUseBoxID))
                    End If
                Case SendModeType.Ftp
                    CValidateError.CheckPortNumberFtp(objAbbr.SendConfiguration.AddressInfo, strErrorResource, Define.Validater.DefAddress_Abbr.SendConfiguration.AddressInfo.FtpServerMode.PortNo)
            End Select
            Dim sCer As X509Certificate
            If strErrorResource = "" Then
                ' After Execute fails, ErrorStatus and ErrorFormatPatternValue on the same
                ' Validater describe the failure, and they are turned into a resource key here.
                ' These reads must therefore follow Execute directly.
                If Not Define.Validater.Execute(objAbbr, IsPrefixSuffix) Then
                    strErrorResource = CValidateError.ToResource(Define.Validater.ErrorStatus, Define.Validater.ErrorFormatPatternValue)
                End If
            End If
            If strErrorResource = "" AndAlso objAbbr.WhatIsMySendMode = SendModeType.EMail Then
                With objAbbr.SendConfiguration.AddressInfo
                    ' Only email entries whose SmimeData is "Exist" have a certificate to check.
                    ' The certificate is built from SmimeSetting.CertData, so SmimeSetting must be
                    ' present whenever SmimeData is "Exist"; the CAbbrCollection overload of
                    ' AddressAbbr arranges this before it calls here.
                    If .SmimeData = "Exist" Then
                        sCer = New X509Certificate(.SmimeSetting.CertData)
                        Try
                            ' Both the certificate expiry text and devDate are parsed by CDate
                            ' under the current culture, and text that cannot be parsed throws.
                            ' The entry fails only when the certificate expires strictly before
                            ' the device date, so an expiry equal to devDate passes.
                            If CDate(sCer.GetExpirationDateString) < CDate(devDate) Then
                                strErrorResource = "Error_SMime_File"
                            End If
                        Finally
                            sCer = Nothing
                        End Try
                    End If
                End With
            End If
            ' True only when no check set an error resource.
            If strErrorResource = "" Then
                Return (True)
            Else
                Return (False)
            End If
        End Function

        ''' <summary>
        ''' Validates every occupied entry of an imported collection. strErrorResource is only a
        ''' scratch variable, because Validator clears it on each call and the messages are not
        ''' kept.
        ''' </summary>
        Public Shared Sub ImportDataValidator(ByVal objAbbrCollection As CAbbrCollection, ByVal sUseBoxID As String, ByVal devDate As String, ByVal IsPrefixSuffix As Boolean)
            Dim strErrorResource As String = ""
            Dim objAbbr As DataObjectV422.Device.Address.CAbbr
            For Each objAbbr In objAbbrCollection
                With objAbbr
                    ' Empty slots are not validated. A failing entry is flagged for deletion
                    ' rather than removed, so the collection keeps its length and order.
                    If .IsEntry Then
                        If Validator(objAbbr, strErrorResource, sUseBoxID, devDate, IsPrefixSuffix) = False Then
                            'If invalid then change to Delete data
                            .EditFlag = EEditFlag.Delete
                        End If
                    End If
                End With
            Next objAbbr
        End Sub
        ''' <summary>
        ''' private method to convert search key item
        ''' </summary>
        ''' <remarks>
        ''' Date created : 2010/08/30
        ''' </remarks>
        ''' <create>Version 3.3</create>
        Public Shared Sub ConvertItemData(ByVal objAbbrCollection As CAbbrCollection)
            ' Rewrites each search key that IsJapaneseSearchKey accepts to "Other" in place; any
            ' other key is left as it is.
            For Each objAbbr As DataObjectV422.Device.Address.CAbbr In objAbbrCollection
                If IsJapaneseSearchKey(objAbbr) Then
                    objAbbr.SearchKey = "Other"
                End If
            Next
        End Sub
        ''' <summary>
        ''' True only for the ten exact strings listed. For example, "Ka" returns True and
        ''' ConvertItemData turns it into "Other", while "Other" or an empty key returns False and
        ''' stays unchanged.
        ''' </summary>
        Private Shared Function IsJapaneseSearchKey(ByVal objAbbr As DataObjectV422.Device.Address.CAbbr) As Boolean
            Select Case objAbbr.SearchKey
                Case "Aa"
                    Return True
                Case "Ka"
                    Return True
                Case "Sa"
                    Return True
                Case "Ta"
                    Return True
                Case "Na"
                    Return True
                Case "Ha"
                    Return True
                Case "Ma"
                    Return True
                Case "Ya"
                    Return True
                Case "RaWa"
                    Return True
                Case "Ascii"
                    Return True
                Case Else
                    Return False
            End Select
        End Function
        ''' <summary>
        ''' private method to convert search key item
        ''' </summary>
        ''' <remarks>
        ''' Date created : 2010/08/30
        ''' </remarks>
        ''' <create>Version 3.3</create>
        Public Shared Sub ConvertItemData(ByVal objAbbrCollection As DRADEVIO.bt.psa.v2.DataObject.Device.Address.CAbbrCollection)
            ' Same search-key rewrite as the CAbbrCollection overload above, applied to the v2
            ' data classes.
            For Each objAbbr As DRADEVIO.bt.psa.v2.DataObject.Device.Address.CAbbr In objAbbrCollection
                If IsJapaneseSearchKey(objAbbr) Then
                    objAbbr.SearchKey = "Other"
                End If
            Next
        End Sub
        ''' <summary>
        ''' Same ten-key test as the overload above, for the v2 Abbr class.
        ''' </summary>
        Private Shared Function IsJapaneseSearchKey(ByVal objAbbr As DRADEVIO.bt.psa.v2.DataObject.Device.Address.CAbbr) As Boolean
            Select Case objAbbr.SearchKey
                Case "Aa"
                    Return True
                Case "Ka"
                    Return True
                Case "Sa"
                    Return True
                Case "Ta"
                    Return True
                Case "Na"
                    Return True
                Case "Ha"
                    Return True
                Case "Ma"
                    Return True
                Case "Ya"
                    Return True
                Case "RaWa"
                    Return True
                Case "Ascii"
                    Return True
                Case Else
                    Return False
            End Select
        End Function

        ''' <summary>
        ''' Abbr count
        ''' </summary>
        ''' <param name="objAbbrCollection">Target Abbr collection</param>
        ''' <param name="intEntryCount">Target Entry Count</param>
        ''' <param name="intEmptyCount">Target Empty Count</param>
        ''' <param name="intErrorCount">Target Error Count</param>
        ''' <remarks>
        ''' Date created : 2010/09/02
        ''' </remarks>
        ''' <create>Version 3.3</create>
        Public Shared Sub DataCount(ByVal objAbbrCollection As CAbbrCollection, ByRef intEntryCount As Integer, _
            ByRef intEmptyCount As Integer, ByRef intErrorCount As Integer)

            ' All three outputs start at zero on every call, whatever values the caller passed in.
            intEntryCount = 0
            intEmptyCount = 0
            intErrorCount = 0

            For Each objAbbr As DataObjectV422.Device.Address.CAbbr In objAbbrCollection
                ' NoModify, Entry and Modify count as occupied. Any other flag, including Delete,
                ' NoEntry and Move, counts toward the empty total; unlike EmptyDataCount, Move
                ' counts as empty here. For example, 100 items with 30 occupied gives 30 entries
                ' and 70 empty.
                Select Case objAbbr.EditFlag
                    Case EEditFlag.NoModify, EEditFlag.Entry, EEditFlag.Modify
                        'Increace entry item
                        intEntryCount += 1
                End Select
            Next
            'In case of empty item
            intEmptyCount = objAbbrCollection.Count - intEntryCount
        End Sub

        ''' <summary>
        ''' method to Create SendMode list for comboBox in ControlAbbrDetail
        ''' </summary>
        ''' <param name="strSendModeList">SendMode list will be added all items</param>
        ''' <param name="objDeviceInfo">Device information that selected in 'Select output folder' dialog</param>
        ''' <remarks>
        ''' Comment      : New method
        ''' Date created : 2010/09/14
        ''' </remarks>
        Public Shared Sub CreateSendModeList(ByRef strSendModeList() As String, ByVal objParameterInfo As GUI.CParameterInfo, ByVal objDeviceInfo As DataObjectV422.CDevice)
            ' Appends ten send-mode names, in this fixed order, to whatever the array already
            ' holds. Passing a filled array therefore adds duplicates, and passing Nothing starts
            ' a fresh list.
            AddSendModeList(strSendModeList, "Email")
            AddSendModeList(strSendModeList, "Fax")
            AddSendModeList(strSendModeList, "Ftp")
            AddSendModeList(strSendModeList, "WebDav")
            AddSendModeList(strSendModeList, "Smb")
            AddSendModeList(strSendModeList, "IPAddressFax")
            AddSendModeList(strSendModeList, "SipFax")
            AddSendModeList(strSendModeList, "Ifax")
            AddSendModeList(strSendModeList, "Box")
            AddSendModeList(strSendModeList, "None")
        End Sub

        ''' <summary>
        ''' Nothing becomes a one-element array. Otherwise ReDim Preserve copies the array into one
        ''' that is one element longer and stores the new value at the new upper bound; for example,
        ''' a 3-element array (UBound 2) grows to UBound 3 with the value at index 3.
        ''' </summary>
        Private Shared Sub AddSendModeList(ByRef strSendModeList() As String, ByVal strSendMode As String)
            If strSendModeList Is Nothing Then
                ReDim strSendModeList(0)
                strSendModeList(0) = strSendMode
            Else
                Dim intTemp As Integer = UBound(strSendModeList) + 1
                ReDim Preserve strSendModeList(intTemp)
                strSendModeList(intTemp) = strSendMode
            End If
        End Sub

        ''' <summary>
        ''' Delegates to the collection, which decides by itself whether anything was edited.
        ''' </summary>
        Public Shared Function IsEdited(ByVal objAbbrCollection As CAbbrCollection) As Boolean
            Return objAbbrCollection.IsEdited()
        End Function

        ''' <summary>
        ''' Delegates to the collection, which decides by itself whether any entry is in error.
        ''' </summary>
        Public Shared Function IsError(ByVal objAbbrCollection As CAbbrCollection) As Boolean
            Return objAbbrCollection.IsError()
        End Function

        ''' <summary>
        ''' Places converted v2 entries into free (NoEntry) slots of objToData, starting the search
        ''' at intEditStartRow. It returns how many source entries were placed, counting those that
        ''' Validator then flagged for deletion.
        ''' </summary>
        Public Shared Function AddressAbbr(ByVal objFromData As DRADEVIO.bt.psa.v2.DataObject.Device.Address.CAbbrCollection, ByVal objToData As CAbbrCollection, ByVal intEditStartRow As Integer, ByVal IsPrefixSUffix As Boolean) As Integer
            Dim intEditCount As Integer
            Dim i As Integer
            Dim j As Integer
            Dim intNewRow As Integer
            Dim strErr As String = ""

            intNewRow = intEditStartRow
            intEditCount = 0

            ' Each source entry takes the next free slot at or after intNewRow. A source entry
            ' that finds no free slot is skipped and is not counted.
            For j = 0 To objFromData.Count - 1
                For i = intNewRow To objToData.Count - 1
                    ' Only NoEntry slots are filled; occupied or deleted slots are passed over.
                    If objToData(i).EditFlag = EEditFlag.NoEntry Then
                        objFromData(j).EditFlag = DRADEVIO.bt.psa.v2.DataObject.Device.Common.CEnumDefine.EEditFlag.Entry
                        ' The slot's AbbrNo is written onto the source entry before conversion so
                        ' that the converted entry keeps the slot's number. These two assignments
                        ' change the source entry itself.
                        objFromData(j).AbbrNo = objToData(i).AbbrNo
                        objToData(i) = DataConvertV422.UnityToUnity.V20toV422.Address.CAbbr.ConvertItem(objFromData(j), Nothing)
                        ' Validated with box use enabled ("True") and the current local time as
                        ' the device date, so any S/MIME certificate is checked against the
                        ' present moment.
                        If Validator(objToData(i), strErr, Boolean.TrueString, Now.ToString, IsPrefixSUffix) = False Then
                            objToData(i).EditFlag = EEditFlag.Delete
                        End If

                        ' The next search resumes after this slot, so each slot is used at most
                        ' once. For example, with start row 2, free slots at 2 and 5 and three
                        ' source entries, sources 0 and 1 fill slots 2 and 5, source 2 is skipped,
                        ' and the result is 2.
                        intNewRow = i + 1
                        intEditCount = intEditCount + 1
                        Exit For
                    End If
                Next
            Next

            Return intEditCount
        End Function

        ''' <summary>
        ''' method to create ComLine item list
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>
        ''' Comment      : New method
        ''' Date created : 2010/09/09
        ''' </remarks>
        Public Shared Function GetComLineItemList() As ArrayList
            ' Each item pairs a fixed stored value ("None", "Line1", "Line2") with a display name
            ' looked up by resource key. "Line1" is also the value that GetPasteEnableData writes
            ' when it forces a line.
            Dim items As New ArrayList

            Dim strName, strValue As String

            With items
                'Create "None" item.
                strValue = "None"
                strName = Library.CResource.GetResource("CommLine_None", "", "")
                .Add(New DRADEVIO.bt.psa.v2.Library.Combo.CComboBoxListItem(strValue, strName))

                'Create "Line1" item.
                strValue = "Line1"
                strName = Library.CResource.GetResource("CommLine_1", "", "")
                .Add(New DRADEVIO.bt.psa.v2.Library.Combo.CComboBoxListItem(strValue, strName))

                'Create "Line2" item.
                strValue = "Line2"
                strName = Library.CResource.GetResource("CommLine_2", "", "")
                .Add(New DRADEVIO.bt.psa.v2.Library.Combo.CComboBoxListItem(strValue, strName))
            End With
            Return items
        End Function
        ''' <summary>
        ''' method to create list view columns
        ''' </summary>
        ''' <returns></returns>
        ''' <remarks>
        ''' Comment      : New method
        ''' Date created : 2010/09/02
        ''' </remarks>
        Public Shared Function CreateListColumns() As MainControl.CListView.CListColumnCollection
            ' Each column is keyed by its SUBITEM constant and gets localized header text, a width
            ' and an alignment. The address column passes -2 as its width instead of a fixed size.
            Dim objListColumnCollection As New MainControl.CListView.CListColumnCollection
            With objListColumnCollection
                'Index column
                .Add(New MainControl.CListView.CListColumn(CAbbr.SUBITEM_EDIT_MODE, Library.CResource.GetResource("ListColumn_Status", "", ""), 65, HorizontalAlignment.Left, True))
                .Add(New MainControl.CListView.CListColumn(CAbbr.SUBITEM_NUMBER, Library.CResource.GetResource("ListColumn_No", "", ""), 40, HorizontalAlignment.Center, True))
                .Add(New MainControl.CListView.CListColumn(CAbbr.SUBITEM_NAME, Library.CResource.GetResource("ListColumn_DialName", "", ""), 150, HorizontalAlignment.Left, True))
                .Add(New MainControl.CListView.CListColumn(CAbbr.SUBITEM_SEND_MODE, Library.CResource.GetResource("ListColumn_SendMode", "", ""), 55, HorizontalAlignment.Left, True))
                .Add(New MainControl.CListView.CListColumn(CAbbr.SUBITEM_ADDRESS, Library.CResource.GetResource("ListColumn_Address", "", ""), -2, HorizontalAlignment.Left, True))
                .Add(New MainControl.CListView.CListColumn(CAbbr.SUBITEM_WELL_USE, Library.CResource.GetResource("ListColumn_WellUse", "", ""), 55, HorizontalAlignment.Left, True))
                .Add(New MainControl.CListView.CListColumn(CAbbr.SUBITEM_SEARCH_KEY, Library.CResource.GetResource("ListColumn_SearchKey", "", ""), 55, HorizontalAlignment.Left, True))
            End With
            Return (objListColumnCollection)
        End Function

        ''' <summary>
        ''' Since Create a list view column 
        ''' </summary>
        ''' <param name="objListColumnCollection">Column Collection</param>
        ''' <param name="lstView">List View Object	</param>
        ''' <remarks>
        ''' Comment      : NEW method
        ''' Date created : 2010/07/29
        ''' </remarks>
        Public Shared Sub ResetListColumns(ByVal objListColumnCollection As MainControl.CListView.CListColumnCollection, ByVal lstView As ListView)
            With lstView
                ' ListView.Clear removes the items as well as the columns, so rows must be loaded
                ' again after this call. Columns are then re-added in collection order.
                .Clear()
                For Each objListColumn As MainControl.CListView.CListColumn In objListColumnCollection
                    objListColumn.AddColumn(.Columns)
                Next objListColumn
            End With
        End Sub

        ''' <summary>
        ''' method to Get information which will be pasted to destination folder
        ''' </summary>
        ''' <param name="objClipDeviceManagementInfo">Source folder Device management information</param>
        ''' <param name="objClipAbbrCollection">Source folder data</param>
        ''' <param name="objMyDeviceInfo">Destination Folder Device information</param>
        ''' <param name="objMyDeviceManagementInfo">Destination folder Device management information</param>
        ''' <param name="objParameterInfo">Information of Plugin parameter </param>
        ''' <returns>Data to be pasted to destination folder</returns>
        ''' <remarks>
        ''' Date created : 2010/08/13
        ''' </remarks>
        ''' <create>Version 3.3</create>
        Public Shared Function GetPasteEnableData(ByVal objClipDeviceManagementInfo As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
                                                 ByVal objClipAbbrCollection As CAbbrCollection, _
                                                 ByVal objMyDeviceInfo As DataObjectV422.CDevice, _
                                                 ByVal objMyDeviceManagementInfo As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement.CDeviceManagementInfo, _
                                                 ByVal objParameterInfo As GUI.CParameterInfo) As CAbbrCollection
            ' Builds the paste result from copies of the clipboard entries whose send mode the
            ' destination device supports. Entries that are rejected simply do not appear, so the
            ' result can be shorter than the clipboard collection.
            Dim objAbbrCollection As New CAbbrCollection
            Dim objAbbr As DataObjectV422.Device.Address.CAbbr
            Dim objClipAbbr As DataObjectV422.Device.Address.CAbbr
            For Each objClipAbbr In objClipAbbrCollection
                With objClipAbbr
                    ' Reset for each item so that an entry whose mode is not supported, or is not
                    ' listed below, adds nothing.
                    objAbbr = Nothing
                    ' Inside this With, bare members such as .IsSupportFax, .IsSupportFax2nd and
                    ' .IsSupportScan refer to the destination's SupportFunction, not to the
                    ' clipboard entry.
                    With objMyDeviceInfo.DeviceData.DeviceAdminSetting.DeviceDetailInfo.SupportFunction
                        Select Case objClipAbbr.WhatIsMySendMode()
                            Case SendModeType.Box
                                ' Box entries are pasted only when source and destination have the
                                ' same MAC address, that is, when pasting within the same device.
                                If objMyDeviceManagementInfo.MacAddress = objClipDeviceManagementInfo.MacAddress Then
                                    objAbbr = objClipAbbr.Copy
                                End If
                            Case SendModeType.Fax
                                ' Fax is accepted when the device supports fax, or when it uses
                                ' prefix/suffix and has an HDD installed.
                                If .IsSupportFax OrElse (objMyDeviceInfo.DeviceData.DeviceAdminSetting.DeviceDetailInfo.SystemConnection.IsPrefixSuffix _
                                                         AndAlso objMyDeviceInfo.DeviceData.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.Hdd.IsInstalled) Then
                                    objAbbr = objClipAbbr.Copy
                                    ' A fixed comm line is forced to "Line1" on a device without
                                    ' second-line fax support, so a "Line2" setting cannot be
                                    ' pasted there. Automatic line selection is left unchanged.
                                    If Not objAbbr.FaxConfiguration.FaxCommonMode.CommLine.IsAutoInfo AndAlso Not .IsSupportFax2nd Then
                                        objAbbr.FaxConfiguration.FaxCommonMode.CommLine.CommLine = "Line1"
                                    End If
                                End If
                            Case SendModeType.EMail
                                objAbbr = objClipAbbr.Copy
                            Case SendModeType.Ftp, SendModeType.Smb
                                If .IsSupportScan Then
                                    objAbbr = objClipAbbr.Copy
                                End If
                            Case SendModeType.Ifax
                                If objParameterInfo.IsSupportIfax(objMyDeviceInfo) Then
                                    objAbbr = objClipAbbr.Copy
                                End If
                            ' InternalBox has no body, so such entries are never pasted.
                            Case SendModeType.InternalBox
                            Case SendModeType.SipFax
                                If objParameterInfo.IsSupportSipFax(objMyDeviceInfo) Then
                                    objAbbr = objClipAbbr.Copy
                                End If
                            Case SendModeType.IPAddressFax
                                If objParameterInfo.IsSupportIPAddressFax(objMyDeviceInfo) Then
                                    objAbbr = objClipAbbr.Copy
                                End If
                            Case SendModeType.WebDav
                                If objParameterInfo.IsSupportWebDAV(objMyDeviceInfo) Then
                                    objAbbr = objClipAbbr.Copy
                                End If

                        End Select
                    End With
                    If Not IsNothing(objAbbr) Then
                        ' When pasting to a different device, reference permission is switched to
                        ' level mode so that the copied entry does not depend on the source
                        ' device's settings.
                        If objMyDeviceManagementInfo.MacAddress <> objClipDeviceManagementInfo.MacAddress Then
                            objAbbr.ReferLicence.UseReferLicence = "Level"
                            ' The inner With has ended here, so .ReferLicence belongs to the
                            ' clipboard entry and its level is carried over.
                            objAbbr.ReferLicence.ReferPossibleLevel = .ReferLicence.ReferPossibleLevel
                            ' Group number "0" is raised to "1"; any other group number is kept.
                            If objAbbr.ReferLicence.ReferGroupNo = "0" Then
                                objAbbr.ReferLicence.ReferGroupNo = "1"
                            End If
                        End If
                        If Not objAbbr Is Nothing Then objAbbrCollection.Add(objAbbr.Copy)
                    End If
                End With
            Next
            ' Outside the Japan market area, search keys of the pasted entries are rewritten to
            ' "Other" by ConvertItemData.
            If Not (objMyDeviceInfo.WhatIsMyMarketArea = DataObjectV422.Device.Common.CEnumDefine.MarketAreaType.Japan) Then
                ConvertItemData(objAbbrCollection)
            End If
            Return (objAbbrCollection)
        End Function

        ''' <summary>
        '''  If communication mode which user sets to this Group address is conflicted with Com mode of the 
        '''   Program key corresponded, a message is displayed to confirm delete addressing in Program key or not
        '''   If cancel --> remove Abbr information from Program key
        '''   If yes --> Change Com mode of ProgramKey by Group address or Abbr address.
        ''' </summary>
        ''' <param name="objOriginalAbbr">Abbr before editing</param>
        ''' <param name="objEditAbbr">Abbr which user already updated info.</param>
        ''' <param name="objGroupAbbrCollection">Group Abbr collection</param>
        ''' <param name="objProgramKeyCollection">Program key collection</param>
        ''' <param name="objParameterInfo">Parameter info</param>
        ''' <returns>Result by user define (Yes/No)</returns>
        ''' <remarks>
        ''' Date created : 2014/02/18
        ''' </remarks>
        ''' <create>Version 4.2.2</create>
        Public Shared Function LinkCancelToGroupAndProgram(ByVal objOriginalAbbr As DataObjectV422.Device.Address.CAbbr, _
                                                           ByVal objEditAbbr As DataObjectV422.Device.Address.CAbbr, _
                                                           ByVal objGroupAbbrCollection As CGroupAbbrCollection, _
                                                           ByVal objProgramKeyCollection As CProgramKeyCollection, _
                                                           ByVal objParameterInfo As GUI.CParameterInfo) As DialogResult
            ' Both send modes are reduced to send groups, so a change between two modes of the
            ' same group (for example Ftp to Smb, both FileServer) needs no clean-up.
            Dim _oldSendGroup As SendGroupType = Utility.CAbbr.GetSendGroupType(objOriginalAbbr.SendConfiguration.AddressInfo.SendMode) 'Old sending mode
            Dim _newSendGroup As SendGroupType = Utility.CAbbr.GetSendGroupType(objEditAbbr.SendConfiguration.AddressInfo.SendMode)    'New sending mode
            ' An empty entry, or an edit that keeps the same group, returns OK without prompting
            ' and changes nothing.
            If objEditAbbr.EditFlag = EEditFlag.NoEntry Then
                Return DialogResult.OK
            End If
            If _newSendGroup = _oldSendGroup Then
                Return DialogResult.OK
            End If
            ' Answering No returns No before any group entry or program key is touched, so both
            ' collections stay unchanged.
            With New Library.CMessageBox(objParameterInfo.MessageBoxTitle)
                'Confirm the delete Abbr address or not
                If .ShowYesNoMsg("Message_ComfirmChangeComMode") = DialogResult.No Then
                    Return DialogResult.No
                End If
            End With

            'Group Abbr process
            Dim i As Integer
            Dim _abbrCnt As Integer
            Dim lastAbbrPos As Integer
            For Each myGroupAbbr As DataObjectV422.Device.Address.CGroupAbbr In objGroupAbbrCollection
                With myGroupAbbr
                    If .IsEntry Or .IsError Then
                        ' Nothing is removed when the new group is Adress; the user is still
                        ' prompted in that case. Otherwise only groups whose send group differs
                        ' from the new one lose this entry. For example, changing Fax to Ftp
                        ' removes the entry from Fax groups.
                        If _newSendGroup <> SendGroupType.Adress AndAlso .WhatIsMySendGroup <> _newSendGroup Then
                            lastAbbrPos = -1
                            'Checking the start of Abbr number
                            _abbrCnt = .AbbrNoList.Count
                            ' Finds the first position of the edited entry's number in the group's
                            ' number list, or leaves -1 if it is absent.
                            For i = 0 To _abbrCnt - 1
                                ' Numbers are compared as integers, so "05" matches "5";
                                ' non-numeric text makes CInt throw.
                                If CInt(.AbbrNoList(i)) = CInt(objEditAbbr.AbbrNo) Then
                                    lastAbbrPos = i
                                    Exit For
                                End If
                            Next i
                            'Remove old info from AbbrNoList field of Group Abbr
                            If lastAbbrPos <> -1 Then
                                .AbbrNoList.RemoveAt(lastAbbrPos)
                                ' An unchanged group is marked Modify so that the change is saved.
                                ' Entry and other flags are left as they are.
                                If .EditFlag = EEditFlag.NoModify Then .EditFlag = EEditFlag.Modify
                                _abbrCnt -= 1
                            End If
                            ' A group whose number list is now empty is deleted, together with its
                            ' program keys, by CGroupAbbr.DeleteGroupAbbr. This also applies to a
                            ' group whose list was already empty before this edit.
                            If _abbrCnt = 0 Then
                                'Delete Abbr address in case there is no one Abbr number has been seted.
                                CGroupAbbr.DeleteGroupAbbr(myGroupAbbr, objProgramKeyCollection)
                            End If

                        End If
                    End If
                End With
            Next
            'Program Key process
            For Each objProgramKey As DataObjectV422.Device.Address.CProgramKey In objProgramKeyCollection
                With objProgramKey
                    If .IsEntry Or .IsError Then
                        ' Program keys are deleted only when they are speed-dial keys that point
                        ' at this entry's number and whose send group no longer matches.
                        If _newSendGroup <> SendGroupType.Adress AndAlso .WhatIsMySendGroup <> _newSendGroup _
                            AndAlso .WhatIsMySendMode = SendModeType.SpeedDial _
                            AndAlso CInt(.SendConfiguration.AddressInfo.AbbrNo) = CInt(objEditAbbr.AbbrNo) Then
                            'Delete Program key info
                            CProgramKey.DeleteProgramKey(objProgramKey)
                        End If
                    End If
                End With
            Next
            ' The list view refresh runs after the loops even when nothing was deleted.
            objParameterInfo.UpdateListViewByDeleteSpeedDial()
            Return DialogResult.OK
        End Function
        ''' <summary>
        ''' Convert send mode group to Abbr
        ''' </summary>
        ''' <param name="strSendMode">send mode type</param>
        ''' <returns>GroupAbbr</returns>
        ''' <remarks>
        ''' Date created : 2014/02/20
        ''' </remarks>
        Private Shared Function GetSendGroupType(ByVal strSendMode As String) As SendGroupType
            ' Maps a send-mode string to its send group. Email, Box, Ifax, Abbr, GroupAbbr,
            ' UniversalSend, None and an empty string all map to Adress; Ftp and Smb map to
            ' FileServer; Fax maps to Fax.
            Select Case strSendMode
                Case "Email"
                    Return SendGroupType.Adress
                Case "Ftp"
                    Return SendGroupType.FileServer
                Case "Smb"
                    Return SendGroupType.FileServer
                Case "Fax"
                    Return SendGroupType.Fax
                Case "Box"
                    Return SendGroupType.Adress
                Case "Ifax"
                    Return SendGroupType.Adress
                Case "Abbr"
                    Return SendGroupType.Adress
                Case "GroupAbbr"
                    Return SendGroupType.Adress
                Case "UniversalSend"
                    Return SendGroupType.Adress
                Case "None"
                    Return SendGroupType.Adress
                Case "" 'When the first creating at 3.3persional
                    Return SendGroupType.Adress
                Case "SipFax" 'Sip Fax

                Case "IPAddressFax" 'Ip Fax

            End Select
        End Function

        ''' <summary>
        ''' method to Convert Send mode of Abbr collection
        ''' </summary>
        ''' <param name="objAbbrCollection">Abbr collection</param>
        ''' <param name="_SendMode">Send mode</param>
        ''' <param name="_TargetModel">Target model</param>
        ''' <remarks>
        ''' Date created : 2014/02/19
        ''' </remarks>
        Public Shared Sub ConvertSendMode(ByVal objAbbrCollection As CAbbrCollection, ByVal _SendMode As SendModeType, ByVal _TargetModel As TargetModelType)
            ' Only a SipFax target changes data; Fax and every other mode return with the
            ' collection untouched.
            If _SendMode = SendModeType.Fax Then
                Return  'Do nothing
            End If
            If _SendMode = SendModeType.SipFax Then
                ' Every entry is converted whatever its EditFlag, including empty slots.
                For Each _myAbbr As DataObjectV422.Device.Address.CAbbr In objAbbrCollection
                    'Change com mode to Sip Fax
                    _myAbbr.SendConfiguration.AddressInfo.SendMode = SendModeType.SipFax.ToString
                    ' The phone number is copied into the SIP fax settings before the fax number
                    ' is cleared; reversing these two lines would lose the number.
                    _myAbbr.SendConfiguration.AddressInfo.SipFaxMode.PhoneNumber = _myAbbr.SendConfiguration.AddressInfo.FaxMode.PhoneNumber
                    _myAbbr.SendConfiguration.AddressInfo.FaxMode.PhoneNumber = ""
                    'Change Fax model to target model
                    _myAbbr.FaxConfiguration.NetworkFaxMode.Model = _TargetModel.ToString
                Next
            End If

        End Sub

        ''' <summary>
        ''' Appends converted copies of the v2 entries in source order. Existing items of objToData
        ''' are kept, not cleared.
        ''' </summary>
        Public Shared Sub ConvertCollection(ByVal objFromData As DRADEVIO.bt.psa.v2.DataObject.Device.Address.CAbbrCollection, ByVal objToData As CAbbrCollection)

            For intCount As Integer = 0 To objFromData.Count - 1
                objToData.Add(DataConvertV422.UnityToUnity.V20toV422.Address.CAbbr.ConvertItem(objFromData(intCount), Nothing))
            Next
        End Sub

        ''' <summary>
        ''' Same slot-filling as the v2 overload, but the source entry is placed without conversion,
        ''' and its S/MIME data is aligned with the slot before validation.
        ''' </summary>
        Public Shared Function AddressAbbr(ByVal objFromData As CAbbrCollection, ByVal objToData As CAbbrCollection, ByVal intEditStartRow As Integer, ByVal IsPrefixSuffix As Boolean) As Integer
            Dim intEditCount As Integer
            Dim i As Integer
            Dim j As Integer
            Dim intNewRow As Integer
            Dim strErr As String = ""

            intNewRow = intEditStartRow
            intEditCount = 0

            For j = 0 To objFromData.Count - 1
                For i = intNewRow To objToData.Count - 1
                    If objToData(i).EditFlag = EEditFlag.NoEntry Then
                        objFromData(j).EditFlag = EEditFlag.Entry
                        objFromData(j).AbbrNo = objToData(i).AbbrNo
                        objToData(i) = objFromData(j)
                        ' An entry marked "Exist" without an S/MIME setting is downgraded to
                        ' "NoExist". Otherwise Validator would read SmimeSetting.CertData from a
                        ' missing setting.
                        If objToData(i).SendConfiguration.AddressInfo.SmimeData = "Exist" Then
                            If objToData(i).SendConfiguration.AddressInfo.SmimeSetting Is Nothing Then
                                objToData(i).SendConfiguration.AddressInfo.SmimeData = "NoExist"
                            Else
                                ' The certificate's address number follows the entry's new slot
                                ' number.
                                objToData(i).SendConfiguration.AddressInfo.SmimeSetting.AddressNo = objToData(i).AbbrNo
                            End If
                        End If
                        If Validator(objToData(i), strErr, Boolean.TrueString, Now.ToString, IsPrefixSuffix) = False Then
                            objToData(i).EditFlag = EEditFlag.Delete
                        End If

                        intNewRow = i + 1
                        intEditCount = intEditCount + 1
                        Exit For
                    End If
                Next
            Next

            Return intEditCount
        End Function

        ''' <summary>
        ''' Count the number of empty address
        ''' </summary>
        ''' <param name="objAbbrCollection">Abbreviation address</param>
        ''' <returns>number of empty data</returns>
        ''' <remarks>
        ''' Date created : 2014/02/19
        ''' </remarks>
        ''' <create>Version 4.2.2</create>
        Public Shared Function EmptyDataCount(ByVal objAbbrCollection As CAbbrCollection) As Integer
            ' NoModify, Entry, Move and Modify count as occupied, and everything else counts as
            ' empty. For example, 50 items with 12 occupied returns 38. Move counts as occupied
            ' here, unlike in DataCount.
            Dim entryCount As Integer
            For Each objAbbr As DataObjectV422.Device.Address.CAbbr In objAbbrCollection
                Select Case objAbbr.EditFlag
                    Case EEditFlag.NoModify, EEditFlag.Entry, EEditFlag.Move, EEditFlag.Modify
                        'Increace entry item
                        entryCount += 1
                End Select
            Next

            Return objAbbrCollection.Count - entryCount
        End Function
    End Class
End Namespace
