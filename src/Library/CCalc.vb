Namespace Library

    ''' <summary>
    ''' 長さの単位変換。長さは百分の一マイクロメートル(1mm = 100000)の整数で受け渡す。
    ''' </summary>
    Public Class CCalc

        ''' <summary>1ミリメートルあたりの百分の一マイクロメートル</summary>
        Private Const CENT_MICRO_PER_MILLI As Double = 100000
        ''' <summary>1インチあたりのミリメートル</summary>
        Private Const MILLI_PER_INCH As Double = 25.4

        ''' <summary>
        ''' ミリメートルを百分の一マイクロメートルに変換する(四捨五入)
        ''' </summary>
        ''' <returns>False: 整数の範囲を超える</returns>
        Public Shared Function MilliMeterToCentMicroMeter(ByVal dblMilli As Double, ByRef intCentMicro As Integer) As Boolean
            ' 2.5 mm becomes 250000; beyond about ±21474.8 mm False is returned and intCentMicro
            ' keeps its previous value.
            Return ToInteger(Math.Round(dblMilli * CENT_MICRO_PER_MILLI, MidpointRounding.AwayFromZero), intCentMicro)
        End Function

        ''' <summary>
        ''' インチを百分の一マイクロメートルに変換する
        ''' </summary>
        ''' <param name="blnRoundUp">True: 切り上げ、False: 四捨五入</param>
        ''' <returns>False: 整数の範囲を超える</returns>
        Public Shared Function InchToCentMicroMeter(ByVal dblInch As Double, ByRef intCentMicro As Integer, ByVal blnRoundUp As Boolean) As Boolean
            ' One inch is 25.4 × 100000 = 2540000 units before rounding.
            Dim dblValue As Double = dblInch * MILLI_PER_INCH * CENT_MICRO_PER_MILLI

            If blnRoundUp Then
                ' Ceiling moves toward positive infinity, so a negative length is rounded toward
                ' zero.
                dblValue = Math.Ceiling(dblValue)
            Else
                dblValue = Math.Round(dblValue, MidpointRounding.AwayFromZero)
            End If
            Return ToInteger(dblValue, intCentMicro)
        End Function

        ''' <summary>
        ''' 百分の一マイクロメートルをミリメートルに変換する
        ''' </summary>
        Public Shared Sub CentMicroMeterToMilliMeter(ByVal intCentMicro As Integer, ByRef dblMilli As Double)
            ' 250000 gives 2.5; an Integer divided by a Double yields a Double.
            dblMilli = intCentMicro / CENT_MICRO_PER_MILLI
        End Sub

        ''' <summary>
        ''' 百分の一マイクロメートルをインチに変換する
        ''' </summary>
        Public Shared Sub CentMicroMeterToInch(ByVal intCentMicro As Integer, ByRef dblInch As Double)
            ' 2540000 gives exactly 1.0.
            dblInch = intCentMicro / (MILLI_PER_INCH * CENT_MICRO_PER_MILLI)
        End Sub

        ''' <summary>
        ''' 小数を整数部と分子に分ける(分子は最も近い値、例: 1.97 を 16 分の一で 1 と 15)
        ''' </summary>
        ''' <param name="dblValue">小数</param>
        ''' <param name="dblDenominator">分母</param>
        ''' <param name="intInteger">整数部</param>
        ''' <param name="intNumerator">分子</param>
        Public Shared Sub FloatToFraction(ByVal dblValue As Double, ByVal dblDenominator As Double, _
                                          ByRef intInteger As Integer, ByRef intNumerator As Integer)
            ' The total count of fractions is rounded first, so a positive numerator never reaches
            ' the denominator: 1.9 with 16 gives 30.4, rounded to 30, then 1 and 14.
            Dim intTotal As Integer = CInt(Math.Round(dblValue * dblDenominator, MidpointRounding.AwayFromZero))

            ' Fix truncates toward zero, so for negatives both parts carry the sign: −1.5 with 16
            ' gives −24, then −1 and −8.
            intInteger = CInt(Fix(intTotal / dblDenominator))
            intNumerator = intTotal - CInt(intInteger * dblDenominator)
        End Sub

        Private Shared Function ToInteger(ByVal dblValue As Double, ByRef intValue As Integer) As Boolean
            ' Checked before CInt, which would otherwise throw OverflowException; on False
            ' intValue is left untouched.
            If dblValue > Integer.MaxValue OrElse dblValue < Integer.MinValue Then
                Return False
            End If
            intValue = CInt(dblValue)
            Return True
        End Function

    End Class

End Namespace
