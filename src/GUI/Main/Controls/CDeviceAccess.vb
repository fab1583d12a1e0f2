' Imports address abbreviation entries or track entries from another device into a CDevice held in
' memory, through a device-import controller. Each public load method builds a fresh controller
' and fills its Request: common settings via setCommonSetting, a row limit, the import item and
' per-item options. It then calls Execute and merges any returned data into objDeviceInfo. The
' result is a message key string, where an empty string means no failure or cancel was recorded.
' The form and parameter info given to the constructor feed every request through setCommonSetting
' and the capability checks.
Option Explicit On
Option Strict On
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Constant
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Constant.Fixed
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Data
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Data.Info.Parameter

Namespace GUI.Main.Controls
    Public Class CDeviceAccess
        Private myParentForm As Form
        Private myParameterInfo As CParameterInfo

        ''' <summary>
        ''' Only stores the references; they are read again on every load call, so later changes to
        ''' the parameter info affect later requests.
        ''' </summary>
        Public Sub New(ByVal _ParentForm As Form, ByVal _ParameterInfo As CParameterInfo)
            myParentForm = _ParentForm
            myParameterInfo = _ParameterInfo
        End Sub

        ''' <summary>
        ''' Fills the shared settings of a request: the owner form and message title, a help file
        ''' path made by appending the help file name after a backslash, and the Japan flag the
        ''' caller passes in.
        ''' </summary>
        Private Sub setCommonSetting(ByVal objCommonSetting As CCommonSetting, ByVal blnZenkaku As Boolean)
            With objCommonSetting
                .ParentForm = myParentForm
                .MessageBoxTitle = myParameterInfo.MessageBoxTitle
                .HelpPath = myParameterInfo.HelpFolderPath & "\AdminToolHelp.chm"
                .IsJapan = blnZenkaku
            End With
        End Sub

        ''' <summary>
        ''' T[oő̓[h
        ''' </summary>
        Public Function LoadAbbrFromOldDevice(ByVal intListStartRowCount As Integer, ByVal intListSelectRowCount As Integer, ByRef objDeviceInfo As CDevice, ByVal intSelectRow As Integer) As String
            ' Stays empty on success, and also when Status matches none of the three cases handled
            ' below.
            Dim strErrorCode As String = ""
            Dim intStartID As Integer
            Dim intResult As Integer
            Dim DeviceImportGUIController As New CDeviceImportController

            With DeviceImportGUIController
                With .Request
                    ' The Japan flag here comes from a case-sensitive comparison of the MarketArea
                    ' string with "Japan", not from WhatIsMyMarketArea as used further down.
                    Call setCommonSetting(.CommonSetting, objDeviceInfo.DeviceData.DeviceAdminSetting.DeviceDetailInfo.DeviceGeneralInfo.MarketArea = "Japan")

                    With .ImportLimitSetting
                        ' No row cap applies; the caller's list start and selected row counts pass
                        ' straight to the controller.
                        .Limit = ELimit.NONE
                        .ListStartRowCount = intListStartRowCount
                        .ListSelectRowCount = intListSelectRowCount
                    End With
                    .ImportItem = EImportItem.ABBR

                    With .AbbrRequestItems.SendModeOptions
                        .Email = myParameterInfo.IsSupportEmail(objDeviceInfo)
                        .IFax = myParameterInfo.IsSupportIfax(objDeviceInfo)
                        .Fax = myParameterInfo.IsSupportFax(objDeviceInfo, "")
                        ' The second fax line is requested only when fax itself is supported;
                        ' otherwise it is forced off.
                        If .Fax = True Then
                            .FAX2Support = myParameterInfo.IsSupportFax2nd(objDeviceInfo, "")
                        Else
                            .FAX2Support = False
                        End If
                        .FTP = myParameterInfo.IsSupportFtp(objDeviceInfo, "")
                        .SMB = myParameterInfo.IsSupportSmb(objDeviceInfo, "")
                        .Scanner = False
                        ' This flag uses the enum from WhatIsMyMarketArea, so it can differ from
                        ' the common-setting flag taken from the MarketArea string.
                        If objDeviceInfo.WhatIsMyMarketArea = CEnumDefine.MarketAreaType.Japan Then
                            .IsJapan = True
                        Else
                            .IsJapan = False
                        End If
                    End With

                    .AbbrRequestItems.AutoChange = False
                End With

                Call .Execute()
                Select Case .Result.Status
                    Case EStatus.ERROR
                        strErrorCode = "Message_FailedDataLoad"
                    Case EStatus.CANCEL
                        strErrorCode = "Message_CancelDataLoad"
                    Case EStatus.SUCCESS
                        ' The merge start is 0 for ALL and intSelectRow for SELECT. For example,
                        ' ALL with intSelectRow 5 still starts at 0. Any other value leaves it at
                        ' its default of 0.
                        Select Case .Result.LimitListSelect
                            Case ELimitListSelect.ALL
                                intStartID = 0
                            Case ELimitListSelect.SELECT
                                intStartID = intSelectRow
                        End Select
                        '  Address f[^ǉ
                        intResult = CAbbr.AddressAbbr(.Result.DataObject.DeviceData.Address.AbbrCollection, objDeviceInfo.DeviceData.Address.AbbrCollection, intStartID, _
                                                                myParameterInfo.IsSupportPrefixSuffix(objDeviceInfo))
                        ' A controller SUCCESS still yields the failure key unless the merge
                        ' returns a value greater than zero.
                        If intResult > 0 Then
                            strErrorCode = ""
                        Else
                            strErrorCode = "Message_FailedDataLoad"
                        End If
                End Select
            End With
            Return strErrorCode
        End Function

        ''' <summary>
        ''' gb^I[oő̓[h
        ''' </summary>
        Public Function LoadTrackFromOldDevice(ByRef objDeviceInfo As CDevice) As String
            ' Same contract as LoadAbbrFromOldDevice: empty string unless a failure or cancel case
            ' sets a key.
            Dim strErrorCode As String = ""
            Dim intResult As Integer
            Dim DeviceImportGUIController As New CDeviceImportController

            With DeviceImportGUIController
                With .Request
                    Call setCommonSetting(.CommonSetting, objDeviceInfo.DeviceData.DeviceAdminSetting.DeviceDetailInfo.DeviceGeneralInfo.MarketArea = "Japan")

                    With .ImportLimitSetting
                        .Limit = ELimit.TRACK
                        ' The import is capped at the row count that CTrack.GetEmptyCount returns
                        ' for this device's Authentication data.
                        .LimitMaxRowCount = CTrack.GetEmptyCount(objDeviceInfo.DeviceData.Authentication)
                    End With
                    .ImportItem = EImportItem.TRACK

                    With .TrackRequestItems
                        .TrackTypePassword = myParameterInfo.IsTrackTypePassword(objDeviceInfo)
                        Dim trackInfo As DataObjectV422.Device.UserAuth.CTrackInfo
                        ' Passes the names of existing tracks to the controller, skipping blank
                        ' names and entries marked deleted. Both conditions are always evaluated
                        ' because And does not short-circuit.
                        For Each trackInfo In objDeviceInfo.DeviceData.Authentication.TrackCollection
                            If trackInfo.TrackSetting.TrackName <> "" And Not trackInfo.IsDeleted Then
                                .KeyList.Add(trackInfo.TrackSetting.TrackName)
                            End If
                        Next
                    End With
                End With


                Call .Execute()
                Select Case .Result.Status
                    Case EStatus.ERROR
                        strErrorCode = "Message_FailedDataLoad"
                    Case EStatus.CANCEL
                        strErrorCode = "Message_CancelDataLoad"
                    Case EStatus.SUCCESS
                        ''gb^o
                        Dim trackCollection As DataObjectV422.Device.UserAuth.CTrackInfoCollection = DataConvertV422.UnityToUnity.V20toV422.UserAuth.CTrack.CreateCollection(.Result.DataObject.DeviceData.Authentication.TrackCollection)
                        ' The returned collection is first converted by CreateCollection, then
                        ' merged into the device's own track collection.
                        intResult = CTrack.AuthTrack(trackCollection, objDeviceInfo.DeviceData.Authentication.TrackCollection, True)

                        '' @J[hf@œ货toϊ
                        CTrack.ImportDataValidator(objDeviceInfo.DeviceData.Authentication.AuthSetting, _
                                                    objDeviceInfo.DeviceData.DeviceAdminSetting.PermanentSetting.Security, _
                                                      objDeviceInfo.DeviceData.Authentication.TrackCollection)

                        ' The validation call above runs on the whole collection whether or not
                        ' anything was merged; only the merge result decides the key returned
                        ' here.
                        If intResult > 0 Then
                            strErrorCode = ""
                        Else
                            strErrorCode = "Message_FailedDataLoad"
                        End If
                End Select
            End With
            Return strErrorCode
        End Function
    End Class
End Namespace
