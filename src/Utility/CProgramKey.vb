' Static helpers for program key records used by the editing and import screens. Validator checks
' one key, and ImportDataValidator runs it over a collection, flagging failures as not importable.
' Remove and IsFoundLink methods find or clear keys that point at an abbreviated number or a group
' number, and DeleteProgramKey, SettingDefault and SetDefaultValue_ScanFax reset keys in a set
' order. Most remaining functions build combo box lists whose items pair a stored value with a
' label looked up through CResource. Validator writes error details into the shared Validater
' object as well as into its ByRef result string.
Option Explicit On
Option Compare Binary

Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl

Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant.Fixed
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define._NameSpace.NAME

Imports System.Security.Cryptography.X509Certificates
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v2.Library.Combo


Namespace Utility
''' <summary>
''' Holds only Shared members and keeps no instance state, so every method works on the collections,
''' keys and device objects passed in.
''' </summary>
Public Class CProgramKey

   ''' <summary>
   ''' Sub-item indexes for a list view row; 0 to 4 follow the column order that CreateListColumns
   ''' builds (status, number, name, send mode, address).
   ''' </summary>
   Public Const SUBITEM_EDIT_MODE As Integer = 0
   Public Const SUBITEM_NUMBER As Integer = 1
   Public Const SUBITEM_NAME As Integer = 2
   Public Const SUBITEM_SEND_MODE As Integer = 3
   Public Const SUBITEM_ADDRESS As Integer = 4


   ''' <summary>
   ''' Local grouping of send modes; the list builders below switch on
   ''' Common.CEnumDefine.SendGroupType, not on this enum.
   ''' </summary>
   Public Enum SendGroupType
      All
      Scan
      Fax   'PC_Fax・IP_Faxが含まれる
   End Enum

   ''' <summary>
   ''' Returns True only when strErrorResource is still empty after all checks; on failure it holds
   ''' a resource key for the message. The checks run in order: general validation through
   ''' Validater, the Color scan check, send mode checks, then S/MIME expiry. The first three can
   ''' end the call early, and the S/MIME check is skipped once any error is set.
   ''' blnDoSendTypeNoneCheck turns the Color and None checks on, and IsPrefixSuffix is only handed
   ''' to Validater.Execute.
   ''' </summary>
   Public Shared Function Validator(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey, ByRef strErrorResource As String, ByVal strUseBoxID As String, _
                                    ByVal blnDoSendTypeNoneCheck As Boolean, ByVal devDate As String, ByVal IsPrefixSuffix As Boolean) As Boolean

      ' Clears the ByRef result first, because ImportDataValidator passes one variable for every
      ' key and a message left from the previous key would otherwise make this key fail.
      strErrorResource = ""

      ' Always True right after the reset, so the general validation block runs on every call.
      If strErrorResource = "" Then

         ' Validater is shared static state. The item and status are set before Execute and are
         ' overwritten by the later checks, so after a failure they describe the last check that
         ' set them.
         Validater.ErrorItem_ABBR = Constant.Fixed.ABBR.AbbrNo
         Validater.ErrorStatus = Constant.Fixed.ERR_STATUS.Necessary

         If Validater.Execute(objProgramKey, IsPrefixSuffix) = False Then
            ' Only the first entry of ErrorLists becomes the message. This relies on Execute
            ' leaving at least one entry whenever it returns False.
            Dim objErrorListItem As ErrorListItem = DirectCast(Validater.ErrorLists(0), ErrorListItem)
            strErrorResource = CValidateError.ToResource(objErrorListItem.ErrorStatus, objErrorListItem.ErrorFormatPatternValue)
         End If

         ' ToResource may give an empty key, in which case validation goes on to the send mode
         ' checks as if Execute had passed.
         If strErrorResource <> "" Then
            Return False
         End If

      End If


      '【注意】こちらのチェックは、基本入力／機能制限機能制限入力は行わない。

      '■JobSetting「送信モード(Color)」チェック
      If blnDoSendTypeNoneCheck Then
         ' Runs only when blnDoSendTypeNoneCheck is set, so import validation skips it. A Color
         ' target with scan settings disabled fails at once with Error_ModelTypeColor, before the
         ' send mode is looked at.
         If objProgramKey.WhatIsMyTargetModel = Common.CEnumDefine.TargetModelType.Color Then
            If objProgramKey.IsEnableScanSetting = False Then
               Validater.ErrorItem_ABBR = Constant.Fixed.ABBR.SendConfiguration_AddressInfo_SendMode
               Validater.ErrorStatus = Constant.Fixed.ERR_STATUS.FormatPattern
               strErrorResource = "Error_ModelTypeColor"
               Return False
            End If
         End If
      End If

      '通信設定を使用していないのにSend_Modeが「NONE」である場合エラーとする()
      Select Case objProgramKey.WhatIsMySendMode
         ' For Box mode the box check runs only when strUseBoxID is not empty. CBool then converts
         ' it, so it must be "True", "False" or numeric text, or the conversion throws. The check
         ' receives strErrorResource, and the empty-string test after the Select reads whatever it
         ' left there.
         Case Common.CEnumDefine.SendModeType.Box
            If strUseBoxID <> "" Then
               CValidateError.CheckNeccesaryBox(objProgramKey.SendConfiguration.AddressInfo, strErrorResource, CBool(strUseBoxID))
            End If

         ' None mode fails only when both the communication and scan settings are disabled. Unlike
         ' the Color check it does not return here; the error string makes the S/MIME block and
         ' the final test give False.
         Case Common.CEnumDefine.SendModeType.None
            If blnDoSendTypeNoneCheck Then
               If objProgramKey.IsEnableCommunicationSetting = False And _
               objProgramKey.IsEnableScanSetting = False Then
                  Validater.ErrorItem_ABBR = Constant.Fixed.ABBR.SendConfiguration_AddressInfo_SendMode
                  Validater.ErrorStatus = Constant.Fixed.ERR_STATUS.FormatPattern
                  strErrorResource = "Error_NoneSendMode"
               End If
            End If
      End Select


      'S/Mimeを使う場合は、証明書有効期限を超えていないか判断する
      If strErrorResource = "" Then
         ' The certificate date is checked only for Email keys and only if no earlier check
         ' failed.
         If objProgramKey.WhatIsMySendMode = Common.CEnumDefine.SendModeType.Email Then

            With objProgramKey.SendConfiguration.AddressInfo

               ' Under Option Compare Binary this is an exact, case-sensitive match, so only the
               ' text "Exist" triggers the certificate check.
               If .SmimeData = "Exist" Then
                  ' The certificate is built before the Try, so if CertData cannot be read as a
                  ' certificate the exception propagates and the Finally block is not entered.
                  Dim cert5 As New X509Certificate(.SmimeSetting.CertData)

                  Try
                     ' Both dates are parsed by CDate using the current culture, so devDate must
                     ' be in a form that culture accepts. A parse failure propagates, because the
                     ' Finally block only releases the certificate. The comparison is
                     ' strict, so a certificate that expires exactly at devDate still passes.
                     If CDate(cert5.GetExpirationDateString) < CDate(devDate) Then
                        Validater.ErrorItem_ABBR = Constant.Fixed.ABBR.SendConfiguration_AddressInfo_SendMode
                        Validater.ErrorStatus = Constant.Fixed.ERR_STATUS.FormatPattern
                        strErrorResource = "Error_SMime_File"
                     End If
                  Finally
                     ' Reset releases the certificate's resources whether or not the comparison
                     ' threw.
                     cert5.Reset()
                     cert5 = Nothing
                  End Try

               End If

            End With

         End If

      End If

      ' Any check above that set strErrorResource, including the Box check, ends in False here.
      If strErrorResource = "" Then
         Return True
      End If

      Return False


   End Function

   '****************************************************************************************
   ' Method: ImportDataValidator
   ' Comment: ImportしたDataのvalidateをかけ、Validate Error がある場合、Import エラー扱いにする
   '****************************************************************************************
   Public Shared Sub ImportDataValidator(ByVal objProgramKeyCollection As CProgramKeyCollection, ByVal sUseBoxID As String, ByVal devDate As String, ByVal IsPrefixSuffix As Boolean)
      ' One error variable is reused for every key; Validator clears it at its start, so no
      ' message carries over between keys.
      Dim strError As String = ""

      ' AndAlso skips keys that are not entries, so empty slots are never validated. False is
      ' passed for blnDoSendTypeNoneCheck, so imported keys skip the Color and None send mode
      ' checks.
      For Each objProgramKey As DataObjectV422.Device.Address.CProgramKey In objProgramKeyCollection
         With objProgramKey
            If .IsEntry AndAlso Validator(objProgramKey, strError, sUseBoxID, False, devDate, IsPrefixSuffix) = False Then
               ' Only failing keys are marked. A key that passes keeps whatever edit flag it
               ' already had, including CannotImportData from an earlier run.
               .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.CannotImportData
            End If
         End With
      Next objProgramKey
   End Sub

   ''' <summary>
   ''' Counts slots for a status display. Only NewEntry, Edit and Entried count as entries; every
   ''' other flag, such as Empty, DeleteEntried or CannotImportData, counts as empty. Example: 10
   ''' keys with 3 NewEntry, 2 Edit and 1 CannotImportData give 5 entries and 5 empty.
   ''' </summary>
   Public Shared Sub DataCount(ByVal objProgramKeyCollection As CProgramKeyCollection, ByRef intEntryCount As Integer, ByRef intEmptyCount As Integer, ByRef intErrorCount As Integer)

      intEntryCount = 0
      intEmptyCount = 0
      ' intErrorCount is reset here and is not changed anywhere else in this method.
      intErrorCount = 0     'Errorカウント

      For Each objProgramKey As DataObjectV422.Device.Address.CProgramKey In objProgramKeyCollection
         Select Case objProgramKey.EditFlag
            Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NewEntry, _
            DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Edit, _
            DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Entried
               intEntryCount += 1
         End Select
      Next

      ' Empty is derived as total minus entries instead of being counted, so it always adds up
      ' with intEntryCount to the collection size.
      intEmptyCount = objProgramKeyCollection.Count - intEntryCount
   End Sub

   'SendMode
   Public Shared Sub CreateSendModeList(ByRef strSendModeList As String(), ByVal objParameterInfo As CParameterInfo, ByVal strSendGroup As String, ByVal objDeviceInfo As CDevice)

      'SendMode
      AddSendModeList(strSendModeList, "Email")      'E-Mail
      ' Each call appends one item, so an array passed in non-Nothing keeps its earlier items and
      ' grows. Starting from Nothing, the list ends with 13 items when Box is supported and 12
      ' otherwise, the last being an empty string.
      AddSendModeList(strSendModeList, "Fax")        'Pc-Fax
      AddSendModeList(strSendModeList, "Ftp")        'Ftp
      AddSendModeList(strSendModeList, "WebDav")     'WebDav
      AddSendModeList(strSendModeList, "Smb")        'Smb

      '------デバイスで有効
      AddSendModeList(strSendModeList, "IPAddressFax")        'IP-Fax
      AddSendModeList(strSendModeList, "SipFax")        'SipFax
      AddSendModeList(strSendModeList, "Ifax")        'IFax
      ' Box is offered only when the parameter info reports box support for this device; all other
      ' modes are added unconditionally.
      If objParameterInfo.IsSupportBox(objDeviceInfo) Then
         AddSendModeList(strSendModeList, "Box")        'Box
      End If

      AddSendModeList(strSendModeList, "Abbr")        'Abbr
      AddSendModeList(strSendModeList, "GroupAbbr")   'GroupAbbr
      AddSendModeList(strSendModeList, "None")        'None
      ' The trailing empty entry follows "None" so that a key with no send mode text still matches
      ' an item.
      AddSendModeList(strSendModeList, "")                                                   'None


   End Sub
   ''' <summary>
   ''' Grows the ByRef array by exactly one element per call. Example: Nothing becomes {"Email"};
   ''' next, UBound 0 gives intMax 1, the array is resized to two elements and "Fax" goes at index
   ''' 1.
   ''' </summary>
   Private Shared Sub AddSendModeList(ByRef strSendModeList As String(), ByVal strSendMode As String)

      ' Nothing is handled apart because UBound would throw on an unallocated array.
      If strSendModeList Is Nothing Then
         ReDim strSendModeList(0)
         strSendModeList(0) = strSendMode
      Else
         Dim intMax As Integer = UBound(strSendModeList) + 1
         ' ReDim Preserve allocates a new array and copies every element, so the caller's variable
         ' refers to a new array after each call.
         ReDim Preserve strSendModeList(intMax)
         strSendModeList(intMax) = strSendMode
      End If

   End Sub

   ''' <summary>
   ''' Passes straight through to the collection's own IsEdited property.
   ''' </summary>
   Public Shared Function IsEdited(ByVal objProgramKeyCollection As CProgramKeyCollection) As Boolean
      Return objProgramKeyCollection.IsEdited
   End Function

   ''' <summary>
   ''' Passes straight through to the collection's own IsError property.
   ''' </summary>
   Public Shared Function IsError(ByVal objProgramKeyCollection As CProgramKeyCollection) As Boolean
      Return objProgramKeyCollection.IsError
   End Function

   '■RemoveAbbrData
   Public Shared Sub RemoveAbbrData(ByVal objProgramKeyCollection As CProgramKeyCollection, ByVal strAbbrNo As String)

      ' A number that is not numeric leaves every key untouched. IsNumeric also accepts text such
      ' as "1.5", which CInt then rounds before the comparison.
      If IsNumeric(strAbbrNo) = False Then
         Exit Sub
      End If

      ' Only keys in Abbr mode are cleared; keys that reach the number through a group are not
      ' touched here. There is no Try, so a key whose stored AbbrNo is not numeric makes CInt
      ' throw to the caller.
      For Each objProgramKey As DataObjectV422.Device.Address.CProgramKey In objProgramKeyCollection

         With objProgramKey
            If .WhatIsMySendMode = Common.CEnumDefine.SendModeType.Abbr Then
               ' The comparison is numeric, so a stored "007" matches "7".
               If CInt(.SendConfiguration.AddressInfo.AbbrNo) = CInt(strAbbrNo) Then
                  ' The flag is read before SetDefault so the new flag follows the state the key
                  ' had before clearing, whatever SetDefault does to EditFlag.
                  Dim beforeEditFlag As Common.CEnumDefine.EEditFlag = .EditFlag
                  .SetDefault(False)

                  Select Case beforeEditFlag
                     ' A key in Edit state becomes DeleteEntried; every other state, including
                     ' NewEntry and Entried, becomes Empty. DeleteProgramKey makes the same
                     ' choices for these flags.
                     Case Common.CEnumDefine.EEditFlag.Edit
                        .EditFlag = Common.CEnumDefine.EEditFlag.DeleteEntried
                     Case Else
                        .EditFlag = Common.CEnumDefine.EEditFlag.Empty
                  End Select

               End If
            End If
         End With

      Next

   End Sub

   '**********************************************************************
   ' Method:IsFoundLinkAbbrData
   ' Comment: 指定したNoを使用しているプログラムキーがあれば、Trueを返す.
   '          ワーク.objGroupAbbrCollectionはSendModeがGropuAbbrのものであり、空がなるべくない
   '          ROMには空なし
   '**********************************************************************
   Public Shared Function IsFoundLinkAbbrData(ByVal objProgramKeyCollection As CProgramKeyCollection, ByVal strAbbrNo As String, ByVal objGroupAbbrCollection As CGroupAbbrCollection) As Boolean

      ' Acts as the result when the early exit below leaves the Try without a Return.
      IsFoundLinkAbbrData = False

      ' Any exception, such as a stored number that is not numeric or a Nothing collection, ends
      ' in True, so a failed lookup is treated as a possible link.
      Try

         ' Exit Try goes through the empty Finally and leaves the function with the False set
         ' above, so a non-numeric number reports no link.
         If IsNumeric(strAbbrNo) = False Then
            Exit Try
         End If

         ' True as soon as one key uses the number, either directly in Abbr mode or as a member of
         ' the group named by a GroupAbbr key.
         For Each objProgramKey As DataObjectV422.Device.Address.CProgramKey In objProgramKeyCollection

            With objProgramKey
               If .WhatIsMySendMode = Common.CEnumDefine.SendModeType.Abbr Then
                  If CInt(.SendConfiguration.AddressInfo.AbbrNo) <> CInt(strAbbrNo) Then
                     Continue For
                  End If

                  Return True

               ElseIf .WhatIsMySendMode = Common.CEnumDefine.SendModeType.GroupAbbr Then

                  Dim objGroupAbbr As DataObjectV422.Device.Address.CGroupAbbr = Nothing
                  ' The group is looked up by its number in the passed group collection; a number
                  ' with no matching group is skipped without error.
                  objGroupAbbr = CGroupAbbr.GetGroupAbbrFromNo(objGroupAbbrCollection, CInt(.SendConfiguration.AddressInfo.GroupAbbrNo))
                  If objGroupAbbr IsNot Nothing Then
                     ' The member list is walked from the end, but any match returns at once, so
                     ' the direction does not change the result.
                     For i As Integer = objGroupAbbr.AbbrNoList.Count - 1 To 0 Step -1
                        If CInt(objGroupAbbr.AbbrNoList.Item(i)) <> CInt(strAbbrNo) Then
                           Continue For
                        End If

                        Return True
                     Next
                  End If
               End If
            End With

         Next

         ' Reached only when no key matched.
         Return False

      Catch ex As Exception

         Return True

      Finally

      End Try

   End Function

   '■RemoveGroupAbbrData
   Public Shared Sub RemoveGroupAbbrData(ByVal objProgramKeyCollection As CProgramKeyCollection, ByVal strGroupAbbrNo As String)

      ' Mirrors RemoveAbbrData for keys in GroupAbbr mode. A non-numeric group number changes
      ' nothing, and a non-numeric stored number makes CInt throw, since there is no Try.
      If IsNumeric(strGroupAbbrNo) = False Then
         Exit Sub
      End If

      For Each objProgramKey As DataObjectV422.Device.Address.CProgramKey In objProgramKeyCollection
         With objProgramKey
            If .WhatIsMySendMode = Common.CEnumDefine.SendModeType.GroupAbbr Then
               ' Numeric comparison, so "01" and "1" refer to the same group.
               If CInt(.SendConfiguration.AddressInfo.GroupAbbrNo) = CInt(strGroupAbbrNo) Then
                  ' Saved before SetDefault so Edit keys become DeleteEntried and all others
                  ' Empty, as in RemoveAbbrData.
                  Dim beforeEditFlag As Common.CEnumDefine.EEditFlag = .EditFlag
                  .SetDefault(False)
                  Select Case beforeEditFlag
                     Case Common.CEnumDefine.EEditFlag.Edit
                        .EditFlag = Common.CEnumDefine.EEditFlag.DeleteEntried
                     Case Else
                        .EditFlag = Common.CEnumDefine.EEditFlag.Empty
                  End Select
               End If
            End If
         End With
      Next

   End Sub

   ''' <summary>
   ''' True when any key in GroupAbbr mode points at the group number. Only direct references are
   ''' checked, since groups are not nested here.
   ''' </summary>
   Public Shared Function IsFoundLinkGroupAbbrData(ByVal objProgramKeyCollection As CProgramKeyCollection, ByVal strGroupAbbrNo As String) As Boolean

      ' Returned when the non-numeric check leaves the Try early.
      IsFoundLinkGroupAbbrData = False

      Try

         If IsNumeric(strGroupAbbrNo) = False Then
            Exit Try
         End If

         For Each objProgramKey As DataObjectV422.Device.Address.CProgramKey In objProgramKeyCollection

            With objProgramKey
               If .WhatIsMySendMode = Common.CEnumDefine.SendModeType.GroupAbbr Then

                  If CInt(.SendConfiguration.AddressInfo.GroupAbbrNo) <> CInt(strGroupAbbrNo) Then
                     Continue For
                  End If

                  Return True

               End If
            End With

         Next

         Return False

      Catch ex As Exception

         ' Here an exception gives False, the opposite of IsFoundLinkAbbrData, so a failed lookup
         ' reports no link.
         Return False

      Finally

      End Try

   End Function

   ''' <summary>
   ''' Items pair a stored value with a label from CResource. Fax keys get four fax resolutions and
   ''' scan keys four dpi values; a key in any other group gets an empty list.
   ''' </summary>
   Public Shared Function GetResolutionItemList(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey) As ArrayList

      Dim objList As New ArrayList

      Select Case objProgramKey.WhatIsMySendGroup
         Case Common.CEnumDefine.SendGroupType.Fax
            With objList
               .Add(New CComboBoxListItem("Normal", CResource.GetResource("FaxType_Normal", "", "")))
               .Add(New CComboBoxListItem("Fine", CResource.GetResource("FaxType_Fine", "", "")))
               .Add(New CComboBoxListItem("SuperFine", CResource.GetResource("FaxType_SuperFine", "", "")))
               .Add(New CComboBoxListItem("UltraSuperFine", CResource.GetResource("FaxType_UltraSuperFine", "", "")))
            End With

         Case Common.CEnumDefine.SendGroupType.Scan
            With objList
               .Add(New CComboBoxListItem("Dpi200x200", CResource.GetResource("ScanType_Dpi_200_200", "", "")))
               .Add(New CComboBoxListItem("Dpi300x300", CResource.GetResource("ScanType_Dpi_300_300", "", "")))
               .Add(New CComboBoxListItem("Dpi400x400", CResource.GetResource("ScanType_Dpi_400_400", "", "")))
               .Add(New CComboBoxListItem("Dpi600x600", CResource.GetResource("ScanType_Dpi_600_600", "", "")))

            End With

      End Select

      Return objList

   End Function

   ''' <summary>
   ''' The choice depends on send group, then send mode, then target model. Example: an IPAddressFax
   ''' key on a Color target gets only Pdf, and on a Mono target only Tiff. Other model types in
   ''' that branch, and groups other than Fax and Scan, give an empty list.
   ''' </summary>
   Public Shared Function GetFileFormatItemList(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey) As ArrayList

      Dim objList As New ArrayList

      Select Case objProgramKey.WhatIsMySendGroup
         Case Common.CEnumDefine.SendGroupType.Fax
            With objList
               Select Case objProgramKey.WhatIsMySendMode
                  Case Common.CEnumDefine.SendModeType.SipFax, Common.CEnumDefine.SendModeType.IPAddressFax
                     Select Case objProgramKey.WhatIsMyTargetModel
                        Case Common.CEnumDefine.TargetModelType.Color
                           .Add(New CComboBoxListItem("Pdf", CResource.GetResource("ScanFaxType_Pdf", "", "")))
                        Case Common.CEnumDefine.TargetModelType.Mono
                           .Add(New CComboBoxListItem("Tiff", CResource.GetResource("FaxIfaxType_Tiff", "", "")))
                     End Select
                  ' Ifax offers Tiff only, whatever the model.
                  Case Common.CEnumDefine.SendModeType.Ifax
                     .Add(New CComboBoxListItem("Tiff", CResource.GetResource("FaxIfaxType_Tiff", "", "")))
                  ' Any other fax mode, such as PC fax, offers both Pdf and Tiff.
                  Case Else
                     .Add(New CComboBoxListItem("Pdf", CResource.GetResource("ScanFaxType_Pdf", "", "")))
                     .Add(New CComboBoxListItem("Tiff", CResource.GetResource("FaxIfaxType_Tiff", "", "")))
               End Select
            End With

         ' Scan keys get four formats; Xps variants are offered only by
         ' GetFileFormatMoselItemList.
         Case Common.CEnumDefine.SendGroupType.Scan
            With objList
               .Add(New CComboBoxListItem("Pdf", CResource.GetResource("ScanFaxType_Pdf", "", "")))
               .Add(New CComboBoxListItem("CompactPdf", CResource.GetResource("ScanType_CompactPdf", "", "")))
               .Add(New CComboBoxListItem("Jpeg", CResource.GetResource("ScanType_Jpeg", "", "")))
               .Add(New CComboBoxListItem("Tiff", CResource.GetResource("FaxIfaxType_Tiff", "", "")))
            End With
      End Select

      Return objList

   End Function

   ''' <summary>
   ''' Scan keys get eight image types, and every other group gets only the first four of them, in
   ''' the same order.
   ''' </summary>
   Public Shared Function GetOriginalImageItemList(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey) As ArrayList

      Dim objList As New ArrayList

      With objList
         If objProgramKey.WhatIsMySendGroup = Common.CEnumDefine.SendGroupType.Scan Then
            .Add(New CComboBoxListItem("Text", CResource.GetResource("OriginalImage_Text", "", "")))
            .Add(New CComboBoxListItem("TextPhoto", CResource.GetResource("OriginalImage_TextPhoto", "", "")))
            .Add(New CComboBoxListItem("Photo", CResource.GetResource("OriginalImage_Photo", "", "")))
            .Add(New CComboBoxListItem("LowContrastOriginal", CResource.GetResource("OriginalImage_LowContrastOriginal", "", "")))

            .Add(New CComboBoxListItem("TextPrintedPhoto", CResource.GetResource("OriginalImage_TextPrintedPhoto", "", "")))
            .Add(New CComboBoxListItem("PrintedPhoto", CResource.GetResource("OriginalImage_PrintedPhoto", "", "")))
            .Add(New CComboBoxListItem("Map", CResource.GetResource("OriginalImage_Map", "", "")))
            .Add(New CComboBoxListItem("GenerationCopy", CResource.GetResource("OriginalImage_GenerationCopy", "", "")))
         Else
            .Add(New CComboBoxListItem("Text", CResource.GetResource("OriginalImage_Text", "", "")))
            .Add(New CComboBoxListItem("TextPhoto", CResource.GetResource("OriginalImage_TextPhoto", "", "")))
            .Add(New CComboBoxListItem("Photo", CResource.GetResource("OriginalImage_Photo", "", "")))
            .Add(New CComboBoxListItem("LowContrastOriginal", CResource.GetResource("OriginalImage_LowContrastOriginal", "", "")))
         End If
      End With

      Return objList

   End Function

   ''' <summary>
   ''' FullColor and Grayscale are always offered; Black is added only for scan keys.
   ''' </summary>
   Public Shared Function GetAutoColorItemList(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey) As ArrayList

      Dim objList As New ArrayList

      With objList
         .Add(New CComboBoxListItem("FullColor", CResource.GetResource("Color_FullColor", "", "")))
         .Add(New CComboBoxListItem("Grayscale", CResource.GetResource("Color_Grayscale", "", "")))

         If objProgramKey.WhatIsMySendGroup = Common.CEnumDefine.SendGroupType.Scan Then
            .Add(New CComboBoxListItem("Black", CResource.GetResource("Color_Black", "", "")))
         End If

      End With

      Return objList

   End Function

   ''' <summary>
   ''' Values run from 9 down to -9 in uneven steps: 3 at each end and 2 in the middle. Only the
   ''' value string is stored; the label key just names the display text for that step.
   ''' </summary>
   Public Shared Function GetDensityItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("9", CResource.GetResource("Density_D4", "", "")))
         .Add(New CComboBoxListItem("6", CResource.GetResource("Density_D3", "", "")))
         .Add(New CComboBoxListItem("4", CResource.GetResource("Density_D2", "", "")))
         .Add(New CComboBoxListItem("2", CResource.GetResource("Density_D1", "", "")))
         .Add(New CComboBoxListItem("0", CResource.GetResource("Density_N", "", "")))
         .Add(New CComboBoxListItem("-2", CResource.GetResource("Density_L1", "", "")))
         .Add(New CComboBoxListItem("-4", CResource.GetResource("Density_L2", "", "")))
         .Add(New CComboBoxListItem("-6", CResource.GetResource("Density_L3", "", "")))
         .Add(New CComboBoxListItem("-9", CResource.GetResource("Density_L4", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Nine steps that are not centred on zero: two values below 0 and six above.
   ''' </summary>
   Public Shared Function GetBackDensityItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("-2", CResource.GetResource("BackDensity_D2", "", "")))
         .Add(New CComboBoxListItem("-1", CResource.GetResource("BackDensity_D1", "", "")))
         .Add(New CComboBoxListItem("0", CResource.GetResource("BackDensity_N", "", "")))
         .Add(New CComboBoxListItem("1", CResource.GetResource("BackDensity_L1", "", "")))
         .Add(New CComboBoxListItem("2", CResource.GetResource("BackDensity_L2", "", "")))
         .Add(New CComboBoxListItem("3", CResource.GetResource("BackDensity_L3", "", "")))
         .Add(New CComboBoxListItem("4", CResource.GetResource("BackDensity_L4", "", "")))
         .Add(New CComboBoxListItem("5", CResource.GetResource("BackDensity_L5", "", "")))
         .Add(New CComboBoxListItem("6", CResource.GetResource("BackDensity_L6", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Symmetric range -4 to 4 that reuses the BackDensity label keys, adding D3 and D4 for the
   ''' extra negative steps.
   ''' </summary>
   Public Shared Function GetColorGroundRemovalItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("-4", CResource.GetResource("BackDensity_D4", "", "")))
         .Add(New CComboBoxListItem("-3", CResource.GetResource("BackDensity_D3", "", "")))
         .Add(New CComboBoxListItem("-2", CResource.GetResource("BackDensity_D2", "", "")))
         .Add(New CComboBoxListItem("-1", CResource.GetResource("BackDensity_D1", "", "")))
         .Add(New CComboBoxListItem("0", CResource.GetResource("BackDensity_N", "", "")))
         .Add(New CComboBoxListItem("1", CResource.GetResource("BackDensity_L1", "", "")))
         .Add(New CComboBoxListItem("2", CResource.GetResource("BackDensity_L2", "", "")))
         .Add(New CComboBoxListItem("3", CResource.GetResource("BackDensity_L3", "", "")))
         .Add(New CComboBoxListItem("4", CResource.GetResource("BackDensity_L4", "", "")))

      End With

      Return objList

   End Function


   ''' <summary>
   ''' Nineteen whole steps from -9 to 9; the label key suffix is M for negative values and P for
   ''' positive ones.
   ''' </summary>
   Public Shared Function GetBrightnessItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("-9", CResource.GetResource("Brightness_M9", "", "")))
         .Add(New CComboBoxListItem("-8", CResource.GetResource("Brightness_M8", "", "")))
         .Add(New CComboBoxListItem("-7", CResource.GetResource("Brightness_M7", "", "")))
         .Add(New CComboBoxListItem("-6", CResource.GetResource("Brightness_M6", "", "")))
         .Add(New CComboBoxListItem("-5", CResource.GetResource("Brightness_M5", "", "")))

         .Add(New CComboBoxListItem("-4", CResource.GetResource("Brightness_M4", "", "")))
         .Add(New CComboBoxListItem("-3", CResource.GetResource("Brightness_M3", "", "")))
         .Add(New CComboBoxListItem("-2", CResource.GetResource("Brightness_M2", "", "")))
         .Add(New CComboBoxListItem("-1", CResource.GetResource("Brightness_M1", "", "")))
         .Add(New CComboBoxListItem("0", CResource.GetResource("Brightness_0", "", "")))

         .Add(New CComboBoxListItem("1", CResource.GetResource("Brightness_P1", "", "")))
         .Add(New CComboBoxListItem("2", CResource.GetResource("Brightness_P2", "", "")))
         .Add(New CComboBoxListItem("3", CResource.GetResource("Brightness_P3", "", "")))
         .Add(New CComboBoxListItem("4", CResource.GetResource("Brightness_P4", "", "")))
         .Add(New CComboBoxListItem("5", CResource.GetResource("Brightness_P5", "", "")))
         .Add(New CComboBoxListItem("6", CResource.GetResource("Brightness_P6", "", "")))
         .Add(New CComboBoxListItem("7", CResource.GetResource("Brightness_P7", "", "")))
         .Add(New CComboBoxListItem("8", CResource.GetResource("Brightness_P8", "", "")))
         .Add(New CComboBoxListItem("9", CResource.GetResource("Brightness_P9", "", "")))

      End With

      Return objList

   End Function

   ''' <summary>
   ''' Values step by 3 and the label suffix is the value divided by 3. Example: "-6" is shown with
   ''' Sharpness_M2 and "9" with Sharpness_P3.
   ''' </summary>
   Public Shared Function GetSharpnessItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("-9", CResource.GetResource("Sharpness_M3", "", "")))
         .Add(New CComboBoxListItem("-6", CResource.GetResource("Sharpness_M2", "", "")))
         .Add(New CComboBoxListItem("-3", CResource.GetResource("Sharpness_M1", "", "")))
         .Add(New CComboBoxListItem("0", CResource.GetResource("Sharpness_0", "", "")))
         .Add(New CComboBoxListItem("3", CResource.GetResource("Sharpness_P1", "", "")))
         .Add(New CComboBoxListItem("6", CResource.GetResource("Sharpness_P2", "", "")))
         .Add(New CComboBoxListItem("9", CResource.GetResource("Sharpness_P3", "", "")))
      End With

      Return objList

   End Function

   'PDF暗号化レベル
   Public Shared Function GetEncipherLevelItemList() As ArrayList

      ' Only Level1 and Level3 are offered as encryption levels.
      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("Level1", CResource.GetResource("EncipherLevel_Level1", "", "")))
         .Add(New CComboBoxListItem("Level3", CResource.GetResource("EncipherLevel_Level3", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Offers Type1, Type2, Type3 and Type5; no Type4 item is listed.
   ''' </summary>
   Public Shared Function GetPermitChangeLevelItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("Type1", CResource.GetResource("PermitChangeLevel_Type1", "", "")))
         .Add(New CComboBoxListItem("Type2", CResource.GetResource("PermitChangeLevel_Type2", "", "")))
         .Add(New CComboBoxListItem("Type3", CResource.GetResource("PermitChangeLevel_Type3", "", "")))
         .Add(New CComboBoxListItem("Type5", CResource.GetResource("PermitChangeLevel_Type5", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Items are added in the order 1, 4, 2, 5, 3, which is the order the combo box shows them.
   ''' </summary>
   Public Shared Function GetDateStampComDateTypeItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("Date1", CResource.GetResource("DateStampComDateType1", "", "")))
         .Add(New CComboBoxListItem("Date4", CResource.GetResource("DateStampComDateType4", "", "")))
         .Add(New CComboBoxListItem("Date2", CResource.GetResource("DateStampComDateType2", "", "")))
         .Add(New CComboBoxListItem("Date5", CResource.GetResource("DateStampComDateType5", "", "")))
         .Add(New CComboBoxListItem("Date3", CResource.GetResource("DateStampComDateType3", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Off comes first, ahead of the two time formats.
   ''' </summary>
   Public Shared Function GetDateStampComTimeTypeItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("Off", CResource.GetResource("DateStampComTimeTypeOff", "", "")))
         .Add(New CComboBoxListItem("Time1", CResource.GetResource("DateStampComTimeType1", "", "")))
         .Add(New CComboBoxListItem("Time2", CResource.GetResource("DateStampComTimeType2", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' CStr of a Boolean gives "False" and "True" regardless of culture, so the stored values are
   ''' those two words.
   ''' </summary>
   Public Shared Function GetDateStampOnly1stPageItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem(CStr(False), CResource.GetResource("DateStampOnly1stPage_False", "", "")))
         .Add(New CComboBoxListItem(CStr(True), CResource.GetResource("DateStampOnly1stPage_True", "", "")))
      End With

      Return objList

   End Function
   ''' <summary>
   ''' Seven colours in a fixed order; the page stamp and stamp colour lists use the same values
   ''' with their own label keys.
   ''' </summary>
   Public Shared Function GetDateStampComColorTypeItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("Black", CResource.GetResource("DateStampComColorBlack", "", "")))
         .Add(New CComboBoxListItem("Red", CResource.GetResource("DateStampComColorRed", "", "")))
         .Add(New CComboBoxListItem("Blue", CResource.GetResource("DateStampComColorBlue", "", "")))
         .Add(New CComboBoxListItem("Green", CResource.GetResource("DateStampComColorGreen", "", "")))
         .Add(New CComboBoxListItem("Yellow", CResource.GetResource("DateStampComColorYellow", "", "")))
         .Add(New CComboBoxListItem("Cyan", CResource.GetResource("DateStampComColorCyan", "", "")))
         .Add(New CComboBoxListItem("Magenta", CResource.GetResource("DateStampComColorMagenta", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Four sizes from 8 to 14 points, stored as Point8 to Point14.
   ''' </summary>
   Public Shared Function GetDateStampCharacterSizeItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("Point8", CResource.GetResource("DateStampComCharacterSizePoint8", "", "")))
         .Add(New CComboBoxListItem("Point10", CResource.GetResource("DateStampComCharacterSizePoint10", "", "")))
         .Add(New CComboBoxListItem("Point12", CResource.GetResource("DateStampComCharacterSizePoint12", "", "")))
         .Add(New CComboBoxListItem("Point14", CResource.GetResource("DateStampComCharacterSizePoint14", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' String.Equals here is an ordinal, case-sensitive match, so only "Japan" picks the Japan
   ''' labels and a Nothing market area throws. The label keys are the PageStamp ones, shared with
   ''' GetPageStampCharacterTypeItemList.
   ''' </summary>
   Public Shared Function GetDateStampCharacterTypeItemList(ByVal MarketArea As String) As ArrayList

      Dim objList As New ArrayList
      With objList
         If MarketArea.Equals("Japan") Then
            .Add(New CComboBoxListItem("Serif", CResource.GetResource("PageStampComCharacterTypeSerif_Japan", "", "")))
            .Add(New CComboBoxListItem("SunSerif", CResource.GetResource("PageStampComCharacterTypeSunserif_Japan", "", "")))
         Else
            .Add(New CComboBoxListItem("Serif", CResource.GetResource("PageStampComCharacterTypeSerif_Abroad", "", "")))
            .Add(New CComboBoxListItem("SunSerif", CResource.GetResource("PageStampComCharacterTypeSunserif_Abroad", "", "")))
         End If
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Nine positions listed row by row from top to bottom, left to right within each row.
   ''' </summary>
   Public Shared Function GetDateStampPositionItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("LeftTop", CResource.GetResource("DateStampComPositionLeftTop", "", "")))
         .Add(New CComboBoxListItem("CenterTop", CResource.GetResource("DateStampComPositionCenterTop", "", "")))
         .Add(New CComboBoxListItem("RightTop", CResource.GetResource("DateStampComPositionRightTop", "", "")))
         .Add(New CComboBoxListItem("LeftCenter", CResource.GetResource("DateStampComPositionLeftCenter", "", "")))
         .Add(New CComboBoxListItem("CenterCenter", CResource.GetResource("DateStampComPositionCenterCenter", "", "")))
         .Add(New CComboBoxListItem("RightCenter", CResource.GetResource("DateStampComPositionRightCenter", "", "")))
         .Add(New CComboBoxListItem("LeftBottom", CResource.GetResource("DateStampComPositionLeftBottom", "", "")))
         .Add(New CComboBoxListItem("CenterBottom", CResource.GetResource("DateStampComPositionCenterBottom", "", "")))
         .Add(New CComboBoxListItem("RightBottom", CResource.GetResource("DateStampComPositionRightBottom", "", "")))
      End With

      Return objList

   End Function


   ''' <summary>
   ''' The no-direction item is stored as the text "False"; the other two items store a direction
   ''' word.
   ''' </summary>
   Public Shared Function GetDateStampHorizontalDirectionItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem(CStr(False), CResource.GetResource("DateStampComHorizontalDirectionNone", "", "")))
         .Add(New CComboBoxListItem("Left", CResource.GetResource("DateStampComHorizontalDirectionLeft", "", "")))
         .Add(New CComboBoxListItem("Right", CResource.GetResource("DateStampComHorizontalDirectionRight", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Same shape as the horizontal list: "False" for no direction, then Top and Bottom.
   ''' </summary>
   Public Shared Function GetDateStampVerticalDirectionItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem(CStr(False), CResource.GetResource("DateStampComVerticalDirectionNone", "", "")))
         .Add(New CComboBoxListItem("Top", CResource.GetResource("DateStampComVerticalDirectionTop", "", "")))
         .Add(New CComboBoxListItem("Bottom", CResource.GetResource("DateStampComHorizontalDirectionBottom", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' "False" stores numbering by page and "True" numbering by chapter.
   ''' </summary>
   Public Shared Function GetPageStampStartPrintItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem(CStr(False), CResource.GetResource("PageStampStartPage", "", "")))
         .Add(New CComboBoxListItem(CStr(True), CResource.GetResource("PageStampStartChapter", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Same 1, 4, 2, 5, 3 display order as the date stamp date types.
   ''' </summary>
   Public Shared Function GetPageStampTypeItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("Page1", CResource.GetResource("PageStampComDatePage1", "", "")))
         .Add(New CComboBoxListItem("Page4", CResource.GetResource("PageStampComDatePage4", "", "")))
         .Add(New CComboBoxListItem("Page2", CResource.GetResource("PageStampComDatePage2", "", "")))
         .Add(New CComboBoxListItem("Page5", CResource.GetResource("PageStampComDatePage5", "", "")))
         .Add(New CComboBoxListItem("Page3", CResource.GetResource("PageStampComDatePage3", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Three cover choices, On first.
   ''' </summary>
   Public Shared Function GetPageStampCoverItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("On", CResource.GetResource("PageStampComStampCoverOn", "", "")))
         .Add(New CComboBoxListItem("FrontOff", CResource.GetResource("PageStampComStampCoverFrontOff", "", "")))
         .Add(New CComboBoxListItem("None", CResource.GetResource("PageStampComStampCoverNone", "", "")))
      End With

      Return objList

   End Function


   ''' <summary>
   ''' Three choices for inserted copies, On first.
   ''' </summary>
   Public Shared Function GetPageStampCopyInsertItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("On", CResource.GetResource("PageStampComStampCopyInsertOn", "", "")))
         .Add(New CComboBoxListItem("Off", CResource.GetResource("PageStampComStampCopyInsertOff", "", "")))
         .Add(New CComboBoxListItem("Skip", CResource.GetResource("PageStampComStampCopyInsertSkip", "", "")))
      End With

      Return objList

   End Function


   ''' <summary>
   ''' Same seven colour values as the date stamp list, labelled with PageStamp keys.
   ''' </summary>
   Public Shared Function GetPageStampComColorTypeItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("Black", CResource.GetResource("PageStampComColorBlack", "", "")))
         .Add(New CComboBoxListItem("Red", CResource.GetResource("PageStampComColorRed", "", "")))
         .Add(New CComboBoxListItem("Blue", CResource.GetResource("PageStampComColorBlue", "", "")))
         .Add(New CComboBoxListItem("Green", CResource.GetResource("PageStampComColorGreen", "", "")))
         .Add(New CComboBoxListItem("Yellow", CResource.GetResource("PageStampComColorYellow", "", "")))
         .Add(New CComboBoxListItem("Cyan", CResource.GetResource("PageStampComColorCyan", "", "")))
         .Add(New CComboBoxListItem("Magenta", CResource.GetResource("PageStampComColorMagenta", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Same four point sizes as the date stamp list, labelled with PageStamp keys.
   ''' </summary>
   Public Shared Function GetPageStampCharacterSizeItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("Point8", CResource.GetResource("PageStampComCharacterSizePoint8", "", "")))
         .Add(New CComboBoxListItem("Point10", CResource.GetResource("PageStampComCharacterSizePoint10", "", "")))
         .Add(New CComboBoxListItem("Point12", CResource.GetResource("PageStampComCharacterSizePoint12", "", "")))
         .Add(New CComboBoxListItem("Point14", CResource.GetResource("PageStampComCharacterSizePoint14", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Same case-sensitive "Japan" test and label keys as GetDateStampCharacterTypeItemList.
   ''' </summary>
   Public Shared Function GetPageStampCharacterTypeItemList(ByVal MarketArea As String) As ArrayList

      Dim objList As New ArrayList
      With objList
         If MarketArea.Equals("Japan") Then
            .Add(New CComboBoxListItem("Serif", CResource.GetResource("PageStampComCharacterTypeSerif_Japan", "", "")))
            .Add(New CComboBoxListItem("SunSerif", CResource.GetResource("PageStampComCharacterTypeSunserif_Japan", "", "")))
         Else
            .Add(New CComboBoxListItem("Serif", CResource.GetResource("PageStampComCharacterTypeSerif_Abroad", "", "")))
            .Add(New CComboBoxListItem("SunSerif", CResource.GetResource("PageStampComCharacterTypeSunserif_Abroad", "", "")))
         End If
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Nine positions in the same row-by-row order as the date stamp list.
   ''' </summary>
   Public Shared Function GetPageStampPositionItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("LeftTop", CResource.GetResource("PageStampComPositionLeftTop", "", "")))
         .Add(New CComboBoxListItem("CenterTop", CResource.GetResource("PageStampComPositionCenterTop", "", "")))
         .Add(New CComboBoxListItem("RightTop", CResource.GetResource("PageStampComPositionRightTop", "", "")))
         .Add(New CComboBoxListItem("LeftCenter", CResource.GetResource("PageStampComPositionLeftCenter", "", "")))
         .Add(New CComboBoxListItem("CenterCenter", CResource.GetResource("PageStampComPositionCenterCenter", "", "")))
         .Add(New CComboBoxListItem("RightCenter", CResource.GetResource("PageStampComPositionRightCenter", "", "")))
         .Add(New CComboBoxListItem("LeftBottom", CResource.GetResource("PageStampComPositionLeftBottom", "", "")))
         .Add(New CComboBoxListItem("CenterBottom", CResource.GetResource("PageStampComPositionCenterBottom", "", "")))
         .Add(New CComboBoxListItem("RightBottom", CResource.GetResource("PageStampComPositionRightBottom", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' No-direction item stored as "False", followed by Left and Right.
   ''' </summary>
   Public Shared Function GetPageStampHorizontalDirectionItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem(CStr(False), CResource.GetResource("PageStampComHorizontalDirectionNone", "", "")))
         .Add(New CComboBoxListItem("Left", CResource.GetResource("PageStampComHorizontalDirectionLeft", "", "")))
         .Add(New CComboBoxListItem("Right", CResource.GetResource("PageStampComHorizontalDirectionRight", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' No-direction item stored as "False", followed by Top and Bottom.
   ''' </summary>
   Public Shared Function GetPageStampVerticalDirectionItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem(CStr(False), CResource.GetResource("PageStampComVerticalDirectionNone", "", "")))
         .Add(New CComboBoxListItem("Top", CResource.GetResource("PageStampComVerticalDirectionTop", "", "")))
         .Add(New CComboBoxListItem("Bottom", CResource.GetResource("PageStampComHorizontalDirectionBottom", "", "")))
      End With

      Return objList

   End Function


   ''' <summary>
   ''' Eight fixed stamp types, Stamp1 to Stamp8, in numeric order.
   ''' </summary>
   Public Shared Function GetStampTypeItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("Stamp1", CResource.GetResource("StampComStampTypeStamp1", "", "")))
         .Add(New CComboBoxListItem("Stamp2", CResource.GetResource("StampComStampTypeStamp2", "", "")))
         .Add(New CComboBoxListItem("Stamp3", CResource.GetResource("StampComStampTypeStamp3", "", "")))
         .Add(New CComboBoxListItem("Stamp4", CResource.GetResource("StampComStampTypeStamp4", "", "")))
         .Add(New CComboBoxListItem("Stamp5", CResource.GetResource("StampComStampTypeStamp5", "", "")))
         .Add(New CComboBoxListItem("Stamp6", CResource.GetResource("StampComStampTypeStamp6", "", "")))
         .Add(New CComboBoxListItem("Stamp7", CResource.GetResource("StampComStampTypeStamp7", "", "")))
         .Add(New CComboBoxListItem("Stamp8", CResource.GetResource("StampComStampTypeStamp8", "", "")))
      End With

      Return objList

   End Function


   ''' <summary>
   ''' Same seven colour values as the other stamp colour lists, labelled with Stamp keys.
   ''' </summary>
   Public Shared Function GetStampComColorTypeItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("Black", CResource.GetResource("StampComColorBlack", "", "")))
         .Add(New CComboBoxListItem("Red", CResource.GetResource("StampComColorRed", "", "")))
         .Add(New CComboBoxListItem("Blue", CResource.GetResource("StampComColorBlue", "", "")))
         .Add(New CComboBoxListItem("Green", CResource.GetResource("StampComColorGreen", "", "")))
         .Add(New CComboBoxListItem("Yellow", CResource.GetResource("StampComColorYellow", "", "")))
         .Add(New CComboBoxListItem("Cyan", CResource.GetResource("StampComColorCyan", "", "")))
         .Add(New CComboBoxListItem("Magenta", CResource.GetResource("StampComColorMagenta", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Stored values are "False" and "True", as in the date stamp version.
   ''' </summary>
   Public Shared Function GetStampOnly1stPageItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem(CStr(False), CResource.GetResource("StampOnly1stPage_False", "", "")))
         .Add(New CComboBoxListItem(CStr(True), CResource.GetResource("StampOnly1stPage_True", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Only two sizes, stored as Large and Small.
   ''' </summary>
   Public Shared Function GetStampCharacterSizeItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("Large", CResource.GetResource("StampComCharacterSizeLarge", "", "")))
         .Add(New CComboBoxListItem("Small", CResource.GetResource("StampComCharacterSizeSmall", "", "")))
      End With

      Return objList

   End Function


   ''' <summary>
   ''' Nine positions in the same row-by-row order as the other position lists.
   ''' </summary>
   Public Shared Function GetStampPositionItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("LeftTop", CResource.GetResource("StampComPositionLeftTop", "", "")))
         .Add(New CComboBoxListItem("CenterTop", CResource.GetResource("StampComPositionCenterTop", "", "")))
         .Add(New CComboBoxListItem("RightTop", CResource.GetResource("StampComPositionRightTop", "", "")))
         .Add(New CComboBoxListItem("LeftCenter", CResource.GetResource("StampComPositionLeftCenter", "", "")))
         .Add(New CComboBoxListItem("CenterCenter", CResource.GetResource("StampComPositionCenterCenter", "", "")))
         .Add(New CComboBoxListItem("RightCenter", CResource.GetResource("StampComPositionRightCenter", "", "")))
         .Add(New CComboBoxListItem("LeftBottom", CResource.GetResource("StampComPositionLeftBottom", "", "")))
         .Add(New CComboBoxListItem("CenterBottom", CResource.GetResource("StampComPositionCenterBottom", "", "")))
         .Add(New CComboBoxListItem("RightBottom", CResource.GetResource("StampComPositionRightBottom", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' No-direction item stored as "False", followed by Left and Right.
   ''' </summary>
   Public Shared Function GetStampHorizontalDirectionItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem(CStr(False), CResource.GetResource("StampComHorizontalDirectionNone", "", "")))
         .Add(New CComboBoxListItem("Left", CResource.GetResource("StampComHorizontalDirectionLeft", "", "")))
         .Add(New CComboBoxListItem("Right", CResource.GetResource("StampComHorizontalDirectionRight", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' No-direction item stored as "False", followed by Top and Bottom.
   ''' </summary>
   Public Shared Function GetStampVerticalDirectionItemList() As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem(CStr(False), CResource.GetResource("StampComVerticalDirectionNone", "", "")))
         .Add(New CComboBoxListItem("Top", CResource.GetResource("StampComVerticalDirectionTop", "", "")))
         .Add(New CComboBoxListItem("Bottom", CResource.GetResource("StampComHorizontalDirectionBottom", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' FixedStamp is always offered; UserStamp only when the caller reports a registered user stamp,
   ''' which ChkEntryUserStamp can supply.
   ''' </summary>
   Public Shared Function GetStampTypeSelectItemList(ByVal IsEntriedUserStamp As Boolean) As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("FixedStamp", CResource.GetResource("StampTypeSelectFixedStamp", "", "")))
         If IsEntriedUserStamp = True Then
            .Add(New CComboBoxListItem("UserStamp", CResource.GetResource("StampTypeSelectUserStamp", "", "")))
         End If
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Lists registered stamps whose Entry text reads true in any letter case, in list order. The
   ''' value is the download file ID and the label joins ID and name. Example: ID "3" and name
   ''' "Logo" give the label "3 | Logo".
   ''' </summary>
   Public Shared Function GetRegistStampItemList(ByVal objFileListStamp As Permanent.CFileListStamp) As ArrayList

      Dim objList As New ArrayList
      Dim ItemStr As String

      For i As Integer = 0 To objFileListStamp.RegistFileStampList.Count - 1
         If objFileListStamp.RegistFileStampList(i).Entry.ToLower = CStr(True).ToLower Then
            ItemStr = objFileListStamp.RegistFileStampList(i).DownloadFileID & " | " & objFileListStamp.RegistFileStampList(i).Name
            objList.Add(New CComboBoxListItem(objFileListStamp.RegistFileStampList(i).DownloadFileID, ItemStr))
         End If
      Next i

      Return objList

   End Function


   ''' <summary>
   ''' Three fixed special original types; the key passed in does not change the list.
   ''' </summary>
   Public Shared Function GetSpecialOriginItemList(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey) As ArrayList

      Dim objList As New ArrayList

      With objList
         .Add(New CComboBoxListItem("MixedOrigin", CResource.GetResource("SpacialOrigin_MixedOrigin", "", "")))
         .Add(New CComboBoxListItem("ZFold", CResource.GetResource("SpacialOrigin_Zfold", "", "")))
         .Add(New CComboBoxListItem("LongOrigin", CResource.GetResource("SpacialOrigin_LongOrigin", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Same four dpi values as the scan resolution list plus Dpi200x100, with their own Mosel label
   ''' keys.
   ''' </summary>
   Public Shared Function GetResolutionMoselItemList(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey) As ArrayList

      Dim objList As New ArrayList

      With objList
         .Add(New CComboBoxListItem("Dpi200x200", CResource.GetResource("ScanType_Dpi_200_200_Mosel", "", "")))
         .Add(New CComboBoxListItem("Dpi300x300", CResource.GetResource("ScanType_Dpi_300_300_Mosel", "", "")))
         .Add(New CComboBoxListItem("Dpi400x400", CResource.GetResource("ScanType_Dpi_400_400_Mosel", "", "")))
         .Add(New CComboBoxListItem("Dpi600x600", CResource.GetResource("ScanType_Dpi_600_600_Mosel", "", "")))
         .Add(New CComboBoxListItem("Dpi200x100", CResource.GetResource("ScanType_Dpi_200_100_Mosel", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' Seven image types: the scan list without Map.
   ''' </summary>
   Public Shared Function GetOriginalImageMoselItemList(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey) As ArrayList

      Dim objList As New ArrayList

      With objList
         .Add(New CComboBoxListItem("Text", CResource.GetResource("OriginalImage_Text", "", "")))
         .Add(New CComboBoxListItem("TextPhoto", CResource.GetResource("OriginalImage_TextPhoto", "", "")))
         .Add(New CComboBoxListItem("Photo", CResource.GetResource("OriginalImage_Photo", "", "")))
         .Add(New CComboBoxListItem("LowContrastOriginal", CResource.GetResource("OriginalImage_LowContrastOriginal", "", "")))
         .Add(New CComboBoxListItem("TextPrintedPhoto", CResource.GetResource("OriginalImage_TextPrintedPhoto", "", "")))
         .Add(New CComboBoxListItem("PrintedPhoto", CResource.GetResource("OriginalImage_PrintedPhoto", "", "")))
         .Add(New CComboBoxListItem("GenerationCopy", CResource.GetResource("OriginalImage_GenerationCopy", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' All three colour modes are offered whatever the key's send group.
   ''' </summary>
   Public Shared Function GetAutoColorMoselItemList(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey) As ArrayList

      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("FullColor", CResource.GetResource("Color_FullColor", "", "")))
         .Add(New CComboBoxListItem("Grayscale", CResource.GetResource("Color_Grayscale", "", "")))
         .Add(New CComboBoxListItem("Black", CResource.GetResource("Color_Black", "", "")))
      End With

      Return objList

   End Function

   ''' <summary>
   ''' The five base formats are always listed, and CompactXps is added after them only when
   ''' isCompactXPS is set.
   ''' </summary>
   Public Shared Function GetFileFormatMoselItemList(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey, _
                                                     ByVal isCompactXPS As Boolean) As ArrayList

      Dim objList As New ArrayList

      With objList

         .Add(New CComboBoxListItem("Pdf", CResource.GetResource("ScanFaxType_Pdf", "", "")))
         .Add(New CComboBoxListItem("CompactPdf", CResource.GetResource("ScanType_CompactPdf", "", "")))
         .Add(New CComboBoxListItem("Jpeg", CResource.GetResource("ScanType_Jpeg", "", "")))
         .Add(New CComboBoxListItem("Tiff", CResource.GetResource("FaxIfaxType_Tiff", "", "")))
         .Add(New CComboBoxListItem("Xps", CResource.GetResource("ScanFaxType_Xps", "", "")))

         '[SCAN機能]
         '【Xlsx】【Pptx】【Docx】のenable情報は取得できないため。
         'CompactXPSをenable情報により、表示可能かを判断する。
         'ImportしたProgramKeyのFormatがCompactXpsの場合、プルダウンにその項目を付け加える。
         If (isCompactXPS) Then
            .Add(New CComboBoxListItem("CompactXps", CResource.GetResource("ScanFaxType_Compact_Xps", "", "")))
         End If

      End With

      Return objList

   End Function


   '****************************************************************************************
   ' Method: GetPdfMergeTypeItemList
   ' Comment: PDF統合の初期化
   '****************************************************************************************
   Public Shared Function GetPdfMergeTypeItemList() As ArrayList

      ' Two merge types, Image and Character.
      Dim objList As New ArrayList

      With objList

         .Add(New CComboBoxListItem("Image", CResource.GetResource("PdfMergeType_Image", "", "")))
         .Add(New CComboBoxListItem("Character", CResource.GetResource("PdfMergeType_Character", "", "")))

      End With

      Return objList

   End Function


   ''' <summary>
   ''' Fourteen standard sizes are always listed. Then at most one Fls size is added, matching the
   ''' device's FoolsCap value, and finally extra sizes for the Japan, NorthAmerica or NorthEurope
   ''' market; other markets get no extras. Example: a Japan device with Fls2 gets 14 + 1 + 3 = 18
   ''' items.
   ''' </summary>
   Public Shared Function GetPaperSizeItemList(ByVal objDeviceInfo As DataObjectV422.CDevice, ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey) As ArrayList

      Dim objList As New ArrayList

      With objList
         .Add(New CComboBoxListItem("A3", CResource.GetResource("SizeCode_A3", "", "")))
         .Add(New CComboBoxListItem("B4", CResource.GetResource("SizeCode_B4", "", "")))
         .Add(New CComboBoxListItem("A4", CResource.GetResource("SizeCode_A4", "", "")))
         .Add(New CComboBoxListItem("B5", CResource.GetResource("SizeCode_B5", "", "")))
         .Add(New CComboBoxListItem("A5", CResource.GetResource("SizeCode_A5", "", "")))
         .Add(New CComboBoxListItem("B6", CResource.GetResource("SizeCode_B6", "", "")))
         .Add(New CComboBoxListItem("A6", CResource.GetResource("SizeCode_A6", "", "")))

         .Add(New CComboBoxListItem("In11x17", CResource.GetResource("SizeCode_In11x17", "", "")))
         .Add(New CComboBoxListItem("In8_1_2x14", CResource.GetResource("SizeCode_In8_1_2x14", "", "")))
         .Add(New CComboBoxListItem("In8_1_2x11", CResource.GetResource("SizeCode_In8_1_2x11", "", "")))
         .Add(New CComboBoxListItem("In7_1_4x10_1_2", CResource.GetResource("SizeCode_In7_1_4x10_1_2", "", "")))
         .Add(New CComboBoxListItem("In5_1_2x8_1_2", CResource.GetResource("SizeCode_In5_1_2x8_1_2", "", "")))
         .Add(New CComboBoxListItem("8K_3", CResource.GetResource("SizeCode_8K_3", "", "")))
         .Add(New CComboBoxListItem("16K_3", CResource.GetResource("SizeCode_16K_3", "", "")))

         ' Exactly one Fls size matches a given cap; None and any value not listed add nothing.
         Select Case objDeviceInfo.WhatIsMyFoolsCap()
            Case Common.CEnumDefine.FoolsCapType.Fls1
               .Add(New CComboBoxListItem("Fls1", CResource.GetResource("SizeCode_Fls1", "", "")))
            Case Common.CEnumDefine.FoolsCapType.Fls2
               .Add(New CComboBoxListItem("Fls2", CResource.GetResource("SizeCode_Fls2", "", "")))
            Case Common.CEnumDefine.FoolsCapType.Fls3
               .Add(New CComboBoxListItem("Fls3", CResource.GetResource("SizeCode_Fls3", "", "")))
            Case Common.CEnumDefine.FoolsCapType.Fls4
               .Add(New CComboBoxListItem("Fls4", CResource.GetResource("SizeCode_Fls4", "", "")))
            Case Common.CEnumDefine.FoolsCapType.Fls5
               .Add(New CComboBoxListItem("Fls5", CResource.GetResource("SizeCode_Fls5", "", "")))
            Case Common.CEnumDefine.FoolsCapType.Fls6
               .Add(New CComboBoxListItem("Fls6", CResource.GetResource("SizeCode_Fls6", "", "")))
            Case Common.CEnumDefine.FoolsCapType.None
               'NONEには何もしない
         End Select

         ' Each market case adds its own small sizes; a market with no case adds nothing.
         Select Case objDeviceInfo.WhatIsMyMarketArea()
            Case Common.CEnumDefine.MarketAreaType.Japan
               .Add(New CComboBoxListItem("JapanesePostCard", CResource.GetResource("SizeCode_JapanesePostCard", "", "")))
               .Add(New CComboBoxListItem("PhotoE", CResource.GetResource("SizeCode_PhotoE", "", "")))
               .Add(New CComboBoxListItem("PhotoL", CResource.GetResource("SizeCode_PhotoL", "", "")))
            Case Common.CEnumDefine.MarketAreaType.NorthAmerica
               .Add(New CComboBoxListItem("In4x6", CResource.GetResource("SizeCode_In4x6", "", "")))
               .Add(New CComboBoxListItem("In3x5", CResource.GetResource("SizeCode_In3x5", "", "")))
               .Add(New CComboBoxListItem("In225x325", CResource.GetResource("SizeCode_In225x325", "", "")))
            Case Common.CEnumDefine.MarketAreaType.NorthEurope
               .Add(New CComboBoxListItem("PostCard4x6", CResource.GetResource("SizeCode_PostCard4x6", "", "")))
               .Add(New CComboBoxListItem("9x13", CResource.GetResource("SizeCode_9x13", "", "")))
               .Add(New CComboBoxListItem("10x15", CResource.GetResource("SizeCode_10x15", "", "")))
               .Add(New CComboBoxListItem("13x18", CResource.GetResource("SizeCode_13x18", "", "")))
         End Select

      End With

      Return objList

   End Function

   ''' <summary>
   ''' Column indexes 0 to 4 match the SUBITEM constants, so sub-item lookups by those constants
   ''' land in the right column.
   ''' </summary>
   Public Shared Function CreateListColumns() As CListView.CListColumnCollection

      Dim objColumnCollection As New CListView.CListColumnCollection

      With objColumnCollection
         .Add(New CListView.CListColumn(0, CResource.GetResource("ListColumn_Status", "", ""), 65, HorizontalAlignment.Left, True))
         .Add(New CListView.CListColumn(1, CResource.GetResource("ListColumn_No", "", ""), 40, HorizontalAlignment.Center, True))
         .Add(New CListView.CListColumn(2, CResource.GetResource("ListColumn_ProgramKeyName", "", ""), 150, HorizontalAlignment.Left, True))
         .Add(New CListView.CListColumn(3, CResource.GetResource("ListColumn_SendMode", "", ""), 55, HorizontalAlignment.Left, True))
         ' The last column's width of -2 is passed through unchanged, unlike the fixed widths of
         ' the other four.
         .Add(New CListView.CListColumn(4, CResource.GetResource("ListColumn_Address", "", ""), -2, HorizontalAlignment.Left, True))
      End With

      Return objColumnCollection

   End Function

   ''' <summary>
   ''' ListView.Clear removes all items as well as all columns, so rows must be reloaded after this
   ''' call. Columns are then added back in collection order.
   ''' </summary>
   Public Shared Sub ResetListColumns(ByVal objListColumnCollection As CListView.CListColumnCollection, ByVal lstView As ListView)

      With lstView
         .Clear()

         For Each objListColumn As CListView.CListColumn In objListColumnCollection
            objListColumn.AddColumn(.Columns)
         Next
      End With

   End Sub


   ''' <summary>
   ''' Normalises a whole collection after loading. Keys that do not exist get full scan and fax
   ''' defaults; existing keys only have an empty or zero size reset to 30 and an empty or zero zoom
   ''' reset to 1. Port fixes run for every key.
   ''' </summary>
   Public Shared Sub SettingDefaultCollection(ByVal objProgramKeyCollection As CProgramKeyCollection)

      For Each objProgramKey As DataObjectV422.Device.Address.CProgramKey In objProgramKeyCollection

         With objProgramKey
            Dim objDimension2 As CDimension2

            If .IsExist = False Then
               SetDefaultValue_ScanFax(objProgramKey)
            Else
               objDimension2 = .ScanConfiguration.OriginalSize.Dimension
               ' The empty test comes first so CDbl is reached only for non-empty text. Example:
               ' "" and "0.0" both become "30", while "12" stays. Text that CDbl cannot parse
               ' throws.
               If (objDimension2.X = "") Then
                  objDimension2.X = "30"
               ElseIf (CDbl(objDimension2.X) = 0) Then
                  objDimension2.X = "30"
               End If

               If (objDimension2.Y = "") Then
                  objDimension2.Y = "30"
               ElseIf CDbl(objDimension2.Y) = 0 Then
                  objDimension2.Y = "30"
               End If
               objDimension2 = Nothing

               Dim objXYZoom As CXYZoom
               objXYZoom = .ScanConfiguration.Zoom.XYZoom
               ' Zoom follows the same rule with 1 as the replacement, so "" or "0" becomes "1".
               If (objXYZoom.X = "") Then
                  objXYZoom.X = "1"
               ElseIf (CDbl(objXYZoom.X) = 0) Then
                  objXYZoom.X = "1"
               End If

               If (objXYZoom.Y = "") Then
                  objXYZoom.Y = "1"
               ElseIf CDbl(objXYZoom.Y) = 0 Then
                  objXYZoom.Y = "1"
               End If
               objXYZoom = Nothing
            End If

            With .SendConfiguration.AddressInfo.FtpServerMode
               ' A port of "0" becomes the FTP default 21; any other value, including an empty
               ' string, is left as is.
               If .PortNo = "0" Then
                  .PortNo = "21"
               End If
            End With

            With .SendConfiguration.AddressInfo.WebDavMode
               ' A port of "0" becomes 80 for WebDAV; other values are left as is.
               If .PortNo = "0" Then
                  .PortNo = "80"
               End If
            End With
         End With

      Next

   End Sub

   ''' <summary>
   ''' Resets a key while keeping its name, send group, send mode and fax model. These four are read
   ''' before SetDefault(False) and written back after it, so they survive the reset.
   ''' </summary>
   Public Shared Sub SettingDefault(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey)

      With objProgramKey

         '設定初期化用退避処理(SET_DEFAULT_BUTTON AddService)
         Dim strName As String = .Name                                          'Server Name
         Dim strSendGroup As String = .SendConfiguration.SendGroup
         Dim strSendMode As String = .SendConfiguration.AddressInfo.SendMode
         Dim strModel As String = .FaxConfiguration.NetworkFaxMode.Model        'G3 or G4
         '設定初期化
         With objProgramKey
            ' Clears the key; the saved values are written back right after this, before any
            ' default is applied.
            .SetDefault(False)

            'Default初期化用設定(SET_DEFAULT_BUTTON AddService)
            .Name = strName
            With .SendConfiguration
               .SendGroup = strSendGroup
               .AddressInfo.SendMode = strSendMode
            End With
            .FaxConfiguration.NetworkFaxMode.Model = strModel
         End With

         'デフォルト処理追加
         SetDefaultValue_ScanFax(objProgramKey)
         ' Resets the licence reference part, which the scan and fax defaults do not touch.
         SetDefaultValue_Reffer(objProgramKey)

      End With

   End Sub

   Public Shared Sub SetDefaultValue_Reffer(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey)
      'ReferLicence
      objProgramKey.ReferLicence.SetDefault()
   End Sub

   Public Shared Sub SetDefaultValue_ScanFax(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey)

      ' A new key supplies default scan settings. Its whole ScanConfiguration is copied onto the
      ' target at the end, so every scan setting of the target is replaced, not only the fields
      ' set here.
      Dim objDefaultProgramKey As DataObjectV422.Device.Address.CProgramKey = New DataObjectV422.Device.Address.CProgramKey
      With objDefaultProgramKey
         'OriginalImage.Type
         .ScanConfiguration.OriginalImage.Type = "TextPrintedPhoto"

         '商品化で副走査・主走査のデフォルト値変更(SET_DEFAULT_BUTTON AddService)
         .ScanConfiguration.OriginalSize.Dimension.X = "30"
         .ScanConfiguration.OriginalSize.Dimension.Y = "30"
         .ScanConfiguration.OriginalErase.IsFrameErase = True
         'Format
         Select Case objProgramKey.WhatIsMySendMode
            ' The file format is "Pdf" except for non-Color SIP and IP-address fax, which get
            ' "Tiff". Only the branch below changes anything beyond the scan configuration.
            Case Common.CEnumDefine.SendModeType.SipFax, Common.CEnumDefine.SendModeType.IPAddressFax
               Select Case objProgramKey.WhatIsMyTargetModel
                  Case Common.CEnumDefine.TargetModelType.Color
                     .ScanConfiguration.FileFormat = "Pdf"
                  Case Else
                     .ScanConfiguration.FileFormat = "Tiff"

                     '------一時保存--
                     'COLOR_FAXと共通になってしまったため一時的に切り出し
                     '------
                     .JobCommonConfiguration.ColorInfo.IsAutoInfo = False
                     .JobCommonConfiguration.ColorInfo.Mode = "Black"
                     ' Only the colour info is copied across, and only in this branch, so the
                     ' target's other job settings stay as they were.
                     objProgramKey.JobCommonConfiguration.ColorInfo = .JobCommonConfiguration.ColorInfo.Copy
               End Select
            Case Else
               ' All send modes other than SIP and IP-address fax get Pdf, whatever the target
               ' model.
               .ScanConfiguration.FileFormat = "Pdf"
         End Select

         'PostMode//Material//
         objProgramKey.ScanConfiguration = .ScanConfiguration.Copy

      End With
   End Sub


   ''' <summary>
   ''' Moves the flag toward deletion, then wipes the key. NewEntry and Entried become Empty, while
   ''' Edit, CannotImportData and CannotImportBackup become DeleteEntried. Any other flag, such as
   ''' Empty, is left as it is.
   ''' </summary>
   Public Shared Sub DeleteProgramKey(ByVal objProgramKey As DataObjectV422.Device.Address.CProgramKey)

      With objProgramKey
         Select Case .EditFlag
            Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.NewEntry, DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Entried
               .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Empty
            Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.Edit
               .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.DeleteEntried
            Case DataObjectV422.Device.Common.CEnumDefine.EEditFlag.CannotImportData, DataObjectV422.Device.Common.CEnumDefine.EEditFlag.CannotImportBackup
               .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.DeleteEntried
         End Select

         ' Must come before SettingDefault, which saves the name and writes it back; clearing it
         ' first makes the kept name empty.
         .Name = "" 'KeyName=DeviceData以外のがWorkにも残っているため

         ' Send group, send mode and fax model survive the reset, so a deleted key keeps those
         ' values with its other settings defaulted.
         SettingDefault(objProgramKey)
      End With
   End Sub


   ''' <summary>
   ''' Three compression values: MMR, MR and MH.
   ''' </summary>
   Public Shared Function GetCompressionItemList() As ArrayList
      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("MMR", CResource.GetResource("Ifax_Resolution_Mmr", "", "")))
         .Add(New CComboBoxListItem("MR", CResource.GetResource("Ifax_Resolution_Mr", "", "")))
         .Add(New CComboBoxListItem("MH", CResource.GetResource("Ifax_Resolution_Mh", "", "")))
      End With
      Return objList

   End Function

   ''' <summary>
   ''' Three paper sizes, A3, B4 and A4, for any device.
   ''' </summary>
   Public Shared Function GetPaperSizeItemList() As ArrayList
      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("A3", CResource.GetResource("Ifax_Paper_A3", "", "")))
         .Add(New CComboBoxListItem("B4", CResource.GetResource("Ifax_Paper_B4", "", "")))
         .Add(New CComboBoxListItem("A4", CResource.GetResource("Ifax_Paper_A4", "", "")))
      End With
      Return objList
   End Function

   '---- Feature 63721 : Add Ledger paper size option for ifax series FN
   Public Shared Function GetPaperSizeItemList(ByVal objDeviceInfo As DataObjectV422.CDevice) As ArrayList
      ' North American devices keep the stored values A3, B4 and A4 but show Ledger, Legal and
      ' Letter, so the saved value does not depend on market area.
      Dim objList As New ArrayList

      Select Case objDeviceInfo.WhatIsMyMarketArea()
         Case Common.CEnumDefine.MarketAreaType.NorthAmerica
            With objList
               .Add(New CComboBoxListItem("A3", CResource.GetResource("Ifax_Paper_Ledger", "", "")))
               .Add(New CComboBoxListItem("B4", CResource.GetResource("Ifax_Paper_Legal", "", "")))
               .Add(New CComboBoxListItem("A4", CResource.GetResource("Ifax_Paper_Letter", "", "")))
            End With
         Case Else
            With objList
               .Add(New CComboBoxListItem("A3", CResource.GetResource("Ifax_Paper_A3", "", "")))
               .Add(New CComboBoxListItem("B4", CResource.GetResource("Ifax_Paper_B4", "", "")))
               .Add(New CComboBoxListItem("A4", CResource.GetResource("Ifax_Paper_A4", "", "")))
            End With
      End Select

      Return objList
   End Function
   '----

   Public Shared Function GetResolutionItemList() As ArrayList
      ' Four resolution values written with an underscore, such as "600_600", unlike the
      ' "Dpi600x600" values of the per-key overload.
      Dim objList As New ArrayList
      With objList
         .Add(New CComboBoxListItem("600_600", CResource.GetResource("Ifax_Compression_600_600", "", "")))
         .Add(New CComboBoxListItem("400_400", CResource.GetResource("Ifax_Compression_400_400", "", "")))
         .Add(New CComboBoxListItem("200_200", CResource.GetResource("Ifax_Compression_200_200", "", "")))
         .Add(New CComboBoxListItem("200_100", CResource.GetResource("Ifax_Compression_200_100", "", "")))
      End With
      Return objList
   End Function

   Public Shared Function GetSelectLanguageItemList(ByVal SearchablePdfLanguageList As CSearchablePdfLanguageCollection) As ArrayList
      Dim objList As New ArrayList

      ' An empty language collection yields one blank item instead of an empty list.
      With objList
         'Feature 70531 : Searchable PDF - Can select Language which does not support Searchable PDF
         If SearchablePdfLanguageList.Count < 1 Then
            'When There is none of Searchable Language, Set Blank Space ReadOnly
            .Add(New CComboBoxListItem("", ""))
         Else
            'When There is some of LanguageList, Check Language String for searching about resource from Searchable Language List.
            'Select Next case, when Language string serarching same name in app.config ({Language}_ja... etc)
            For Each objSearchablePdfLanguage As CSearchablePdfLanguage In SearchablePdfLanguageList
               ' Select Case on strings is case-sensitive under Option Compare Binary, so "ja"
               ' does not match "Ja". Codes with no case are dropped, so a non-empty input can
               ' still give an empty list. The order follows the input collection, and a repeated
               ' code gives a repeated item.
               Select Case objSearchablePdfLanguage.Language
                  'Feature 70750
                  Case "Ja"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Ja", "", "")))
                  Case "En"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_En", "", "")))
                  Case "Fr"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Fr", "", "")))
                  Case "It"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_It", "", "")))
                  Case "De"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_De", "", "")))
                  Case "Es"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Es", "", "")))
                  Case "Zh_Cn"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Zh_Cn", "", "")))
                  Case "Zh_Tw"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Zh_Tw", "", "")))
                  'Feature 70751 Korean Support
                  'Feature 71137
                  Case "Ko"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Ko", "", "")))
                  Case "Nl"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Nl", "", "")))
                  Case "Da"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Da", "", "")))
                  Case "No"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_No", "", "")))
                  Case "Sv"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Sv", "", "")))
                  Case "Fi"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Fi", "", "")))
                  Case "Pt"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Pt", "", "")))
                  Case "Tr"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Tr", "", "")))
                  Case "El"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_El", "", "")))
                  Case "Cs"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Cs", "", "")))
                  Case "Pl"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Pl", "", "")))
                  Case "Hu"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Hu", "", "")))
                  Case "Sk"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Sk", "", "")))
                  Case "Ru"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Ru", "", "")))
                  Case "Ca"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Ca", "", "")))
                  Case "Lt"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Lt", "", "")))
                  Case "Et"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Et", "", "")))
                  Case "Lv"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Lv", "", "")))
                  Case "Sl"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Sl", "", "")))
                  Case "Ro"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Ro", "", "")))
                  Case "Uk"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Uk", "", "")))
                  Case "Bg"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Bg", "", "")))
                  Case "Hr"
                     .Add(New CComboBoxListItem(objSearchablePdfLanguage.Language, CResource.GetResource("Language_Hr", "", "")))
               End Select
            Next
         End If
      End With
      Return objList
   End Function

   ''' <summary>
   ''' True when at least one registered stamp has Entry set; an empty list gives False. After the
   ''' first True, later items are skipped by the inner test. Here Entry is compared with True,
   ''' whereas GetRegistStampItemList compares its lowercase text.
   ''' </summary>
   Public Shared Function ChkEntryUserStamp(ByVal objFileListStamp As Permanent.CFileListStamp) As Boolean
      Dim result As Boolean = False
      For index As Integer = 0 To objFileListStamp.RegistFileStampList.Count - 1
         If result = False Then
            If objFileListStamp.RegistFileStampList.Item(index).Entry = True Then
               result = True
            Else
               result = False
            End If
         End If
      Next

      Return result
   End Function

   ''' <summary>
   ''' True when any header or footer stamp has Enable exactly "On", compared case-sensitively under
   ''' Option Compare Binary. An empty list gives False, and a True result is never set back to
   ''' False.
   ''' </summary>
   Public Shared Function ChkEntryHeaderFooterStamp(ByVal objHeaderFooterStamp As Permanent.CHeaderFooterInf) As Boolean
      Dim result As Boolean = False
      For index As Integer = 0 To objHeaderFooterStamp.HeaderFooterStampList.Count - 1
         If objHeaderFooterStamp.HeaderFooterStampList.Item(index).Enable = "On" Then
            If result = False Then
            End If
            result = True
         Else
            result = result
         End If
      Next

      Return result
   End Function

   '***************************************************************************************
   ' Method: GetPasteEnableData
   ' Comment: 機能として使用不可のときの貼付けデータを一括貼付用データの方へ移行する
   '***************************************************************************************
   Public Shared Function GetPasteEnableData(ByVal objClipProgramKeyCollection As CProgramKeyCollection, _
                                              ByVal objMyDeviceInfo As DataObjectV422.CDevice, _
                                              ByVal objParameterInfo As CParameterInfo _
                                              ) As CProgramKeyCollection

      ' Builds a new collection holding copies of the clipboard keys that this device can use.
      ' Ifax, SipFax, IPAddressFax and WebDav keys are kept only when the parameter info reports
      ' support; every other mode is kept as is. Dropped keys leave no slot, so later keys move up
      ' in the result.
      Dim objClipZipProgramKeyCollection As CProgramKeyCollection
      Dim objCopyClipProgramKey As DataObjectV422.Device.Address.CProgramKey

      objClipZipProgramKeyCollection = New CProgramKeyCollection()

      For Each objCopyProgramKey As DataObjectV422.Device.Address.CProgramKey In objClipProgramKeyCollection

         objCopyClipProgramKey = Nothing

         With objMyDeviceInfo.DeviceData.DeviceAdminSetting.DeviceDetailInfo.SupportFunction

            Select Case objCopyProgramKey.WhatIsMySendMode

               Case Common.CEnumDefine.SendModeType.Ifax
                  If objParameterInfo.IsSupportIfax(objMyDeviceInfo) Then
                     ' Copies are taken so the clipboard collection itself is not changed by later
                     ' edits to the pasted keys.
                     objCopyClipProgramKey = objCopyProgramKey.Copy
                  End If

               Case Common.CEnumDefine.SendModeType.SipFax
                  If objParameterInfo.IsSupportSipFax(objMyDeviceInfo) Then
                     objCopyClipProgramKey = objCopyProgramKey.Copy
                  End If

               Case Common.CEnumDefine.SendModeType.IPAddressFax
                  If objParameterInfo.IsSupportIPAddressFax(objMyDeviceInfo) Then
                     objCopyClipProgramKey = objCopyProgramKey.Copy
                  End If

               Case Common.CEnumDefine.SendModeType.WebDav
                  If objParameterInfo.IsSupportWebDAV(objMyDeviceInfo) Then
                     objCopyClipProgramKey = objCopyProgramKey.Copy
                  End If

               ' Every mode without its own case, including Email, Ftp, Smb, Box, Abbr and None,
               ' is kept with no device check.
               Case Else
                  objCopyClipProgramKey = objCopyProgramKey.Copy


            End Select



            If Not objCopyClipProgramKey Is Nothing Then
               ' A further Copy is added, so the result holds objects separate from the per-mode
               ' copy made above.
               objClipZipProgramKeyCollection.Add(objCopyClipProgramKey.Copy())
            End If

         End With

      Next

      ' The result may be empty when every clipboard key needs a function the device lacks.
      Return objClipZipProgramKeyCollection

   End Function

End Class
End Namespace
