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

            ' Every listed status, including FormatPattern with or without a pattern value, maps
            ' to the same resource key "ValidateError_Neccesary". strFormatPatternValue therefore
            ' does not change the result.
            Select Case enumErrorStatus
                Case Define.Constant.Fixed.ERR_STATUS.EnumValue
                    Return "ValidateError_Neccesary"

                Case Define.Constant.Fixed.ERR_STATUS.FormatPattern

                    If strFormatPatternValue = "" Then
                        Return "ValidateError_Neccesary"
                    Else
                        Return "ValidateError_Neccesary"
                    End If

                Case Define.Constant.Fixed.ERR_STATUS.MaxLength
                    Return "ValidateError_Neccesary"

                Case Define.Constant.Fixed.ERR_STATUS.MaxValue
                    Return "ValidateError_Neccesary"

                Case Define.Constant.Fixed.ERR_STATUS.MinLength
                    Return "ValidateError_Neccesary"

                Case Define.Constant.Fixed.ERR_STATUS.MinValue
                    Return "ValidateError_Neccesary"

                Case Define.Constant.Fixed.ERR_STATUS.Necessary
                    Return "ValidateError_Neccesary"

                Case Define.Constant.Fixed.ERR_STATUS.Numeric
                    Return "ValidateError_Neccesary"

                Case Define.Constant.Fixed.ERR_STATUS.System
                    Return "ValidateError_Neccesary"

                Case Define.Constant.Fixed.ERR_STATUS.Type
                    Return "ValidateError_Neccesary"

                ' A status outside the listed values yields an empty string, and callers get that
                ' instead of a resource key.
                Case Else
                    Return ""
            End Select

        End Function

    End Class

End Namespace
