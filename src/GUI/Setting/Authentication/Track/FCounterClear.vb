Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Setting.Authentication.Track

    ''' <summary>
    ''' カウンタークリアの対象(選択した部門・全部門)を選ぶ画面
    ''' </summary>
    ''' <remarks>OKで閉じたときだけ結果の Target を設定する。</remarks>
    Public Class FCounterClear

        Private myParameterInfo As CParameterInfo
        Private myDeviceInfo As CDevice
        ''' <summary>
        ''' This object is shared with the caller. SelectedItemCount and the current Target are read
        ''' on Load, and Target is written back only on OK.
        ''' </summary>
        Private myResult As CResultCounterLimitSetting

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="objDeviceInfo">装置情報</param>
        ''' <param name="objResult">対象と選択数(結果の対象を返す)</param>
        Public Sub New(ByVal objParameterInfo As CParameterInfo, ByVal objDeviceInfo As CDevice, ByVal objResult As CResultCounterLimitSetting)

            ' この呼び出しはデザイナーで必要です。
            InitializeComponent()

            myParameterInfo = objParameterInfo
            myDeviceInfo = objDeviceInfo
            myResult = objResult
            CFormUtility.SetControlStyle(Me, Me.ToolTip1)
        End Sub

        Private Sub FCounterClear_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' 選択がなければ全件だけを選べる
            rdoSelectClear_Acs.Enabled = (myResult.SelectedItemCount > 0)
            rdoSelectClear_Acs.Checked = (myResult.Target = CResultCounterLimitSetting.TargetType.SelectedItem)
            ' The all-items choice is checked whenever the selected-items choice is not, so
            ' exactly one of the two starts checked.
            rdoAllClear_Acs.Checked = Not rdoSelectClear_Acs.Checked
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
            ' Cancel never reaches this handler, so in that case the caller's Target keeps its
            ' previous value.
            If rdoSelectClear_Acs.Checked Then
                myResult.Target = CResultCounterLimitSetting.TargetType.SelectedItem
            Else
                myResult.Target = CResultCounterLimitSetting.TargetType.AllItem
            End If
            Me.DialogResult = DialogResult.OK
        End Sub

        Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
            Help.ShowHelp(Me, myParameterInfo.HelpFolderPath & CParameterInfo.HELP_FILE_NAME)
        End Sub

    End Class

End Namespace
