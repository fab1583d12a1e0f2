Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid

Namespace GUI.MdiChild.AdminSetting.Common.ErrorList

    ''' <summary>
    ''' 管理者設定の入力エラー一覧
    ''' </summary>
    ''' <remarks>
    ''' 入力チェックでエラーになった管理者設定の機能ツリー種別を保持する。
    ''' 画面が開かれていない機能の編集状態はCParameterInfoがここから取得する。
    ''' </remarks>
    Public Class CErrorItemCollection
        Inherits List(Of CCaldaLioTypes.FunctionTreeNodeType)

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ(エラーなし)
        ''' </summary>
        Public Sub New()
            ' An empty list makes GetEditFlag return NoModified for every function type.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' コンストラクタ(装置の設定を機種定義でチェックし、エラーのある機能を一覧にする)
        ''' </summary>
        ''' <param name="objDevice">装置情報(DeviceDataをチェックする)</param>
        Public Sub New(ByVal objDevice As CDevice)
            MyBase.New()
            ' A missing device or missing data gives an empty list, the same as having no errors.
            If objDevice Is Nothing OrElse objDevice.DeviceData Is Nothing Then
                Return
            End If

            ' Each part is checked by its runtime type through IsValidSetting, and a failing part
            ' adds its function-tree type through addItem.
            With objDevice.DeviceData.DeviceAdminSetting
                ' Admin and DateTimeSetting both map to AdminRootType, so a failure in either
                ' marks the root node; addItem keeps only one entry.
                checkSetting(CCaldaLioTypes.FunctionTreeNodeType.AdminRootType, .PermanentSetting.Admin)
                checkSetting(CCaldaLioTypes.FunctionTreeNodeType.AdminRootType, .PermanentSetting.DateTimeSetting)
                checkSetting(CCaldaLioTypes.FunctionTreeNodeType.AdminBoxSettingType, .PermanentSetting.Box)
                checkSetting(CCaldaLioTypes.FunctionTreeNodeType.AdminNetworkFaxSettingType, .PermanentSetting.NetworkFaxPermanentInf)
                checkSetting(CCaldaLioTypes.FunctionTreeNodeType.AdminSleepSettingType, .PermanentSetting.Power)
                checkSetting(CCaldaLioTypes.FunctionTreeNodeType.AdminReferenceGroupSettingType, .PermanentSetting.ReferLicenceSetting)
                checkSetting(CCaldaLioTypes.FunctionTreeNodeType.AdminWeeklySettingType, .PermanentSetting.WeeklyTimer)
                checkSetting(CCaldaLioTypes.FunctionTreeNodeType.AdminOperatingDaySettingType, .PermanentSetting.WorkingDaySetting)
                ' The network parts come from NetworkSetting rather than PermanentSetting, each
                ' mapped to its own node.
                checkSetting(CCaldaLioTypes.FunctionTreeNodeType.AdminTimeCompensationType, .NetworkSetting.Ntp)
                checkSetting(CCaldaLioTypes.FunctionTreeNodeType.AdminRawType, .NetworkSetting.RawPort)
                checkSetting(CCaldaLioTypes.FunctionTreeNodeType.AdminSmimeSettingType, .NetworkSetting.Smime)
                checkSetting(CCaldaLioTypes.FunctionTreeNodeType.AdminEmailSmtpSettingType, .NetworkSetting.MailReceiveSmtp)
            End With

            ' 部門・ユーザーのカウンタ(削除したものは除く)
            With objDevice.DeviceData.Authentication
                ' Tracks marked Delete are skipped, so a counter on a deleted track reports no
                ' error.
                For Each objTrack As Device.UserAuth.CTrackInfo In .TrackCollection
                    ' AndAlso runs the counter validation only for tracks that are not deleted.
                    If objTrack.EditFlag <> CEnumDefine.EEditFlag.Delete AndAlso _
                        Not UserAuth.TrackCounter.Valid(objTrack.TrackCounter, Validater.DefAuth_TrackCounter) Then
                        ' Any number of failing tracks collapse into a single AuthAccountType
                        ' entry.
                        addItem(CCaldaLioTypes.FunctionTreeNodeType.AuthAccountType)
                    End If
                Next
                For Each objUser As Device.UserAuth.CUserInfo In .UserCollection
                    ' Users are handled like tracks: deleted ones are skipped and their counters
                    ' are not validated.
                    If objUser.EditFlag <> CEnumDefine.EEditFlag.Delete AndAlso _
                        Not UserAuth.AuthCounter.Valid(objUser.AuthCounter, Validater.DefAuth_AuthCounter) Then
                        ' Every failing user maps to the same AuthUserType entry.
                        addItem(CCaldaLioTypes.FunctionTreeNodeType.AuthUserType)
                    End If
                Next
            End With
        End Sub
#End Region

#Region "メソッド"
        ''' <summary>
        ''' 機能の編集状態を取得する
        ''' </summary>
        ''' <param name="enmFunctionType">機能ツリー種別</param>
        ''' <returns>エラーがあればError、なければNoModified</returns>
        Public Function GetEditFlag(ByVal enmFunctionType As CCaldaLioTypes.FunctionTreeNodeType) As CEnumDefine.EEditFlag
            ' The list holds at most 13 distinct types: 11 from the setting checks and 2 from the
            ' counters.
            If Me.Contains(enmFunctionType) Then
                ' This list only records errors, so it never reports Modified; modification comes
                ' from the open view's ReviewSubItem.
                Return CEnumDefine.EEditFlag.Error
            End If
            ' Both a valid type and a type never checked here return NoModified.
            Return CEnumDefine.EEditFlag.NoModified
        End Function

        ''' <summary>
        ''' 管理者設定の一部を、その種類の機種定義でチェックする
        ''' </summary>
        ''' <param name="objSetting">管理者設定の一部(定義チェックのない種類はチェックしない)</param>
        ''' <returns>定義に合っていればTrue</returns>
        Public Shared Function IsValidSetting(ByVal objSetting As Object) As Boolean
            ' The runtime type decides which definition is used and the first matching branch
            ' wins; TypeOf also matches derived types.
            If TypeOf objSetting Is Permanent.CAdmin Then
                Return DevicePermanentSetting.Admin.Valids(DirectCast(objSetting, Permanent.CAdmin), Validater.DefDevicePermanentSetting_Admin)
            ElseIf TypeOf objSetting Is Permanent.CDateTimeSetting Then
                Return DevicePermanentSetting.DateTime.Valids(DirectCast(objSetting, Permanent.CDateTimeSetting), Validater.DefDevicePermanentSetting_DateTime)
            ElseIf TypeOf objSetting Is Permanent.CBox Then
                Return DevicePermanentSetting.Box.Valid(DirectCast(objSetting, Permanent.CBox), Validater.DefDevicePermanentSetting_Box)
            ElseIf TypeOf objSetting Is Permanent.CNetworkFaxPermanentInf Then
                Return DevicePermanentSetting.NetworkFax.Valids(DirectCast(objSetting, Permanent.CNetworkFaxPermanentInf), Validater.DefDevicePermanentSetting_NetworkFax)
            ElseIf TypeOf objSetting Is Permanent.CPower Then
                Return DevicePermanentSetting.Power.Valids(DirectCast(objSetting, Permanent.CPower), Validater.DefDevicePermanentSetting_Power)
            ElseIf TypeOf objSetting Is Permanent.CReferLicenceSetting Then
                Return DevicePermanentSetting.ReferLicence.Valids(DirectCast(objSetting, Permanent.CReferLicenceSetting), Validater.DefDevicePermanentSetting_ReferLicence)
            ElseIf TypeOf objSetting Is Permanent.CWeeklyTimer Then
                Return DevicePermanentSetting.WeeklyTimer.Valids(DirectCast(objSetting, Permanent.CWeeklyTimer), Validater.DefDevicePermanentSetting_WeeklyTimer)
            ElseIf TypeOf objSetting Is Permanent.CWorkingDaySetting Then
                Return DevicePermanentSetting.WorkingDayInf.Valids(DirectCast(objSetting, Permanent.CWorkingDaySetting), Validater.DefDevicePermanentSetting_WorkingDayInf)
            ElseIf TypeOf objSetting Is Device.AdminSetting.Network.CNtp Then
                ' The network types are checked against DeviceInfoDetail definitions rather than
                ' DevicePermanentSetting ones.
                Return DeviceInfoDetail.Ntp.Valids(DirectCast(objSetting, Device.AdminSetting.Network.CNtp), Validater.DefDeviceInfoDetail_Ntp)
            ElseIf TypeOf objSetting Is Device.AdminSetting.Network.CRawPort Then
                Return DeviceInfoDetail.RawPort.Valids(DirectCast(objSetting, Device.AdminSetting.Network.CRawPort), Validater.DefDeviceInfoDetail_RawPort)
            ElseIf TypeOf objSetting Is Device.AdminSetting.Network.CSmimeSetting Then
                Return DeviceInfoDetail.SMime.Valids(DirectCast(objSetting, Device.AdminSetting.Network.CSmimeSetting), Validater.DefDeviceInfoDetail_SMime)
            ElseIf TypeOf objSetting Is Device.AdminSetting.Network.CMailReceiveSmtp Then
                Return DeviceInfoDetail.MailReceiveSmtp.Valids(DirectCast(objSetting, Device.AdminSetting.Network.CMailReceiveSmtp), Validater.DefDeviceInfoDetail_MailReceiveSmtp)
            End If
            ' Nothing and types with no definition check both end here as valid, because TypeOf
            ' Nothing is False in every branch.
            Return True
        End Function

        ''' <summary>
        ''' 設定が定義に合わなければ機能をエラーにする
        ''' </summary>
        Private Sub checkSetting(ByVal enmFunctionType As CCaldaLioTypes.FunctionTreeNodeType, ByVal objSetting As Object)
            ' Called only from the constructor, once per checked part.
            If Not IsValidSetting(objSetting) Then
                addItem(enmFunctionType)
            End If
        End Sub

        Private Sub addItem(ByVal enmFunctionType As CCaldaLioTypes.FunctionTreeNodeType)
            ' Duplicates are ignored, so each function type appears at most once and GetEditFlag's
            ' Contains stays a simple yes or no.
            If Not Me.Contains(enmFunctionType) Then
                Me.Add(enmFunctionType)
            End If
        End Sub
#End Region

    End Class

End Namespace
