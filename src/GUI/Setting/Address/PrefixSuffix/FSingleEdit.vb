Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent

Namespace GUI.Setting.Address.PrefixSuffix

    ''' <summary>
    ''' ファイル名の接頭語・接尾語を一件編集する画面
    ''' </summary>
    ''' <remarks>
    ''' 呼び出し元が EditIndex・EditScan(編集するスキャン設定の複製)・OriginalScan(装置の値)を設定して開く。
    ''' OKで閉じたときだけ EditScan の EditIndex 番目に入力値が入っている。
    ''' </remarks>
    Public Class FSingleEdit

#Region "変数"
        Private myParameterInfo As CParameterInfo
        Private myDeviceInfo As CDevice
        ''' <summary>
        ''' This index is used for both PrefixSettingList and SuffixSettingList, in EditScan and in
        ''' OriginalScan. It must be a valid position in all four lists before the form loads.
        ''' </summary>
        Private myEditIndex As Integer
        Private myEditScan As CScan
        Private myOriginalScan As CScan
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="objDeviceInfo">装置情報</param>
        Public Sub New(ByVal objParameterInfo As CParameterInfo, ByVal objDeviceInfo As CDevice)

            ' この呼び出しはデザイナーで必要です。
            InitializeComponent()

            myParameterInfo = objParameterInfo
            myDeviceInfo = objDeviceInfo
            CFormUtility.SetControlStyle(Me, Me.ToolTip1)
        End Sub
#End Region

#Region "プロパティ"
        ''' <summary>編集する行(0から)</summary>
        Public Property EditIndex() As Integer
            Get
                Return myEditIndex
            End Get
            Set(ByVal value As Integer)
                myEditIndex = value
            End Set
        End Property

        ''' <summary>編集するスキャン設定</summary>
        Public Property EditScan() As CScan
            Get
                Return myEditScan
            End Get
            Set(ByVal value As CScan)
                myEditScan = value
            End Set
        End Property

        ''' <summary>装置から読み込んだスキャン設定</summary>
        Public Property OriginalScan() As CScan
            Get
                Return myOriginalScan
            End Get
            Set(ByVal value As CScan)
                myOriginalScan = value
            End Set
        End Property
#End Region

#Region "イベント"
        Private Sub FSingleEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' Each text box is bound to its input definition from DefDevicePermanentSetting_Scan,
            ' to its label and to the shared required-field marker.
            With Define.Validater.DefDevicePermanentSetting_Scan
                txtPrefix.InitControl(.PrefixSetting.Prefix, PsaInputText.ControlType.TextBox, lblPrefix_Acs, lblNecessary, ToolTip1)
                txtSuffix.InitControl(.SuffixSetting.Suffix, PsaInputText.ControlType.TextBox, lblSuffix_Acs, lblNecessary, ToolTip1)
            End With
            ' Shows the row number counted from 1 and padded to two digits: index 0 gives "01" and
            ' index 9 gives "10". PadLeft never truncates, so index 99 gives "100".
            lblNumber.Text = (myEditIndex + 1).ToString().PadLeft(2, "0"c)
            ' The starting texts come from EditScan, not OriginalScan, so a row already edited
            ' earlier shows its edited value.
            txtPrefix.Text = myEditScan.PrefixSettingList(myEditIndex).Prefix
            txtSuffix.Text = myEditScan.SuffixSettingList(myEditIndex).Suffix
        End Sub

        ''' <summary>
        ''' 入力値をチェックして編集中のスキャン設定へ入れる(エラーならメッセージを出して閉じない)
        ''' </summary>
        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
            Dim strErrorResource As String = ""
            Dim objPrefix As Device.AdminSetting.Permanent.Parameter.CPrefixSetting = myEditScan.PrefixSettingList(myEditIndex)
            Dim objSuffix As Device.AdminSetting.Permanent.Parameter.CSuffixSetting = myEditScan.SuffixSettingList(myEditIndex)

            ' The typed text is stored in objPrefix and objSuffix before Validator checks
            ' myEditScan. If validation fails, the method returns without setting DialogResult, so
            ' the dialog stays open.
            objPrefix.Prefix = txtPrefix.Text
            objSuffix.Suffix = txtSuffix.Text
            If Not Utility.CPrefixSuffix.Validator(myEditScan, strErrorResource) Then
                Call New CMessageBox(myParameterInfo.MessageBoxTitle).ShowErrorMsg(strErrorResource, "")
                Return
            End If

            ' 装置の値に戻したときは装置の状態に戻す(呼び出し元は装置の値と同じなら未編集にする)
            With myOriginalScan
                ' The prefix and the suffix must both equal the device values at this index; only
                ' then are both EditFlag values copied from OriginalScan. Example: the device
                ' prefix is "A", it was earlier changed to "B" and is now typed as "A" again with
                ' the suffix unchanged, so both flags take the device's state. If either text
                ' differs, EditFlag is not touched here.
                If objPrefix.Prefix = .PrefixSettingList(myEditIndex).Prefix AndAlso objSuffix.Suffix = .SuffixSettingList(myEditIndex).Suffix Then
                    objPrefix.EditFlag = .PrefixSettingList(myEditIndex).EditFlag
                    objSuffix.EditFlag = .SuffixSettingList(myEditIndex).EditFlag
                End If
            End With
            ' Setting DialogResult closes the modal dialog with OK. This line is reached only
            ' after validation has passed.
            Me.DialogResult = DialogResult.OK
        End Sub

        Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
            Help.ShowHelp(Me, myParameterInfo.HelpFolderPath & CParameterInfo.HELP_FILE_NAME)
        End Sub
#End Region

    End Class

End Namespace
