Imports DRADEVIO.bt.psa.v2.Library.Combo
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant.Fixed
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.MdiChild.AuthSetting

    ''' <summary>
    ''' 認証設定画面
    ''' </summary>
    ''' <remarks>
    ''' 認証設定(DeviceData.Authentication.AuthSetting)を表示し、変更はそのまま装置情報に保存する。
    ''' 保存した設定はUtility.CAuthSetting.Validatorでチェックし、エラーならError、読込時(DeviceDataB02)から
    ''' 変わっていれば(DoChangeAuthSetting)Modifyにして機能ツリーを更新する(CParameterInfoが編集・エラーを表示する)。
    ''' ユーザー認証の方式(装置・サーバー)を変えると、HDDのない装置は割当ユーザー数をUpdateAuthSettingForHddで変換する。
    ''' </remarks>
    Public Class MfpAuthSetting
        Inherits AbstractMfpView

#Region "変数"
        ' 設定を表示中(変更を保存しない)
        Private m_Displaying As Boolean = False
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="_DeviceManagementInfo">装置管理情報</param>
        ''' <param name="_DeviceInfo">装置情報</param>
        ''' <param name="_ParameterInfo">パラメータ情報</param>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            ' The base view is built first, because myInit and DispData read the inherited
            ' m_ParameterInfo and m_DeviceInfo.
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            'この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            'InitializeComponent() 呼び出しの後で初期化を追加します。
            myInit()
        End Sub

        ''' <summary>
        ''' 初期化処理(文字列、選択肢、変更通知、設定の表示)
        ''' </summary>
        Private Sub myInit()
            ' This stays Nothing and is passed on to the text box's InitControl, which gets the
            ' title label but no required-field label.
            Dim lblNecessary As Label = Nothing

            CFormUtility.SetControlStyle(Me, ToolTip1)
            ' The four option controls take their choices from CAuthSetting. The three combo boxes
            ' below are filled with CComboBoxListItem entries, which GetComboValue and
            ' SetComboValue later cast to.
            ctlUserMethod.InitControl(Nothing, Utility.CAuthSetting.GetAuthTypeItemList(), ToolTip1, m_ParameterInfo, Utility.CConst.DoDispValueOnSpread.No)
            ctlNetworkServer.InitControl(Nothing, Utility.CAuthSetting.GetServerTypeItemList(), ToolTip1, m_ParameterInfo, Utility.CConst.DoDispValueOnSpread.No)
            ctlCounterLimitAction.InitControl(Nothing, Utility.CAuthSetting.GetLimitActionItemList(), ToolTip1, m_ParameterInfo, Utility.CConst.DoDispValueOnSpread.No)
            ctlUandTColorManage.InitControl(Nothing, Utility.CAuthSetting.GetUserAndTrackColorManageItemList(), ToolTip1, m_ParameterInfo, Utility.CConst.DoDispValueOnSpread.No)
            cmbAuthAndPrintAction.Items.AddRange(Utility.CAuthSetting.GetAuthAndPrintActionList().ToArray())
            cmbAuthDefaultAction.Items.AddRange(Utility.CAuthSetting.GetAuthDefaultActionList().ToArray())
            cmbPublicUserJob.Items.AddRange(Utility.CAuthSetting.GetPublicUserJobList().ToArray())
            ' The reusable-time box is bound to its validation definition and to the NUMBER input
            ' type, with lblADReusableTimeTitle as its caption.
            txtADReusableTime.InitControl(Define.Validater.DefAuth_AuthSetting.AuthMode.ServerSetting.ActiveDirectoryTicket.ReusableTime, _
                                          PsaInputText.ControlType.NUMBER, lblADReusableTimeTitle, lblNecessary, ToolTip1)

            ' Only UCtlAdminBase controls that are direct children of grpSetting are wired here.
            ' The check boxes, combo boxes and text boxes reach Setting_Changed through its
            ' Handles clause instead.
            For Each ctlAdmin As UCtlAdminBase In grpSetting.Controls.OfType(Of UCtlAdminBase)()
                AddHandler ctlAdmin.ValueChanged, AddressOf Setting_Changed
            Next
            ' The handlers are already attached when this runs, so DispData has to raise
            ' m_Displaying to keep its own control updates from being written back.
            Call DispData()
        End Sub
#End Region

#Region "データ"
        ''' <summary>認証設定(編集中)</summary>
        Private ReadOnly Property AuthSetting() As Device.UserAuth.CAuthSetting
            Get
                ' This is the live editing copy in DeviceData. DeviceDataB02 holds the loaded
                ' values, which ChangeAuthMode and CheckSetting compare against.
                Return m_DeviceInfo.DeviceData.Authentication.AuthSetting
            End Get
        End Property

        ''' <summary>
        ''' 選択欄の値(選択がなければ元の値)
        ''' </summary>
        Private Shared Function GetComboValue(ByVal cmbData As ComboBox, ByVal strValue As String) As String
            ' With no selection, the stored value is returned unchanged. A stored value missing
            ' from the list is shown with no selection by SetComboValue, so it survives
            ' GUIToObject instead of being lost.
            If cmbData.SelectedItem Is Nothing Then
                Return strValue
            End If
            Return DirectCast(cmbData.SelectedItem, CComboBoxListItem).ValueMember
        End Function

        ''' <summary>
        ''' 選択欄に値を表示する(選択肢にない値は選択なし)
        ''' </summary>
        Private Shared Sub SetComboValue(ByVal cmbData As ComboBox, ByVal strValue As String)
            ' The selection is cleared first, so a value with no matching item leaves nothing
            ' selected. The loop does not stop at a match, so if several items share the value,
            ' the last one wins.
            cmbData.SelectedIndex = -1
            For intIndex As Integer = 0 To cmbData.Items.Count - 1
                If DirectCast(cmbData.Items(intIndex), CComboBoxListItem).ValueMember = strValue Then
                    cmbData.SelectedIndex = intIndex
                End If
            Next
        End Sub

        ''' <summary>
        ''' オン・オフ部品の値("True"/"False")を設定の文字列("true"/"false")にする
        ''' </summary>
        Private Shared Function ToSettingText(ByVal strValue As String) As String
            ' Boolean.ToString and the on/off controls give "True" or "False", and this turns them
            ' into the lowercase "true" or "false" that the setting stores. For example, a checked
            ' box gives "True", which becomes "true".
            Return strValue.ToLower()
        End Function
#End Region

#Region "表示"
        ''' <summary>
        ''' 認証設定を表示する
        ''' </summary>
        Public Sub DispData()
            ' While this flag is set, Setting_Changed returns at once. That matters because every
            ' assignment below can fire a change event while the screen is only half filled.
            m_Displaying = True
            Try
                With AuthSetting
                    ctlUserMethod.SetValue(.AuthMode.AuthType)
                    ctlNetworkServer.SetValue(.AuthMode.ServerSetting.ServerType)
                    txtSmbName.Text = .AuthMode.ServerSetting.NtlmDomain
                    txtADReusableTime.Text = .AuthMode.ServerSetting.ActiveDirectoryTicket.ReusableTime
                    ctlCounterLimitAction.SetValue(.CommonMode.LimitAction)
                    ctlUandTColorManage.SetValue(.UserAndTrack.ColorManage)
                    ctlUserList.SetValue(.AuthMode.ListOn)
                    chkPublicUser.Checked = .AuthMode.IsPublicUser
                    ' The check is compared with "True" ignoring case, so a stored "true" (as
                    ' written by ToSettingText) ticks the box, and any other value, including
                    ' empty, leaves it clear.
                    chkPublicUserLogin.Checked = String.Equals(.AuthMode.PublicUserDefaultLogin, Boolean.TrueString, StringComparison.OrdinalIgnoreCase)
                    ctlNotSpecify.SetValue(.CommonMode.NoAuthPrintOn)
                    ctlEnableHomeAddress.SetValue(.AuthMode.EnableHomeAddress)
                    ctlSendAddressLimit.SetValue(.AuthMode.SendAddressLimit)
                    chkAuthAndPrint.Checked = .AuthAndPrintSetting.IsAuthAndPrintEnable
                    ' Action values are matched on ValueMember. A value not in the list shows no
                    ' selection, and GetComboValue then keeps it.
                    SetComboValue(cmbAuthAndPrintAction, .AuthAndPrintSetting.AuthAndPrintAction)
                    SetComboValue(cmbAuthDefaultAction, .AuthAndPrintSetting.AuthDefaultAction)
                    SetComboValue(cmbPublicUserJob, .AuthAndPrintSetting.PublicUserJob)
                End With
                ' DispMode runs inside the Try, so its control moves are also covered by
                ' m_Displaying.
                Call DispMode()
            Finally
                ' Finally clears the flag even if a value cannot be shown, so later user edits are
                ' not silently ignored.
                m_Displaying = False
            End Try
        End Sub

        ''' <summary>
        ''' 認証モード・割当ユーザー数を表示し、認証モードで使う項目だけを上から並べる
        ''' </summary>
        Private Sub DispMode()
            ' Each row is shown only when its condition holds. Most user-related rows share
            ' blnUser, and the server, NTLM and Active Directory rows depend on the current auth
            ' and server types.
            Dim blnUser As Boolean = m_ParameterInfo.DoUserSetting(AuthSetting)
            Dim strAuthType As String = AuthSetting.AuthMode.AuthType
            Dim strServerType As String = AuthSetting.AuthMode.ServerSetting.ServerType
            ' arrControl and arrVisible are matched by position: the nth flag decides the nth
            ' control. Both arrays need 13 entries in the same order, so a new row must be added
            ' to both.
            Dim arrControl As Control() = {ctlUserMethod, ctlNetworkServer, ctlSmbName, ctlADReusableTime, ctlUserCounter, ctlCounterLimitAction, _
                                           ctlUandTColorManage, ctlUserList, ctlPublicUser, ctlNotSpecify, ctlEnableHomeAddress, ctlSendAddressLimit, _
                                           ctlAuthAndPrintSetting}
            Dim arrVisible As Boolean() = {blnUser, m_ParameterInfo.IsAuthTypeServer(strAuthType), m_ParameterInfo.IsNTLM(strAuthType, strServerType), _
                                           m_ParameterInfo.IsActiveDirectory(strAuthType, strServerType), blnUser, m_ParameterInfo.DoAuthSetting(AuthSetting), _
                                           Utility.CAuthSetting.IsUserAuthAndTrack(AuthSetting), blnUser, blnUser, m_ParameterInfo.DoAuthSetting(AuthSetting), _
                                           blnUser, blnUser, blnUser}
            ' Visible rows are stacked from y = 20 with a 4-pixel gap. For example, two visible
            ' rows 30 and 40 pixels high get Top values of 20 and 54. intTop then ends at 98, and
            ' the group box becomes 102 pixels high.
            Dim intTop As Integer = 20

            lblMode.Text = m_ParameterInfo.GetAuthModeDisplayExpression(AuthSetting)
            ' The assigned user count is shown only, never edited. ChangeAuthMode is where it gets
            ' recalculated.
            lblUserCounterData.Text = AuthSetting.AuthMode.AssignedAuthUser
            For intIndex As Integer = 0 To arrControl.Length - 1
                ' Hidden rows keep their old Top and add no height, so the group box shrinks to
                ' fit only the rows in use.
                arrControl(intIndex).Visible = arrVisible(intIndex)
                If arrVisible(intIndex) Then
                    arrControl(intIndex).Top = intTop
                    intTop += arrControl(intIndex).Height + 4
                End If
            Next
            grpSetting.Height = intTop + 4
        End Sub
#End Region

#Region "保存・チェック"
        ''' <summary>
        ''' 画面の値を認証設定に設定する
        ''' </summary>
        ''' <param name="objAuthSetting">認証設定</param>
        Public Sub GUIToObject(ByVal objAuthSetting As Device.UserAuth.CAuthSetting)
            With objAuthSetting
                ' Every field is rewritten from the screen, including fields whose rows DispMode
                ' hides, so hidden rows keep whatever value they last showed.
                .AuthMode.AuthType = ctlUserMethod.GetValue()
                .AuthMode.ServerSetting.ServerType = ctlNetworkServer.GetValue()
                .AuthMode.ServerSetting.NtlmDomain = txtSmbName.Text
                .AuthMode.ServerSetting.ActiveDirectoryTicket.ReusableTime = txtADReusableTime.Text
                .CommonMode.LimitAction = ctlCounterLimitAction.GetValue()
                .UserAndTrack.ColorManage = ctlUandTColorManage.GetValue()
                ' The on/off values are lowercased on the way in. DispData hands them back to
                ' SetValue as stored, in lowercase.
                .AuthMode.ListOn = ToSettingText(ctlUserList.GetValue())
                .AuthMode.IsPublicUser = chkPublicUser.Checked
                .AuthMode.PublicUserDefaultLogin = ToSettingText(chkPublicUserLogin.Checked.ToString())
                .CommonMode.NoAuthPrintOn = ToSettingText(ctlNotSpecify.GetValue())
                .AuthMode.EnableHomeAddress = ToSettingText(ctlEnableHomeAddress.GetValue())
                .AuthMode.SendAddressLimit = ToSettingText(ctlSendAddressLimit.GetValue())
                .AuthAndPrintSetting.IsAuthAndPrintEnable = chkAuthAndPrint.Checked
                ' The current stored value is passed as the fallback, so a combo with no selection
                ' leaves the setting as it was.
                .AuthAndPrintSetting.AuthAndPrintAction = GetComboValue(cmbAuthAndPrintAction, .AuthAndPrintSetting.AuthAndPrintAction)
                .AuthAndPrintSetting.AuthDefaultAction = GetComboValue(cmbAuthDefaultAction, .AuthAndPrintSetting.AuthDefaultAction)
                .AuthAndPrintSetting.PublicUserJob = GetComboValue(cmbPublicUserJob, .AuthAndPrintSetting.PublicUserJob)
            End With
        End Sub

        ''' <summary>
        ''' 認証方式を変えたときの設定(HDDのない装置は割当ユーザー数を認証モードに合わせて変換する)
        ''' </summary>
        Private Sub ChangeAuthMode()
            ' The user count is reset from the loaded snapshot before any conversion. Switching
            ' modes back and forth therefore converts from the device's value each time, and
            ' returning to the loaded mode restores that value exactly.
            With m_DeviceInfo
                ' 変換は読込時の割当ユーザー数から行う(切り替えるたびに変換を重ねない)
                .DeviceData.Authentication.AuthSetting.AuthMode.AssignedAuthUser = .DeviceDataB02.Authentication.AuthSetting.AuthMode.AssignedAuthUser
                If .DeviceData.Authentication.AuthSetting.AuthenticateMode <> .DeviceDataB02.Authentication.AuthSetting.AuthenticateMode Then
                    ' The conversion depends on whether an HDD is installed, and runs only when
                    ' the mode now differs from the loaded one.
                    Utility.CAuthSetting.UpdateAuthSettingForHdd(.DeviceData.Authentication, .DeviceData.DeviceAdminSetting.DeviceDetailInfo.LoadingOption.Hdd.IsInstalled)
                End If
            End With
        End Sub

        ''' <summary>
        ''' 認証設定をチェックして編集状態を設定する(エラーはメッセージを設定項目の横に表示する)
        ''' </summary>
        Private Sub CheckSetting()
            Dim strErrorResource As String = ""
            Dim strSecurityErrorResourceList() As String = Nothing
            Dim objSecurityErrorItemList() As AUTH_SETTING = Nothing

            ' The old message is cleared first, so a setting that now passes shows no error.
            ErrorProvider1.SetError(grpSetting, "")
            With m_DeviceInfo
                If Utility.CAuthSetting.Validator(AuthSetting, .DeviceData.DeviceAdminSetting.PermanentSetting.Security, strErrorResource, _
                                                  strSecurityErrorResourceList, objSecurityErrorItemList) Then
                    ' When the setting is valid, an actual difference from the loaded setting
                    ' gives Modify. Otherwise the loaded EditFlag comes back, which also clears an
                    ' earlier Error after the user undoes the bad change.
                    If Utility.CAuthSetting.DoChangeAuthSetting(AuthSetting, .DeviceDataB02.Authentication.AuthSetting) Then
                        AuthSetting.EditFlag = CEnumDefine.EEditFlag.Modify
                    Else
                        AuthSetting.EditFlag = .DeviceDataB02.Authentication.AuthSetting.EditFlag
                    End If
                    Return
                End If
            End With

            ' 全項目のチェックのエラーはメッセージ1つ、セキュリティレベルのエラーは禁止された項目ごとのメッセージ
            AuthSetting.EditFlag = CEnumDefine.EEditFlag.Error
            If strErrorResource = "" Then
                ' When Validator leaves no single message key, the message is built from the
                ' per-item security keys instead. Each key is looked up and the results are joined
                ' on separate lines, one line per prohibited item.
                strErrorResource = String.Join(ControlChars.NewLine, strSecurityErrorResourceList.Select(Function(strKey) CResource.GetResource(strKey, "", "")).ToArray())
            Else
                strErrorResource = CResource.GetResource(strErrorResource, "", "")
            End If
            ErrorProvider1.SetError(grpSetting, strErrorResource)
        End Sub
#End Region

#Region "イベント"
        ''' <summary>
        ''' 設定が変わったら装置情報に保存し、チェックして、機能ツリーと書込ボタンの状態を更新する
        ''' </summary>
        Private Sub Setting_Changed(ByVal sender As Object, ByVal e As EventArgs) Handles chkPublicUser.CheckedChanged, chkPublicUserLogin.CheckedChanged, _
            chkAuthAndPrint.CheckedChanged, cmbAuthAndPrintAction.SelectedIndexChanged, cmbAuthDefaultAction.SelectedIndexChanged, _
            cmbPublicUserJob.SelectedIndexChanged, txtSmbName.TextChanged, txtADReusableTime.TextChanged
            ' The auth type is read before the screen is copied in, so it holds the previous value
            ' and the comparison below can detect a change of method.
            Dim strAuthType As String = AuthSetting.AuthMode.AuthType

            If m_Displaying Then
                Return
            End If
            ' Screen values go into the live setting first; ChangeAuthMode, CheckSetting and
            ' DispMode all read the updated object.
            Call GUIToObject(AuthSetting)
            ' The user count is converted only when the auth method itself changed, not on every
            ' edit.
            If AuthSetting.AuthMode.AuthType <> strAuthType Then
                Call ChangeAuthMode()
            End If
            Call CheckSetting()
            ' DispMode runs after the check, so rows that appear or disappear with a new method or
            ' server type are laid out again at once.
            Call DispMode()
            m_ParameterInfo.UpdateTree(m_DeviceInfo)
        End Sub
#End Region

    End Class

End Namespace
