Namespace Library

    ''' <summary>
    ''' 画面の共通設定。画面とその部品の文字列・ツールチップはリソースキー
    ''' "GUI_&lt;名前空間&gt;_&lt;画面&gt;_&lt;コンテナ&gt;_..._&lt;部品&gt;"(ツールチップは末尾 "_ToolTip")、
    ''' メニューは "&lt;画面&gt;_MenuItem_&lt;番号&gt;_&lt;番号&gt;..." から取る。
    ''' </summary>
    Public Class CFormUtility

#Region "文字列・ツールチップ"

        ''' <summary>
        ''' 画面(フォーム・ユーザーコントロール)とその全部品に、リソースの文字列とツールチップを設定する。
        ''' フォームのメインメニューの項目にも設定する。リソースのない部品はそのまま。
        ''' </summary>
        ''' <param name="ctlTarget">画面</param>
        ''' <param name="objToolTip">ツールチップ(Nothing はツールチップを設定しない)</param>
        Public Shared Sub SetControlStyle(ByVal ctlTarget As Control, ByVal objToolTip As ToolTip)
            ' The root key is the screen type's full name; FindResource turns its dots into
            ' underscores when looking up the resource property.
            Dim strKey As String = ctlTarget.GetType().FullName
            Dim strText As String = CResource.FindResource(strKey)

            ' With no resource the designer's text stays.
            If strText IsNot Nothing Then
                ctlTarget.Text = strText
            End If
            ' Children are visited after the screen's own text, recursively, so nested containers
            ' are covered too.
            setChildStyle(ctlTarget, strKey, objToolTip)

            ' Only a form's main menu is handled here; context menus need SetResourceContext.
            If TypeOf ctlTarget Is Form AndAlso DirectCast(ctlTarget, Form).Menu IsNot Nothing Then
                setMenuText(DirectCast(ctlTarget, Form).Menu.MenuItems, strKey & ".MenuItem")
            End If
        End Sub

        ''' <summary>
        ''' メニュー(コンテキストメニュー)の項目にリソースの文字列を設定する
        ''' </summary>
        ''' <param name="ctlTarget">メニューを持つ画面</param>
        ''' <param name="objMenu">メニュー</param>
        Public Shared Sub SetResourceContext(ByVal ctlTarget As Control, ByVal objMenu As Menu)
            ' Uses the same key root as the main menu, so index 0 of a context menu and of the
            ' main menu both map to <type>.MenuItem_0.
            setMenuText(objMenu.MenuItems, ctlTarget.GetType().FullName & ".MenuItem")
        End Sub

        Private Shared Sub setChildStyle(ByVal ctlParent As Control, ByVal strParentKey As String, ByVal objToolTip As ToolTip)
            Dim strKey As String
            Dim strText As String

            For Each ctlChild As Control In ctlParent.Controls
                ' Each level appends the child's name, so same-named controls in different
                ' containers get separate keys, e.g. <type>.pnlA.btnOk.
                strKey = strParentKey & "." & ctlChild.Name

                strText = CResource.FindResource(strKey)
                If strText IsNot Nothing Then
                    ctlChild.Text = strText
                End If
                ' Without a ToolTip the tooltip lookups are skipped entirely.
                If objToolTip IsNot Nothing Then
                    strText = CResource.FindResource(strKey & "_ToolTip")
                    If strText IsNot Nothing Then
                        objToolTip.SetToolTip(ctlChild, strText)
                    End If
                End If

                ' Depth-first recursion; a control without children ends it.
                setChildStyle(ctlChild, strKey, objToolTip)
            Next
        End Sub

        Private Shared Sub setMenuText(ByVal objItems As Menu.MenuItemCollection, ByVal strParentKey As String)
            Dim strKey As String
            Dim strText As String

            For intIndex As Integer = 0 To objItems.Count - 1
                ' The second item under the first top-level item gets <type>.MenuItem_0_1.
                strKey = strParentKey & "_" & intIndex.ToString()
                strText = CResource.FindResource(strKey)
                ' 区切り線("-")はそのまま
                If strText IsNot Nothing AndAlso objItems(intIndex).Text <> "-" Then
                    objItems(intIndex).Text = strText
                End If
                ' Recurses into every item's submenu, separators included.
                setMenuText(objItems(intIndex).MenuItems, strKey)
            Next
        End Sub

#End Region

#Region "リストビュー"

        ''' <summary>
        ''' 一覧のリストビューの表示形式を設定する(詳細表示・行選択)
        ''' </summary>
        ''' <param name="lstView">リストビュー</param>
        ''' <param name="objMenu">コンテキストメニュー(Nothing は設定しない)</param>
        ''' <param name="imgList">行のアイコン(Nothing は設定しない)</param>
        ''' <param name="blnMultiSelect">複数行を選択できるか</param>
        Public Shared Sub SetListViewStyle(ByVal lstView As ListView, ByVal objMenu As ContextMenu, _
                                           ByVal imgList As ImageList, ByVal blnMultiSelect As Boolean)
            With lstView
                ' Details view with full-row selection; HideSelection False keeps the selection
                ' visible after focus leaves the list.
                .View = View.Details
                .FullRowSelect = True
                .HideSelection = False
                .MultiSelect = blnMultiSelect
                ' Nothing leaves the list's existing context menu and image list as they are.
                If objMenu IsNot Nothing Then
                    .ContextMenu = objMenu
                End If
                If imgList IsNot Nothing Then
                    .SmallImageList = imgList
                End If
            End With
        End Sub

#End Region

#Region "長さの入力欄"

        ''' <summary>
        ''' 百分の一マイクロメートルの長さをミリメートルの入力欄に表示する(入力欄の範囲に収める)
        ''' </summary>
        Public Shared Sub ToMilliMeter(ByVal intCentMicro As Integer, ByVal numValue As NumericUpDown)
            Dim dblMilli As Double

            ' Converted, then rounded and clamped to the input's range by setValue.
            CCalc.CentMicroMeterToMilliMeter(intCentMicro, dblMilli)
            setValue(numValue, dblMilli)
        End Sub

        ''' <summary>
        ''' 百分の一マイクロメートルの長さをインチの入力欄に表示する(入力欄の範囲に収める)
        ''' </summary>
        Public Shared Sub ToInch(ByVal intCentMicro As Integer, ByVal numValue As NumericUpDown)
            Dim dblInch As Double

            CCalc.CentMicroMeterToInch(intCentMicro, dblInch)
            setValue(numValue, dblInch)
        End Sub

        ''' <summary>
        ''' 百分の一マイクロメートルの長さを 16 分の一インチの整数部・分子の入力欄に表示する
        ''' </summary>
        Public Shared Sub ToInchFraction(ByVal intCentMicro As Integer, ByVal numInteger As NumericUpDown, ByVal numNumerator As NumericUpDown)
            Dim dblInch As Double
            Dim intInteger As Integer
            Dim intNumerator As Integer

            CCalc.CentMicroMeterToInch(intCentMicro, dblInch)
            ' 3000000 units are about 1.181 inches, or 18.9 sixteenths, rounded to 19: integer 1,
            ' numerator 3.
            CCalc.FloatToFraction(dblInch, INCH_FRACTION, intInteger, intNumerator)
            ' Each field is clamped to its own range separately.
            setValue(numInteger, intInteger)
            setValue(numNumerator, intNumerator)
        End Sub

        ''' <summary>
        ''' ミリメートルの入力欄の値を百分の一マイクロメートルで返す
        ''' </summary>
        Public Shared Function FromMilliMeter(ByVal numValue As NumericUpDown) As Integer
            Dim intCentMicro As Integer

            ' The Boolean result is not checked, so an out-of-range value returns 0, the local's
            ' initial value.
            CCalc.MilliMeterToCentMicroMeter(CDbl(numValue.Value), intCentMicro)
            Return intCentMicro
        End Function

        ''' <summary>
        ''' インチの入力欄の値を百分の一マイクロメートルで返す
        ''' </summary>
        Public Shared Function FromInch(ByVal numValue As NumericUpDown) As Integer
            Dim intCentMicro As Integer

            CCalc.InchToCentMicroMeter(CDbl(numValue.Value), intCentMicro, False)
            Return intCentMicro
        End Function

        ''' <summary>
        ''' 16 分の一インチの入力欄の値を百分の一マイクロメートルで返す。上限以上・下限以下の分数は
        ''' ミリメートルの上限・下限そのものを返す(分数では端数の出るミリメートルの範囲を守るため)。
        ''' </summary>
        Public Shared Function FromInchFraction(ByVal numInteger As NumericUpDown, ByVal numNumerator As NumericUpDown, _
                                                ByVal intMaxInteger As Integer, ByVal intMaxNumerator As Integer, _
                                                ByVal intMinInteger As Integer, ByVal intMinNumerator As Integer, _
                                                ByVal dblMaxMilli As Double, ByVal dblMinMilli As Double) As Integer
            Dim intCentMicro As Integer
            ' Whole value in sixteenths: 2 and 5 give 37.
            Dim intValue As Integer = CInt(numInteger.Value) * CInt(INCH_FRACTION) + CInt(numNumerator.Value)

            ' Compared in sixteenths; a maximum of 11 and 11 gives 187, so an input of 187 or more
            ' returns dblMaxMilli exactly rather than its inch conversion.
            If intValue >= intMaxInteger * CInt(INCH_FRACTION) + intMaxNumerator Then
                CCalc.MilliMeterToCentMicroMeter(dblMaxMilli, intCentMicro)
            ElseIf intValue <= intMinInteger * CInt(INCH_FRACTION) + intMinNumerator Then
                CCalc.MilliMeterToCentMicroMeter(dblMinMilli, intCentMicro)
            Else
                ' INCH_FRACTION is a Double, so the division keeps the fraction: 37 / 16 = 2.3125
                ' inches, 5873750 units.
                CCalc.InchToCentMicroMeter(intValue / INCH_FRACTION, intCentMicro, False)
            End If
            Return intCentMicro
        End Function

        ''' <summary>インチの分数の分母</summary>
        Private Const INCH_FRACTION As Double = 16

        Private Shared Sub setValue(ByVal numValue As NumericUpDown, ByVal dblValue As Double)
            ' Rounded to the input's decimal places before clamping, e.g. DecimalPlaces 1 turns
            ' 12.35 into 12.4; the clamp avoids the exception NumericUpDown.Value throws outside
            ' Minimum and Maximum.
            Dim decValue As Decimal = Math.Round(CDec(dblValue), numValue.DecimalPlaces, MidpointRounding.AwayFromZero)

            numValue.Value = Math.Min(numValue.Maximum, Math.Max(numValue.Minimum, decValue))
        End Sub

#End Region

    End Class

End Namespace
