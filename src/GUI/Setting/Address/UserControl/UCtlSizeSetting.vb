' Wraps three spin-box editors (millimetres, decimal inches, and a whole number plus sixteenths of
' an inch) behind one interface whose values are millimetres, for a size or scale setting.
' InitControl must run first: it fixes the unit, sets millimetre limits from the numeric type and
' resource name, derives the matching inch and fraction limits, sets up the boxes and shows only
' the box for the unit. SetData converts a millimetre string into that box while its change
' handlers are detached. GetGUI, GetData and GetValue convert the shown box back to millimetres.
' Edits in the boxes reach listeners through DataChanged.
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace GUI.Setting.Address.UserControl
Public Class UCtlSizeSetting

    ''' <summary>
    ''' Raised with the control as its only argument and no value, so listeners read the new value
    ''' back through GetData, GetValue or GetText.
    ''' </summary>
    Public Event DataChanged(ByVal sender As Object)

    ' 単位
    Private myUnitType As CEnumDefine.UnitType
    ' 項目名
    Private myItemName As String
    ' 有効な数値の上限（ミリメートル）
    Private myMaxMilli As Double
    ' 有効な数値の下限（ミリメートル）
    Private myMinMilli As Double
    ' 有効な数値の上限（インチ）
    Private myMaxInch As Double
    ' 有効な数値の下限（インチ）
    Private myMinInch As Double
    ' 有効な数値の上限（分数・整数部）
    Private myMaxInchFractionUp As Integer
    ' 有効な数値の上限（分数・分子部）
    Private myMaxInchFractionDown As Integer
    ' 有効な数値の下限（分数・整数部）
    Private myMinInchFractionUp As Integer
    ' 有効な数値の下限（分数・分子部）
    Private myMinInchFractionDown As Integer
    ' 単位のテキスト
    Private myUnit As String

    ''' <summary>
    '''  テキストボックスのテキストを設定・取得する
    ''' </summary>
    Public Property UnitText() As String
        Get
            ' In the inch-fraction unit this label holds the fraction unit text, not the inch unit
            ' text that GetText appends from myUnit.
            Return lblUnit.Text
        End Get
        Set(ByVal value As String)
            lblUnit.Text = value
        End Set
    End Property

    ''' <summary>
    '''  テキストボックスに設定値を設定する
    ''' </summary>
    Public Sub SetData(ByVal strMilli As String)
        Dim intMicro As Integer
        Dim intMicroMax As Integer
        Dim intMicroMin As Integer

        ' Detaching the ValueChanged handlers while the boxes are filled keeps this programmatic
        ' load from raising DataChanged; AddHandlerProcess at the end re-attaches them.
        RemoveHandlerProcess()

        '設定値（strMilli）が数値であれば、
        '(x100)千分のミリメートル単位に変換 
        If IsNumeric(strMilli) Then
            ' Both a non-numeric string and a failed conversion fall back to 0 in the integer unit
            ' that the CCalc CentMicroMeter conversions share.
            If CCalc.MilliMeterToCentMicroMeter(CDbl(strMilli), intMicro) = False Then
                intMicro = 0
            End If
        Else
            intMicro = 0
        End If

        ' Only the box for the unit chosen in InitControl is written, so InitControl must have run
        ' first.
        Select Case myUnitType
                ' 'ミリメートルの場合はミリメートル単位に変換　
            Case CEnumDefine.UnitType.UNIT_MILLIMETER
                CFormUtility.ToMilliMeter(intMicro, numMetric)

                ' 'インチの場合はインチ単位に変換 
            Case CEnumDefine.UnitType.UNIT_INCH
                ' 有効な上限・下限（インチ）を取得〔intMicroMax 上限、intMicroMin 下限)
                CCalc.InchToCentMicroMeter(myMaxInch, intMicroMax, False)
                ' The decimal-inch limits are turned back into the shared integer unit so the
                ' incoming value can be clamped before it reaches numInch. For example, a value
                ' above intMicroMax is replaced by intMicroMax. The millimetre and fraction
                ' branches do no clamping here.
                CCalc.InchToCentMicroMeter(myMinInch, intMicroMin, False)
                ' 有効範囲外の場合は、上限（あるいは下限）を使用する
                If intMicro < intMicroMin Then
                    intMicro = intMicroMin
                ElseIf intMicro > intMicroMax Then
                    intMicro = intMicroMax
                End If
                CFormUtility.ToInch(intMicro, numInch)

                ' 'インチ分数の場合はインチの分数単位に変換  
            Case CEnumDefine.UnitType.UNIT_INCH_FRACTION
                CFormUtility.ToInchFraction(intMicro, numInchFractionUp, numInchFractionDown)
        End Select
        AddHandlerProcess()
    End Sub

    ''' <summary>
    '''  テキストボックスの取得値を取得する
    ''' </summary>
    Public Function GetGUI() As Double
        Dim intMicro As Integer
        Dim strMilli As Double = 0
        ' The reverse of SetData: the shown box is read into the shared integer unit, and that
        ' value is then turned into millimetres.
        Select Case myUnitType
            Case CEnumDefine.UnitType.UNIT_MILLIMETER   ' 'ミリメートルの場合はミリメートルから取得  
                intMicro = CFormUtility.FromMilliMeter(numMetric)

            Case CEnumDefine.UnitType.UNIT_INCH
                intMicro = CFormUtility.FromInch(numInch)

            Case CEnumDefine.UnitType.UNIT_INCH_FRACTION
                ' Unlike the other two units, the fraction reading gets both the fraction limits
                ' and the millimetre limits from InitControl.
                intMicro = CFormUtility.FromInchFraction(numInchFractionUp, numInchFractionDown, _
                                myMaxInchFractionUp, myMaxInchFractionDown, myMinInchFractionUp, myMinInchFractionDown, myMaxMilli, myMinMilli)
        End Select
        CCalc.CentMicroMeterToMilliMeter(intMicro, strMilli)
        Return strMilli
    End Function

    ''' <summary>
    '''  データ取得関数（String型） 
    ''' </summary>
    Public Sub GetData(ByRef strMilli As String)
        ' Formats the millimetre Double with the current culture's default ToString.
        strMilli = GetGUI().ToString()
    End Sub

    ''' <summary>
    '''   画面に表示している（入力している）箇所だけを返すようにする
    ''' </summary>
    ''' <remarks>デフォルトはDoubleを返しているだけの処理に</remarks>
    Public Function CreateValueList(ByVal _Value As String) As String
        ' Identity hook: it returns its argument unchanged, so GetValue yields exactly the
        ' millimetre string of GetGUI.
        Return _Value
    End Function

    ''' <summary>
    ''' 画面に表示している（入力している）箇所だけを返すようにする（Value)
    ''' </summary>
    ''' <remarks>デフォルトはDoubleを返しているだけの処理に</remarks>
    Public Function GetValue() As String
        Return Me.CreateValueList(GetGUI.ToString())
    End Function

    ''' <summary>
    ''' 画面に表示している（入力している）箇所だけを返すようにする（Text)
    ''' </summary>
    Public Function GetText() As String
        Select Case myUnitType
            Case CEnumDefine.UnitType.UNIT_MILLIMETER
                Return myItemName & ":" & numMetric.ValueText & lblUnit.Text
            Case CEnumDefine.UnitType.UNIT_INCH
                Return myItemName & ":" & numInch.ValueText & lblUnit.Text
            Case CEnumDefine.UnitType.UNIT_INCH_FRACTION
                ' A zero numerator drops the fraction label: whole part 2 with numerator 0 gives
                ' "name:2" plus the inch text. A zero whole part leaves just the numerator, the
                ' fraction label and the inch text. Whole part 1 with numerator 3 gives "name:1
                ' 3", then the fraction label, then the inch text.
                If numInchFractionDown.Value = 0 Then
                    Return myItemName & ":" & numInchFractionUp.ValueText & myUnit
                ElseIf numInchFractionUp.Value = 0 Then
                    Return myItemName & ":" & numInchFractionDown.ValueText & lblUnit.Text & myUnit
                Else
                    Return myItemName & ":" & numInchFractionUp.ValueText & " " & numInchFractionDown.ValueText & lblUnit.Text & myUnit
                End If
        End Select
        ' Reached only when myUnitType matches none of the three units.
        Return ""
    End Function

    ''' <summary>
    ''' 項目別プロパティの初期設定時に呼ばれる関数
    ''' </summary>
    ''' <param name="objDefineItem">項目別定義体</param>
    ''' <param name="strResource">リソースID</param>
    ''' <param name="enmUnitType">単位(0:mm 1:inch 2:inch(分数))</param>
    ''' <param name="strAreaText">Unit_Useful_Valueの説明</param>
    ''' <param name="enmNumericType">数値型(0:標準 1:スキャン再生倍率）</param>
    Public Sub InitControl(ByVal objDefineItem As CDefineItem, ByVal strResource As String, _
                           ByVal enmUnitType As CEnumDefine.UnitType, ByRef strAreaText As String, _
                           ByVal enmNumericType As CEnumDefine.NumericType)
        Dim intMicroMeterMax As Integer
        Dim intMicroMeterMin As Integer
        Dim strValueArea As String
        Dim strMaxValue As String
        Dim strMinValue As String

        '単位をメンバ変数に保持
        myUnitType = enmUnitType
        ' The limits depend on both the numeric type and the unit. For SizeSetting, the maximum is
        ' set only for the two paper-feed resources. The minimum is 50.8 for fractions, or 30 for
        ' those two resources in the other units. Any other resource keeps whatever the fields
        ' already hold, which is 0 on a first call.
        Select Case enmNumericType
            Case CEnumDefine.NumericType.SizeSetting
                Select Case enmUnitType
                    Case CEnumDefine.UnitType.UNIT_INCH_FRACTION
                        myMinMilli = 50.8
                    Case Else
                        Select Case strResource
                            Case "PaperFeedDimensionX"
                                myMinMilli = 30
                            Case "PaperFeedDimensionY"
                                myMinMilli = 30
                        End Select
                End Select
                Select Case strResource
                    Case "PaperFeedDimensionX"
                        myMaxMilli = 297
                    Case "PaperFeedDimensionY"
                        myMaxMilli = 432
                End Select
            Case CEnumDefine.NumericType.ScaleCopyConstant
                Select Case enmUnitType
                    Case CEnumDefine.UnitType.UNIT_MILLIMETER
                        myMaxMilli = 50.0
                        myMinMilli = 0.1
                    Case CEnumDefine.UnitType.UNIT_INCH
                        myMaxMilli = 50.8
                        myMinMilli = 0.025
                    Case CEnumDefine.UnitType.UNIT_INCH_FRACTION
                        myMaxMilli = 50.8
                        myMinMilli = 1.587
                End Select

            ' ScaleChange uses one millimetre maximum, 30, for every unit; only the minimum
            ' depends on the unit.
            Case CEnumDefine.NumericType.ScaleChange
                myMaxMilli = 30
                Select Case enmUnitType
                    Case CEnumDefine.UnitType.UNIT_MILLIMETER
                        myMinMilli = 0.1
                    Case CEnumDefine.UnitType.UNIT_INCH
                        myMinMilli = 0.025
                    Case CEnumDefine.UnitType.UNIT_INCH_FRACTION
                        myMinMilli = 1.587
                End Select

            Case CEnumDefine.NumericType.UserDefined
                Select Case enmUnitType
                    Case CEnumDefine.UnitType.UNIT_MILLIMETER
                        myMaxMilli = 50
                        myMinMilli = 0.1
                    Case CEnumDefine.UnitType.UNIT_INCH
                        myMaxMilli = 49.9872
                        myMinMilli = 0.025
                    Case CEnumDefine.UnitType.UNIT_INCH_FRACTION
                        myMaxMilli = 49.9872
                        myMinMilli = 1.587
                End Select
        End Select

        ' 有効な数値の上限・下限を取得し、それらの上限・下限に対応するインチ、インチ(分数)の上限・下限を取得

        CCalc.MilliMeterToCentMicroMeter(myMaxMilli, intMicroMeterMax)
        CCalc.MilliMeterToCentMicroMeter(myMinMilli, intMicroMeterMin)

        '測定単位「逓倍」の場合
        Call GetRangeForInch(intMicroMeterMax, intMicroMeterMin, myMaxInch, myMinInch)
        Call GetRangeForInchFraction(intMicroMeterMax, intMicroMeterMin, _
                                myMaxInchFractionUp, myMaxInchFractionDown, myMinInchFractionUp, myMinInchFractionDown)

        ' 項目別プロパティテキスト（ミリメートル単位）コントロールの初期化
        ' ミリメートル単位設定値の上限・下限を設定
        With numMetric
            ' NumericUpDown rejects values outside Minimum and Maximum, so these limits bound both
            ' typed and spun values.
            .Maximum = CType(myMaxMilli, Decimal)
            .Minimum = CType(myMinMilli, Decimal)
            ' ラベルの位置を設定
            .Top = 0
            .Left = 0
            ' 小数点以下の表示桁数を設定
            .DecimalPlaces = 1
            ' インクリメント（－ボタン）を押下したときの増加量を設定
            .Increment = CType(0.1, Decimal)
        End With

        ' 項目別プロパティテキスト（インチ単位）コントロールの初期化
        ' インチ単位設定値の上限・下限を設定
        With numInch
            ' These bounds come from GetRangeForInch: the maximum is truncated and the minimum is
            ' raised to whole thousandths, so the decimal-inch range stays inside the millimetre
            ' range. The four displayed decimals are finer than that thousandth step.
            .Maximum = CType(myMaxInch, Decimal)
            .Minimum = CType(myMinInch, Decimal)
            ' ラベルの位置を設定
            .Top = 0
            .Left = 0
            ' 小数点以下の表示桁数を設定
            .DecimalPlaces = 4
            ' インクリメント（－ボタン）を押下したときの増加量を設定
            .Increment = CType(0.0001, Decimal)
        End With

        ' 項目別プロパティテキスト（インチ分数単位）コントロールの初期化
        With numInchFractionUp
            ' 分数単位設定値の上限・下限を設定
            .Maximum = CType(myMaxInchFractionUp, Decimal)
            .Minimum = CType(myMinInchFractionUp, Decimal)
            ' ラベルの位置を設定
            .Top = 0
            .Left = 0
            ' 小数点以下の表示桁数を設定
            .DecimalPlaces = 0
            ' インクリメント（－ボタン）を押下したときの増加量を設定
            .Increment = 1
        End With
        ' The numerator runs from 0 to 15, which matches the sixteenths that
        ' GetRangeForInchFraction works in and the "/16" in the help text.
        With numInchFractionDown
            ' 分数単位設定値の上限・下限を設定
            .Maximum = CType(15, Decimal)
            .Minimum = CType(0, Decimal)
            ' ラベルの位置を設定
            .Top = numInchFractionUp.Top
            ' Places the numerator box 4 pixels to the right of the whole-number box, on the same
            ' row.
            .Left = numInchFractionUp.Left + numInchFractionUp.Width + 4
            ' 小数点以下の表示桁数を設定
            .DecimalPlaces = 0
        End With

        ' 項目別プロパティ各パーツの値を設定
        myItemName = CResource.GetResource(strResource, "", "")
        ' The fraction case stores the plain inch unit text in myUnit and the fraction unit text
        ' in lblUnit, and GetText needs both.
        Select Case myUnitType
            Case CEnumDefine.UnitType.UNIT_MILLIMETER
                lblUnit.Text = CResource.GetResource("Unit_SizeSetting_Metric", "", "")
                myUnit = lblUnit.Text
                numMetric.Visible = True
                numInch.Visible = False
                numInchFractionUp.Visible = False
                numInchFractionDown.Visible = False
            Case CEnumDefine.UnitType.UNIT_INCH
                lblUnit.Text = CResource.GetResource("Unit_SizeSetting_Inch", "", "")
                myUnit = lblUnit.Text
                numInch.Visible = True
                numMetric.Visible = False
                numInchFractionUp.Visible = False
                numInchFractionDown.Visible = False
            Case CEnumDefine.UnitType.UNIT_INCH_FRACTION
                lblUnit.Text = CResource.GetResource("Unit_SizeSetting_InchFraction", "", "")
                myUnit = CResource.GetResource("Unit_SizeSetting_Inch", "", "")
                numInchFractionUp.Visible = True
                numInchFractionDown.Visible = True
                numInch.Visible = False
                numMetric.Visible = False
        End Select

        ' strAreaText is ByRef: when the caller passes a string, the valid range in the chosen
        ' unit is appended to it. Passing Nothing skips the help text entirely.
        If strAreaText IsNot Nothing Then
            ' 有効な数値範囲をヘルプ用に設定
            strValueArea = CResource.GetResource("Useful_ValueArea", "", "")

            Select Case myUnitType
                Case CEnumDefine.UnitType.UNIT_MILLIMETER
                    strAreaText = strAreaText & " " & String.Format(strValueArea, CStr(myMinMilli), CStr(myMaxMilli))
                Case CEnumDefine.UnitType.UNIT_INCH
                    strAreaText = strAreaText & " " & String.Format(strValueArea, CStr(myMinInch), CStr(myMaxInch))
                Case CEnumDefine.UnitType.UNIT_INCH_FRACTION
                    ' 下限の値を設定
                    strMinValue = ""
                    ' Zero parts are left out, so whole part 2 with numerator 5 prints "2 5/16",
                    ' whole part 0 with numerator 1 prints "1/16", and whole part 3 with numerator
                    ' 0 prints "3 " with a trailing space.
                    If myMinInchFractionUp <> 0 Then
                        strMinValue = CStr(myMinInchFractionUp) & " "
                    End If
                    If myMinInchFractionDown <> 0 Then
                        strMinValue = strMinValue & CStr(myMinInchFractionDown) & "/16"
                    End If
                    ' 上限の値を設定
                    strMaxValue = ""
                    If myMaxInchFractionUp <> 0 Then
                        strMaxValue = CStr(myMaxInchFractionUp) & " "
                    End If
                    If myMaxInchFractionDown <> 0 Then
                        strMaxValue = strMaxValue & CStr(myMaxInchFractionDown) & "/16"
                    End If
                    strAreaText = strAreaText & " " & String.Format(strValueArea, strMinValue, strMaxValue)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' 測定単位「逓倍」の場合：インチに対応する範囲を取得
    ''' </summary>
    ''' <param name="intMicroMeterMax">マイクロメートル単位「上限」</param>
    ''' <param name="intMicroMeterMin">マイクロメートル単位「下限」</param>
    ''' <param name="dblMaxInch">インチ単位「上限」</param>
    ''' <param name="dblMinInch">インチ単位「下限」</param>
    Private Sub GetRangeForInch(ByVal intMicroMeterMax As Integer, ByVal intMicroMeterMin As Integer, _
                                ByRef dblMaxInch As Double, ByRef dblMinInch As Double)
        Dim dblMaxInchTmp As Double
        Dim dblMinInchTmp As Double
        Dim dblMaxInchCorrect As Double

        ' The factor 10^3 = 1000 works the inch limits in whole thousandths of an inch.
        Const COM_CONST_POWER_BASE As Integer = 10
        Const COM_CONST_POWER_NUM As Integer = 3

        ' 取得
        dblMaxInchCorrect = Math.Pow(COM_CONST_POWER_BASE, COM_CONST_POWER_NUM)

        ' 有効な上限・下限（マイクロメートル単位）を変換する
        Call CCalc.CentMicroMeterToInch(intMicroMeterMax, dblMaxInchTmp)
        Call CCalc.CentMicroMeterToInch(intMicroMeterMin, dblMinInchTmp)
        ' Truncation never rounds the maximum upward. For example, 1.9999 becomes Fix(1999.9) /
        ' 1000 = 1.999.
        dblMaxInch = CDec(Fix(dblMaxInchTmp * dblMaxInchCorrect) / dblMaxInchCorrect)

        ' 下限の変換値が正確な場合
        If (Fix(dblMinInchTmp * dblMaxInchCorrect / dblMaxInchCorrect) = dblMinInchTmp) Then
            dblMinInch = CDec(dblMinInchTmp)
        Else
            ' 変換結果が不正確な場合、小数点以下第三位を切り上げて対応する
            ' (例)  0.0124 --> 0.013
            dblMinInch = CDec(Fix(dblMinInchTmp * dblMaxInchCorrect + 1) / dblMaxInchCorrect)
        End If

    End Sub

    ''' <summary>
    ''' 測定単位「逓倍」の場合：インチ分数に対応する範囲を取得
    ''' </summary>
    ''' <param name="intMicroMeterMax">マイクロメートル単位「上限」</param>
    ''' <param name="intMicroMeterMin">マイクロメートル単位「下限」</param>
    ''' <param name="intMaxInchFractionUp">インチ分数単位「上限」整数部</param>
    ''' <param name="intMaxInchFractionDown">インチ分数単位「上限」分子</param>
    ''' <param name="intMinInchFractionUp">インチ分数単位「下限」整数部</param>
    ''' <param name="intMinInchFractionDown">インチ分数単位「下限」分子</param>
    Private Sub GetRangeForInchFraction(ByVal intMicroMeterMax As Integer, ByVal intMicroMeterMin As Integer, _
                                        ByRef intMaxInchFractionUp As Integer, ByRef intMaxInchFractionDown As Integer, _
                                        ByRef intMinInchFractionUp As Integer, ByRef intMinInchFractionDown As Integer)
        Dim dblMaxInchTmp As Double
        Dim dblMinInchTmp As Double

        ' 16分のインチ表記に対応
        Const COM_CONST_INCH_FRACTION As Double = 16

        ' 有効な上限・下限（マイクロメートル単位）を変換する
        Call CCalc.CentMicroMeterToInch(intMicroMeterMax, dblMaxInchTmp)
        Call CCalc.CentMicroMeterToInch(intMicroMeterMin, dblMinInchTmp)

        ' 有効な上限・下限（インチ単位）を分数に変換する
        Call CCalc.FloatToFraction(dblMaxInchTmp, COM_CONST_INCH_FRACTION, intMaxInchFractionUp, intMaxInchFractionDown)
        Call CCalc.FloatToFraction(dblMinInchTmp, COM_CONST_INCH_FRACTION, intMinInchFractionUp, intMinInchFractionDown)

    End Sub

#Region "各テキストボックスの変更イベント"

    ''' <summary>
    ''' The key-up and value-changed handlers for each box all lead into one of the three Changed
    ''' methods below, and each of those raises DataChanged.
    ''' </summary>
    Private Sub numInch_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ChangedInchValue()
    End Sub

    ''' <summary>
    ''' Shared by numInchFractionUp and numInchFractionDown, so a change to either part of a
    ''' fraction raises the same notification.
    ''' </summary>
    Private Sub numInchFraction_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ChangedFractionInchValue()
    End Sub

    Private Sub numMetric_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ChangedMetricValue()
    End Sub

    Private Sub numInch_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ChangedInchValue()
    End Sub

    Private Sub numInchFraction_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ChangedFractionInchValue()
    End Sub

    Private Sub numMetric_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ChangedMetricValue()
    End Sub

    ''' <summary>
    ''' インチが変更されたとき
    ''' </summary>
    Private Sub ChangedInchValue()
        RaiseEvent DataChanged(Me)
    End Sub

    ''' <summary>
    ''' インチ分数が変更されたとき
    ''' </summary>
    Private Sub ChangedFractionInchValue()
        RaiseEvent DataChanged(Me)
    End Sub

    ''' <summary>
    ''' ミリメートルが変更されたとき
    ''' </summary>
    Private Sub ChangedMetricValue()
        RaiseEvent DataChanged(Me)
    End Sub

    ''' <summary>
    ''' コントロールのイベント削除
    ''' </summary>
    Private Sub RemoveHandlerProcess()
        ' Must detach exactly the handlers that AddHandlerProcess attaches, so that calls nested
        ' inside SetData stay balanced.
        With Me

            RemoveHandler .numMetric.ValueChanged, AddressOf numMetric_ValueChanged
            RemoveHandler .numInch.ValueChanged, AddressOf numInch_ValueChanged
            RemoveHandler .numInchFractionUp.ValueChanged, AddressOf numInchFraction_ValueChanged
            RemoveHandler .numInchFractionDown.ValueChanged, AddressOf numInchFraction_ValueChanged

        End With
    End Sub

    ''' <summary>
    ''' 各コントロールにイベント追加
    ''' </summary>
    Private Sub AddHandlerProcess()
        ' Called at the end of SetData, where it restores the handlers removed at the start of
        ' that method.
        With Me

            ' ミリメートル
            AddHandler .numMetric.ValueChanged, AddressOf numMetric_ValueChanged
            ' インチ
            AddHandler .numInch.ValueChanged, AddressOf numInch_ValueChanged
            ' インチ分数
            AddHandler .numInchFractionUp.ValueChanged, AddressOf numInchFraction_ValueChanged
            AddHandler .numInchFractionDown.ValueChanged, AddressOf numInchFraction_ValueChanged

        End With
    End Sub

#End Region

End Class
End Namespace
