' Computes the edited and error markers for the authentication and address branches of a settings
' tree, and answers which send groups and send modes a device supports. UpdateAuthTree and
' UpdateAddressTree run one Check routine per child item. Each routine asks a Utility helper
' whether its data has errors or edits, relabels that item through SetNodeText, and raises the
' matching entry in myIsErrorNode or myIsEditedNode. After all checks have run, the IsAuthSetting
' and IsAddressSetting functions combine those flags to label the parent item, 4 or 7, so the
' checks must come first. The IsEnable and IsSupport functions read support flags from the
' device's admin detail info, and the IsSupport functions return False when that read throws.
Option Strict On
Option Explicit On
Option Infer Off

Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

Namespace GUI

    Partial Public Class CParameterInfo

        ''' <summary>
        ''' Searches FunctionValueArray in order for the first slot holding the given node type and
        ''' returns that slot's index, or -1 when no slot matches. For an empty array UBound is -1,
        ''' so the loop never runs and -1 is returned. Example: if the type sits in slots 3 and 7,
        ''' Exit For makes the result 3.
        ''' </summary>
        Private Function NodeToIndex(ByVal enmFunctionTreeNodeType As CCaldaLioTypes.FunctionTreeNodeType) As Integer
            NodeToIndex = -1
            For intIndex As Integer = 0 To UBound(Me.FunctionValueArray)
                If Me.FunctionValueArray(intIndex) = enmFunctionTreeNodeType Then
                    NodeToIndex = intIndex
                    Exit For
                End If
            Next
        End Function

#Region "Auth Setting update check"

        ''' <summary>
        ''' Refreshes the authentication branch for one device. Each of the five checks labels and
        ''' flags its own child item, and the parent label at index 4 is then chosen from those
        ''' flags.
        ''' </summary>
        Private Sub UpdateAuthTree(ByVal objDevice As CDevice)
            Try
                With objDevice
                    ' CheckAuthSettingUpdate only sets a flag for index 4; that node's text is set
                    ' by the aggregate step below, because index 4 is also the parent relabelled
                    ' there.
                    CheckAuthSettingUpdate(.DeviceData.Authentication.AuthSetting)
                    CheckTrackUpdate(.DeviceData.Authentication.TrackCollection)
                    CheckUserUpdate(.DeviceData.Authentication.UserCollection)
                    CheckAuthServerSettingUpdate(.DeviceData.Authentication.AuthSetting.AuthMode.ServerSetting)
                    CheckProhibitionSettingUpdate(.DeviceData.DeviceAdminSetting.PermanentSetting.OperationLevel)
                End With

                ' Error is tested first, so a branch that has both an errored child and an edited
                ' child shows as OnError.
                If IsAuthSettingError() Then
                    SetNodeText(NodeType.OnError, 4)
                ElseIf IsAuthSettingEdited() Then
                    SetNodeText(NodeType.Edited, 4)
                Else
                    SetNodeText(NodeType.Normal, 4)
                End If
            Catch ex As Exception
            End Try
        End Sub

        Private Function IsAuthSettingError() As Boolean

            ' The Not...AndAlso chain is an OR of the error flags for node 4 itself, the server
            ' setting, 5, 6 and the prohibition setting, so any one raised flag makes the result
            ' True.
            If Not myIsErrorNode(4) AndAlso _
                    Not myIsErrorNode(TreeItem_AuthModeServer) AndAlso _
                    Not myIsErrorNode(5) AndAlso _
                    Not myIsErrorNode(6) AndAlso _
                    Not myIsErrorNode(TreeItem_ProhibitionSetting) Then
                Return False
            End If
            Return True

        End Function

        Private Function IsAuthSettingEdited() As Boolean

            ' Reads the same five indexes as IsAuthSettingError but from myIsEditedNode;
            ' UpdateAuthTree calls it only when no error flag is raised.
            If Not myIsEditedNode(4) AndAlso _
                        Not myIsEditedNode(TreeItem_AuthModeServer) AndAlso _
                        Not myIsEditedNode(5) AndAlso _
                        Not myIsEditedNode(6) AndAlso _
                        Not myIsEditedNode(TreeItem_ProhibitionSetting) Then
                Return False
            End If
            Return True

        End Function

        Private Sub CheckAuthSettingUpdate(ByVal objAuthSetting As CAuthSetting)
            ' Error is checked before edit, so data that is both errored and edited raises only
            ' the error flag for index 4.
            If Utility.CAuthSetting.IsError(objAuthSetting) Then
                Me.myIsErrorNode(4) = True
            ElseIf Utility.CAuthSetting.IsEdited(objAuthSetting) Then
                Me.myIsEditedNode(4) = True
            End If
        End Sub

        Private Sub CheckTrackUpdate(ByVal objTrackCollection As CTrackInfoCollection)
            ' Index 5 is also read by IsAuthSettingError and IsAuthSettingEdited, so changing it
            ' here means changing it in both of them.
            Dim intTreeItem As Integer = 5

            ' Every Check routine follows this three-way pattern: error wins over edit, and only
            ' the state that is raised sets a flag. The Normal branch relabels the node but
            ' changes neither flag array.
            If Utility.CTrack.IsError(objTrackCollection) Then
                SetNodeText(NodeType.OnError, intTreeItem)
                Me.myIsErrorNode(intTreeItem) = True
            ElseIf Utility.CTrack.IsEdited(objTrackCollection) Then
                SetNodeText(NodeType.Edited, intTreeItem)
                Me.myIsEditedNode(intTreeItem) = True
            Else
                SetNodeText(NodeType.Normal, intTreeItem)
            End If
        End Sub

        Private Sub CheckUserUpdate(ByVal objUserCollection As CUserInfoCollection)
            ' Index 6 is also listed in both authentication aggregate functions and must stay in
            ' step with them.
            Dim intTreeItem As Integer = 6

            If Utility.CUser.IsError(objUserCollection) Then
                SetNodeText(NodeType.OnError, intTreeItem)
                Me.myIsErrorNode(intTreeItem) = True
            ElseIf Utility.CUser.IsEdited(objUserCollection) Then
                SetNodeText(NodeType.Edited, intTreeItem)
                Me.myIsEditedNode(intTreeItem) = True
            Else
                SetNodeText(NodeType.Normal, intTreeItem)
            End If
        End Sub

        Private Sub CheckAuthServerSettingUpdate(ByVal objServerSetting As CServerSetting)
            ' The server setting is taken from the auth mode inside AuthSetting, and its named
            ' index is one of the five the authentication aggregates read.
            Dim intTreeItem As Integer = TreeItem_AuthModeServer

            If Utility.CAuthServerSetting.IsError(objServerSetting) Then
                SetNodeText(NodeType.OnError, intTreeItem)
                Me.myIsErrorNode(intTreeItem) = True
            ElseIf Utility.CAuthServerSetting.IsEdited(objServerSetting) Then
                SetNodeText(NodeType.Edited, intTreeItem)
                Me.myIsEditedNode(intTreeItem) = True
            Else
                SetNodeText(NodeType.Normal, intTreeItem)
            End If
        End Sub

        Private Sub CheckProhibitionSettingUpdate(ByVal objOperationLevel As COperationLevel)
            ' This item reads OperationLevel from the device admin permanent setting rather than
            ' from the Authentication data, yet it is counted in the authentication aggregate.
            Dim intTreeItem As Integer = TreeItem_ProhibitionSetting

            If Utility.CAuthProhibitionSetting.IsError(objOperationLevel) Then
                SetNodeText(NodeType.OnError, intTreeItem)
                Me.myIsErrorNode(intTreeItem) = True
            ElseIf Utility.CAuthProhibitionSetting.IsEdited(objOperationLevel) Then
                SetNodeText(NodeType.Edited, intTreeItem)
                Me.myIsEditedNode(intTreeItem) = True
            Else
                SetNodeText(NodeType.Normal, intTreeItem)
            End If
        End Sub

#End Region

#Region "Address Setting update check"

        ''' <summary>
        ''' Refreshes the address branch. Seven checks label and flag their own child items, and
        ''' then the parent at index 7 is labelled from the combined flags: error first, then
        ''' edited, otherwise normal.
        ''' </summary>
        Private Sub UpdateAddressTree(ByVal objDevice As CDevice)
            Try
                With objDevice
                    CheckAbbrUpdate(.DeviceData.Address.AbbrCollection)
                    CheckGroupAbbrUpdate(.DeviceData.Address.GroupAbbrCollection)
                    CheckProgramKeyUpdate(.DeviceData.Address.ProgramKeyCollection)
                    CheckPageNameUpdate(.DeviceData.Address.ProgramPageNameInf.ProgramPageNameList)
                    ' The subject and content checks use the scan list for the error test. For the
                    ' edit test they receive two permanent settings, one from DeviceData and one
                    ' from DeviceDataB02, which their edit tests compare.
                    CheckSubjectUpdate(.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.SubjectSettingList, _
                                       .DeviceData.DeviceAdminSetting.PermanentSetting, _
                                       .DeviceDataB02.DeviceAdminSetting.PermanentSetting)
                    CheckContentUpdate(.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.ContentSettingList, _
                                       .DeviceData.DeviceAdminSetting.PermanentSetting, _
                                       .DeviceDataB02.DeviceAdminSetting.PermanentSetting)
                    ' The prefix and suffix lists share one tree item, so both are passed to a
                    ' single check.
                    CheckPrefixSuffixUpdate(.DeviceData.DeviceAdminSetting.PermanentSetting.Scan.PrefixSettingList, _
                                            .DeviceData.DeviceAdminSetting.PermanentSetting.Scan.SuffixSettingList)
                End With

                If IsAddressSettingError() Then
                    SetNodeText(NodeType.OnError, 7)
                ElseIf IsAddressSettingEdited() Then
                    SetNodeText(NodeType.Edited, 7)
                Else
                    SetNodeText(NodeType.Normal, 7)
                End If
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Combines the error flags of the seven address child items with OR. Index 7, the parent
        ''' itself, is not read here, so the parent's own label never feeds back into the result.
        ''' </summary>
        Private Function IsAddressSettingError() As Boolean

            If Not myIsErrorNode(8) AndAlso _
               Not myIsErrorNode(9) AndAlso _
               Not myIsErrorNode(TreeItem_ProgramKeySetting) AndAlso _
               Not myIsErrorNode(TreeItem_PageNameSetting) AndAlso _
               Not myIsErrorNode(TreeItem_TitleSetting) AndAlso _
               Not myIsErrorNode(TreeItem_TextSetting) AndAlso _
               Not myIsErrorNode(TreeItem_PrefixSetting) Then
                Return False
            End If
            Return True
        End Function

        ''' <summary>
        ''' Edited counterpart over the same seven indexes. An index added to one aggregate also
        ''' needs adding to the other and to the Check routine that sets its flags.
        ''' </summary>
        Private Function IsAddressSettingEdited() As Boolean

            If Not myIsEditedNode(8) AndAlso _
               Not myIsEditedNode(9) AndAlso _
               Not myIsEditedNode(TreeItem_ProgramKeySetting) AndAlso _
               Not myIsEditedNode(TreeItem_PageNameSetting) AndAlso _
               Not myIsEditedNode(TreeItem_TitleSetting) AndAlso _
               Not myIsEditedNode(TreeItem_TextSetting) AndAlso _
               Not myIsEditedNode(TreeItem_PrefixSetting) Then
                Return False
            End If
            Return True
        End Function

        ''' <summary>
        ''' Maps an admin-setting edit flag to error status. Error and BothDevice count as errors,
        ''' and every other value, including the edited values, gives False.
        ''' </summary>
        Private Function IsAdminSettingError(ByVal enmEditFlag As DataObjectV422.Device.Common.CEnumDefine.EEditFlag) As Boolean

            Select Case enmEditFlag
                Case CEnumDefine.EEditFlag.Error, _
                     CEnumDefine.EEditFlag.BothDevice
                    Return True
            End Select
            Return False

        End Function

        ''' <summary>
        ''' Maps OnlySrc, OnlyDst and Both to edited. Error, BothDevice and any other value give
        ''' False, so no single flag value counts as both error and edited under these two
        ''' functions.
        ''' </summary>
        Private Function IsAdminSettingEdited(ByVal enmEditFlag As DataObjectV422.Device.Common.CEnumDefine.EEditFlag) As Boolean

            Select Case enmEditFlag
                Case CEnumDefine.EEditFlag.OnlySrc, _
                     CEnumDefine.EEditFlag.OnlyDst, _
                     CEnumDefine.EEditFlag.Both
                    Return True
            End Select
            Return False
        End Function

        Private Sub CheckAbbrUpdate(ByVal objAbbrCollection As CAbbrCollection)
            ' Index 8 is read by both address aggregates.
            Dim intTreeItem As Integer = 8

            If Utility.CAbbr.IsError(objAbbrCollection) Then
                SetNodeText(NodeType.OnError, intTreeItem)
                Me.myIsErrorNode(intTreeItem) = True
            ElseIf Utility.CAbbr.IsEdited(objAbbrCollection) Then
                SetNodeText(NodeType.Edited, intTreeItem)
                Me.myIsEditedNode(intTreeItem) = True
            Else
                SetNodeText(NodeType.Normal, intTreeItem)
            End If
        End Sub

        Private Sub CheckGroupAbbrUpdate(ByVal objGroupAbbrCollection As CGroupAbbrCollection)
            ' Index 9 is read by both address aggregates.
            Dim intTreeItem As Integer = 9

            If Utility.CGroupAbbr.IsError(objGroupAbbrCollection) Then
                SetNodeText(NodeType.OnError, intTreeItem)
                Me.myIsErrorNode(intTreeItem) = True
            ElseIf Utility.CGroupAbbr.IsEdited(objGroupAbbrCollection) Then
                SetNodeText(NodeType.Edited, intTreeItem)
                Me.myIsEditedNode(intTreeItem) = True
            Else
                SetNodeText(NodeType.Normal, intTreeItem)
            End If
        End Sub

        Private Sub CheckProgramKeyUpdate(ByVal objProgramKeyCollection As CProgramKeyCollection)
            ' The program-key item uses a named index that both address aggregates read.
            Dim intTreeItem As Integer = TreeItem_ProgramKeySetting

            If Utility.CProgramKey.IsError(objProgramKeyCollection) Then
                SetNodeText(NodeType.OnError, intTreeItem)
                Me.myIsErrorNode(intTreeItem) = True
            ElseIf Utility.CProgramKey.IsEdited(objProgramKeyCollection) Then
                SetNodeText(NodeType.Edited, intTreeItem)
                Me.myIsEditedNode(intTreeItem) = True
            Else
                SetNodeText(NodeType.Normal, intTreeItem)
            End If
        End Sub

        Private Sub CheckPageNameUpdate(ByVal objProgramPageNameList As CProgramPageNameList)
            ' Page names are taken from ProgramPageNameInf and judged by the page-name tests of
            ' the CSubjectContent helper.
            Dim intTreeItem As Integer = TreeItem_PageNameSetting

            If Utility.CSubjectContent.IsPageNameError(objProgramPageNameList) Then
                SetNodeText(NodeType.OnError, intTreeItem)
                Me.myIsErrorNode(intTreeItem) = True
            ElseIf Utility.CSubjectContent.IsPageNameEdited(objProgramPageNameList) Then
                SetNodeText(NodeType.Edited, intTreeItem)
                Me.myIsEditedNode(intTreeItem) = True
            Else
                SetNodeText(NodeType.Normal, intTreeItem)
            End If
        End Sub

        Private Sub CheckSubjectUpdate(ByVal objSubjectSettingList As CSubjectSettingCollection, _
                                       ByVal objParmanentSetting As CDevicePermanentSetting, _
                                       ByVal objOriginalParmanentSetting As CDevicePermanentSetting)
            Dim intTreeItem As Integer = TreeItem_TitleSetting

            ' The error test looks only at the subject list, while the edit test compares the two
            ' whole permanent settings rather than the list.
            If Utility.CSubjectContent.IsSubjectError(objSubjectSettingList) Then
                SetNodeText(NodeType.OnError, intTreeItem)
                Me.myIsErrorNode(intTreeItem) = True
            ElseIf Utility.CSubjectContent.IsSubjectEdited(objParmanentSetting, objOriginalParmanentSetting) Then
                SetNodeText(NodeType.Edited, intTreeItem)
                Me.myIsEditedNode(intTreeItem) = True
            Else
                SetNodeText(NodeType.Normal, intTreeItem)
            End If
        End Sub

        Private Sub CheckContentUpdate(ByVal objContentSettingList As CContentSettingCollection, _
                                       ByVal objParmanentSetting As CDevicePermanentSetting, _
                                       ByVal objOriginalParmanentSetting As CDevicePermanentSetting)
            Dim intTreeItem As Integer = TreeItem_TextSetting

            ' Mirrors the subject check: the content list decides errors, and the pair of
            ' permanent settings decides edits.
            If Utility.CSubjectContent.IsContentError(objContentSettingList) Then
                SetNodeText(NodeType.OnError, intTreeItem)
                Me.myIsErrorNode(intTreeItem) = True
            ElseIf Utility.CSubjectContent.IsContentEdited(objParmanentSetting, objOriginalParmanentSetting) Then
                SetNodeText(NodeType.Edited, intTreeItem)
                Me.myIsEditedNode(intTreeItem) = True
            Else
                SetNodeText(NodeType.Normal, intTreeItem)
            End If
        End Sub

        Private Sub CheckPrefixSuffixUpdate(ByVal objPrefixSettingCollection As CPrefixSettingCollection, _
                                            ByVal objSuffixSettingCollection As CSuffixSettingCollection)
            Dim intTreeItem As Integer = TreeItem_PrefixSetting

            ' Prefix is tested before suffix, and the first match wins. An error in either marks
            ' the node OnError before any edit is considered. The node is Normal only when both are
            ' clean.
            If Utility.CPrefixSuffix.IsPrefixError(objPrefixSettingCollection) Then
                SetNodeText(NodeType.OnError, intTreeItem)
                Me.myIsErrorNode(intTreeItem) = True
            ElseIf Utility.CPrefixSuffix.IsSuffixError(objSuffixSettingCollection) Then
                SetNodeText(NodeType.OnError, intTreeItem)
                Me.myIsErrorNode(intTreeItem) = True
            ElseIf Utility.CPrefixSuffix.IsPrefixEdited(objPrefixSettingCollection) Then
                SetNodeText(NodeType.Edited, intTreeItem)
                Me.myIsEditedNode(intTreeItem) = True
            ElseIf Utility.CPrefixSuffix.IsSuffixEdited(objSuffixSettingCollection) Then
                SetNodeText(NodeType.Edited, intTreeItem)
                Me.myIsEditedNode(intTreeItem) = True
            Else
                SetNodeText(NodeType.Normal, intTreeItem)
            End If
        End Sub

#End Region

        ''' <summary>
        ''' Rebuilds a node's label from its base text in FunctionStringArray, so repeated calls
        ''' never stack suffixes, and replaces the node's font style. Nothing happens when
        ''' FunctionNodeArray has no node at that index, and an index outside the array throws.
        ''' </summary>
        Private Sub SetNodeText(ByVal enmNodeType As NodeType, ByVal intFunctionItem As Integer)
            Dim objFont As System.Drawing.Font = Nothing
            Dim strText As New System.Text.StringBuilder
            Dim objNode As System.Windows.Forms.TreeNode

            If Not Me.FunctionNodeArray(intFunctionItem) Is Nothing Then
                strText.Append(Me.FunctionStringArray(intFunctionItem))
                objNode = Me.FunctionNodeArray(intFunctionItem)

                Select Case enmNodeType
                    Case NodeType.Normal
                        ' The new font copies the current name and size, so each call replaces the
                        ' style instead of adding to it. When the node has no NodeFont, objFont
                        ' stays Nothing.
                        If Not objNode.NodeFont Is Nothing Then objFont = New System.Drawing.Font(objNode.NodeFont.Name, objNode.NodeFont.Size, Drawing.FontStyle.Regular)
                    Case NodeType.Edited
                        strText.Append("(")
                        strText.Append(Me.myEditedResource)
                        strText.Append(")")
                        ' Pads the label with as many spaces as it already holds, which doubles
                        ' its length. Example: the base text "Users" plus "(", a 6-character
                        ' resource and ")" makes 13 characters, then 13 spaces, 26 in all. The
                        ' Normal case adds no suffix and no padding.
                        strText.Append(Space(Len(strText.ToString)))
                        If Not objNode.NodeFont Is Nothing Then objFont = New System.Drawing.Font(objNode.NodeFont.Name, objNode.NodeFont.Size, System.Drawing.FontStyle.Bold)
                    Case NodeType.OnError
                        strText.Append("(")
                        strText.Append(Me.myErrorResource)
                        strText.Append(")")
                        strText.Append(Space(Len(strText.ToString)))
                        ' Errors are drawn bold italic, edits bold only, and normal items regular.
                        If Not objNode.NodeFont Is Nothing Then objFont = New System.Drawing.Font(objNode.NodeFont.Name, objNode.NodeFont.Size, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic)
                End Select

                ' The font is assigned only when the node already had one. A node using the tree's
                ' default font keeps that font, and only its text changes.
                If Not objNode.NodeFont Is Nothing Then
                    objNode.NodeFont = objFont
                End If
                objNode.Text = strText.ToString

                objNode = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Answers whether a send mode may be offered for a send group on this device. The group
        ''' "DoNotCare" allows every mode. Otherwise the mode string selects one IsSupport check. A
        ''' mode not listed falls out of both Select blocks, so the function returns its default
        ''' False.
        ''' </summary>
        Public Function IsEnableSendMode(ByVal strSendGroup As String, _
                                         ByVal strSendMode As String, _
                                         ByVal objDeviceInfo As CDevice, _
                                         Optional ByVal objProgramKey As CProgramKey = Nothing) As Boolean

            Select Case strSendGroup
                Case "DoNotCare"
                    Return True
                Case Else
                    Select Case strSendMode
                        Case "Email"
                            Return Me.IsSupportEmail(objDeviceInfo)
                        Case "Ftp"
                            ' Ftp, Smb and Fax pass the group along, because their answers depend
                            ' on it. The other modes are judged from the device alone.
                            Return Me.IsSupportFtp(objDeviceInfo, strSendGroup)
                        Case "Smb"
                            Return Me.IsSupportSmb(objDeviceInfo, strSendGroup)
                        Case "Fax"
                            Return Me.IsSupportFax(objDeviceInfo, strSendGroup)
                        Case "Box"
                            Return Me.IsSupportBox(objDeviceInfo)
                        Case "Ifax"
                            Return Me.IsSupportIfax(objDeviceInfo)
                        Case "SipFax"
                            Return Me.IsSupportSipFax(objDeviceInfo)
                        Case "IPAddressFax"
                            Return Me.IsSupportIPAddressFax(objDeviceInfo)
                        Case "BoxFiery"
                            Return Me.IsSupportBoxFiery(objDeviceInfo)
                        Case "BoxBody"
                            Return Me.IsSupportBoxBody(objDeviceInfo)
                        Case "None"
                            Return True
                        Case "Abbr"
                            ' objProgramKey is used only by the Abbr and GroupAbbr modes; every
                            ' other mode ignores it.
                            Return Me.IsSupportAbbr(objProgramKey, objDeviceInfo)
                        Case "GroupAbbr"
                            Return Me.IsSupportGroup(objProgramKey, objDeviceInfo)
                        Case "WebDav"
                            Return Me.IsSupportWebDAV(objDeviceInfo)
                    End Select
            End Select

        End Function

        ''' <summary>
        ''' Scan depends on scan support alone. Fax is allowed when the device supports fax or when
        ''' its system connection reports prefix/suffix. Any other group string returns the default
        ''' False. This function has no Try block, so an exception while reading the device data
        ''' reaches the caller.
        ''' </summary>
        Public Function IsEnableSendGroup(ByVal objDeviceInfo As CDevice, _
                                          ByVal strSendGroup As String) As Boolean

            Select Case strSendGroup
                Case "Scan"
                    With objDeviceInfo.DeviceData.DeviceAdminSetting.DeviceDetailInfo.SupportFunction
                        Return .IsSupportScan
                    End With

                Case "Fax"
                    With objDeviceInfo.DeviceData.DeviceAdminSetting.DeviceDetailInfo.SupportFunction
                        Return .IsSupportFax OrElse objDeviceInfo.DeviceData.DeviceAdminSetting.DeviceDetailInfo.SystemConnection.IsPrefixSuffix
                    End With
            End Select
        End Function

        ''' <summary>
        ''' Returns True whenever the device's support-function data can be read, and False if that
        ''' read throws, for example when objDeviceInfo is Nothing.
        ''' </summary>
        Public Function IsSupportEmail(ByVal objDeviceInfo As CDevice) As Boolean

            Try
                With objDeviceInfo
                    Dim objSupportFunction As DataObjectV422.Device.AdminSetting.DetailInfo.CSupportFunction

                    objSupportFunction = .DeviceData.DeviceAdminSetting.DeviceDetailInfo.SupportFunction

                    Return True
                End With

            Catch ex As Exception
                Return False
            End Try

        End Function

        ''' <summary>
        ''' The Fax group never allows FTP, and it returns before any device data is read. For any
        ''' other group the answer is the device's scan support, and a read that throws gives False.
        ''' </summary>
        Public Function IsSupportFtp(ByVal objDeviceInfo As CDevice, ByVal strSendGroup As String) As Boolean
            Try
                With objDeviceInfo
                    Dim objSupportFunction As DataObjectV422.Device.AdminSetting.DetailInfo.CSupportFunction

                    If (strSendGroup = "Fax") Then
                        Return False
                    End If

                    objSupportFunction = .DeviceData.DeviceAdminSetting.DeviceDetailInfo.SupportFunction

                    Return objSupportFunction.IsSupportScan
                End With

            Catch ex As Exception
                Return False
            End Try

        End Function

        Public Function IsSupportWebDAV(ByVal objDeviceInfo As CDevice) As Boolean
            Try
                Return True
            Catch ex As Exception
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Follows the same rule as IsSupportFtp: the Fax group gives False, and for any other
        ''' group scan support decides.
        ''' </summary>
        Public Function IsSupportSmb(ByVal objDeviceInfo As CDevice, ByVal strSendGroup As String) As Boolean

            Try
                With objDeviceInfo
                    Dim objSupportFunction As DataObjectV422.Device.AdminSetting.DetailInfo.CSupportFunction


                    If (strSendGroup = "Fax") Then
                        Return False
                    End If


                    objSupportFunction = .DeviceData.DeviceAdminSetting.DeviceDetailInfo.SupportFunction

                    Return objSupportFunction.IsSupportScan
                End With

            Catch ex As Exception
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Only an empty group string reaches the device check, and any non-empty group returns
        ''' False. Traces: group "" with fax support returns True; group "" without fax support
        ''' defers to IsSupportPrefixSuffix; group "Fax" returns False at once.
        ''' </summary>
        Public Function IsSupportFax(ByVal objDeviceInfo As CDevice, ByVal strSendGroup As String) As Boolean
            Try
                With objDeviceInfo
                    Dim objSupportFunction As DataObjectV422.Device.AdminSetting.DetailInfo.CSupportFunction

                    If (strSendGroup = "") Then
                        objSupportFunction = .DeviceData.DeviceAdminSetting.DeviceDetailInfo.SupportFunction
                        If (Not objSupportFunction.IsSupportFax) Then
                            Return IsSupportPrefixSuffix(objDeviceInfo)
                        End If
                        Return True
                    End If

                    Return False
                End With

            Catch ex As Exception
                Return False
            End Try

        End Function


        ''' <summary>
        ''' Uses the same empty-group gate as IsSupportFax, but the answer is the IsSupportFax2nd
        ''' flag alone, with no prefix/suffix fallback.
        ''' </summary>
        Public Function IsSupportFax2nd(ByVal objDeviceInfo As CDevice, ByVal strSendGroup As String) As Boolean
            Try
                With objDeviceInfo
                    Dim objSupportFunction As DataObjectV422.Device.AdminSetting.DetailInfo.CSupportFunction


                    If (strSendGroup = "") Then
                        objSupportFunction = .DeviceData.DeviceAdminSetting.DeviceDetailInfo.SupportFunction
                        Return objSupportFunction.IsSupportFax2nd
                    End If

                    Return False
                End With

            Catch ex As Exception
                Return False
            End Try

        End Function


        ''' <summary>
        ''' Box sending follows whether the HDD in the device's loading options is installed, and a
        ''' read that throws gives False.
        ''' </summary>
        Public Function IsSupportBox(ByVal objDeviceInfo As CDevice) As Boolean

            Try
                With objDeviceInfo
                    Return .DeviceData.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.Hdd.IsInstalled
                End With

            Catch ex As Exception
                Return False
            End Try
        End Function


        Public Function IsSupportBoxBody(ByVal objDeviceInfo As CDevice) As Boolean
            Try
                With objDeviceInfo
                    Return False
                End With

            Catch ex As Exception
                Return False
            End Try
        End Function

    End Class


End Namespace
