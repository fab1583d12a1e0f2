' Recomputes the edit and error state of a device's settings tree and decides from it whether the
' write button is enabled. UpdateTree rebuilds the authentication, address and admin parts and
' refreshes the views that are present, while UpdateTree_Admin redoes only the admin part. Both
' clear the per-node flags first, then rank errors above edits when setting the button.
' UpdateAdminTree takes per-item flags from UpdateAdminNode, pushes them up to ancestor nodes,
' sets the node texts and hands the admin root's flag back through a ByRef parameter.
Option Strict Off
Imports System.Windows.Forms

Imports System.Web.Services.Protocols

Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace GUI
    Partial Public Class CParameterInfo


#Region "Member"

        'Ŀśָؐ

        'ItemGroup RootNode Ȍp


        'ݒMfpViewݒMfpVieẅꚌʂ߂ɃLXgďdƂ̃oH
        'qʂ̃LXgcTv[goĂ̂B
        'FDeviceView´̂ݎQƂĂ
        '̏ꍇ̃{^̗LȆؕ

        ' This member is for Device Configuration Save

#End Region

#Region "Enum"
#End Region

        Private Sub ClearUpdateCounter()
            ' One loop bounded by myIsErrorNode resets both arrays, so myIsEditedNode must be at
            ' least as long as myIsErrorNode.
            Dim i As Integer
            ' Both arrays are reset before each recomputation so old flags cannot keep the write
            ' button enabled or disabled.
            For i = 0 To UBound(myIsErrorNode)
                myIsErrorNode(i) = False        ' [\tG[ʒm]
                myIsEditedNode(i) = False       ' [ύXʒm]
            Next i
        End Sub

        Public Sub UpdateTree(ByVal objDevice As CDevice, Optional ByVal blnUpdateTrackList As Boolean = False, _
        Optional ByVal blnUpdateUserList As Boolean = False)
            Dim enmParentEditFlag As CEnumDefine.EEditFlag

            ' Clearing first means the auth, address and admin updates below start from all-False
            ' flags rather than adding to the previous pass.
            ClearUpdateCounter()

            UpdateAuthTree(objDevice)
            UpdateAddressTree(objDevice)

            ' Slots 7, 5 and 6 of myAbstractMfpView hold the address info, track setting and user
            ' setting views. An empty slot is skipped. The track and user lists are redrawn only
            ' when the caller asks for it through the optional flags.
            If myAbstractMfpView(7) IsNot Nothing Then
                CType(myAbstractMfpView(7), MdiChild.AddressSetting.MfpAddressInfo).DispData()
            End If

            If blnUpdateTrackList = True Then
                If myAbstractMfpView(5) IsNot Nothing Then
                    CType(myAbstractMfpView(5), MdiChild.AuthSetting.MfpTrackSetting).DispListView()
                End If
            End If

            If blnUpdateUserList = True Then
                If myAbstractMfpView(6) IsNot Nothing Then
                    CType(myAbstractMfpView(6), MdiChild.AuthSetting.MfpUserSetting).DispListView()
                End If
            End If

            ' When admin loading is off, the admin subtree is not recomputed and its flag is taken
            ' as eNormal. It then neither blocks nor enables writing.
            If myDeviceManagementInfo.LoadConfigList.ItemByFunction(DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine.EFunction.Admin).DoLoad = True Then
                'Load
                UpdateAdminTree(enmParentEditFlag, objDevice)
            Else
                'DoLoadfalsȅꍇA^͂ȂB
                enmParentEditFlag = CEnumDefine.EEditFlag.eNormal
            End If

            myFDeviceView.SetMenuEnabled()

            ' Both fields are derived from the single admin root flag, so they reflect every admin
            ' descendant after propagation.
            myAdminSettingEdited = IsAdminSettingEdited(enmParentEditFlag)
            myAdminSettingOnError = IsAdminSettingError(enmParentEditFlag)

            '<1>G[
            If IsAuthSettingError() = True OrElse _
                IsAddressSettingError() = True OrElse _
                (myAdminSettingOnError = True) Then
                '<1-A>EN>G[̏ꍇ
                SetEnabledWriteButton(False)
                '<1-B>EN>G[ł͂ȂāuSvK邩
            ElseIf IsAuthSettingEdited() = True OrElse _
                    IsAddressSettingEdited() = True OrElse _
                    (myAdminSettingEdited = True) Then
                '<1-C>EN>G[łύXꂽ̏ꍇ
                SetEnabledWriteButton(True)
            Else
                ' Reached only when no area reports an error or an edit. An error in any area
                ' outranks edits elsewhere: an edited address tree combined with an admin error
                ' still leaves the button disabled.
                SetEnabledWriteButton(False)
            End If

        End Sub

        '-----------------------------------------------
        '   ؂̍X (Adminݒj
        '-----------------------------------------------
        Public Sub UpdateTree_Admin(ByVal objDevice As CDevice)
            Dim enmParentEditFlag As CEnumDefine.EEditFlag

            ' This method makes the same button decision as UpdateTree, but the authentication and
            ' address trees and the list views are not rebuilt here. Their error and edit checks
            ' still take part in the button state.
            ClearUpdateCounter()

            If myDeviceManagementInfo.LoadConfigList.ItemByFunction(DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.CEnumDefine.EFunction.Admin).DoLoad = True Then
                'Load
                UpdateAdminTree(enmParentEditFlag, objDevice)
            Else
                'DoLoadfalsȅꍇA^͂ȂB
                enmParentEditFlag = CEnumDefine.EEditFlag.eNormal
            End If

            myFDeviceView.SetMenuEnabled()

            myAdminSettingEdited = IsAdminSettingEdited(enmParentEditFlag)
            myAdminSettingOnError = IsAdminSettingError(enmParentEditFlag)

            '<1>G[
            If IsAuthSettingError() = True OrElse _
                IsAddressSettingError() = True OrElse _
                (myAdminSettingOnError = True) Then
                '<1-A>EN>G[̏ꍇ
                SetEnabledWriteButton(False)
                '<1-B>EN>G[ł͂ȂāuSvK邩
            ElseIf IsAuthSettingEdited() = True OrElse _
                    IsAddressSettingEdited() = True OrElse _
                    (myAdminSettingEdited = True) Then
                '<1-C>EN>G[łύXꂽ̏ꍇ
                SetEnabledWriteButton(True)
            Else
                SetEnabledWriteButton(False)
            End If

        End Sub

        '-----------------------------------------------
        '    (Update AdminؕiCommon)
        '-----------------------------------------------
        Private Sub UpdateAdminTree(ByRef enmParentEditFlag As CEnumDefine.EEditFlag, _
        ByVal objDevice As CDevice)
            ' One flag per entry of FunctionValueArray, indexed like FunctionNodeArray and the
            ' results of NodeToIndex.
            Dim aryFlagValue(UBound(FunctionValueArray)) As CEnumDefine.EEditFlag
            Dim i As Integer
            Dim objNode As TreeNode
            Dim k As Integer


            'ێĂsݒl̕Sڂɂ͕ʋϊKv
            '̂ߊeڂ̏ĎgpBB
            'ʂꂼꐶ

            '͊buێĂsͪČaĂ钼ڃp[^̕\ݒۂp[^̕ێϐFunctionValueArrayACӂꂩЂƂł܂Ă邱Ƃ͖ȂƈӖ
            '܂p[^̕ύXꂽsATEN>G[邱Ƃ͏o鎖ȂƈӖ

            UpdateAdminNode(aryFlagValue, objDevice)

            ' Each item that exists and has a tree node walks its whole parent chain and raises
            ' each mapped ancestor to the more severe state, where eOnError is above eEdited and
            ' eEdited is above eNormal. Example: a leaf at eOnError under a parent at eNormal and
            ' a grandparent at eEdited turns both into eOnError. A leaf at eEdited would turn the
            ' parent into eEdited and leave the grandparent unchanged.
            For i = 0 To UBound(FunctionValueArray)
                '[A Leaf lod fe擾]

                If aryFlagValue(i) = CEnumDefine.EEditFlag.eNotExist OrElse _
                    FunctionNodeArray(i) Is Nothing = True Then
                    '<1-2-a>NoChange܂͋LꍇA
                    '<1-2-b>ɂȂׂ̃mۂĂȂ
                    'loop1
                Else
                    '<1-2-c>ȊO
                    'O̐ẽ[hɂď
                    objNode = FunctionNodeArray(i).Parent
                    Do While (objNode Is Nothing = False)
                        ' A parent that maps to no index (-1) is passed over, but the walk still
                        ' goes on to its own parent.
                        k = NodeToIndex(CType(objNode.Tag, CCaldaLioTypes.FunctionTreeNodeType))
                        If k = -1 Then

                        Else
                            '<1-2-c-i> statusEdited or statusOEbEdited 
                            'loop2
                            Select Case aryFlagValue(k)
                                ' An ancestor already in error cannot be raised further. An
                                ' ancestor with a flag other than eNormal, eEdited or eOnError,
                                ' such as eNotExist, is left untouched.
                                Case CEnumDefine.EEditFlag.eOnError
                                    'continue loop2
                                Case CEnumDefine.EEditFlag.eEdited
                                    Select Case aryFlagValue(i)
                                        Case CEnumDefine.EEditFlag.eOnError
                                            aryFlagValue(k) = CEnumDefine.EEditFlag.eOnError
                                            'continue loop2
                                        Case Else
                                            'continue loop2
                                    End Select
                                Case CEnumDefine.EEditFlag.eNormal

                                    Select Case aryFlagValue(i)
                                        Case CEnumDefine.EEditFlag.eOnError
                                            aryFlagValue(k) = CEnumDefine.EEditFlag.eOnError
                                        Case CEnumDefine.EEditFlag.eEdited
                                            aryFlagValue(k) = CEnumDefine.EEditFlag.eEdited
                                        Case Else

                                    End Select
                                    'continue loop2
                                Case Else
                                    'continue loop2
                            End Select
                        End If
                        ' The walk stops at the tree root, whose Parent is Nothing. Because every
                        ' item walks its full chain, an ancestor ends at the worst state among
                        ' itself and its descendants, whatever order the items are visited in.
                        objNode = objNode.Parent
                    Loop
                End If
                'loop1
            Next

            'feĂꍇQƉځB
            For i = 0 To UBound(FunctionValueArray)
                ' Items flagged eNotExist keep their current node text. Every other item gets the
                ' text for its final, propagated flag.
                If aryFlagValue(i) <> CEnumDefine.EEditFlag.eNotExist Then
                    Select Case aryFlagValue(i)
                        Case CEnumDefine.EEditFlag.eNormal
                            '<1-4>GedNormaŉǈʂꂽ炻ŏIop[g
                            SetNodeText(NodeType.Normal, i)

                        Case CEnumDefine.EEditFlag.eEdited
                            '<1-5>GedNormaŉǈʂꂽoEn>G[ɑOɂp[[
                            SetNodeText(NodeType.Edited, i)
                        Case CEnumDefine.EEditFlag.eOnError
                            '<1-6>GedNormaŉǈʂꂽoEN>G[ɑOɂp[yть\
                            SetNodeText(NodeType.OnError, i)
                    End Select
                End If
            Next

            '" Xe[^X擾
            enmParentEditFlag = aryFlagValue(NodeToIndex(CType(FunctionNodeArray(TreeItem_AdminSetting).Tag, CCaldaLioTypes.FunctionTreeNodeType)))

            'āp[zŉsĂp[ASp[̓K؂ȒlĂ邽߁AێԁB
            '܂IPt@CKؕiICAsȂƂɂ̌Ii
            If myAbstractMfpView(TreeItem_PowerManageRoot) IsNot Nothing Then
                ' The power management and IP filtering views are asked to recheck their sub items
                ' only after all flags and node texts are settled. Each view is skipped when its
                ' slot in myAbstractMfpView is empty.
                CType(myAbstractMfpView(TreeItem_PowerManageRoot), MdiChild.AdminSetting.MfpPawerManageInfo).ReviewSubItem()
            End If

            If myAbstractMfpView(TreeItem_IpFilterRoot) IsNot Nothing Then
                CType(myAbstractMfpView(TreeItem_IpFilterRoot), MdiChild.AdminSetting.Network.MfpIPFilteringInfo).ReviewSubItem()
            End If
        End Sub


    End Class

End Namespace
