Imports System.Text.RegularExpressions
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant.Fixed
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.Defines.Parameter

Namespace Define.Valid.Check

    ''' <summary>
    ''' 定義チェック共通クラス。各チェッククラスはこれを継承し、Validater の共有状態(ErrorLists、
    ''' ErrorStatus ...)を直接、または Validater.X の形で参照する。
    ''' </summary>
    Public Class CommonCheck
        Inherits Define.Validater

        ''' <summary>
        ''' チェッククラス内で Validater.X と書いたときの参照先。共有状態は Define.Validater のもの。
        ''' </summary>
        Public Class Validater
            Inherits Define.Validater
        End Class

        ''' <summary>
        ''' 値を項目別定義でチェックする。NGの場合は ErrorStatus(書式NGは ErrorFormatPatternValue も)を設定する。
        ''' </summary>
        ''' <param name="strValue">チェックする値</param>
        ''' <param name="objDefineItem">項目別定義</param>
        ''' <param name="blnFormatCheck">False の場合は書式(正規表現)をチェックしない</param>
        ''' <returns>True:OK False:NG</returns>
        Public Shared Function chkDefineItem(ByVal strValue As String, ByVal objDefineItem As CDefineItem, _
                                             Optional ByVal blnFormatCheck As Boolean = True) As Boolean
            ' decValue is only filled in the NUMERIC branch, after the regex has ruled out
            ' anything CDec could not parse.
            Dim decValue As Decimal

            ' A missing definition is not thrown as an exception. It comes back as an ordinary NG
            ' result with the System status, so callers read it through ErrorStatus like any other
            ' failure.
            If objDefineItem Is Nothing Then
                Return setErrorStatus(ERR_STATUS.System)
            End If
            ' Nothing is treated as the empty string. A null value therefore goes through the
            ' necessary check, and .Length below is never called on Nothing.
            If strValue Is Nothing Then
                strValue = ""
            End If

            With objDefineItem
                '必須
                If strValue = "" Then
                    ' An empty value stops here in every case. A non-necessary empty field passes
                    ' without any length, type or format check, so an empty NUMERIC item with Min
                    ' "1" is still OK.
                    If .Necessary Then
                        Return setErrorStatus(ERR_STATUS.Necessary)
                    End If
                    Return True
                End If

                '桁数
                If .MaxLength > 0 AndAlso strValue.Length > .MaxLength Then
                    ' A MaxLength or MinLength of 0 means no limit, and setDefineItem stores 0
                    ' when the attribute is absent. Length counts String characters, so MaxLength
                    ' 3 rejects "1234" and MinLength 2 rejects "5".
                    Return setErrorStatus(ERR_STATUS.MaxLength)
                End If
                If .MinLength > 0 AndAlso strValue.Length < .MinLength Then
                    Return setErrorStatus(ERR_STATUS.MinLength)
                End If

                '型
                Select Case .Type
                    Case CDefineItem.TYPE_NUMERIC
                        ' Only an optional minus sign followed by 1 to 20 digits passes. "007"
                        ' passes and becomes 7, while "+5", "1.5" and " 5" get Numeric. Twenty
                        ' digits stay well below the largest Decimal, so the CDec below cannot
                        ' overflow.
                        If Not Regex.IsMatch(strValue, "^-?[0-9]{1,20}$") Then
                            Return setErrorStatus(ERR_STATUS.Numeric)
                        End If
                        decValue = CDec(strValue)
                        ' Min and Max are compared as Decimal and are skipped when empty. A
                        ' non-empty Min or Max that CDec cannot parse throws here. With Min "1"
                        ' and Max "100", the value "0" gives MinValue and "101" gives MaxValue.
                        If .Min <> "" AndAlso decValue < CDec(.Min) Then
                            Return setErrorStatus(ERR_STATUS.MinValue)
                        End If
                        If .Max <> "" AndAlso decValue > CDec(.Max) Then
                            Return setErrorStatus(ERR_STATUS.MaxValue)
                        End If
                    Case CDefineItem.TYPE_BOOL
                        ' The comparison ignores case, so "TRUE" and "False" both pass. The second
                        ' argument is stored in ErrorFormatPatternValue as a tag, not as a pattern
                        ' name.
                        If strValue.ToLower <> "true" AndAlso strValue.ToLower <> "false" Then
                            Return setErrorStatus(ERR_STATUS.Type, "Bool")
                        End If
                    Case CDefineItem.TYPE_ENUM
                        ' Membership is an exact, case-sensitive match against the list that
                        ' setDefineItem builds from the Values attribute.
                        If Not .Values.Contains(strValue) Then
                            Return setErrorStatus(ERR_STATUS.EnumValue, "OutofEnum")
                        End If
                End Select

                '書式
                If blnFormatCheck AndAlso .FormatPattern <> "" AndAlso Not Regex.IsMatch(strValue, .FormatPattern) Then
                    ' The format check runs only after the type checks have passed. Regex.IsMatch
                    ' accepts a match anywhere in the value, so a pattern without its own ^ and $
                    ' anchors does not constrain the whole string. The pattern's name is reported,
                    ' not the regex.
                    Return setErrorStatus(ERR_STATUS.FormatPattern, .FormatPatternValue)
                End If
            End With

            Return True
        End Function

        ''' <summary>
        ''' NG項目を ErrorLists に追加する(現在の ErrorStatus、ErrorFormatPatternValue、ErrorArrayPoint と共に)。
        ''' ErrorArrayPoint は追加後に -1(配列外)へ戻す。
        ''' </summary>
        ''' <param name="enmItem">定義項目 (Constant.Fixed のいずれかの列挙値)</param>
        Public Shared Sub setErrorItem(ByVal enmItem As [Enum])
            ' This copies the shared status left by the last failing chkDefineItem. It must be
            ' called straight after that failure, because a call after a passing check would
            ' record an old status.
            Dim objErrorListItem As New ErrorListItem
            With objErrorListItem
                .ErrorItem = enmItem
                .ErrorStatus = ErrorStatus
                .ErrorFormatPatternValue = ErrorFormatPatternValue
                .ErrorArrayPoint = ErrorArrayPoint
            End With
            ErrorLists.Add(objErrorListItem)
            ' The reset keeps a position set for one array element from being attached to the next
            ' item recorded.
            ErrorArrayPoint = -1
        End Sub

        ''' <summary>
        ''' エラー種別を設定して False を返す
        ''' </summary>
        Private Shared Function setErrorStatus(ByVal enmStatus As ERR_STATUS, Optional ByVal strFormatPatternValue As String = "") As Boolean
            ' This always returns False, so a failing check can end with Return
            ' setErrorStatus(...). When no name is passed, ErrorFormatPatternValue is cleared, so
            ' a name left over from an earlier format failure is not reported.
            ErrorStatus = enmStatus
            ErrorFormatPatternValue = strFormatPatternValue
            Return False
        End Function

    End Class

End Namespace
