Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Setting.Authentication.Track.Template

    ''' <summary>
    ''' 部門を追加するときのテンプレート(ホストの部門テンプレート)を選ぶ画面
    ''' </summary>
    ''' <remarks>OKで閉じたときだけ SelectedTemplate に選んだテンプレートを返す。</remarks>
    Public Class FList

        Private myParameterInfo As CParameterInfo
        Private myDeviceInfo As CDevice
        Private myUseDefault As Boolean
        Private myMessageBox As CMessageBox
        ''' <summary>
        ''' Fetched once in the constructor from the host's device view. Load fills the list from
        ''' it, and btnOK_Click indexes it with the same DefaultIndex, so both see the same
        ''' templates.
        ''' </summary>
        Private myTemplateList As CTrackTemplateList
        ''' <summary>
        ''' Stays Nothing until OK succeeds, so a caller that reads SelectedTemplate after Cancel
        ''' gets Nothing.
        ''' </summary>
        Private mySelectedTemplate As CTrackTemplate

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <param name="objDeviceInfo">装置情報</param>
        ''' <param name="blnUseDefault">既定のテンプレートを選んだ状態で開くか</param>
        Public Sub New(ByVal objParameterInfo As CParameterInfo, ByVal objDeviceInfo As CDevice, ByVal blnUseDefault As Boolean)

            ' この呼び出しはデザイナーで必要です。
            InitializeComponent()

            myParameterInfo = objParameterInfo
            myDeviceInfo = objDeviceInfo
            myUseDefault = blnUseDefault
            myMessageBox = New CMessageBox(objParameterInfo.MessageBoxTitle)
            myTemplateList = objParameterInfo.FDeviceView.GetTemplate().TrackTemplateList
            CFormUtility.SetControlStyle(Me, Me.ToolTip1)
        End Sub

        ''' <summary>選んだテンプレート</summary>
        Public ReadOnly Property SelectedTemplate() As CTrackTemplate
            Get
                Return mySelectedTemplate
            End Get
        End Property

        Private Sub FList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            lstTemplate.DisplayMember = "Name"
            For Each objTemplate As CTrackTemplate In myTemplateList
                lstTemplate.Items.Add(objTemplate)
            Next
            ' The default is preselected only when its index is below the item count. With three
            ' templates and DefaultIndex 3 the check is false, so the list opens with nothing
            ' selected instead of throwing.
            If myTemplateList.DefaultIndex < lstTemplate.Items.Count Then
                lstTemplate.SelectedIndex = myTemplateList.DefaultIndex
            End If
            rdoUseDefault.Checked = myUseDefault
            rdoUseTemplate.Checked = Not myUseDefault
            ' This is set directly because CheckedChanged fires only on a change. If
            ' rdoUseTemplate already had the requested value, the handler would not run and the
            ' list could keep the wrong enabled state.
            lstTemplate.Enabled = rdoUseTemplate.Checked
        End Sub

        Private Sub rdoUseTemplate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoUseTemplate.CheckedChanged
            lstTemplate.Enabled = rdoUseTemplate.Checked
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
            ' The default option ignores the list selection and takes the template at
            ' DefaultIndex. With the list option and nothing selected, the error is shown and
            ' Return leaves DialogResult unset, so the dialog stays open.
            If rdoUseDefault.Checked Then
                mySelectedTemplate = myTemplateList(myTemplateList.DefaultIndex)
            ElseIf lstTemplate.SelectedItem Is Nothing Then
                myMessageBox.ShowErrorMsg("Error_NoSelectItem", "")
                Return
            Else
                mySelectedTemplate = CType(lstTemplate.SelectedItem, CTrackTemplate)
            End If
            ' Setting DialogResult closes the modal dialog; the caller then reads
            ' SelectedTemplate.
            Me.DialogResult = DialogResult.OK
        End Sub

        Private Sub lnkHelp_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lnkHelp.LinkClicked
            ' The folder path and file name are joined with no separator added, so HelpFolderPath
            ' has to end with one.
            Help.ShowHelp(Me, myParameterInfo.HelpFolderPath & CParameterInfo.HELP_FILE_NAME)
        End Sub

    End Class

End Namespace
