' Plugin that adapts one device family to the host's AbstractDevicePlugin contract. It builds the
' device-info form through a load control, answers admin confirmation, and saves local files. It
' reports supported model keys from an XML file, or from a built-in list when that read fails. It
' converts a bulk file read in the V422 object format into every older data-object version. The
' plugin's m_TargetDeviceManagementInfo is shared state: GetDeviceInfoFormImpl and ConfirmAdmin
' replace it, and SaveLocalFile and the task getters read it. Several overrides just return False
' or Nothing.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
Imports DataObjectV2 = DRADEVIO.bt.psa.v2.DataObject
Imports DataObjectV23 = DRADEVIO.bt.psa.v2.DataObjectV23
Imports DataObjectV30 = DRADEVIO.bt.psa.v3.DataObjectV30
Imports DataObjectV31 = DRADEVIO.bt.psa.v3.DataObjectV31
Imports DataObjectV32 = DRADEVIO.bt.psa.v3.DataObjectV32
Imports DataObjectV322 = DRADEVIO.bt.psa.v4.DataObjectV322
Imports DataObjectV34 = DRADEVIO.bt.psa.v4.DataObjectV34
Imports DataObjectV345 = DRADEVIO.bt.psa.v4.DataObjectV345
Imports DataObjectV40 = DRADEVIO.bt.psa.v4.DataObjectV40
Imports DataObjectV401 = DRADEVIO.bt.psa.v4.DataObjectV401
Imports DataObjectV41 = DRADEVIO.bt.psa.v4.DataObjectV41
Imports DataObjectV42 = DRADEVIO.bt.psa.v4.DataObjectV42
Imports DataObjectV421 = DRADEVIO.bt.psa.v4.DataObjectV421
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422
Imports DataConvertV422 = DRADEVIO.bt.psa.v4.DataConvertV422
Imports SdkLibV422 = DRADEVIO.bt.psa.v4.SdkLibV422
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement

''' <summary>
''' Most overrides hand their work to MainControl classes and keep only
''' m_TargetDeviceManagementInfo. The file's remaining types are plain enums whose numeric values
''' follow declaration order.
''' </summary>
Public Class CCaldaLio
    Inherits AbstractDevicePlugin
#Region " コンストラクタ "
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Sub New()
        MyBase.New()

    End Sub
#End Region

#Region " DeviceInfoフォームを取得する "
    ''' <summary>
    ''' DeviceInfoフォームを取得する
    ''' </summary>
    ''' <returns>DeviceInfoフォーム</returns>
    Protected Overrides Function GetDeviceInfoFormImpl() As Form
        ' The log folder must be set before CreateLogFile runs, so the log is created under this
        ' plugin's LogFolderPath and not a folder left from an earlier setting.
        Library.CResource.LogFolderPath = LogFolderPath
        Library.CResource.CreateLogFile("")

        ' 制御クラス
        Dim _Control As New MainControl.CMfpLoadControl(m_TargetDeviceManagementInfo,
                                                        DataFolderPath, LogFolderPath, HelpFolderPath, Me, Nothing, False)

        ' DeviceInfoフォーム
        Dim _MainForm As Form = _Control.FirstLoadDeviceSetting()

        ' When FirstLoadDeviceSetting gives no form, nothing is replaced, the validator is not
        ' initialised, and Nothing reaches the caller.
        If _MainForm IsNot Nothing Then
            ' The form's management info replaces the plugin's own. CType throws
            ' InvalidCastException if the form is not an FDeviceView, so the load control must
            ' return that type.
            Me.m_TargetDeviceManagementInfo = CType(_MainForm, GUI.Main.FDeviceView).TargetDeviceManagementInfo
            ' The validator is initialised from the replaced info, so its market area,
            ' local-management flag and host address match what the form loaded.
            With Me.m_TargetDeviceManagementInfo
                '入力チェックのIPアドレスの同期先フォルダを設定する
                Define.Validater.Init(DataFolderPath, .MarketArea, .IsLocalFileManagement, .HostAddress)
            End With
        End If

        Return _MainForm

    End Function

#End Region

#Region " 対象Key値を取得する "
    ''' <summary>
    ''' 対象Key値を取得する
    ''' </summary>
    ''' <returns>対象Key値</returns>
    Protected Overrides Function GetTargetKeyCollectionImpl() As CDeviceKeyCollection

        ' Delegates to GetTargetDeviceCollection, so the XML file is read again on every call and
        ' no result is cached.
        Return Me.GetTargetDeviceCollection()

    End Function

#End Region

#Region " ローカルファイルを保存する "
    Public Overrides Function SaveLocalFile(ByVal loadFilename As String,
                                            ByVal loadCryptoKey As String,
                                            ByVal saveFileName As String,
                                            ByVal saveCryptoKey As String) As Boolean

        ' The current management info and help folder go with the four file and key arguments, and
        ' the Boolean from CLocalFileConctol is returned unchanged.
        Dim _Result As Boolean = MainControl.CLocalFileConctol.SaveLocalFile(loadFilename, loadCryptoKey,
                                                                             saveFileName, saveCryptoKey,
                                                                             m_TargetDeviceManagementInfo, HelpFolderPath)

        Return _Result

    End Function

#End Region

#Region " MarketArea用のコンボボックスを組み立てる "
    ''' <summary>
    ''' MarketArea用のコンボボックスを組み立てる
    ''' </summary>
    ''' <param name="_targetCombobox">組み立てるコンボボックス</param>
    Public Overrides Function SetMarketAreaDataSource(ByVal _targetCombobox As ComboBox) As System.Collections.ArrayList

        ' Three fixed entries in a fixed order, so the combo shows Japan, NorthAmerica, then
        ' Europe.
        Dim _DataSource As New System.Collections.ArrayList

        ' The stored value is the fixed English string, and the displayed text is looked up from
        ' resources under the key "MarketArea." plus that same value.
        _DataSource.Add(New DRADEVIO.bt.psa.v2.Library.Combo.CComboBoxListItem(
                        "Japan",
                        Library.CResource.GetResource("MarketArea.Japan", "", "")))

        _DataSource.Add(New DRADEVIO.bt.psa.v2.Library.Combo.CComboBoxListItem(
                        "NorthAmerica",
                        Library.CResource.GetResource("MarketArea.NorthAmerica", "", "")))

        _DataSource.Add(New DRADEVIO.bt.psa.v2.Library.Combo.CComboBoxListItem(
                        "Europe",
                        Library.CResource.GetResource("MarketArea.Europe", "", "")))

        _targetCombobox.DataSource = _DataSource
        ' These strings are property names on CComboBoxListItem used by data binding; a name that
        ' does not match a property breaks the value or display binding.
        _targetCombobox.ValueMember = "ValueMember"
        _targetCombobox.DisplayMember = "DisplayMember"

        ' The ArrayList is not returned; callers get the items only through the combo box's
        ' DataSource.
        Return Nothing

    End Function

#End Region

#Region " 管理者権限となるかを確認する "
    ''' <summary>
    ''' 管理者権限となるかを確認する
    ''' </summary>
    Public Overrides Function ConfirmAdmin(ByVal password As String, ByVal parentForm As System.Windows.Forms.Form) As Boolean

        ' The control gets the current management info and the plugin itself; parentForm is not
        ' passed on.
        Dim _Control As New MainControl.CConfirmAdminControl(m_TargetDeviceManagementInfo,
                                                              LogFolderPath, Me)
        Dim _Result As Boolean = _Control.Execute(password)

        ' Only a successful check replaces the stored info, using a Copy() of the control's info.
        ' A failed check leaves the previous info untouched.
        If _Result = True Then
            '認証に成功した場合
            m_TargetDeviceManagementInfo = _Control.DeviceManagementInfo.Copy()
        End If

        Return _Result

    End Function

#End Region

#Region " 管理者パスワードを変更する "
    ''' <summary>
    ''' 管理者パスワードを変更する
    ''' </summary>
    Public Overrides Function ChangeAdminPassword(ByVal oldPassword As String,
                                                  ByVal newPassword As String,
                                                  ByVal parentForm As System.Windows.Forms.Form) As Boolean

        ' Returns False for every input without reaching the device.
        Return False

    End Function

#End Region

#Region " 日付・時計を取得する "
    ''' <summary>
    ''' 日付・時計を取得する
    ''' </summary>
    Public Overrides Function GetDeviceDateTime(ByVal password As String,
                                                ByVal parentForm As System.Windows.Forms.Form,
                                                ByRef outDateTime As Date, ByRef outTimeZone As String) As Boolean

        ' Returns False for every input, and outDateTime and outTimeZone keep whatever values the
        ' caller passed in.
        Return False

    End Function

#End Region

#Region " 日付・時計を設定する "
    ''' <summary>
    ''' 日付・時計を設定する
    ''' </summary>
    Public Overrides Function ChangeDeviceDateTime(ByVal password As String,
                                                   ByVal parentForm As System.Windows.Forms.Form,
                                                   ByVal _SetToLocalPc As Boolean,
                                                   ByVal _DateTime As Date,
                                                   ByVal _TimeZone As String) As Boolean

        ' Returns False for every input without changing any device or local clock.
        Return False

    End Function

#End Region

#Region " 一括ファイルからデータの取得 "
    ''' <summary>
    ''' 一括ファイルから読み込み、V20クラス形式に変換して返す
    ''' </summary>
    ''' <param name="fileName">読み込み元のファイル名</param>
    ''' <param name="cryptoKey">保存用暗号化キー</param>
    ''' <returns>変換後の設定データ</returns>
    Public Overrides Function ConvertToV2DataFormat(ByVal fileName As String, ByVal cryptoKey As String) As DataObjectV2.CDevice

        ' ファイルから読み込み
        Dim _v422Data As DataObjectV422.CDevice = MainControl.CLocalFileConctol.GetDeviceData(fileName, cryptoKey)

        ' 変換
        Dim _v20Device As DataObjectV2.CDevice
        ' DeviceToV20 converts the device object, and the B02 data is converted by its own call
        ' and assigned over the DeviceDataB02 the first call produced.
        _v20Device = DataConvertV422.UnityToUnity.V422toV20.CConvertDevice.DeviceToV20(_v422Data)
        _v20Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V422toV20.CConvertDevice.DataDataToV20(_v422Data.DeviceDataB02)

        Return _v20Device

    End Function

    ''' <summary>
    ''' 一括ファイルから読み込み、対応するすべてのバージョンデータに変換して返す
    ''' </summary>
    ''' <param name="fileName">読み込み元のファイル名</param>
    ''' <param name="cryptoKey">保存用暗号化キー</param>
    ''' <returns>変換後の設定データ</returns>
    Public Overrides Function ConvertToAllDataFormat(ByVal fileName As String, ByVal cryptoKey As String) As DataObjectV2.IDevice()

        ' ファイルから読み込み
        Dim _v422Data As DataObjectV422.CDevice = MainControl.CLocalFileConctol.GetDeviceData(fileName, cryptoKey)

        ' 変換
        Dim _v421Device As DataObjectV421.CDevice
        ' The first seven targets (V421 to V322) are converted directly from the same loaded V422
        ' object, each as a device pass plus a separate B02 pass.
        _v421Device = DataConvertV422.UnityToUnity.V422toV421.CConvertDevice.DeviceToV421(_v422Data)
        _v421Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V422toV421.CConvertDevice.DataDataToV421(_v422Data.DeviceDataB02)

        Dim _v42Device As DataObjectV42.CDevice
        _v42Device = DataConvertV422.UnityToUnity.V422toV42.CConvertDevice.DeviceToV42(_v422Data)
        _v42Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V422toV42.CConvertDevice.DataDataToV42(_v422Data.DeviceDataB02)

        Dim _v41Device As DataObjectV41.CDevice
        _v41Device = DataConvertV422.UnityToUnity.V422toV41.CConvertDevice.DeviceToV41(_v422Data)
        _v41Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V422toV41.CConvertDevice.DataDataToV41(_v422Data.DeviceDataB02)

        Dim _v401Device As DataObjectV401.CDevice
        _v401Device = DataConvertV422.UnityToUnity.V422toV401.CConvertDevice.DeviceToV401(_v422Data)
        _v401Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V422toV401.CConvertDevice.DataDataToV401(_v422Data.DeviceDataB02)

        Dim _v345Device As DataObjectV345.CDevice
        _v345Device = DataConvertV422.UnityToUnity.V422toV345.CConvertDevice.DeviceToV345(_v422Data)
        _v345Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V422toV345.CConvertDevice.DataDataToV345(_v422Data.DeviceDataB02)

        Dim _v34Device As DataObjectV34.CDevice
        _v34Device = DataConvertV422.UnityToUnity.V422toV34.CConvertDevice.DeviceToV34(_v422Data)
        _v34Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V422toV34.CConvertDevice.DataDataToV34(_v422Data.DeviceDataB02)

        Dim _v322Device As DataObjectV322.CDevice
        _v322Device = DataConvertV422.UnityToUnity.V422toV322.CConvertDevice.DeviceToV322(_v422Data)
        _v322Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V422toV322.CConvertDevice.DataDataToV322(_v422Data.DeviceDataB02)

        Dim _v40Device As DataObjectV40.CDevice
        ' V40 is derived from the V34 result, not from V422, so _v34Device must be built first.
        _v40Device = DataConvertV422.UnityToUnity.V34toV40.CConvertDevice.DeviceToV40(_v34Device)
        _v40Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V34toV40.CConvertDevice.DataDataToV40(_v34Device.DeviceDataB02)

        Dim _v32Device As DataObjectV32.CDevice
        ' V32 comes from V40, so moving this above the V40 conversion would pass Nothing into the
        ' converter.
        _v32Device = DataConvertV422.UnityToUnity.V40toV32.CConvertDevice.DeviceToV32(_v40Device)
        _v32Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V40toV32.CConvertDevice.DataDataToV32(_v40Device.DeviceDataB02)

        Dim _v31Device As DataObjectV31.CDevice
        ' V31 depends on V32 in the same way.
        _v31Device = DataConvertV422.UnityToUnity.V32toV31.CConvertDevice.DeviceToV31(_v32Device)
        _v31Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V32toV31.CConvertDevice.DataDataToV31(_v32Device.DeviceDataB02)

        Dim _v30Device As DataObjectV30.CDevice
        ' V30 is built from V31 and is the common source for both V20 and V23 below.
        _v30Device = DataConvertV422.UnityToUnity.V31toV30.CConvertDevice.DeviceToV30(_v31Device)
        _v30Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V31toV30.CConvertDevice.DataDataToV30(_v31Device.DeviceDataB02)

        Dim _v20Device As DataObjectV2.CDevice
        ' V20 and V23 both read _v30Device, so either may run first, but both must follow V30.
        _v20Device = DataConvertV422.UnityToUnity.V30toV20.CConvertDevice.DeviceToV20(_v30Device)
        _v20Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V30toV20.CConvertDevice.DataDataToV20(_v30Device.DeviceDataB02)

        Dim _v23Device As DataObjectV23.CDevice
        ' V23 is a separate branch from V30, not a step after V20.
        _v23Device = DataConvertV422.UnityToUnity.V30toV23.CConvertDevice.DeviceToV23(_v30Device)
        _v23Device.DeviceDataB02 = DataConvertV422.UnityToUnity.V30toV23.CConvertDevice.DataDataToV23(_v30Device.DeviceDataB02)

        ' Dim result(13) declares indices 0 through 13, so the array has 14 elements.
        Dim result(13) As DataObjectV2.IDevice
        ' Slot 0 holds the loaded V422 object itself, not a converted copy. Slots do not follow
        ' conversion order: for example V40 sits in slot 8 between V322 and V31.
        result(0) = _v422Data
        result(1) = _v421Device
        result(2) = _v42Device
        result(3) = _v41Device
        result(4) = _v401Device
        result(5) = _v345Device
        result(6) = _v34Device
        result(7) = _v322Device
        result(8) = _v40Device
        result(9) = _v31Device
        result(10) = _v30Device
        result(11) = _v23Device
        result(12) = _v20Device
        ' V32 is converted fifth from the end but stored in the last slot, 13, so callers must not
        ' assume the array runs from newest to oldest version.
        result(13) = _v32Device

        Return result

    End Function

#End Region

#Region " 最終アクセス日を更新する "
    ''' <summary>
    ''' 最終アクセス日を更新する
    ''' </summary>
    ''' <param name="objDeviceManagementInfo">更新する管理情報</param>
    Public Sub NotifyLastAccessDate(ByRef objDeviceManagementInfo As CDeviceManagementInfo)
        '   ローカル管理でない場合は、Systemを更新
        '                   ローカル管理の場合は、選択されていても更新しない
        Dim _IsChangeList As Boolean = False
        ' One timestamp is taken once, so every entry updated in this call gets the same
        ' LastAccessDate.
        Dim _LastAccessDate As Date = Now

        ' SYSTEM is stamped only for non-local management. With local-file management it is never
        ' touched here, even though the other three may be.
        If objDeviceManagementInfo.IsLocalFileManagement = False Then
            objDeviceManagementInfo.LoadConfigList.ItemByFunction(
            CEnumDefine.EFunction.SYSTEM).LastAccessDate = _LastAccessDate
            _IsChangeList = True
        End If
        ' 選択ONの場合にもLoadOptionがOnDemandの場合にも更新
        With objDeviceManagementInfo.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.COUNTER)
            ' COUNTER is stamped only when DoLoad is on and the load is OnDemand or management is
            ' local. For example, local management with DoLoad on and a non-OnDemand option is
            ' stamped; the same entry under non-local management is not.
            If .DoLoad = True Then
                If (.LoadOption = CEnumDefine.ELoadOption.OnDemand) _
                Or (objDeviceManagementInfo.IsLocalFileManagement = True) Then
                    objDeviceManagementInfo.LoadConfigList.ItemByFunction(
                    CEnumDefine.EFunction.COUNTER).LastAccessDate = _LastAccessDate
                    _IsChangeList = True
                End If
            End If
        End With
        ' 選択ONの場合にもLoadOptionがOnDemandの場合にも更新
        With objDeviceManagementInfo.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.ADDRESS)
            ' ADDRESS follows the same rule as COUNTER: DoLoad on, plus OnDemand or local
            ' management.
            If .DoLoad = True Then
                If (.LoadOption = CEnumDefine.ELoadOption.OnDemand) _
                Or (objDeviceManagementInfo.IsLocalFileManagement = True) Then
                    objDeviceManagementInfo.LoadConfigList.ItemByFunction(
                    CEnumDefine.EFunction.ADDRESS).LastAccessDate = _LastAccessDate
                    _IsChangeList = True
                End If
            End If
        End With
        ' 選択ONの場合にもLoadOptionがOnDemandの場合にも更新
        With objDeviceManagementInfo.LoadConfigList.ItemByFunction(CEnumDefine.EFunction.AUTH)
            ' AUTH follows the same rule; when none of the four conditions holds, _IsChangeList
            ' stays False and no notification is sent.
            If .DoLoad = True Then
                If (.LoadOption = CEnumDefine.ELoadOption.OnDemand) _
                Or (objDeviceManagementInfo.IsLocalFileManagement = True) Then
                    objDeviceManagementInfo.LoadConfigList.ItemByFunction(
                    CEnumDefine.EFunction.AUTH).LastAccessDate = _LastAccessDate
                    _IsChangeList = True
                End If
            End If
        End With
        ' The entries have already been changed on the caller's object; the notification
        ' receives the result of Copy().
        If _IsChangeList = True Then
            'プラグイン独自のキーの情報が存在する場合にキャッシュしておく
            NotifyChangeDeviceManagement(
            objDeviceManagementInfo.Copy())
        End If

    End Sub

#End Region

#Region " Confirm admin "

    '******************************************************************************
    ''' <summary>
    ''' Confirm admin Task取得
    ''' </summary>
    ''' <returns>管理者パスワード確認タスク。</returns>
    '******************************************************************************
    Public Overrides Function GetConfirmAdminWithoutGuiTask() As IExecutableTask

        ' Returns Nothing, so callers get no confirm-admin task from this plugin.
        Return Nothing

    End Function

#End Region

#Region " Bulk copy "

#Region " Bulk copy source load "

    '******************************************************************************
    ''' <summary>
    ''' Bulk copy元.読込み Task取得
    ''' </summary>
    ''' <param name="LogFileName">ログファイル名</param>
    ''' <returns>コピー元になる機器を取得するためのタスク</returns>
    '******************************************************************************
    Public Overrides Function GetBulkCopySourceDeviceLoadTask(ByVal LogFileName As String) As IExecutableTask

        ' The task receives the log folder, the caller's log file name, the data folder and the
        ' crypto key.
        Dim _Task As New SdkLibV422.ExecutableTask.CBulkCopySourceDeviceLoadTask(LogFolderPath, LogFileName, Me.DataFolderPath, Me.CryptoKey)
        ' The task is given the result of Copy() and not the plugin's own
        ' TargetDeviceManagementInfo reference.
        _Task.DeviceManagementInfo = Me.TargetDeviceManagementInfo.Copy()

        Return _Task

    End Function

#End Region

#Region " Bulk copy destination confirm "

    '******************************************************************************
    ''' <summary>
    ''' Bulk copy先.確認 Task取得
    ''' </summary>
    ''' <param name="LogFileName">ログファイル名</param>
    ''' <returns>バルクコピー時にコピー先機種となるかの確認タスク</returns>
    '******************************************************************************
    Public Overrides Function GetBulkCopyDestinationConfirm(ByVal LogFileName As String) As IExecutableTask

        ' Returns Nothing for every log file name, so no destination-confirm task is offered.
        Return Nothing

    End Function

#End Region

#Region " Bulk copy write "

    '******************************************************************************
    ''' <summary>
    ''' バルクコピー時に機器へ書き込む為のタスクを返す
    ''' </summary>
    ''' <param name="_device">書き込むデバイスオブジェクト</param>
    ''' <param name="LogFileName">実行ログ名</param>
    ''' <returns>書き込み用タスク</returns>
    '******************************************************************************
    Public Overrides Function GetBulkCopyWriteTask(ByVal _device As DRADEVIO.bt.psa.v2.DataObject.CDevice, ByVal LogFileName As String) As IExecutableTask

        ' Returns Nothing for every device and log name, so no bulk-copy write task is offered.
        Return Nothing

    End Function

#End Region

#End Region

#Region "Get the object ID of the plugin support model(PluginMan.xml読込連動用)."
    ''' <summary>return the object ID of the plugin support model(PluginMan.xml読込連動用)</summary>
    Public Function GetTargetDeviceCollection() As CDeviceKeyCollection
        ' This instance is replaced on the next lines by ReadPluginXml's result or, if that is
        ' Nothing, by a new collection.
        Dim result As New CDeviceKeyCollection

        Const XmlFileName As String = "CaldaLio.xml"
        ' The XML is looked up under the application's startup folder, in the fixed relative
        ' plugins path, with the file name appended after a backslash.
        Dim pluginDirectory As String = System.IO.Path.Combine(Application.StartupPath, "plugins\PSDA\runtime\plugins")
        result = ReadPluginXml(pluginDirectory & "\" & XmlFileName)

        'デバグ用ダミー
        If result Is Nothing Then
            ' ReadPluginXml returns Nothing on any read or parse failure, and only then is this
            ' built-in list of sixteen keys used. A readable file with no entries yields an empty
            ' collection and skips the list.
            result = New CDeviceKeyCollection
            Dim key As CDeviceKey
            ' Keys come in pairs that differ only in the next-to-last OID component; both keys of
            ' a pair share the same display name. Every key uses firmware version "4.0".
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.1.1.2.1.70.2.1", "4.0", "DRADEVIO bizhub 652")
            ' Each key is added as a Copy, so reassigning key for the next entry does not touch
            ' keys already in the collection.
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.1.1.2.1.70.3.1", "4.0", "DRADEVIO bizhub 652")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.1.1.2.1.71.2.1", "4.0", "DRADEVIO bizhub 602")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.1.1.2.1.71.3.1", "4.0", "DRADEVIO bizhub 602")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.1.1.2.1.72.2.1", "4.0", "DRADEVIO bizhub 552")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.1.1.2.1.72.3.1", "4.0", "DRADEVIO bizhub 552")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.1.1.2.1.73.2.1", "4.0", "DRADEVIO bizhub 502")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.1.1.2.1.73.3.1", "4.0", "DRADEVIO bizhub 502")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.2.1.2.1.70.2.1", "4.0", "Generic 65BW-3")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.2.1.2.1.70.3.1", "4.0", "Generic 65BW-3")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.2.1.2.1.71.2.1", "4.0", "Generic 60BW-3")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.2.1.2.1.71.3.1", "4.0", "Generic 60BW-3")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.2.1.2.1.72.2.1", "4.0", "Generic 55BW-3")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.2.1.2.1.72.3.1", "4.0", "Generic 55BW-3")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.2.1.2.1.73.2.1", "4.0", "Generic 50BW-3")
            result.Add(key.Copy)
            key = New CDeviceKey("1.3.6.1.4.1.18334.1.2.1.2.1.73.3.1", "4.0", "Generic 50BW-3")
            result.Add(key.Copy)
        End If

        Return result
    End Function
#End Region

#Region " 機能を処理できるかどうかを返す "

    Public Overrides Function CanOperateFunctionEx(
    ByVal _func As CEnumDefine.EFunction,
    ByVal sysOid As String) As Boolean

        ' Only CONFIRMADMIN_FOR_READFILE is reported as supported. The answer does not depend on
        ' sysOid, so every model gets the same result.
        Select Case _func

            Case CEnumDefine.EFunction.CONFIRMADMIN_FOR_READFILE
                Return True

        End Select

        '処理できる場合は、Trueを返す
        '処理しない場合は、Falseを返す
        Return False

    End Function

#End Region

#Region " PluginManXmlから機種情報を読み込む "
    ''' <summary>
    ''' Builds one CDeviceKey for each SysObjectId element under a SysObjectIds child of the root.
    ''' Any exception yields Nothing rather than a partial collection.
    ''' </summary>
    Private Shared Function ReadPluginXml(ByVal _FileName As String) As CDeviceKeyCollection
        Dim doc As New Xml.XmlDocument
        ' With no resolver, external resources the file refers to, such as a DTD, are not fetched
        ' while loading.
        doc.XmlResolver = Nothing
        ' _Index counts SysObjectId elements seen so far. It pairs each one with the
        ' FirmwareVersion and DeviceDisplayName elements at the same position in document order.
        Dim _Index As Integer = 0
        Dim _SysOid As String = ""
        Dim _FrmVersion As String = ""
        Dim _ModelName As String = ""
        Dim _Key As CDeviceKey
        Dim _Result As New CDeviceKeyCollection
        Try
            doc.Load(_FileName)
            ' A missing file or malformed XML makes Load throw, which reaches the Catch and yields
            ' Nothing.
            For Each Node As Xml.XmlNode In doc.DocumentElement.ChildNodes
                If Node.Name = "SysObjectIds" Then
                    For Each _SysOid_Node As Xml.XmlNode In Node.ChildNodes
                        If _SysOid_Node.Name = "SysObjectId" Then
                            ' If several attributes are named Id, the last one wins. If there is
                            ' none, _SysOid keeps the previous entry's value, because it is
                            ' declared outside the loop.
                            For Each _Att As Xml.XmlAttribute In _SysOid_Node.Attributes
                                If _Att.Name.Equals("Id") Then
                                    _SysOid = _Att.InnerText
                                End If
                            Next
                            ' ファームバージョン、機種名
                            _FrmVersion = _SysOid_Node.SelectNodes("//FirmwareVersion").Item(_Index).InnerText
                            ' When fewer DeviceDisplayName elements exist than SysObjectId
                            ' entries, Item returns Nothing, InnerText throws
                            ' NullReferenceException, and the whole read falls to the Catch.
                            _ModelName = _SysOid_Node.SelectNodes("//DeviceDisplayName").Item(_Index).InnerText
                            ' 機種設定キー
                            _Key = New CDeviceKey(_SysOid, _FrmVersion, _ModelName)
                            ' A Copy is added, so _Key can be reassigned on the next entry without
                            ' changing the stored key.
                            _Result.Add(_Key.Copy)
                            _Index += 1
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            ' Keys added before the failure are cleared and the result becomes Nothing, which
            ' sends GetTargetDeviceCollection to its built-in list.
            _Result.Clear()
            _Result = Nothing
        End Try
        Return _Result
    End Function
#End Region

End Class

''' <summary>
''' Holds enums only; no members use them in the code here.
''' </summary>
Public Class CCaldaLioTypes
    ''' <summary>
    ''' Only the first member has an explicit value; each later one is one more than the previous,
    ''' giving 0 to 65. For example, AdminAll is 48. Inserting a member in the middle shifts every
    ''' later value, which matters anywhere these numbers are stored or compared.
    ''' </summary>
    Public Enum FunctionTreeNodeType
        PanelTypeNone = 0
        DeviceInfoRootType
        DeviceSystemType
        DeviceCounterType
        AuthRootType
        AuthAccountType
        AuthUserType
        AddressRootType
        AddressSpeedDialType
        AddressGroupType
        AddressProgramType
        AddressTitleType
        AddressTextType
        AddressPrefixSuffixType
        BoxRootType
        AdminRootType
        AdminOnLineSupportType
        AdminScanType
        AdminFaxRootType
        AdminFaxMultiLineType
        AdminSecurityRootType
        AdminPowerManageRootType
        AdminSleepSettingType
        AdminWeeklySettingType
        AdminOperatingDaySettingType
        AdminNetworkRootType
        AdminDnsType
        AdminRawType
        AdminIpFilterRootType
        AdminIpFilterAdmissionType
        AdminIpFilterRejectionType
        AdminNetWareType
        AdminIppType
        AdminFtpType
        AdminSnmpType
        AdminSmbType
        AdminAppleTalkType
        AdminBonjourType
        AdminLdapType
        AdminLdapServer1Type
        AdminLdapServer2Type
        AdminLdapServer3Type
        AdminLdapServer4Type
        AdminLdapServer5Type
        AdminEMailSmtpType
        AdminEMailPopType
        AdminTcpSocketType
        AdminTimeCompensationType
        AdminAll
        AuthModeServerType
        AdminNetworkFaxSettingType
        AdminSmimeSettingType
        AdminEmailSmtpSettingType
        AdminReferenceGroupSettingType
        AdminIpV6AddressSettingType
        AdminIpSecSettingType
        AdminWebDavServerSettingType
        AdminWebDavSettingType
        AdminWebServiceSettingType
        AdminPrintServiceSettingType
        AdminScanServiceSettingType
        AdminBoxSettingType
        DeviceInOutputType
        AuthDeviceInfoType
        AddressPageName
        AuthProhibitionSetting
    End Enum

    ''' <summary>
    ''' 編集状態の表示文字列の位置（CParameterInfoのEditModeListの添字）
    ''' </summary>
    Public Enum EditFlagType
        ''' <summary>
        ''' Per the summary, each value is an index into EditModeList. The order add 0, delete 1,
        ''' edit 2, nodata 3, none 4, err 5 must match that list's order.
        ''' </summary>
        add = 0
        delete
        edit
        nodata
        none
        err
    End Enum
End Class

Namespace Communication
''' <summary>
''' Three enums with the same members and values: FromDevice 0, FromCashFile 1, NoSetting 2. Each is
''' a separate type, so a value of one must be converted explicitly to be used as another.
''' </summary>
Public Class CAccessMfp
    Public Enum Auth
        FromDevice = 0
        FromCashFile
        NoSetting
    End Enum
    Public Enum Admin
        FromDevice = 0
        FromCashFile
        NoSetting
    End Enum
    Public Enum Abbr
        FromDevice = 0
        FromCashFile
        NoSetting
    End Enum
End Class
End Namespace
