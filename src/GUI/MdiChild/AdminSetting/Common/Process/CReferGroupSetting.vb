' Static helpers that let a generic admin-setting screen work with the refer-group user control
' through a setting-type enum instead of by control name. Every public method casts the passed
' Control to MfpReferGroupSetting through GetControlType. The mapping methods then match one of
' twenty enum values, ctlReferLevel01 to ctlReferLevel20, to the child control of the same name,
' to read its value or text, return it, show it, or build its default from the original refer
' licence setting. InitControl sets up all twenty children as combo boxes from one level list and
' one define item. GUIToObject passes the screen's values back into the licence setting through
' the control itself. The class keeps no fields, so all state lives in the user control and in the
' objects the caller passes in.
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Common
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Packet
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.MdiChild.AdminSetting.UserControl
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.GUI.UserComponent.PsaInputText
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Namespace GUI.MdiChild.AdminSetting.Common.Process
    ''' <summary>
    ''' 機能リファーグループ設定画面の共通処理を実装するクラス
    ''' </summary>
    ''' <remarks></remarks>
    Public Class CReferGroupSetting
        ''' <summary>
        ''' Casts the generic Control from the caller to the refer-group user control, so that its
        ''' child controls ctlReferLevel01 to ctlReferLevel20 can be reached by name. Every public
        ''' method goes through here, so each one needs that exact control type. Any other control
        ''' makes CType throw InvalidCastException. Nothing passes through the cast and fails only
        ''' later, when a child is accessed.
        ''' </summary>
        Private Shared Function GetControlType(ByVal objControl As Control) As MfpReferGroupSetting
            Dim objTarget As MfpReferGroupSetting = CType(objControl, MfpReferGroupSetting)

            Return objTarget
        End Function
        ''' <summary>
        ''' 表示データの取得
        ''' </summary>
        ''' <param name="objControl">ユーザーコントロール</param>
        ''' <param name="enmType">設定情報区分</param>
        ''' <returns>設定値</returns>
        ''' <remarks></remarks>
        Public Overloads Shared Function GetDisplayData(ByVal objControl As Control, ByVal enmType As CConst.TypeAdminSetting) As String
            ' Returns the stored value (GetValue) of the child matching enmType, as opposed to
            ' GetDisplayValue, which returns its shown text. Because strValue starts as an empty
            ' string and the Select has no Case Else, an enum value outside the twenty levels
            ' falls through without error and yields an empty string rather than Nothing.
            Dim strValue As String = ""
            Dim objTarget As MfpReferGroupSetting = GetControlType(objControl)

            Select Case enmType
                ' Each case maps an enum member to the child of the same name; for example,
                ' ctlReferLevel07 reads objTarget.ctlReferLevel07.GetValue(). These hand-written
                ' cases are the only link between the enum and the controls. A new level therefore
                ' needs a case here, in each of the other four mapping methods, and a line in
                ' InitControl.
                Case CConst.TypeAdminSetting.ctlReferLevel01
                    strValue = objTarget.ctlReferLevel01.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel02
                    strValue = objTarget.ctlReferLevel02.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel03
                    strValue = objTarget.ctlReferLevel03.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel04
                    strValue = objTarget.ctlReferLevel04.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel05
                    strValue = objTarget.ctlReferLevel05.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel06
                    strValue = objTarget.ctlReferLevel06.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel07
                    strValue = objTarget.ctlReferLevel07.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel08
                    strValue = objTarget.ctlReferLevel08.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel09
                    strValue = objTarget.ctlReferLevel09.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel10
                    strValue = objTarget.ctlReferLevel10.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel11
                    strValue = objTarget.ctlReferLevel11.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel12
                    strValue = objTarget.ctlReferLevel12.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel13
                    strValue = objTarget.ctlReferLevel13.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel14
                    strValue = objTarget.ctlReferLevel14.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel15
                    strValue = objTarget.ctlReferLevel15.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel16
                    strValue = objTarget.ctlReferLevel16.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel17
                    strValue = objTarget.ctlReferLevel17.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel18
                    strValue = objTarget.ctlReferLevel18.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel19
                    strValue = objTarget.ctlReferLevel19.GetValue()
                Case CConst.TypeAdminSetting.ctlReferLevel20
                    ' ctlReferLevel20 is the last mapped level; any later enum value keeps the
                    ' initial empty string.
                    strValue = objTarget.ctlReferLevel20.GetValue()
            End Select
            ' Clearing the local reference neither disposes nor changes the user control, and the
            ' result is already held in strValue.
            objTarget = Nothing
            Return strValue
        End Function
        ''' <summary>
        ''' 表示値の取得
        ''' </summary>
        ''' <param name="objControl">ユーザーコントロール</param>
        ''' <param name="enmType">設定情報区分</param>
        ''' <returns>表示値</returns>
        ''' <remarks></remarks>
        Public Shared Overloads Function GetDisplayValue(ByVal objControl As Control, ByVal enmType As CConst.TypeAdminSetting) As String
            ' Mirror of GetDisplayData that calls GetText on the selected child, giving the text
            ' shown for it rather than the value GetDisplayData returns. An unmatched enum value
            ' likewise yields an empty string.
            Dim strValue As String = ""
            Dim objTarget As MfpReferGroupSetting = GetControlType(objControl)

            Select Case enmType

                ' For example, ctlReferLevel03 returns objTarget.ctlReferLevel03.GetText(). This
                ' case list must stay in step with GetDisplayData, so that both methods address
                ' the same child for the same type.
                Case CConst.TypeAdminSetting.ctlReferLevel01
                    strValue = objTarget.ctlReferLevel01.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel02
                    strValue = objTarget.ctlReferLevel02.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel03
                    strValue = objTarget.ctlReferLevel03.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel04
                    strValue = objTarget.ctlReferLevel04.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel05
                    strValue = objTarget.ctlReferLevel05.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel06
                    strValue = objTarget.ctlReferLevel06.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel07
                    strValue = objTarget.ctlReferLevel07.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel08
                    strValue = objTarget.ctlReferLevel08.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel09
                    strValue = objTarget.ctlReferLevel09.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel10
                    strValue = objTarget.ctlReferLevel10.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel11
                    strValue = objTarget.ctlReferLevel11.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel12
                    strValue = objTarget.ctlReferLevel12.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel13
                    strValue = objTarget.ctlReferLevel13.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel14
                    strValue = objTarget.ctlReferLevel14.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel15
                    strValue = objTarget.ctlReferLevel15.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel16
                    strValue = objTarget.ctlReferLevel16.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel17
                    strValue = objTarget.ctlReferLevel17.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel18
                    strValue = objTarget.ctlReferLevel18.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel19
                    strValue = objTarget.ctlReferLevel19.GetText()
                Case CConst.TypeAdminSetting.ctlReferLevel20
                    strValue = objTarget.ctlReferLevel20.GetText()
            End Select
            objTarget = Nothing
            Return strValue
        End Function
        ''' <summary>
        ''' コントロールの取得
        ''' </summary>
        ''' <param name="objControl">ユーザーコントロール</param>
        ''' <param name="enmType">設定情報区分</param>
        ''' <returns>コントロール</returns>
        ''' <remarks></remarks>
        Public Overloads Shared Function GetControl(ByVal objControl As Control, ByVal enmType As CConst.TypeAdminSetting) As Control
            ' Hands back the child control itself rather than its value, so the caller can read or
            ' change its properties directly; the reference is the live control on the screen, not
            ' a copy.
            Dim objTarget As MfpReferGroupSetting = GetControlType(objControl)

            Select Case enmType
                ' For example, ctlReferLevel14 returns objTarget.ctlReferLevel14 typed only as
                ' Control. A caller that needs its GetValue or GetText must cast it back or use
                ' the two methods above.
                Case CConst.TypeAdminSetting.ctlReferLevel01
                    Return objTarget.ctlReferLevel01
                Case CConst.TypeAdminSetting.ctlReferLevel02
                    Return objTarget.ctlReferLevel02
                Case CConst.TypeAdminSetting.ctlReferLevel03
                    Return objTarget.ctlReferLevel03
                Case CConst.TypeAdminSetting.ctlReferLevel04
                    Return objTarget.ctlReferLevel04
                Case CConst.TypeAdminSetting.ctlReferLevel05
                    Return objTarget.ctlReferLevel05
                Case CConst.TypeAdminSetting.ctlReferLevel06
                    Return objTarget.ctlReferLevel06
                Case CConst.TypeAdminSetting.ctlReferLevel07
                    Return objTarget.ctlReferLevel07
                Case CConst.TypeAdminSetting.ctlReferLevel08
                    Return objTarget.ctlReferLevel08
                Case CConst.TypeAdminSetting.ctlReferLevel09
                    Return objTarget.ctlReferLevel09
                Case CConst.TypeAdminSetting.ctlReferLevel10
                    Return objTarget.ctlReferLevel10
                Case CConst.TypeAdminSetting.ctlReferLevel11
                    Return objTarget.ctlReferLevel11
                Case CConst.TypeAdminSetting.ctlReferLevel12
                    Return objTarget.ctlReferLevel12
                Case CConst.TypeAdminSetting.ctlReferLevel13
                    Return objTarget.ctlReferLevel13
                Case CConst.TypeAdminSetting.ctlReferLevel14
                    Return objTarget.ctlReferLevel14
                Case CConst.TypeAdminSetting.ctlReferLevel15
                    Return objTarget.ctlReferLevel15
                Case CConst.TypeAdminSetting.ctlReferLevel16
                    Return objTarget.ctlReferLevel16
                Case CConst.TypeAdminSetting.ctlReferLevel17
                    Return objTarget.ctlReferLevel17
                Case CConst.TypeAdminSetting.ctlReferLevel18
                    Return objTarget.ctlReferLevel18
                Case CConst.TypeAdminSetting.ctlReferLevel19
                    Return objTarget.ctlReferLevel19
                Case CConst.TypeAdminSetting.ctlReferLevel20
                    Return objTarget.ctlReferLevel20
                ' Unlike GetDisplayData and GetDisplayValue, which fall back to an empty string,
                ' an unmatched type here returns Nothing. Callers must test for Nothing before
                ' using the result.
                Case Else
                    ' The local is cleared only on this path, because every matched case returns
                    ' straight out of the Select.
                    objTarget = Nothing
                    Return Nothing
            End Select
        End Function
        ''' <summary>
        ''' デフォルト値の取得
        ''' </summary>
        ''' <param name="objOriginalReferLicenceSetting">機能リファーライセンス情報(設定情報)</param>
        ''' <param name="enmType">設定情報区分</param>
        ''' <param name="objControl">ユーザーコントロール</param>
        ''' <returns>デフォルト値</returns>
        ''' <remarks></remarks>
        Public Overloads Shared Function GetDefaultData(ByVal objOriginalReferLicenceSetting As CReferLicenceSetting, ByVal enmType As CConst.TypeAdminSetting, ByVal objControl As Control) As String
            ' Builds the default for one level from the original licence setting rather than from
            ' the screen. The group with the same number is looked up, its name and possible level
            ' go to that child's CreateValueList, and the string it returns becomes the result. A
            ' type outside the twenty levels returns an empty string without touching the setting
            ' or the control.
            Dim strValue As String = ""

            Select Case enmType
                Case CConst.TypeAdminSetting.ctlReferLevel01
                    ' GetItemByIndex is keyed by a string, here "1" for level 01, with no leading
                    ' zero, while the enum and control names use two digits. Each number is
                    ' matched to its key by hand in its own case.
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("1")
                    ' GetControlType is called inside each case rather than once up front, so the
                    ' cast happens only when the type matches a level; an unmatched type never
                    ' checks what objControl is.
                    strValue = GetControlType(objControl).ctlReferLevel01.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    ' Clearing the group local has no effect on the licence setting the group came
                    ' from.
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel02
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("2")
                    strValue = GetControlType(objControl).ctlReferLevel02.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel03
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("3")
                    strValue = GetControlType(objControl).ctlReferLevel03.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel04
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("4")
                    strValue = GetControlType(objControl).ctlReferLevel04.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel05
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("5")
                    strValue = GetControlType(objControl).ctlReferLevel05.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel06
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("6")
                    strValue = GetControlType(objControl).ctlReferLevel06.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel07
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("7")
                    strValue = GetControlType(objControl).ctlReferLevel07.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel08
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("8")
                    strValue = GetControlType(objControl).ctlReferLevel08.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel09
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("9")
                    strValue = GetControlType(objControl).ctlReferLevel09.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel10
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("10")
                    strValue = GetControlType(objControl).ctlReferLevel10.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel11
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("11")
                    strValue = GetControlType(objControl).ctlReferLevel11.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel12
                    ' Worked case: for ctlReferLevel12 the key is "12", and that group's
                    ' ReferGroupName and ReferPossibleLevel are passed to
                    ' ctlReferLevel12.CreateValueList, whose return value is the default.
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("12")
                    strValue = GetControlType(objControl).ctlReferLevel12.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel13
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("13")
                    strValue = GetControlType(objControl).ctlReferLevel13.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel14
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("14")
                    strValue = GetControlType(objControl).ctlReferLevel14.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel15
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("15")
                    strValue = GetControlType(objControl).ctlReferLevel15.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel16
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("16")
                    strValue = GetControlType(objControl).ctlReferLevel16.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel17
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("17")
                    strValue = GetControlType(objControl).ctlReferLevel17.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel18
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("18")
                    strValue = GetControlType(objControl).ctlReferLevel18.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel19
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("19")
                    strValue = GetControlType(objControl).ctlReferLevel19.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
                Case CConst.TypeAdminSetting.ctlReferLevel20
                    Dim objReferLicenceGroup As CReferLicenceGroup = objOriginalReferLicenceSetting.ReferLicenceGroupList.GetItemByIndex("20")
                    ' Level 20 reads key "20"; this method never requests a key above that.
                    strValue = GetControlType(objControl).ctlReferLevel20.CreateValueList(objReferLicenceGroup.ReferGroupName, objReferLicenceGroup.ReferPossibleLevel)
                    objReferLicenceGroup = Nothing
            End Select
            Return strValue
        End Function
        ''' <summary>
        ''' 対象項目の可視モードを設定する
        ''' </summary>
        ''' <param name="objControl">ユーザーコントロール</param>
        ''' <param name="enmType">パネル区分</param>
        ''' <remarks></remarks>
        Public Overloads Shared Sub VisibleTargetPanel(ByVal objControl As Control, ByVal enmType As CConst.TypeAdminSetting)
            ' Only makes the selected child visible. No branch here sets Visible to False, so this
            ' method cannot hide a level, and an unmatched type leaves every child as it was.
            Dim objTarget As MfpReferGroupSetting = CReferGroupSetting.GetControlType(objControl)

            Select Case enmType
                ' For example, ctlReferLevel05 sets objTarget.ctlReferLevel05.Visible to True.
                ' Calling this again for the same type only repeats the same assignment.
                Case CConst.TypeAdminSetting.ctlReferLevel01
                    objTarget.ctlReferLevel01.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel02
                    objTarget.ctlReferLevel02.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel03
                    objTarget.ctlReferLevel03.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel04
                    objTarget.ctlReferLevel04.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel05
                    objTarget.ctlReferLevel05.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel06
                    objTarget.ctlReferLevel06.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel07
                    objTarget.ctlReferLevel07.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel08
                    objTarget.ctlReferLevel08.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel09
                    objTarget.ctlReferLevel09.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel10
                    objTarget.ctlReferLevel10.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel11
                    objTarget.ctlReferLevel11.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel12
                    objTarget.ctlReferLevel12.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel13
                    objTarget.ctlReferLevel13.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel14
                    objTarget.ctlReferLevel14.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel15
                    objTarget.ctlReferLevel15.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel16
                    objTarget.ctlReferLevel16.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel17
                    objTarget.ctlReferLevel17.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel18
                    objTarget.ctlReferLevel18.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel19
                    objTarget.ctlReferLevel19.Visible = True
                Case CConst.TypeAdminSetting.ctlReferLevel20
                    objTarget.ctlReferLevel20.Visible = True
            End Select
            objTarget = Nothing
        End Sub
#Region "GUIToObject() GUI情報をオブジェクトに設定する"
        ''' <summary>
        ''' GUItoObject 画面値をオブジェクト取り込む
        ''' </summary>
        ''' <param name="objControl">ユーザーコントロール</param>
        ''' <param name="objReferLicenceSetting">機能リファーライセンス情報(設定情報)</param>
        ''' <remarks></remarks>
        Public Shared Sub GUIToObject(ByVal objControl As Control, ByRef objReferLicenceSetting As CReferLicenceSetting)
            ' The whole screen-to-object transfer is delegated to the user control's own
            ' GUIToObject, and this wrapper adds only the cast. What gets written into
            ' objReferLicenceSetting, and whether a replacement object reaches the caller through
            ' ByRef, is decided by that method.
            GetControlType(objControl).GUIToObject(objReferLicenceSetting)
        End Sub
#End Region
        ''' <summary>
        ''' コントロール個別のの初期処理
        ''' </summary>
        ''' <param name="objControl">ユーザーコントロール</param>
        ''' <param name="objParameterInfo">パラメータ情報</param>
        ''' <remarks></remarks>
        Public Shared Sub InitControl(ByVal objControl As Control, ByVal objParameterInfo As CParameterInfo)
            ' Sets up all twenty level controls in one pass as editable combo boxes. They share
            ' the control's ToolTip1 and receive the same parameter information. Unlike the other
            ' methods it takes no setting type and touches every level.
            Dim objTarget As MfpReferGroupSetting = GetControlType(objControl)
            ' The level item list is fetched once, and each control below gets its own Clone of
            ' it. ArrayList.Clone is a shallow copy, so adding or removing items in one combo box
            ' does not alter the others, though the item objects themselves are shared.
            Dim objItem As ArrayList = Utility.CAdmin.GetReferLevelItemList

            ' Each control's definition comes from GetDefineItem, which returns the same define
            ' item for every level, so these twenty calls differ only in which child receives
            ' them. CConst.IsReadOnly.No and CConst.DoDispValueOnSpread.Yes are passed through to
            ' the control unchanged.
            objTarget.ctlReferLevel01.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel01), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel02.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel02), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel03.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel03), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel04.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel04), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel05.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel05), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel06.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel06), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel07.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel07), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel08.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel08), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel09.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel09), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel10.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel10), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel11.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel11), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel12.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel12), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel13.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel13), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel14.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel14), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel15.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel15), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel16.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel16), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel17.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel17), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel18.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel18), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            objTarget.ctlReferLevel19.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel19), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)
            ' The last level gets the same arguments as the others. A new level control would need
            ' its own line here as well as a case in each mapping method.
            objTarget.ctlReferLevel20.InitControl(GetDefineItem(CConst.TypeAdminSetting.ctlReferLevel20), DirectCast(objItem.Clone, ArrayList), ControlType.ComboBox, objTarget.ToolTip1, objParameterInfo, CConst.IsReadOnly.No, CConst.DoDispValueOnSpread.Yes)

            ' Only the local reference is released; the initialised children stay on the user
            ' control with their item lists.
            objTarget = Nothing
        End Sub

        ''' <summary>
        ''' 定義値の取得
        ''' </summary>
        ''' <param name="enmType">パネルタイプ</param>
        ''' <returns>定義値</returns>
        ''' <remarks></remarks>
        Private Shared Function GetDefineItem(ByVal enmType As CConst.TypeAdminSetting) As CDefineItem
            ' Reads the refer licence group definition from the validator's permanent-setting
            ' definitions. The fully qualified type name keeps it apart from the
            ' CReferLicenceGroup used in GetDefaultData, which holds setting data rather than its
            ' definition.
            Dim objReferLicenceGroup As Define.Objects.DevicePermanentSetting.Parameter.ReferLicence.CReferLicenceGroup = Define.Validater.DefDevicePermanentSetting_ReferLicence.ReferLicenceGroupList.ReferLicenceGroup

            ' The Select holds only Case Else, so enmType does not affect the result: every level,
            ' and any other value passed, gets the ReferGroupName define item. Giving one level
            ' its own definition means adding a case for it above Case Else.
            Select Case enmType
                Case Else
                    Return objReferLicenceGroup.ReferGroupName
            End Select
        End Function
    End Class
End Namespace
