Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace GUI.MdiChild.AddressSetting

    ''' <summary>
    ''' アドレス帳：本文一覧画面
    ''' </summary>
    ''' <remarks>
    ''' スキャン送信メールの本文の一覧(状態・番号・本文)と削除、既定の本文(送信設定の本文番号)の設定。編集はない。
    ''' 画面と処理は件名一覧画面(MfpTitleSetting)のもので、一覧・列・既定の番号を本文のものにする。
    ''' </remarks>
    Public Class MfpTextSetting
        Inherits MfpTitleSetting

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="_DeviceManagementInfo">属性情報</param>
        ''' <param name="_DeviceInfo">装置情報</param>
        ''' <param name="_ParameterInfo">パラメータ情報</param>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            ' The base constructor already calls the overridden ListColumn when it sets up the
            ' columns, so the list starts with the content columns, not the subject ones.
            MyBase.New(_DeviceManagementInfo, _DeviceInfo, _ParameterInfo)
            ' The Name is set after the base constructor so that it replaces the one set by the
            ' base designer code.
            Me.Name = "MfpTextSetting"
        End Sub

        ''' <summary>本文の一覧(装置データの)</summary>
        Protected Overrides Function SettingList(ByVal objDeviceData As Device.CDeviceData) As IList
            ' A device data object is taken as a parameter, so the base can read the same list
            ' from both DeviceData and DeviceDataB02 when deleting.
            Return objDeviceData.DeviceAdminSetting.PermanentSetting.Scan.ContentSettingList
        End Function

        Protected Overrides ReadOnly Property ListColumn() As MainControl.CListView.CListColumnCollection
            Get
                Return m_ParameterInfo.ContentListColumn
            End Get
        End Property

        ''' <summary>本文の番号と文字列</summary>
        Protected Overrides Function EntryNo(ByVal objEntry As Object) As String
            ' The number is read by late binding, so an entry without a ContentNo member fails
            ' only at run time.
            Return objEntry.ContentNo
        End Function

        Protected Overrides Function EntryText(ByVal objEntry As Object) As String
            Return objEntry.Content
        End Function

        ''' <summary>既定の本文の番号(編集中)</summary>
        Protected Overrides Property DefaultNo() As String
            Get
                ' The setter is used by the base default-setting button, and the getter by the
                ' base caption in DispListView.
                Return EmailSetting.ContentNo
            End Get
            Set(ByVal value As String)
                EmailSetting.ContentNo = value
            End Set
        End Property

    End Class

End Namespace
