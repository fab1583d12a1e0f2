Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Setting.Authentication.Track

    ''' <summary>
    ''' 部門の編集画面(1件の追加・編集、複数件の一括編集)
    ''' </summary>
    ''' <remarks>
    ''' OKで閉じたときだけ EditTrackInfo に入力を返す。1件編集は CTrack.Validator のチェックを通った場合だけ閉じる。
    ''' 複数件の編集は「変更する」項目を EditState に返し、部門ごとのチェックは呼び出し元が行う。
    ''' </remarks>
    Public Class FEdit

#Region "変数"
        Private myParameterInfo As CParameterInfo
        Private myDeviceInfo As CDevice
        ''' <summary>
        ''' True when adding or editing one track, False when editing several at once. It decides
        ''' whether the name can be edited, whether counters and device limits are shown, and
        ''' whether OK runs CTrack.Validator.
        ''' </summary>
        Private mySingle As Boolean
        Private myMessageBox As CMessageBox

        Private myListIndex As Integer
        Private myEditTrackInfo As CTrackInfo
        ''' <summary>
        ''' Read on Load for the device's current limits. Its properties are evaluated even in
        ''' multi-edit, before getLimitText checks mySingle, so it must be set in both modes.
        ''' </summary>
        Private myOriginalTrackInfo As CTrackInfo
        ''' <summary>
        ''' In single mode this is shown as the counter beside the box limit.
        ''' </summary>
        Private myTrackBoxCount As Integer
        ''' <summary>
        ''' Starts as a new object so Load can read its CheckState entries even when the caller sets
        ''' none. GUIToObject writes it back in both modes.
        ''' </summary>
        Private myEditState As New CTrackEditState
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="objDeviceInfo">装置情報(編集対象)</param>
        ''' <param name="blnSingle">1件の編集か(False は複数件の一括編集)</param>
        Public Sub New(ByVal objParameterInfo As CParameterInfo, ByVal objDeviceInfo As CDevice, ByVal blnSingle As Boolean)

            ' この呼び出しはデザイナーで必要です。
            InitializeComponent()

            myParameterInfo = objParameterInfo
            myDeviceInfo = objDeviceInfo
            mySingle = blnSingle
            myMessageBox = New CMessageBox(objParameterInfo.MessageBoxTitle)
            CFormUtility.SetControlStyle(Me, Me.ToolTip1)
        End Sub
#End Region

#Region "プロパティ"
        ''' <summary>一覧での位置(追加は末尾の次、複数件の編集は -1)</summary>
        Public Property ListIndex() As Integer
            Get
                Return myListIndex
            End Get
            Set(ByVal value As Integer)
                myListIndex = value
            End Set
        End Property

        ''' <summary>編集する部門(OKで閉じたときは入力した内容)</summary>
        Public Property EditTrackInfo() As CTrackInfo
            Get
                Return myEditTrackInfo
            End Get
            Set(ByVal value As CTrackInfo)
                myEditTrackInfo = value
            End Set
        End Property

        ''' <summary>装置の部門(現在の上限値を表示する)</summary>
        Public Property OriginalTrackInfo() As CTrackInfo
            Get
                Return myOriginalTrackInfo
            End Get
            Set(ByVal value As CTrackInfo)
                myOriginalTrackInfo = value
            End Set
        End Property

        ''' <summary>部門のボックス数</summary>
        Public Property TrackBoxCount() As Integer
            Get
                Return myTrackBoxCount
            End Get
            Set(ByVal value As Integer)
                myTrackBoxCount = value
            End Set
        End Property

        ''' <summary>複数件の編集状態(項目ごとに、部門の値が同じか・変更するか)</summary>
        Public Property EditState() As CTrackEditState
            Get
                Return myEditState
            End Get
            Set(ByVal value As CTrackEditState)
                myEditState = value
            End Set
        End Property
#End Region

#Region "画面表示"
        Private Sub FEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' objDefine supplies the input definitions for the three text fields and the maximum
            ' passed to each limit row.
            Dim objDefine As Define.Objects.Auth.CTrackSetting = Define.Validater.DefAuth_TrackSetting
            ' This colour-management setting is passed to ColorCounter and BwCounter to get the
            ' colour and black-and-white counters shown below.
            Dim objColorManage As Device.UserAuth.Parameter.CUserAndTrack = myDeviceInfo.DeviceData.Authentication.AuthSetting.UserAndTrack

            ' Unlike FSingleEdit, no required-field marker is passed for these three text fields.
            txtTrackName.InitControl(objDefine.TrackName, PsaInputText.ControlType.TextBox, lblTrackName_Acs, Nothing, ToolTip1)
            txtPassword.txtData.InitControl(objDefine.TrackPassword, PsaInputText.ControlType.TextBox, txtPassword.lblTitle_Acs, Nothing, ToolTip1)
            txtTrackInfo.txtData.InitControl(objDefine.TrackInfo, PsaInputText.ControlType.TextBox, txtTrackInfo.lblTitle_Acs, Nothing, ToolTip1)

            With myEditTrackInfo.TrackSetting
                ' 複数件の編集では名称は変えられない
                If mySingle Then
                    txtTrackName.Text = .TrackName
                End If
                ' In multi-edit the name box is disabled and keeps the text the designer gave it.
                ' GUIToObject also skips the name in that mode.
                txtTrackName.Enabled = mySingle
                txtPassword.txtData.Text = .TrackPassword
                txtTrackInfo.txtData.Text = .TrackInfo
                ' Each permission checkbox combines the track's own flag with the matching
                ' EditState entry through UCtlLimit.GetCheckState; this covers colour print,
                ' black-and-white print and colour send.
                chkColorPrint.CheckState = UCtlLimit.GetCheckState(.ColorPrint.IsPrint, myEditState.ColorEnabledCheck.CheckState)
                chkBwPrint.CheckState = UCtlLimit.GetCheckState(.BwPrint.IsPrint, myEditState.BwEnabledCheck.CheckState)
                chkColorSend.CheckState = UCtlLimit.GetCheckState(.ColorSend.IsSend, myEditState.ColorSendEnabledCheck.CheckState)

                ' カウンターと現在の上限は1件の編集だけ表示する
                With myEditState.LimitSetting
                    ' SetValue takes the limit check state, the edited limit, the counter text,
                    ' the device's current limit text and the maximum from objDefine, in that
                    ' order. The current limit comes from OriginalTrackInfo, while the other
                    ' values come from EditTrackInfo.
                    ctlLimit.ctlTotal.SetValue(UCtlLimit.GetCheckState(myEditTrackInfo.TrackSetting.TotalPrint.IsLimitOn, .TotalLimit.CheckState), _
                                               myEditTrackInfo.TrackSetting.TotalPrint.Limit, getCounterText(myEditTrackInfo.TrackCounter.TotalCounter), _
                                               getLimitText(myOriginalTrackInfo.TrackSetting.TotalPrint.IsLimitOn, myOriginalTrackInfo.TrackSetting.TotalPrint.Limit), objDefine.TotalPrint.Limit)
                    ' The colour counter depends on the colour-management setting read at the top
                    ' of Load.
                    ctlLimit.ctlColor.SetValue(UCtlLimit.GetCheckState(myEditTrackInfo.TrackSetting.ColorPrint.IsLimitOn, .ColorLimit.CheckState), _
                                               myEditTrackInfo.TrackSetting.ColorPrint.Limit, getCounterText(myEditTrackInfo.TrackCounter.ColorCounter(objColorManage)), _
                                               getLimitText(myOriginalTrackInfo.TrackSetting.ColorPrint.IsLimitOn, myOriginalTrackInfo.TrackSetting.ColorPrint.Limit), objDefine.ColorPrint.Limit)
                    ctlLimit.ctlBw.SetValue(UCtlLimit.GetCheckState(myEditTrackInfo.TrackSetting.BwPrint.IsLimitOn, .BwLimit.CheckState), _
                                            myEditTrackInfo.TrackSetting.BwPrint.Limit, getCounterText(myEditTrackInfo.TrackCounter.BwCounter(objColorManage)), _
                                            getLimitText(myOriginalTrackInfo.TrackSetting.BwPrint.IsLimitOn, myOriginalTrackInfo.TrackSetting.BwPrint.Limit), objDefine.BwPrint.Limit)
                    ' The clear-counter box takes its state from IsExecuteCounterClear combined
                    ' with the matching EditState entry.
                    ctlLimit.chkClearCounter_Acs.CheckState = UCtlLimit.GetCheckState(myEditTrackInfo.IsExecuteCounterClear, .ClearCounterCheck.CheckState)
                End With
                ' The box row shows TrackBoxCount as its counter instead of a value from the
                ' track. Its device value is the box limit from OriginalTrackInfo.
                ctlBoxLimit.ctlBox.SetValue(UCtlLimit.GetCheckState(.BoxNumberLimit.IsLimitOn, myEditState.BoxLimitSetting.BoxLimit.CheckState), _
                                            .BoxNumberLimit.Limit, getCounterText(myTrackBoxCount), _
                                            getLimitText(myOriginalTrackInfo.TrackSetting.BoxNumberLimit.IsLimitOn, myOriginalTrackInfo.TrackSetting.BoxNumberLimit.Limit), objDefine.BoxNumberLimit.Limit)
                ctlAccountStop.chkData_Acs.CheckState = UCtlLimit.GetCheckState(.IsAccountStop, myEditState.AccountStopSetting.CheckState)
            End With

            ' MultiEdit is switched on for these five controls only in multi-edit, and GUIToObject
            ' later reads their EditCheckState or IsEdit. The name box and the three permission
            ' checkboxes are not among them.
            txtPassword.MultiEdit = Not mySingle
            txtTrackInfo.MultiEdit = Not mySingle
            ctlLimit.MultiEdit = Not mySingle
            ctlBoxLimit.MultiEdit = Not mySingle
            ctlAccountStop.MultiEdit = Not mySingle
        End Sub

        ''' <summary>カウンター値の表示(複数件の編集では表示しない)</summary>
        Private Function getCounterText(ByVal intCounter As Integer) As String
            ' Example: a counter of 1234 gives "1234" in single mode, while in multi-edit every
            ' counter cell is empty.
            If mySingle Then
                Return intCounter.ToString
            End If
            Return ""
        End Function

        ''' <summary>装置の上限値の表示(複数件の編集では表示しない)</summary>
        Private Function getLimitText(ByVal blnLimitOn As Boolean, ByVal strLimit As String) As String
            If mySingle Then
                ' Here GetBoxLimit formats the flag and limit for all four limit rows, not only
                ' the box row.
                Return myParameterInfo.GetBoxLimit(blnLimitOn, strLimit)
            End If
            Return ""
        End Function
#End Region

#Region "ボタン"
        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
            Dim strErrorResource As String = ""

            ' GUIToObject runs first so Validator sees the typed values. If validation fails,
            ' those values stay in EditTrackInfo and the dialog stays open.
            Call GUIToObject()
            If mySingle Then
                With myDeviceInfo.DeviceData
                    ' Validator receives the auth setting, the permanent security setting, the
                    ' edited track, ListIndex and the whole TrackCollection. On failure it writes
                    ' a resource key into strErrorResource.
                    If Not Utility.CTrack.Validator(.Authentication.AuthSetting, .DeviceAdminSetting.PermanentSetting.Security, _
                                                    myEditTrackInfo, myListIndex, .Authentication.TrackCollection, strErrorResource) Then
                        myMessageBox.ShowErrorMsg(strErrorResource, "")
                        Return
                    End If
                End With
            End If
            ' In multi-edit this line is reached without any check in this form.
            Me.DialogResult = DialogResult.OK
        End Sub

        Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
            Help.ShowHelp(Me, myParameterInfo.HelpFolderPath & CParameterInfo.HELP_FILE_NAME)
        End Sub

        ''' <summary>
        ''' 入力を EditTrackInfo と(複数件の編集の)EditState に移す
        ''' </summary>
        Private Sub GUIToObject()
            ' Password, info, permissions, limits and account stop are written in both modes. Only
            ' the name depends on mySingle.
            With myEditTrackInfo.TrackSetting
                If mySingle Then
                    .TrackName = txtTrackName.Text
                End If
                .TrackPassword = txtPassword.txtData.Text
                .TrackInfo = txtTrackInfo.txtData.Text
                .ColorPrint.IsPrint = chkColorPrint.Checked
                .BwPrint.IsPrint = chkBwPrint.Checked
                .ColorSend.IsSend = chkColorSend.Checked
                ' A limit counts as on only when its row is Checked; Unchecked and Indeterminate
                ' both give False. Example: a multi-edit row left Indeterminate writes IsLimitOn
                ' as False, and the same Indeterminate state is stored in EditState below.
                .TotalPrint.IsLimitOn = (ctlLimit.ctlTotal.LimitState = CheckState.Checked)
                .TotalPrint.Limit = ctlLimit.ctlTotal.Limit
                .ColorPrint.IsLimitOn = (ctlLimit.ctlColor.LimitState = CheckState.Checked)
                .ColorPrint.Limit = ctlLimit.ctlColor.Limit
                .BwPrint.IsLimitOn = (ctlLimit.ctlBw.LimitState = CheckState.Checked)
                .BwPrint.Limit = ctlLimit.ctlBw.Limit
                .BoxNumberLimit.IsLimitOn = (ctlBoxLimit.ctlBox.LimitState = CheckState.Checked)
                .BoxNumberLimit.Limit = ctlBoxLimit.ctlBox.Limit
                .IsAccountStop = ctlAccountStop.chkData_Acs.Checked
            End With
            myEditTrackInfo.IsExecuteCounterClear = ctlLimit.chkClearCounter_Acs.Checked

            ' EditState is written in single mode as well, from the same controls.
            With myEditState
                .PasswordText.CheckState = txtPassword.EditCheckState
                .TrackInfoText.CheckState = txtTrackInfo.EditCheckState
                .ColorEnabledCheck.CheckState = chkColorPrint.CheckState
                .BwEnabledCheck.CheckState = chkBwPrint.CheckState
                .ColorSendEnabledCheck.CheckState = chkColorSend.CheckState
                ' The limit flag and the counter flag both follow the same ctlLimit.IsEdit value,
                ' so they are always set together.
                .LimitSetting.ExecuteLimitSetting = ctlLimit.IsEdit
                .LimitSetting.ExecuteCounterSetting = ctlLimit.IsEdit
                .LimitSetting.TotalLimit.CheckState = ctlLimit.ctlTotal.LimitState
                .LimitSetting.ColorLimit.CheckState = ctlLimit.ctlColor.LimitState
                .LimitSetting.BwLimit.CheckState = ctlLimit.ctlBw.LimitState
                .LimitSetting.ClearCounterCheck.CheckState = ctlLimit.chkClearCounter_Acs.CheckState
                .BoxLimitSetting.ExecuteBoxLimitSetting = ctlBoxLimit.IsEdit
                .BoxLimitSetting.BoxLimit.CheckState = ctlBoxLimit.ctlBox.LimitState
                ' 変更しない項目は値が異なる項目と同じく移さない
                If ctlAccountStop.IsEdit Then
                    ' Only AccountStop depends on IsEdit here. The other entries take the
                    ' controls' states exactly as they are.
                    .AccountStopSetting.CheckState = ctlAccountStop.chkData_Acs.CheckState
                Else
                    .AccountStopSetting.CheckState = CheckState.Indeterminate
                End If
            End With
        End Sub
#End Region

    End Class

End Namespace
