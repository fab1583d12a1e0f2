Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.MdiChild.AddressSetting

    ''' <summary>
    ''' アドレス帳：登録状況画面(短縮・グループ・プログラムキーの登録数/件数とエラー数)
    ''' </summary>
    ''' <remarks>CParameterInfo.UpdateTree が編集のたびに DispData を呼んで表示し直す。</remarks>
    Public Class MfpAddressInfo
        Inherits AbstractMfpView

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="_DeviceManagementInfo">属性情報</param>
        ''' <param name="_DeviceInfo">装置情報</param>
        ''' <param name="_ParameterInfo">パラメータ情報</param>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            ' The base constructor stores the device and parameter fields before
            ' InitializeComponent runs.
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)

            'この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            'コントロールのスタイル適用
            CFormUtility.SetControlStyle(Me, ToolTip1)
        End Sub
#End Region

#Region "表示"
        ''' <summary>
        ''' 登録数・件数・エラー数を表示する
        ''' </summary>
        Public Sub DispData()
            ' The same three variables serve all three kinds. Each DataCount call fills them
            ' afresh, and only the entry count is passed on.
            Dim intEntryCount As Integer
            Dim intEmptyCount As Integer
            Dim intErrorCount As Integer

            With m_DeviceInfo.DeviceData.Address
                Utility.CAbbr.DataCount(.AbbrCollection, intEntryCount, intEmptyCount, intErrorCount)
                ' The error count shown is taken by counting IsError entries directly, not from
                ' intErrorCount. The maximum is the collection's size, so 120 entries in 1000
                ' slots show 120 and 1000.
                dispCount(lblEntryAbbr, lblMaxAbbr, lblErrorAbbr, intEntryCount, .AbbrCollection.Count, _
                          .AbbrCollection.Where(Function(objItem) objItem.IsError()).Count())

                ' Groups are counted the same way as speed dials: entries from DataCount, the
                ' maximum from the collection size, and errors by IsError.
                Utility.CGroupAbbr.DataCount(.GroupAbbrCollection, intEntryCount, intEmptyCount, intErrorCount)
                dispCount(lblEntryGroup, lblMaxGroup, lblErrorGroup, intEntryCount, .GroupAbbrCollection.Count, _
                          .GroupAbbrCollection.Where(Function(objItem) objItem.IsError()).Count())

                ' Program keys follow the same pattern, so all three rows of labels show the same
                ' kind of figures.
                Utility.CProgramKey.DataCount(.ProgramKeyCollection, intEntryCount, intEmptyCount, intErrorCount)
                dispCount(lblEntryProgram, lblMaxProgram, lblErrorProgram, intEntryCount, .ProgramKeyCollection.Count, _
                          .ProgramKeyCollection.Where(Function(objItem) objItem.IsError()).Count())
            End With
        End Sub

        ''' <summary>
        ''' 一種類分の件数を表示する
        ''' </summary>
        Private Sub dispCount(ByVal lblEntry As Label, ByVal lblMax As Label, ByVal lblError As Label, _
                              ByVal intEntryCount As Integer, ByVal intMaxCount As Integer, ByVal intErrorCount As Integer)
            ' Each label shows a plain number; the labels for the three kinds are passed in by
            ' DispData.
            lblEntry.Text = intEntryCount.ToString()
            lblMax.Text = intMaxCount.ToString()
            lblError.Text = intErrorCount.ToString()
        End Sub

        ''' <summary>
        ''' Load shows the counts once. Every later refresh happens when DispData is called from
        ''' outside this view.
        ''' </summary>
        Private Sub MfpAddressInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            Me.DispData()
        End Sub
#End Region

    End Class

End Namespace
