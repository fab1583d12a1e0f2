Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.Setting.Authentication.UserControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports CComboBoxListItem = DRADEVIO.bt.psa.v2.Library.Combo.CComboBoxListItem

Namespace GUI.Setting.Authentication.User

    ''' <summary>
    ''' ユーザーの編集画面(1件の追加・編集、複数件の一括編集)
    ''' </summary>
    ''' <remarks>
    ''' OKで閉じたときだけ EditUserInfo に入力を返す。1件編集は CUser.Validator のチェックを通った場合だけ閉じる。
    ''' 複数件の編集は「変更する」項目と値をそろえた項目を EditState に返し、ユーザーごとのチェックは呼び出し元が行う。
    ''' </remarks>
    Public Class FEdit

#Region "変数"
        Private myParameterInfo As CParameterInfo
        Private myDeviceInfo As CDevice
        ''' <summary>
        ''' True for a single user. It decides whether the name can be edited, whether counters and
        ''' device limits are shown, whether TrackID is resolved, and whether CUser.Validator runs
        ''' on OK.
        ''' </summary>
        Private mySingle As Boolean
        Private myMessageBox As CMessageBox

        ''' <summary>
        ''' Read only in btnOK_Click, where it is passed to CUser.Validator together with the
        ''' device's user collection.
        ''' </summary>
        Private myListIndex As Integer
        ''' <summary>
        ''' Must be set before the form loads. Load reads it, and GUIToObject writes into the same
        ''' object before validation, so the caller's instance already holds the input even when a
        ''' failed check keeps the dialog open.
        ''' </summary>
        Private myEditUserInfo As CUserInfo
        ''' <summary>
        ''' Must be set in both modes, because Load evaluates its limit values as arguments before
        ''' getLimitText discards them in a multi-user edit.
        ''' </summary>
        Private myOriginalUserInfo As CUserInfo
        ''' <summary>
        ''' Shown as the current count in the box limit row.
        ''' </summary>
        Private myUserBoxCount As Integer
        ''' <summary>
        ''' Load turns each entry into the initial tri-state of its control, and GUIToObject writes
        ''' the controls' states back into the same entries. A caller may replace this object
        ''' through EditState before showing the form.
        ''' </summary>
        Private myEditState As New CUserEditState
        ''' <summary>
        ''' Must be set before Load. It fills the department list, resolves TrackID in GUIToObject,
        ''' and is passed to CUser.Validator.
        ''' </summary>
        Private myTrackInfoCollection As CTrackInfoCollection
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

        ''' <summary>編集するユーザー(OKで閉じたときは入力した内容)</summary>
        Public Property EditUserInfo() As CUserInfo
            Get
                Return myEditUserInfo
            End Get
            Set(ByVal value As CUserInfo)
                myEditUserInfo = value
            End Set
        End Property

        ''' <summary>装置のユーザー(現在の上限値を表示する)</summary>
        Public Property OriginalUserInfo() As CUserInfo
            Get
                Return myOriginalUserInfo
            End Get
            Set(ByVal value As CUserInfo)
                myOriginalUserInfo = value
            End Set
        End Property

        ''' <summary>ユーザーのボックス数</summary>
        Public Property UserBoxCount() As Integer
            Get
                Return myUserBoxCount
            End Get
            Set(ByVal value As Integer)
                myUserBoxCount = value
            End Set
        End Property

        ''' <summary>複数件の編集状態(項目ごとに、ユーザーの値が同じか・変更するか)</summary>
        Public Property EditState() As CUserEditState
            Get
                Return myEditState
            End Get
            Set(ByVal value As CUserEditState)
                ' Replace before the form is shown, since Load reads the entries of whatever
                ' object is set here.
                myEditState = value
            End Set
        End Property

        ''' <summary>選べる部門</summary>
        Public Property TrackInfoCollection() As CTrackInfoCollection
            Get
                Return myTrackInfoCollection
            End Get
            Set(ByVal value As CTrackInfoCollection)
                myTrackInfoCollection = value
            End Set
        End Property
#End Region

#Region "画面表示"
        Private Sub FEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' The user setting definition supplies the input definitions for the text boxes and
            ' the maximum for each limit row.
            Dim objDefine As Define.Objects.Auth.CAuthUserSetting = Define.Validater.DefAuth_AuthUserSetting
            ' This is the argument that ColorCounter and BwCounter take; the total counter is read
            ' without it.
            Dim objColorManage As Device.UserAuth.Parameter.CUserAndTrack = myDeviceInfo.DeviceData.Authentication.AuthSetting.UserAndTrack

            txtName.InitControl(objDefine.UserName, PsaInputText.ControlType.TextBox, lblUserName_Acs, Nothing, ToolTip1)
            txtPassword.txtData.InitControl(objDefine.Password, PsaInputText.ControlType.TextBox, txtPassword.lblTitle_Acs, Nothing, ToolTip1)
            txtPassword.txtData.PasswordChar = "*"c
            txtMailAddress.txtData.InitControl(objDefine.Address, PsaInputText.ControlType.TextBox, txtMailAddress.lblTitle_Acs, Nothing, ToolTip1)

            ' 部門は部門を使う設定のときだけ選ぶ(空欄は部門なし)
            cmbTrackName.Visible = Utility.CUser.IsVisibleTrackSetting(myDeviceInfo)
            ' The blank item at index 0 stands for no department and is also the fallback
            ' selection further down.
            cmbTrackName.cmbData.Items.Add("")
            For Each objTrackInfo As CTrackInfo In myTrackInfoCollection
                ' Only registered departments with a non-blank name are offered, so an
                ' unregistered or unnamed department cannot be chosen here.
                If objTrackInfo.IsEntry AndAlso objTrackInfo.TrackSetting.TrackName <> "" Then
                    cmbTrackName.cmbData.Items.Add(objTrackInfo.TrackSetting.TrackName)
                End If
            Next
            cmbAddressManualInput.DisplayMember = "DisplayMember"
            ' Both option lists are built with Not mySingle, so a multi-user edit can get a
            ' different item set. DisplayMember makes each CComboBoxListItem show its
            ' DisplayMember property.
            cmbAddressManualInput.Items.AddRange(Utility.CAuthSetting.GetAddressManualInputList(Not mySingle).ToArray())
            cmbReferLevel.DisplayMember = "DisplayMember"
            cmbReferLevel.Items.AddRange(Utility.CUser.GetReferLevelItemList(Not mySingle).ToArray())

            With myEditUserInfo.AuthUserSetting
                ' 複数件の編集では名称は変えられない
                If mySingle Then
                    ' In a multi-user edit the name box stays empty and disabled, and GUIToObject
                    ' skips UserName, so the selected users keep their names.
                    txtName.Text = .UserName
                End If
                txtName.Enabled = mySingle
                txtDispUserName.Text = .ServerName
                ' The server name row appears only when ServerName is not blank.
                lblServerName.Visible = (.ServerName <> "")
                txtDispUserName.Visible = lblServerName.Visible
                txtPassword.txtData.Text = .Password
                txtMailAddress.txtData.Text = .Address
                ' IndexOf gives -1 when the stored department is not in the list, for example
                ' because it is unregistered. Math.Max turns -1 into 0, the blank no-department
                ' item.
                cmbTrackName.cmbData.SelectedIndex = Math.Max(0, cmbTrackName.cmbData.Items.IndexOf(.TrackName))

                ' Each check box takes its state from GetCheckState, using the user's value and
                ' its EditState entry. GUIToObject writes every CheckState back to the same entry,
                ' so the pairings here and there must stay matched when a box is added.
                chkColorPrint.CheckState = UCtlLimit.GetCheckState(.ColorPrint.IsPrint, myEditState.ColorEnabledCheck.CheckState)
                chkBwPrint.CheckState = UCtlLimit.GetCheckState(.BwPrint.IsPrint, myEditState.BwEnabledCheck.CheckState)
                chkCopy.CheckState = UCtlLimit.GetCheckState(.FunctionLimit.IsEnableCopy, myEditState.CopyEnabledCheck.CheckState)
                chkScan.CheckState = UCtlLimit.GetCheckState(.FunctionLimit.IsEnableScan, myEditState.ScanEnabledCheck.CheckState)
                chkFaxSend.CheckState = UCtlLimit.GetCheckState(.FunctionLimit.IsEnableFaxSend, myEditState.FaxEnabledCheck.CheckState)
                chkBox.CheckState = UCtlLimit.GetCheckState(.FunctionLimit.IsEnableBox, myEditState.BoxEnabledCheck.CheckState)
                chkPrint.CheckState = UCtlLimit.GetCheckState(.FunctionLimit.IsEnablePrint, myEditState.PrintEnabledCheck.CheckState)
                chkPrintSend.CheckState = UCtlLimit.GetCheckState(.FunctionLimit.IsEnablePrintSend, myEditState.PrintSendEnabledCheck.CheckState)
                chkColorSend.CheckState = UCtlLimit.GetCheckState(.ColorSend.IsSend, myEditState.ColorSendEnabledCheck.CheckState)
                chkScanToUsb.CheckState = UCtlLimit.GetCheckState(.FunctionLimit.IsEnableScanToUsb, myEditState.ScanToUSBEnabledCheck.CheckState)
                chkAuthDevice.CheckState = UCtlLimit.GetCheckState(.FunctionLimit.IsEnableAuthDevice, myEditState.EnableAuthDevice.CheckState)
                chkMobilePrint.CheckState = UCtlLimit.GetCheckState(.FunctionLimit.IsEnableMobilePrint, myEditState.EnableMobilePrint.CheckState)
                chkWebBrowser.CheckState = UCtlLimit.GetCheckState(.FunctionLimit.IsEnableWebBrowser, myEditState.EnableWebBrowser.CheckState)
                chkUsbRead.CheckState = UCtlLimit.GetCheckState(.FunctionLimit.IsEnableUsbRead, myEditState.EnableUsbRead.CheckState)
                ' If no option carries the stored value, nothing is selected. getValue then
                ' returns "" and GUIToObject leaves EnableAddressManualInput as it was.
                selectValue(cmbAddressManualInput, .FunctionLimit.EnableAddressManualInput)

                ' カウンターと現在の上限は1件の編集だけ表示する
                ctlLimit.ctlTotal.SetValue(UCtlLimit.GetCheckState(.TotalPrint.IsLimitOn, myEditState.LimitSetting.TotalLimit.CheckState), _
                                           .TotalPrint.Limit, getCounterText(myEditUserInfo.AuthCounter.TotalCounter), _
                                           getLimitText(myOriginalUserInfo.AuthUserSetting.TotalPrint.IsLimitOn, myOriginalUserInfo.AuthUserSetting.TotalPrint.Limit), objDefine.TotalPrint.Limit)
                ' The color and black-and-white counters take objColorManage. In a multi-user
                ' edit, getCounterText and getLimitText give "", so no single user's counter or
                ' limit is shown.
                ctlLimit.ctlColor.SetValue(UCtlLimit.GetCheckState(.ColorPrint.IsLimitOn, myEditState.LimitSetting.ColorLimit.CheckState), _
                                           .ColorPrint.Limit, getCounterText(myEditUserInfo.AuthCounter.ColorCounter(objColorManage)), _
                                           getLimitText(myOriginalUserInfo.AuthUserSetting.ColorPrint.IsLimitOn, myOriginalUserInfo.AuthUserSetting.ColorPrint.Limit), objDefine.ColorPrint.Limit)
                ctlLimit.ctlBw.SetValue(UCtlLimit.GetCheckState(.BwPrint.IsLimitOn, myEditState.LimitSetting.BwLimit.CheckState), _
                                        .BwPrint.Limit, getCounterText(myEditUserInfo.AuthCounter.BwCounter(objColorManage)), _
                                        getLimitText(myOriginalUserInfo.AuthUserSetting.BwPrint.IsLimitOn, myOriginalUserInfo.AuthUserSetting.BwPrint.Limit), objDefine.BwPrint.Limit)
                ' The counter clear box uses the same helper with IsExecuteCounterClear, which
                ' GUIToObject later sets from this box.
                ctlLimit.chkClearCounter_Acs.CheckState = UCtlLimit.GetCheckState(myEditUserInfo.IsExecuteCounterClear, myEditState.LimitSetting.ClearCounterCheck.CheckState)
                ' The box row shows myUserBoxCount as its counter and takes its maximum from
                ' objDefine, like the print rows.
                ctlBoxLimit.ctlBox.SetValue(UCtlLimit.GetCheckState(.BoxNumberLimit.IsLimitOn, myEditState.BoxLimitSetting.BoxLimit.CheckState), _
                                            .BoxNumberLimit.Limit, getCounterText(myUserBoxCount), _
                                            getLimitText(myOriginalUserInfo.AuthUserSetting.BoxNumberLimit.IsLimitOn, myOriginalUserInfo.AuthUserSetting.BoxNumberLimit.Limit), objDefine.BoxNumberLimit.Limit)

                With .ReferLicence
                    chkReferLevelEnable_Acs.CheckState = UCtlLimit.GetCheckState(.ReferLevelSetting.IsEnableReferLevel, myEditState.ReferSetting.ReferLevelEnabledCheck.CheckState)
                    selectValue(cmbReferLevel, .ReferLevelSetting.ReferLevel)
                    chkReferGroupEnable_Acs.CheckState = UCtlLimit.GetCheckState(.ReferGroupSetting.IsEnableReferGroup, myEditState.ReferSetting.ReferGroupEnabledCheck.CheckState)
                    ' One item is added per refer group, in list order. EditState keeps only slots
                    ' 0 to 19, so Math.Min makes every later group read slot 19; for example,
                    ' index 23 reads ReferSetting(19).
                    For intIndex As Integer = 0 To .ReferGroupSetting.ReferGroupList.Count - 1
                        clbReferGroup.Items.Add(.ReferGroupSetting.ReferGroupList(intIndex).ReferGroupNo, _
                                                UCtlLimit.GetCheckState(.ReferGroupSetting.ReferGroupList(intIndex).IsEnable, myEditState.ReferSetting(Math.Min(intIndex, 19)).CheckState))
                    Next
                End With
                ctlAccountStop.chkData_Acs.CheckState = UCtlLimit.GetCheckState(.IsAccountStop, myEditState.AccountStopSetting.CheckState)
            End With

            ' These flags are set after all values are filled. GUIToObject reads each control's
            ' EditCheckState or IsEdit into EditState.
            txtPassword.MultiEdit = Not mySingle
            txtMailAddress.MultiEdit = Not mySingle
            cmbTrackName.MultiEdit = Not mySingle
            ctlLimit.MultiEdit = Not mySingle
            ctlBoxLimit.MultiEdit = Not mySingle
            ctlAccountStop.MultiEdit = Not mySingle
        End Sub

        ''' <summary>選択肢(CComboBoxListItem)から値の項目を選ぶ</summary>
        Private Sub selectValue(ByVal cmbTarget As ComboBox, ByVal strValue As String)
            ' Compares every item without stopping, so if several carry the value the last one
            ' wins. Because the loop variable is typed, any item that is not a CComboBoxListItem
            ' throws InvalidCastException.
            For Each objItem As CComboBoxListItem In cmbTarget.Items
                If objItem.ValueMember = strValue Then
                    cmbTarget.SelectedItem = objItem
                End If
            Next
        End Sub

        ''' <summary>選んだ値(未選択・空欄は "")</summary>
        Private Function getValue(ByVal cmbTarget As ComboBox) As String
            ' No selection gives "", the same result as an item whose ValueMember is blank, and
            ' callers treat both as no value chosen.
            If cmbTarget.SelectedItem Is Nothing Then
                Return ""
            End If
            Return CType(cmbTarget.SelectedItem, CComboBoxListItem).ValueMember
        End Function

        ''' <summary>カウンター値の表示(複数件の編集では表示しない)</summary>
        Private Function getCounterText(ByVal intCounter As Integer) As String
            If mySingle Then
                ' A multi-user edit returns "" instead, since there is no single counter to show.
                Return intCounter.ToString
            End If
            Return ""
        End Function

        ''' <summary>装置の上限値の表示(複数件の編集では表示しない)</summary>
        Private Function getLimitText(ByVal blnLimitOn As Boolean, ByVal strLimit As String) As String
            If mySingle Then
                ' GetBoxLimit formats the device value for all four rows, the print limits
                ' included.
                Return myParameterInfo.GetBoxLimit(blnLimitOn, strLimit)
            End If
            Return ""
        End Function
#End Region

#Region "ボタン"
        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
            Dim strErrorResource As String = ""

            ' Input is copied first in both modes, so that Validator sees the entered values.
            Call GUIToObject()
            If mySingle Then
                With myDeviceInfo.DeviceData
                    ' On failure, the message for the resource left in strErrorResource is shown.
                    ' Return then keeps the dialog open because DialogResult is never set.
                    If Not Utility.CUser.Validator(myEditUserInfo, .DeviceAdminSetting.PermanentSetting.Security, .Authentication.AuthSetting, _
                                                   myListIndex, .Authentication.UserCollection, myTrackInfoCollection, _
                                                   Utility.CUser.IsVisibleTrackSetting(myDeviceInfo), strErrorResource, _
                                                   .DeviceAdminSetting.PermanentSetting.AuthDeviceSetting) Then
                        myMessageBox.ShowErrorMsg(strErrorResource, "")
                        Return
                    End If
                End With
            End If
            Me.DialogResult = DialogResult.OK
        End Sub

        Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
            Help.ShowHelp(Me, myParameterInfo.HelpFolderPath & CParameterInfo.HELP_FILE_NAME)
        End Sub

        ''' <summary>
        ''' 入力を EditUserInfo と(複数件の編集の)EditState に移す
        ''' </summary>
        Private Sub GUIToObject()
            ' Reused for each refer group to carry the list's state into both the user object and
            ' EditState.
            Dim enmState As CheckState

            With myEditUserInfo.AuthUserSetting
                If mySingle Then
                    .UserName = txtName.Text
                End If
                .Password = txtPassword.txtData.Text
                .Address = txtMailAddress.txtData.Text
                .TrackName = CStr(cmbTrackName.cmbData.SelectedItem)
                ' 部門は名称で選び、番号はその部門のもの
                If mySingle Then
                    ' TrackID is cleared and then taken from the department whose name matches.
                    ' The blank item gives "", and a duplicated name gives the last match. The
                    ' whole collection is searched, not only the listed entries, and a multi-user
                    ' edit leaves TrackID untouched.
                    .TrackID = ""
                    For Each objTrackInfo As CTrackInfo In myTrackInfoCollection
                        If .TrackName <> "" AndAlso objTrackInfo.TrackSetting.TrackName = .TrackName Then
                            .TrackID = objTrackInfo.TrackSetting.TrackID
                        End If
                    Next
                End If
                .ColorPrint.IsPrint = chkColorPrint.Checked
                .BwPrint.IsPrint = chkBwPrint.Checked
                .FunctionLimit.IsEnableCopy = chkCopy.Checked
                .FunctionLimit.IsEnableScan = chkScan.Checked
                .FunctionLimit.IsEnableFaxSend = chkFaxSend.Checked
                .FunctionLimit.IsEnableBox = chkBox.Checked
                .FunctionLimit.IsEnablePrint = chkPrint.Checked
                .FunctionLimit.IsEnablePrintSend = chkPrintSend.Checked
                .ColorSend.IsSend = chkColorSend.Checked
                .FunctionLimit.IsEnableScanToUsb = chkScanToUsb.Checked
                .FunctionLimit.IsEnableAuthDevice = chkAuthDevice.Checked
                .FunctionLimit.IsEnableMobilePrint = chkMobilePrint.Checked
                .FunctionLimit.IsEnableWebBrowser = chkWebBrowser.Checked
                .FunctionLimit.IsEnableUsbRead = chkUsbRead.Checked
                ' 選択肢にない値(選ばれていない)はそのまま
                If getValue(cmbAddressManualInput) <> "" Then
                    .FunctionLimit.EnableAddressManualInput = getValue(cmbAddressManualInput)
                End If
                ' IsLimitOn is true only for Checked, so an Indeterminate row (mixed values in a
                ' multi-user edit) is stored as off. The Indeterminate state itself is kept in
                ' EditState.LimitSetting below.
                .TotalPrint.IsLimitOn = (ctlLimit.ctlTotal.LimitState = CheckState.Checked)
                .TotalPrint.Limit = ctlLimit.ctlTotal.Limit
                .ColorPrint.IsLimitOn = (ctlLimit.ctlColor.LimitState = CheckState.Checked)
                .ColorPrint.Limit = ctlLimit.ctlColor.Limit
                .BwPrint.IsLimitOn = (ctlLimit.ctlBw.LimitState = CheckState.Checked)
                .BwPrint.Limit = ctlLimit.ctlBw.Limit
                .BoxNumberLimit.IsLimitOn = (ctlBoxLimit.ctlBox.LimitState = CheckState.Checked)
                .BoxNumberLimit.Limit = ctlBoxLimit.ctlBox.Limit
                .ReferLicence.ReferLevelSetting.IsEnableReferLevel = chkReferLevelEnable_Acs.Checked
                .ReferLicence.ReferLevelSetting.ReferLevel = getValue(cmbReferLevel)
                .ReferLicence.ReferGroupSetting.IsEnableReferGroup = chkReferGroupEnable_Acs.Checked
                ' Uses the same index into clbReferGroup, which Load filled from this same list,
                ' so the counts agree. States for index 20 and up reach the user object but not
                ' EditState.
                For intIndex As Integer = 0 To .ReferLicence.ReferGroupSetting.ReferGroupList.Count - 1
                    enmState = clbReferGroup.GetItemCheckState(intIndex)
                    .ReferLicence.ReferGroupSetting.ReferGroupList(intIndex).IsEnable = (enmState = CheckState.Checked)
                    If intIndex <= 19 Then
                        myEditState.ReferSetting(intIndex).CheckState = enmState
                    End If
                Next
                .IsAccountStop = ctlAccountStop.chkData_Acs.Checked
            End With
            ' The clear request is kept on CUserInfo rather than on AuthUserSetting, matching
            ' where Load read it.
            myEditUserInfo.IsExecuteCounterClear = ctlLimit.chkClearCounter_Acs.Checked

            With myEditState
                ' Text and department entries take the controls' EditCheckState, while the check
                ' boxes copy their own tri-state.
                .PasswordText.CheckState = txtPassword.EditCheckState
                .MailAddressText.CheckState = txtMailAddress.EditCheckState
                .TrackCombo.CheckState = cmbTrackName.EditCheckState
                .ColorEnabledCheck.CheckState = chkColorPrint.CheckState
                .BwEnabledCheck.CheckState = chkBwPrint.CheckState
                .CopyEnabledCheck.CheckState = chkCopy.CheckState
                .ScanEnabledCheck.CheckState = chkScan.CheckState
                .FaxEnabledCheck.CheckState = chkFaxSend.CheckState
                .BoxEnabledCheck.CheckState = chkBox.CheckState
                .PrintEnabledCheck.CheckState = chkPrint.CheckState
                .PrintSendEnabledCheck.CheckState = chkPrintSend.CheckState
                .ColorSendEnabledCheck.CheckState = chkColorSend.CheckState
                .ScanToUSBEnabledCheck.CheckState = chkScanToUsb.CheckState
                .EnableAuthDevice.CheckState = chkAuthDevice.CheckState
                .EnableMobilePrint.CheckState = chkMobilePrint.CheckState
                .EnableWebBrowser.CheckState = chkWebBrowser.CheckState
                .EnableUsbRead.CheckState = chkUsbRead.CheckState
                ' 選択肢は空欄(値が異なる)でなければ変更する
                .AddressManualInputEnabled.CheckState = If(getValue(cmbAddressManualInput) <> "", CheckState.Checked, CheckState.Unchecked)
                ' Both flags follow the single IsEdit of ctlLimit, so limits and counter settings
                ' are applied or skipped together.
                .LimitSetting.ExecuteLimitSetting = ctlLimit.IsEdit
                .LimitSetting.ExecuteCounterSetting = ctlLimit.IsEdit
                .LimitSetting.TotalLimit.CheckState = ctlLimit.ctlTotal.LimitState
                .LimitSetting.ColorLimit.CheckState = ctlLimit.ctlColor.LimitState
                .LimitSetting.BwLimit.CheckState = ctlLimit.ctlBw.LimitState
                .LimitSetting.ClearCounterCheck.CheckState = ctlLimit.chkClearCounter_Acs.CheckState
                .BoxLimitSetting.ExecuteBoxLimitSetting = ctlBoxLimit.IsEdit
                .BoxLimitSetting.BoxLimit.CheckState = ctlBoxLimit.ctlBox.LimitState
                .ReferSetting.ReferLevelEnabledCheck.CheckState = chkReferLevelEnable_Acs.CheckState
                ' The refer level is marked as changed only when an option with a value is
                ' selected, the same rule as the address option above.
                .ReferSetting.ReferLevelCombo.CheckState = If(getValue(cmbReferLevel) <> "", CheckState.Checked, CheckState.Unchecked)
                .ReferSetting.ReferGroupEnabledCheck.CheckState = chkReferGroupEnable_Acs.CheckState
                ' 変更しない項目は値が異なる項目と同じく移さない
                If ctlAccountStop.IsEdit Then
                    .AccountStopSetting.CheckState = ctlAccountStop.chkData_Acs.CheckState
                Else
                    .AccountStopSetting.CheckState = CheckState.Indeterminate
                End If
            End With
        End Sub
#End Region

    End Class

End Namespace
