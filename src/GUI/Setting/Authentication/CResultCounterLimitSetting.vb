' Backs a settings dialog that sets total, color and black-and-white counter limits on track or
' user entries. SetControls keeps the three combo boxes and check boxes, works out each field's
' upper bound and shows it in a label. Varidator then checks the checked fields against those
' bounds and records which control failed. Once the SettingValue properties, CalculationMethod and
' SettingOffToOn are set, UpdateLimitSettingTrack or UpdateLimitSettingUser computes each new
' limit through SetLimitSetting, clamped to the bounds from SetControls. The counter-clear methods
' only mark an entry for clearing and adjust its edit flag.
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Auth

Namespace GUI.Setting.Authentication
    Public Class CResultCounterLimitSetting

#Region "列挙型"

        '計算方法
        Public Enum CalculationMethodType As Integer
            ''' <summary>
            ''' Each new limit is the entry's current counter plus the entered value, e.g. counter
            ''' 120 plus 50 gives 170.
            ''' </summary>
            AddCounterValue = 0
            ''' <summary>
            ''' Each new limit is the entry's existing limit value plus the entered value, e.g. 300
            ''' plus 50 gives 350.
            ''' </summary>
            AddOriginalLimitValue = 1
        End Enum

        '入力をエラーとした場合のコントロール位置
        Public Enum ErrorPositionType As Integer
            ''' <summary>
            ''' NoError is the starting value. Varidator reports the nothing-checked case as
            ''' TotalChecked and a bad value as the matching Limit position.
            ''' </summary>
            NoError = 0
            TotalChecked = 1
            ColorChecked = 2
            BwChecked = 3
            TotalLimit = 4
            ColorLimit = 5
            BwLimit = 6
        End Enum

        'トラックデータリストの対象
        Public Enum TargetType As Integer
            SelectedItem = 0
            AllItem = 1
        End Enum

#End Region

#Region "データメンバー"

        '値のチェック用の最大値(合計)
        Private myLimitMaxTotal As Integer
        '値のチェック用の最大値(カラー)
        Private myLimitMaxColor As Integer
        '値のチェック用の最大値(白黒)
        Private myLimitMaxBw As Integer

        '合計欄のコンボボックス
        Private myComboTotal As System.Windows.Forms.ComboBox
        'カラー欄のコンボボックス
        Private myComboColor As System.Windows.Forms.ComboBox
        '白黒欄のコンボボックス
        Private myComboBw As System.Windows.Forms.ComboBox

        '合計欄のチェックボックス
        Private myCheckTotal As System.Windows.Forms.CheckBox
        'カラー欄のチェックボックス
        Private myCheckColor As System.Windows.Forms.CheckBox
        '白黒欄のチェックボックス
        Private myCheckBw As System.Windows.Forms.CheckBox

        '入力をエラーとした場合のコントロール位置
        Private myErrorPosition As ErrorPositionType = ErrorPositionType.NoError

        'トラックデータリストの対象(選択項目,全項目)
        Private myTarget As TargetType = TargetType.AllItem

        '計算方法(カウンター値を加算、元の制限値を加算)
        Private myCalculationMethod As CalculationMethodType = CalculationMethodType.AddCounterValue

        '設定された値(合計)
        Private mySettingValueTotal As Integer = -1
        '設定された値(カラー)
        Private mySettingValueColor As Integer = -1
        '設定された値(白黒)
        Private mySettingValueBw As Integer = -1

        '設定されるデータがOFF→ONか
        Private mySettingOffToOn As Boolean = False

#End Region

#Region "プロパティ"

        '入力をエラーとした場合のコントロール位置
        Public ReadOnly Property ErrorPosition() As ErrorPositionType
            Get
                ' Stays NoError until a Varidator call fails, and a later Varidator call that
                ' succeeds does not set it back.
                Return myErrorPosition
            End Get
        End Property
        'トラックデータリストの対象
        Public Property Target() As TargetType
            Get
                Return myTarget
            End Get
            Set(ByVal value As TargetType)
                myTarget = value
            End Set
        End Property
        '計算方法
        Public Property CalculationMethod() As CalculationMethodType
            Get
                Return myCalculationMethod
            End Get
            Set(ByVal value As CalculationMethodType)
                myCalculationMethod = value
            End Set
        End Property
        '設定された値(合計)
        Public Property SettingValueTotal() As Integer
            Get
                ' The default -1, or any value up to 0, makes the update methods skip the total
                ' limit entirely; only values above 0 are applied.
                Return mySettingValueTotal
            End Get
            Set(ByVal value As Integer)
                mySettingValueTotal = value
            End Set
        End Property
        '設定された値(カラー)
        Public Property SettingValueColor() As Integer
            Get
                Return mySettingValueColor
            End Get
            Set(ByVal value As Integer)
                mySettingValueColor = value
            End Set
        End Property
        '設定された値(白黒)
        Public Property SettingValueBw() As Integer
            Get
                Return mySettingValueBw
            End Get
            Set(ByVal value As Integer)
                mySettingValueBw = value
            End Set
        End Property
        'データがOFF→ONの設定かを返す
        Public Property SettingOffToOn() As Boolean
            Get
                ' When True, an entry whose three limits are all off gets each limit that has a
                ' positive setting value switched on. An entry with any limit already on keeps its
                ' off limits off.
                Return mySettingOffToOn
            End Get
            Set(ByVal value As Boolean)
                mySettingOffToOn = value
            End Set
        End Property


#End Region

#Region "フィールド"

        'リストボックスのデータ数
        Private myDataCount As Integer
        '選択されたアイテム数
        Private mySelectedItemCount As Integer
        '設定項目数
        Private myTotalSettingItemCount As Integer
        Private myColorSettingItemCount As Integer
        Private myBwSettingItemCount As Integer

#Region "リストボックスのデータ数"
        Public Property DataCount() As Integer
            Get
                Return myDataCount
            End Get
            Set(ByVal value As Integer)
                myDataCount = value
            End Set
        End Property

#End Region

#Region "選択されたアイテム数"
        Public Property SelectedItemCount() As Integer
            Get
                Return mySelectedItemCount
            End Get
            Set(ByVal value As Integer)
                mySelectedItemCount = value
            End Set
        End Property

#End Region

#Region "設定項目数"

        Public Property TotalSettingItemCount() As Integer
            Get
                Return myTotalSettingItemCount
            End Get
            Set(ByVal value As Integer)
                myTotalSettingItemCount = value
            End Set
        End Property
        Public Property ColorSettingItemCount() As Integer
            Get
                Return myColorSettingItemCount
            End Get
            Set(ByVal value As Integer)
                myColorSettingItemCount = value
            End Set
        End Property
        Public Property BwSettingItemCount() As Integer
            Get
                Return myBwSettingItemCount
            End Get
            Set(ByVal value As Integer)
                myBwSettingItemCount = value
            End Set
        End Property

#End Region

#End Region

#Region "コントロールの設定"

#Region "トラックの場合"

        ''' <summary>
        ''' コントロールをセットする(トラックの場合)
        ''' </summary>
        ''' <param name="objComboTotal">合計欄のコンボボックス</param>
        ''' <param name="objCheckTotal">合計欄のチェックボックス</param>
        ''' <param name="objLabelTotal">合計欄の文字表示ラベル</param>
        ''' <param name="objComboColor">カラー欄のコンボボックス</param>
        ''' <param name="objCheckColor">カラー欄のチェックボックス</param>
        ''' <param name="objLabelColor">カラー欄の文字表示ラベル</param>
        ''' <param name="objComboBw">白黒欄のコンボボックス</param>
        ''' <param name="objCheckBw">白黒欄のチェックボックス</param>
        ''' <param name="objLabelbw">白黒欄の文字表示ラベル</param>
        ''' <param name="objTrackSetting">制限設定の元となるデータ</param>
        Public Sub SetControls(ByVal objComboTotal As System.Windows.Forms.ComboBox, ByVal objCheckTotal As System.Windows.Forms.CheckBox, ByVal objLabelTotal As System.Windows.Forms.Label, _
                               ByVal objComboColor As System.Windows.Forms.ComboBox, ByVal objCheckColor As System.Windows.Forms.CheckBox, ByVal objLabelColor As System.Windows.Forms.Label, _
                               ByVal objComboBw As System.Windows.Forms.ComboBox, ByVal objCheckBw As System.Windows.Forms.CheckBox, ByVal objLabelbw As System.Windows.Forms.Label, _
                               ByVal objTrackSetting As CTrackSetting)

            ' The controls are kept so Varidator can read their check states and text later.
            ' SetControls must run before Varidator and the update methods, because both depend on
            ' the controls and bounds stored here.
            myComboTotal = objComboTotal
            myComboColor = objComboColor
            myComboBw = objComboBw

            myCheckTotal = objCheckTotal
            myCheckColor = objCheckColor
            myCheckBw = objCheckBw

            '数値範囲のチェック用に最大値を取得する
            myLimitMaxTotal = GetMax(objTrackSetting.TotalPrint.Limit)
            myLimitMaxColor = GetMax(objTrackSetting.ColorPrint.Limit)
            myLimitMaxBw = GetMax(objTrackSetting.BwPrint.Limit)
            ' Each label shows the accepted range, e.g. a Max of 500 gives "(1-500)". The same
            ' bound later limits both validation and the computed limit.
            objLabelTotal.Text = "(1-" + myLimitMaxTotal.ToString + ")"
            objLabelColor.Text = "(1-" + myLimitMaxColor.ToString + ")"
            objLabelbw.Text = "(1-" + myLimitMaxBw.ToString + ")"

            'MaxLengthの設定
            objComboTotal.MaxLength = objTrackSetting.TotalPrint.Limit.MaxLength
            ' The typing length of each combo box comes from the same definition item that
            ' supplies the bound.
            objComboColor.MaxLength = objTrackSetting.ColorPrint.Limit.MaxLength
            objComboBw.MaxLength = objTrackSetting.BwPrint.Limit.MaxLength

        End Sub

#End Region

#Region "ユーザーの場合"

        ''' <summary>
        ''' コントロールをセットする(ユーザーの場合)
        ''' </summary>
        ''' <param name="objComboTotal">合計欄のコンボボックス</param>
        ''' <param name="objCheckTotal">合計欄のチェックボックス</param>
        ''' <param name="objLabelTotal">合計欄の文字表示ラベル</param>
        ''' <param name="objComboColor">カラー欄のコンボボックス</param>
        ''' <param name="objCheckColor">カラー欄のチェックボックス</param>
        ''' <param name="objLabelColor">カラー欄の文字表示ラベル</param>
        ''' <param name="objComboBw">白黒欄のコンボボックス</param>
        ''' <param name="objCheckBw">白黒欄のチェックボックス</param>
        ''' <param name="objLabelbw">白黒欄の文字表示ラベル</param>
        ''' <param name="objAuthUserSetting">制限設定の元となるデータ</param>
        Public Sub SetControls(ByVal objComboTotal As System.Windows.Forms.ComboBox, ByVal objCheckTotal As System.Windows.Forms.CheckBox, ByVal objLabelTotal As System.Windows.Forms.Label, _
                               ByVal objComboColor As System.Windows.Forms.ComboBox, ByVal objCheckColor As System.Windows.Forms.CheckBox, ByVal objLabelColor As System.Windows.Forms.Label, _
                               ByVal objComboBw As System.Windows.Forms.ComboBox, ByVal objCheckBw As System.Windows.Forms.CheckBox, ByVal objLabelbw As System.Windows.Forms.Label, _
                               ByVal objAuthUserSetting As CAuthUserSetting)

            ' Same steps as the track overload, with the bounds and lengths read from the user
            ' setting instead.
            myComboTotal = objComboTotal
            myComboColor = objComboColor
            myComboBw = objComboBw

            myCheckTotal = objCheckTotal
            myCheckColor = objCheckColor
            myCheckBw = objCheckBw

            '数値範囲のチェック用に最大値を取得する
            myLimitMaxTotal = GetMax(objAuthUserSetting.TotalPrint.Limit)
            myLimitMaxColor = GetMax(objAuthUserSetting.ColorPrint.Limit)
            myLimitMaxBw = GetMax(objAuthUserSetting.BwPrint.Limit)
            objLabelTotal.Text = "(1-" + myLimitMaxTotal.ToString + ")"
            objLabelColor.Text = "(1-" + myLimitMaxColor.ToString + ")"
            objLabelbw.Text = "(1-" + myLimitMaxBw.ToString + ")"

            'MaxLengthの設定
            objComboTotal.MaxLength = objAuthUserSetting.TotalPrint.Limit.MaxLength
            objComboColor.MaxLength = objAuthUserSetting.ColorPrint.Limit.MaxLength
            objComboBw.MaxLength = objAuthUserSetting.BwPrint.Limit.MaxLength

        End Sub

#End Region

        ''' <summary>
        ''' 数値範囲のチェックのために最大値を取得する
        ''' </summary>
        ''' <param name="objDefineItem">チェックする数値の範囲を持っているパラメータDefine</param>
        ''' <returns>最大値</returns>
        Private Function GetMax(ByVal objDefineItem As Define.Objects.Defines.Parameter.CDefineItem) As Integer

            ' A numeric Max is used directly. Otherwise the bound is the largest number with
            ' MaxLength digits.
            If IsNumeric(objDefineItem.Max) Then
                Return CInt(objDefineItem.Max)
            ElseIf IsNumeric(objDefineItem.MaxLength) Then
                ' Example: MaxLength 4 pads to "9999", giving 9999. CInt throws an
                ' OverflowException once the nines exceed the Integer range, that is from 10
                ' digits on.
                Return CInt("".PadLeft(CInt(objDefineItem.MaxLength), "9"c))
            Else
                ' Nothing converts to 0 for an Integer result, so with neither value numeric the
                ' bound is 0 and the label reads "(1-0)".
                Return Nothing
            End If

        End Function

#End Region

#Region "入力値のチェック"

#Region "制限設定(トラック,ユーザー)"

        ''' <summary>
        ''' 入力された値のエラーチェック
        ''' </summary>
        ''' <remarks>エラーメッセージ内容</remarks>
        Public Function Varidator() As String
            ' Returns a message key, not display text. An empty string means every checked field
            ' passed.
            Dim strMessege As String = ""   'エラー内容を格納する
            Dim intCheckedCount As Integer  'チェックされているチェックボックスの数

            '内容がエラーで無ければ、各カウンターのチェックボックスにチェックが入っているか調べる
            If IsChecked(myCheckTotal) _
            OrElse IsChecked(myCheckColor) _
            OrElse IsChecked(myCheckBw) Then
                ' Only whether at least one box is checked matters, so the count is just 0 or 1.
                intCheckedCount = 1
            Else
                intCheckedCount = 0
            End If

            'チェックボックスにチェックが入ってなかったらエラーとする
            If intCheckedCount = 0 Then
                ' With nothing checked, the error is placed at the total check box and no value is
                ' examined.
                myErrorPosition = ErrorPositionType.TotalChecked
                Return "Message_NoChecked"
            End If

            '合計の値チェック
            strMessege = VaridatorItem(myComboTotal, myCheckTotal, myLimitMaxTotal)
            ' Fields are checked in the order total, color, black-and-white. Only the first
            ' failure is returned, together with its position.
            If Not strMessege = "" Then
                myErrorPosition = ErrorPositionType.TotalLimit
                Return strMessege
            End If
            'カラーの値チェック
            strMessege = VaridatorItem(myComboColor, myCheckColor, myLimitMaxColor)
            If Not strMessege = "" Then
                myErrorPosition = ErrorPositionType.ColorLimit
                Return strMessege
            End If
            '白黒の値チェック
            strMessege = VaridatorItem(myComboBw, myCheckBw, myLimitMaxBw)
            If Not strMessege = "" Then
                myErrorPosition = ErrorPositionType.BwLimit
                Return strMessege
            End If

            '正しければ""を返す
            Return strMessege

        End Function

        ''' <summary>
        ''' チェックボックスにチェックが入っているかどうか調べる
        ''' </summary>
        ''' <param name="objCheckBox">調べたいチェックボックス</param>
        ''' <returns>チェックが入っていればTrueを返す</returns>
        Private Function IsChecked(ByVal objCheckBox As System.Windows.Forms.CheckBox) As Boolean
            ' An Indeterminate box counts as not checked, the same as Unchecked.
            Select Case objCheckBox.CheckState
                Case System.Windows.Forms.CheckState.Checked
                    Return True
                Case Else
                    Return False
            End Select
        End Function

        ''' <summary>
        ''' 各パラメータのエラーチェック
        ''' </summary>
        ''' <param name="objCombo">チェックするコンボボックス</param>
        ''' <param name="objCheck">対象のチェックボックス</param>
        ''' <param name="intLimitMax">入力された値の上限をチェックするための値</param>
        ''' <returns>規定に外れた場合、「メッセージファイルのタイトル名」を返す</returns>
        Private Function VaridatorItem(ByVal objCombo As System.Windows.Forms.ComboBox, ByVal objCheck As System.Windows.Forms.CheckBox, ByVal intLimitMax As Integer) As String

            ' An unchecked field passes whatever its text holds.
            If IsChecked(objCheck) Then

                '数値で無い場合
                If Not (IsNumeric(objCombo.Text)) Then
                    ' IsNumeric accepts signed text such as "-5", so a minus sign can pass this
                    ' check; it is caught by the next one.
                    Return "Message_NoNumeric"
                End If

                '-記号が含まれていればアウト
                If InStr(objCombo.Text, "-") <> 0 Then
                    ' A minus sign anywhere in the text fails here, so negative input gets its own
                    ' message instead of the range message.
                    Return "Message_CannotInputMinus"
                End If

                '入力された長さが上限を超えていればアウト
                If Len(objCombo.Text) > Len(intLimitMax.ToString) Then
                    ' Comparing lengths first keeps CInt from receiving a digit string too long
                    ' for an Integer. Example: bound 999 and text "1000" fail here because 4 > 3.
                    Return "Message_Limit_Over"
                End If

                '入力された値が上限を超えていればアウト
                If CInt(objCombo.Text) > intLimitMax Or CInt(objCombo.Text) < 1 Then
                    ' Text of an allowed length can still be out of range, e.g. "600" against a
                    ' bound of 500, or "0", which is below the minimum of 1.
                    Return "Message_Limit_Over"
                End If

            End If

            ' An empty string tells Varidator that this field passed.
            Return ""

        End Function

#End Region

#End Region

#Region "値の更新"

#Region "トラックの場合"

        ''' <summary>
        ''' リストボックスの値を更新する
        ''' </summary>
        ''' <param name="objTrackInfo">参照先のトラック</param>
        Public Sub UpdateLimitSettingTrack(ByVal objTrackInfo As DataObjectV422.Device.UserAuth.CTrackInfo, ByVal objColorManage As DataObjectV422.Device.UserAuth.Parameter.CUserAndTrack)

            ' Applies the three setting values to one track entry. SetLimitSetting writes the new
            ' on flag and limit text back into TrackSetting through its ByRef parameters.
            With objTrackInfo

                'エントリーされていなければ処理を飛ばす
                If Not (.IsEntry) Then
                    ' An entry that is not IsEntry is left completely untouched, including its
                    ' edit flag.
                    Exit Sub
                End If

                'OFF→ONフラグの初期化
                Dim updateTotal As Boolean, updateColor As Boolean, updateBw As Boolean
                ' Each flag becomes True only if SetLimitSetting actually wrote that limit.
                updateTotal = False
                updateColor = False
                updateBw = False

                '制限設定の保持クラスを取得する
                Dim objTrackSetting As DataObjectV422.Device.UserAuth.Parameter.CTrackSetting = .TrackSetting

                'OFF → ONの処理の場合
                '呼び出し元で「OFF → ON指定でクリア指定がある場合」を制御する
                Dim blnSettingOffToOn_Local As Boolean = (mySettingOffToOn And _
                      Not (objTrackSetting.TotalPrint.IsLimitOn _
                      Or objTrackSetting.ColorPrint.IsLimitOn _
                      Or objTrackSetting.BwPrint.IsLimitOn))

                '合計
                If mySettingValueTotal > 0 Then
                    ' The off-to-on decision is made once, before any of the three calls, and only
                    ' when every limit was off. So switching the total limit on here does not stop
                    ' color and black-and-white from being switched on too. If color was already
                    ' on, a total limit that is off stays off and unchanged.
                    updateTotal = SetLimitSetting(objTrackSetting.TotalPrint.IsLimitOn, objTrackSetting.TotalPrint.Limit, mySettingValueTotal, objTrackSetting.TotalPrint.LimitValue, objTrackInfo.TrackCounter.TotalCounter, myLimitMaxTotal, blnSettingOffToOn_Local)
                End If

                'カラー
                If mySettingValueColor > 0 Then
                    ' Color and black-and-white counters are read through objColorManage, which is
                    ' passed to ColorCounter and BwCounter; the bounds come from SetControls.
                    updateColor = SetLimitSetting(objTrackSetting.ColorPrint.IsLimitOn, objTrackSetting.ColorPrint.Limit, mySettingValueColor, objTrackSetting.ColorPrint.LimitValue, objTrackInfo.TrackCounter.ColorCounter(objColorManage), myLimitMaxColor, blnSettingOffToOn_Local)
                End If

                '白黒
                If mySettingValueBw > 0 Then
                    updateBw = SetLimitSetting(objTrackSetting.BwPrint.IsLimitOn, objTrackSetting.BwPrint.Limit, mySettingValueBw, objTrackSetting.BwPrint.LimitValue, objTrackInfo.TrackCounter.BwCounter(objColorManage), myLimitMaxBw, blnSettingOffToOn_Local)
                End If

                'クラスの解放
                objTrackSetting = Nothing

                'いずれかが更新されていたら、編集フラグを初期化する
                '新規作成でなかった場合のみ
                If (updateTotal _
                Or updateColor _
                Or updateBw) _
                   AndAlso .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EditModify Then
                    ' After a write, only an EditModify entry is reset to EditNothing. Other edit
                    ' flags, and entries where nothing was written, keep their flag.
                    .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EditNothing
                End If

            End With

        End Sub

#End Region

#Region "ユーザーの場合"

        ''' <summary>
        ''' リストボックスの値を更新する
        ''' </summary>
        ''' <param name="objUserInfo">参照先のユーザー</param>
        Public Sub UpdateLimitSettingUser(ByVal objUserInfo As DataObjectV422.Device.UserAuth.CUserInfo, ByVal objColorManage As DataObjectV422.Device.UserAuth.Parameter.CUserAndTrack)

            ' Follows UpdateLimitSettingTrack step for step, using the user entry's
            ' AuthUserSetting and AuthCounter.
            With objUserInfo

                'エントリーされていなければ処理を飛ばす
                If Not (.IsEntry) Then
                    Exit Sub
                End If

                'OFF→ONフラグの初期化
                Dim updateTotal As Boolean, updateColor As Boolean, updateBw As Boolean
                updateTotal = False
                updateColor = False
                updateBw = False

                '制限設定の保持クラスを取得する
                Dim objAuthUserSetting As DataObjectV422.Device.UserAuth.Parameter.CAuthUserSetting = .AuthUserSetting

                'OFF → ONの処理の場合
                '呼び出し元で「OFF → ON指定でクリア指定がある場合」を制御する
                Dim blnSettingOffToOn_Local As Boolean = (mySettingOffToOn And _
                      Not (objAuthUserSetting.TotalPrint.IsLimitOn _
                      Or objAuthUserSetting.ColorPrint.IsLimitOn _
                      Or objAuthUserSetting.BwPrint.IsLimitOn))

                '合計
                If mySettingValueTotal > 0 Then
                    ' The same once-computed off-to-on flag is passed to all three calls, as in
                    ' the track case.
                    updateTotal = SetLimitSetting(objAuthUserSetting.TotalPrint.IsLimitOn, objAuthUserSetting.TotalPrint.Limit, mySettingValueTotal, objAuthUserSetting.TotalPrint.LimitValue, objUserInfo.AuthCounter.TotalCounter, myLimitMaxTotal, blnSettingOffToOn_Local)
                End If

                'カラー
                If mySettingValueColor > 0 Then
                    updateColor = SetLimitSetting(objAuthUserSetting.ColorPrint.IsLimitOn, objAuthUserSetting.ColorPrint.Limit, mySettingValueColor, objAuthUserSetting.ColorPrint.LimitValue, objUserInfo.AuthCounter.ColorCounter(objColorManage), myLimitMaxColor, blnSettingOffToOn_Local)
                End If

                '白黒
                If mySettingValueBw > 0 Then
                    updateBw = SetLimitSetting(objAuthUserSetting.BwPrint.IsLimitOn, objAuthUserSetting.BwPrint.Limit, mySettingValueBw, objAuthUserSetting.BwPrint.LimitValue, objUserInfo.AuthCounter.BwCounter(objColorManage), myLimitMaxBw, blnSettingOffToOn_Local)
                End If

                'クラスの解放
                objAuthUserSetting = Nothing

                'いずれかが更新されていたら、編集フラグを初期化する
                '新規作成でなかった場合のみ
                If (updateTotal _
                Or updateColor _
                Or updateBw) _
                   AndAlso .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EditModify Then
                    .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EditNothing
                End If

            End With

        End Sub

#End Region

#Region "共通"

        ''' <summary>
        ''' 制限設定をセットする
        ''' </summary>
        ''' <param name="blnLimitOn">制限設定フラグ</param>
        ''' <param name="strLimit">制限値</param>
        ''' <param name="intSettingValue">設定しようとしている値</param>
        ''' <param name="intOriginalLimitValue">制限値の初期値</param>
        ''' <param name="intOriginalCounterValue">カウンター値</param>
        ''' <param name="intMaxLimitValue">最大制限値</param>
        ''' <param name="blnSettingOffToOn">OFF → ON機能を使用するかを表すフラグ</param>
        ''' <returns>設定を行ったらTrue, それ以外はFalse</returns>
        Private Function SetLimitSetting(ByRef blnLimitOn As Boolean, ByRef strLimit As String, _
        ByVal intSettingValue As Integer, ByVal intOriginalLimitValue As Integer, ByVal intOriginalCounterValue As Integer, ByVal intMaxLimitValue As Integer, ByVal blnSettingOffToOn As Boolean) As Boolean

            ' Builds a candidate limit from the chosen base plus the setting value. It writes the
            ' candidate only when the limit is already on, or when it may be switched on. VB
            ' copies the ByRef arguments back into the members the callers passed.
            Dim intTemp As Integer = 0
            SetLimitSetting = False

            Select Case myCalculationMethod
                Case CalculationMethodType.AddCounterValue      'カウンター値を加算
                    ' Example: counter 120 and setting 50 give 170.
                    intTemp = intOriginalCounterValue + intSettingValue
                Case CalculationMethodType.AddOriginalLimitValue 'オリジナルの制限値を加算
                    ' Example: original limit 980 and setting 50 give 1030, which the clamp below
                    ' cuts to a bound of 999.
                    intTemp = intOriginalLimitValue + intSettingValue
            End Select

            '制限値の最大値、最小値の確認
            If intTemp > intMaxLimitValue Then
                ' Clamps the candidate to the range 1 to the bound, e.g. 1030 with bound 999
                ' becomes 999, and a sum below 1 becomes 1.
                intTemp = intMaxLimitValue
            ElseIf intTemp < 1 Then
                intTemp = 1
            End If

            '現在のON/OFF状態を考慮する
            If blnLimitOn Then
                '完了メッセージの表示並び替えのため、変更されたということだけを返す
                strLimit = intTemp.ToString
                ' A limit that is already on is overwritten whatever the off-to-on flag says. True
                ' only reports that something was written.
                SetLimitSetting = True
            Else
                'OFF→ONフラグがONならば、制限をONにする
                If blnSettingOffToOn Then
                    ' A limit that is off is switched on and written only under off-to-on.
                    ' Otherwise the result stays False and nothing changes.
                    blnLimitOn = True
                    '完了メッセージの表示並び替えのため、変更されたということだけを返す
                    strLimit = intTemp.ToString
                    SetLimitSetting = True
                End If
            End If

        End Function

#End Region

#End Region

#Region "更新値の正誤"

#Region "カウンタークリア"

#Region "トラックの場合"

        ''' <summary>
        ''' カウンタークリアを設定する
        ''' </summary>
        ''' <param name="objTrackInfo">参照先のトラック</param>
        Public Sub UpdateCounterClearSettingTrack(ByVal objTrackInfo As DataObjectV422.Device.UserAuth.CTrackInfo)

            ' Marks one track entry for counter clearing. Only IsExecuteCounterClear and the edit
            ' flag are changed here; no counter value is touched.
            With objTrackInfo

                'エントリーされていなければ処理を飛ばす
                If Not (.IsEntry) Then
                    Exit Sub
                End If

                '更新エラーのチェック
                If .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EditDelete Then      '削除の場合
                    ' An entry flagged EditDelete is not marked for clearing.
                    Exit Sub
                End If

                '更新
                .IsExecuteCounterClear = True

                '編集フラグの復元
                If .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EditModify Then
                    ' As in the limit update, EditModify is reset to EditNothing and every other
                    ' flag is kept.
                    .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EditNothing
                End If

            End With

        End Sub

#End Region

#Region "ユーザーの場合"

        ''' <summary>
        ''' カウンタークリアを設定する
        ''' </summary>
        ''' <param name="objUserInfo">参照先のユーザー</param>
        Public Sub UpdateCounterClearSettingUser(ByVal objUserInfo As DataObjectV422.Device.UserAuth.CUserInfo)

            ' Same steps as UpdateCounterClearSettingTrack, applied to a user entry.
            With objUserInfo

                'エントリーされていなければ処理を飛ばす
                If Not (.IsEntry) Then
                    Exit Sub
                End If

                '更新エラーのチェック
                If .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EditDelete Then      '削除の場合
                    Exit Sub
                End If

                '更新
                .IsExecuteCounterClear = True

                '編集フラグの復元
                If .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EditModify Then
                    .EditFlag = DataObjectV422.Device.Common.CEnumDefine.EEditFlag.EditNothing
                End If

            End With

        End Sub


#End Region

#End Region

#End Region

    End Class
End Namespace
