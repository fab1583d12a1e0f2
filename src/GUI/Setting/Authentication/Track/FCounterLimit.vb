Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Setting.Authentication.Track

    ''' <summary>
    ''' カウンター上限の一括設定画面(対象、計算方法、合計・カラー・白黒に加える値)
    ''' </summary>
    ''' <remarks>
    ''' 入力は CResultCounterLimitSetting.Varidator でチェックし、OKで閉じたときだけ結果に設定値を返す。
    ''' </remarks>
    Public Class FCounterLimit

        ''' <summary>
        ''' These fields are Protected and SetLimitControls is Overridable, so a derived form can
        ''' pass its own controls and definition.
        ''' </summary>
        Protected myParameterInfo As CParameterInfo
        Protected myDeviceInfo As CDevice
        Protected myResult As CResultCounterLimitSetting
        Private myMessageBox As CMessageBox

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="objDeviceInfo">装置情報</param>
        ''' <param name="objResult">対象と選択数・上限ありの数(結果の設定値を返す)</param>
        Public Sub New(ByVal objParameterInfo As CParameterInfo, ByVal objDeviceInfo As CDevice, ByVal objResult As CResultCounterLimitSetting)

            ' この呼び出しはデザイナーで必要です。
            InitializeComponent()

            myParameterInfo = objParameterInfo
            myDeviceInfo = objDeviceInfo
            myResult = objResult
            myMessageBox = New CMessageBox(objParameterInfo.MessageBoxTitle)
            CFormUtility.SetControlStyle(Me, Me.ToolTip1)
        End Sub

        ''' <summary>
        ''' 入力欄と上限値の定義(最大値・桁数)を結果に設定する
        ''' </summary>
        Protected Overridable Sub SetLimitControls()
            ' Hands the three checkbox, combo and max-length-label groups, together with the
            ' DefAuth_TrackSetting definition, to the result object. It is the first step of Load.
            myResult.SetControls(cmbLimitTotal, chkLimitTotal_Acs, lblLimitTotalMaxLength, _
                                 cmbLimitColor, chkLimitColor_Acs, lblLimitColorMaxLength, _
                                 cmbLimitBw, chkLimitBw_Acs, lblLimitBwMaxLength, Define.Validater.DefAuth_TrackSetting)
        End Sub

        Private Sub FCounterLimit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Call SetLimitControls()
            ' The designer text of the label gets the counts appended. Example: with 3 total, 2
            ' colour and 1 black-and-white limits among 10 items, it gains " (3 / 2 / 1 : 10)".
            With myResult
                ' 上限ありの数(合計・カラー・白黒)と対象数
                lblCntLmtSetting_No.Text &= " (" & .TotalSettingItemCount & " / " & .ColorSettingItemCount & " / " & .BwSettingItemCount & " : " & .DataCount & ")"
                ' Follows the same rule as FCounterClear: the selected-items target is enabled
                ' only when at least one item is selected.
                rdoSelectLimit_Acs.Enabled = (.SelectedItemCount > 0)
                rdoSelectLimit_Acs.Checked = (.Target = CResultCounterLimitSetting.TargetType.SelectedItem)
                rdoAllLimit_Acs.Checked = Not rdoSelectLimit_Acs.Checked
                ' Any calculation method other than AddOriginalLimitValue checks the
                ' add-to-counter choice instead.
                rdoAddToLimit_Acs.Checked = (.CalculationMethod = CResultCounterLimitSetting.CalculationMethodType.AddOriginalLimitValue)
                rdoAddToCounter_Acs.Checked = Not rdoAddToLimit_Acs.Checked
                chkForceUpdateSetting_Acs.Checked = .SettingOffToOn
            End With
            ' Called once directly so each combo box starts enabled or disabled to match its
            ' checkbox. The handler ignores sender and e, so Nothing is passed.
            Call chkLimit_CheckedChanged(Nothing, Nothing)
        End Sub

        'チェックした項目だけ値を入力できる
        Private Sub chkLimit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLimitTotal_Acs.CheckedChanged, chkLimitColor_Acs.CheckedChanged, chkLimitBw_Acs.CheckedChanged
            cmbLimitTotal.Enabled = chkLimitTotal_Acs.Checked
            cmbLimitColor.Enabled = chkLimitColor_Acs.Checked
            cmbLimitBw.Enabled = chkLimitBw_Acs.Checked
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
            ' An empty string means the input passed. Otherwise it is the message to show, and
            ' ErrorPosition names the field at fault.
            Dim strMessage As String = myResult.Varidator()

            If strMessage <> "" Then
                myMessageBox.ShowErrorMsg(strMessage, "")
                ' The colour and black-and-white positions focus their own combos. Every other
                ' position focuses the total combo.
                Select Case myResult.ErrorPosition
                    Case CResultCounterLimitSetting.ErrorPositionType.ColorLimit
                        cmbLimitColor.Focus()
                    Case CResultCounterLimitSetting.ErrorPositionType.BwLimit
                        cmbLimitBw.Focus()
                    Case Else
                        cmbLimitTotal.Focus()
                End Select
                Return
            End If

            With myResult
                ' Values are taken only after Varidator has returned an empty message, and
                ' unchecked items become -1.
                .SettingValueTotal = getSettingValue(chkLimitTotal_Acs, cmbLimitTotal)
                .SettingValueColor = getSettingValue(chkLimitColor_Acs, cmbLimitColor)
                .SettingValueBw = getSettingValue(chkLimitBw_Acs, cmbLimitBw)
                If rdoSelectLimit_Acs.Checked Then
                    .Target = CResultCounterLimitSetting.TargetType.SelectedItem
                Else
                    .Target = CResultCounterLimitSetting.TargetType.AllItem
                End If
                If rdoAddToLimit_Acs.Checked Then
                    .CalculationMethod = CResultCounterLimitSetting.CalculationMethodType.AddOriginalLimitValue
                Else
                    .CalculationMethod = CResultCounterLimitSetting.CalculationMethodType.AddCounterValue
                End If
                .SettingOffToOn = chkForceUpdateSetting_Acs.Checked
            End With
            Me.DialogResult = DialogResult.OK
        End Sub

        ''' <summary>設定する値(チェックしていない項目は -1:設定しない)</summary>
        Private Function getSettingValue(ByVal chkLimit As CheckBox, ByVal cmbLimit As ComboBox) As Integer
            If chkLimit.Checked Then
                ' Example: a checked item with the text "500" returns 500, and an unchecked item
                ' returns -1 whatever its text.
                Return CInt(cmbLimit.Text)
            End If
            Return -1
        End Function

        Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
            Help.ShowHelp(Me, myParameterInfo.HelpFolderPath & CParameterInfo.HELP_FILE_NAME)
        End Sub

    End Class

End Namespace
