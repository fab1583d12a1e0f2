Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

Namespace Utility

    ''' <summary>
    ''' 入力チェックのエラーをメッセージのリソース名にする。送信先ごとの追加チェックも行う。
    ''' </summary>
    Public Class CValidateError
        Inherits CommonBase

        ''' <summary>
        ''' チェック結果をメッセージのリソース名にする
        ''' </summary>
        ''' <param name="enmErrorStatus">チェックエラーの種別(Define.Validater.ErrorStatus)</param>
        ''' <param name="strFormatPatternValue">書式の名前(Define.Validater.ErrorFormatPatternValue)</param>
        ''' <returns>メッセージのリソース名</returns>
        Public Shared Function ToResource(ByVal enmErrorStatus As Define.Constant.Fixed.ERR_STATUS, _
                                          ByVal strFormatPatternValue As String) As String
            ' Passes the status and format name straight to getResource, so each check below
            ' obtains its resource name the same way.
            Return getResource(enmErrorStatus, strFormatPatternValue)
        End Function

        ''' <summary>
        ''' ボックス宛先の必須チェック。ボックス番号を使う時はボックス番号、使わない時はボックス名が必須。
        ''' </summary>
        ''' <param name="objAddressInfo">宛先</param>
        ''' <param name="strErrorResource">[OUT]エラー時にメッセージのリソース名</param>
        ''' <param name="blnUseBoxID">ボックス番号を使うか</param>
        Public Shared Sub CheckNeccesaryBox(ByVal objAddressInfo As CAddressInfo, ByRef strErrorResource As String, ByVal blnUseBoxID As Boolean)
            Dim strValue As String

            ' The flag decides which field of the box mode is required.
            If blnUseBoxID Then
                strValue = objAddressInfo.BoxMode.BoxID
            Else
                strValue = objAddressInfo.BoxMode.Name
            End If
            ' Nothing and "" both count as missing, but a value of only spaces passes. When the
            ' value is present, the ByRef argument is left untouched, so the caller must set it
            ' beforehand.
            If strValue Is Nothing OrElse strValue = "" Then
                ' The shared Validater status and item are set before the resource name is built.
                ' The item is the BoxID abbreviation in both branches.
                Define.Validater.ErrorStatus = Define.Constant.Fixed.ERR_STATUS.Necessary
                Define.Validater.ErrorItem_ABBR = Define.Constant.Fixed.ABBR.SendConfiguration_AddressInfo_BoxMode_BoxID
                strErrorResource = ToResource(Define.Constant.Fixed.ERR_STATUS.Necessary, "")
            End If
        End Sub

        ''' <summary>
        ''' FTP宛先のポート番号を項目定義でチェックする
        ''' </summary>
        ''' <param name="objAddressInfo">宛先</param>
        ''' <param name="strErrorResource">[OUT]エラー時にメッセージのリソース名</param>
        ''' <param name="objDefineItem">ポート番号の項目定義</param>
        Public Shared Sub CheckPortNumberFtp(ByVal objAddressInfo As CAddressInfo, ByRef strErrorResource As String, _
                                             ByVal objDefineItem As Define.Objects.Defines.Parameter.CDefineItem)
            ' The port number is checked against the item definition passed in by the caller.
            If Not Define.Valid.Check.CommonCheck.chkDefineItem(objAddressInfo.FtpServerMode.PortNo, objDefineItem) Then
                Define.Validater.ErrorItem_ABBR = Define.Constant.Fixed.ABBR.SendConfiguration_AddressInfo_FtpServerMode_PortNo
                ' The status and format pattern are read from shared Validater state, so they are
                ' whatever the check above last stored there.
                strErrorResource = ToResource(Define.Validater.ErrorStatus, Define.Validater.ErrorFormatPatternValue)
            End If
        End Sub

    End Class

End Namespace
