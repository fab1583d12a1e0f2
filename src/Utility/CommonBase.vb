' Maps a validation error status, plus an optional format pattern name, to the name of an error
' message resource, returning the key string rather than message text.
Namespace Utility


    ''' <summary>
    ''' CommonBase
    ''' </summary>
    Public Class CommonBase

        ''' <summary>
        ''' Get Resource by getting ErrorFormatPatternValue
        ''' </summary>
        ''' <param name="enumErrorStatus">Error Status</param>
        ''' <param name="strFormatPatternValue">Format pattern name</param>
        ''' <returns>Resource Message</returns>
        Protected Shared Function getResource(ByVal enumErrorStatus As Define.Constant.Fixed.ERR_STATUS, _
                                              ByVal strFormatPatternValue As String) As String

            ' FormatPattern with a pattern value names the pattern's own message,
            ' "ValidateError_" + strFormatPatternValue (for example ValidateError_HexFormat).
            Select Case enumErrorStatus
                Case Define.Constant.Fixed.ERR_STATUS.EnumValue
                    Return "ValidateError_OutofEnum"

                Case Define.Constant.Fixed.ERR_STATUS.FormatPattern

                    ' An empty pattern value falls back to the generic ValidateError_Format key,
                    ' the same key that Type errors return, so both cases show one shared message.
                    If strFormatPatternValue = "" Then
                        Return "ValidateError_Format"
                    Else
                        Return "ValidateError_" & strFormatPatternValue
                    End If

                Case Define.Constant.Fixed.ERR_STATUS.MaxLength
                    Return "ValidateError_OverLength"

                ' MaxValue and MinValue both return ValidateError_NumericArea, so the chosen key
                ' does not say which bound was crossed.
                Case Define.Constant.Fixed.ERR_STATUS.MaxValue
                    Return "ValidateError_NumericArea"

                ' MinLength maps to ValidateError_InputArea, not to a key of its own length
                ' wording.
                Case Define.Constant.Fixed.ERR_STATUS.MinLength
                    Return "ValidateError_InputArea"

                Case Define.Constant.Fixed.ERR_STATUS.MinValue
                    Return "ValidateError_NumericArea"

                Case Define.Constant.Fixed.ERR_STATUS.Necessary
                    Return "ValidateError_Neccesary"

                Case Define.Constant.Fixed.ERR_STATUS.Numeric
                    Return "ValidateError_InputNumeric"

                Case Define.Constant.Fixed.ERR_STATUS.System
                    Return "ValidateError_ErrorInput"

                Case Define.Constant.Fixed.ERR_STATUS.Type
                    Return "ValidateError_Format"

                ' Any status not listed here yields an empty string instead of a resource key.
                Case Else
                    Return ""
            End Select

        End Function

    End Class

End Namespace
