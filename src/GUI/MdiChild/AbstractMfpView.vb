Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace GUI.MdiChild

    ''' <summary>
    ''' 機能ツリーで選択された機能を表示する画面の基底クラス
    ''' </summary>
    ''' <remarks>
    ''' FDeviceViewが右側の表示領域に置き、CParameterInfoが機能ツリーの位置で保持する。
    ''' 一覧を持つ画面は下の Overridable メンバーを Overrides して、FDeviceViewのメニューから呼ばれる。
    ''' </remarks>
    Public Class AbstractMfpView
        Inherits System.Windows.Forms.UserControl

#Region "変数"
        ''' <summary>
        ''' State shared by every view: the device record, the device whose data is being edited,
        ''' and the parameter object through which views reach FDeviceView, message titles and the
        ''' tree. Each Overridable member below is empty here, so a view that does not override one
        ''' ignores that menu command.
        ''' </summary>
        Protected m_DeviceManagementInfo As CDeviceManagementInfo
        Protected m_DeviceInfo As CDevice
        Protected m_ParameterInfo As CParameterInfo
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="_DeviceManagementInfo">装置管理情報</param>
        ''' <param name="_DeviceInfo">装置情報(編集対象)</param>
        ''' <param name="_ParameterInfo">パラメータ情報</param>
        Public Sub New(ByVal _DeviceManagementInfo As CDeviceManagementInfo, ByVal _DeviceInfo As CDevice, ByVal _ParameterInfo As CParameterInfo)
            ' Subclasses call this constructor before their own InitializeComponent. The three
            ' fields are therefore already set when the subclass's initialisation code reads them.
            MyBase.New()
            m_DeviceManagementInfo = _DeviceManagementInfo
            m_DeviceInfo = _DeviceInfo
            m_ParameterInfo = _ParameterInfo
        End Sub
#End Region

#Region "FDeviceViewから呼ばれる処理"
        ''' <summary>
        ''' 一覧を表示し直す
        ''' </summary>
        Public Overridable Sub DispListView()
        End Sub

        ''' <summary>
        ''' 画面の状態に合わせて編集メニュー・ボタンの有効状態を設定する
        ''' </summary>
        Public Overridable Sub SetButtonsEnabled()
        End Sub

        ''' <summary>
        ''' 選択行をFDeviceViewのクリップボードへコピーする
        ''' </summary>
        Public Overridable Sub CopyProcess()
        End Sub

        ''' <summary>
        ''' FDeviceViewのクリップボードの内容を貼り付ける
        ''' </summary>
        Public Overridable Sub PasteProcess()
        End Sub

        ''' <summary>
        ''' カウンタをクリアする
        ''' </summary>
        Public Overridable Sub ClearCounterProcess()
        End Sub

        ''' <summary>
        ''' 上限を設定する
        ''' </summary>
        Public Overridable Sub CounterLimitSettingProcess()
        End Sub

        ''' <summary>
        ''' 表示内容を更新する
        ''' </summary>
        Public Overridable Sub Refrash()
        End Sub

        ''' <summary>
        ''' ICカードのシリアル値を読み込む
        ''' </summary>
        Public Overridable Sub CardIdSerialRead()
        End Sub
#End Region

    End Class

End Namespace
