' Checks a device's permanent network fax settings against the definition mapped from SDKDefine,
' item by item. Each value pair goes to the inherited chkDefineItem, and each mismatch is recorded
' with setErrorItem under its own NETWORK_FAX key, so one call can report several failures. The
' error list is shared through Check.CommonCheck.Validater, so it is cleared first and read
' afterwards to decide the result, and a caller must take the errors before the next Valids call
' clears them.
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects.DevicePermanentSetting
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent

Namespace Define.Valid.DevicePermanentSetting

    Public Class NetworkFax
        Inherits Check.CommonCheck

        ''' <summary>
        ''' ネットワークFAX設定の定義チェック
        ''' </summary>
        ''' <param name="objCheckObject">チェックしたいオブジェクト</param>
        ''' <param name="objDefObject">SDKDefineからマッピングを行うオブジェクト</param>
        ''' <returns>Boolean</returns>
        Public Overloads Shared Function Valids(ByVal objCheckObject As CNetworkFaxPermanentInf, ByVal objDefObject As CNetworkFax) As Boolean

            'エラー配列をクリア
            Check.CommonCheck.Validater.ErrorLists.Clear()

            ' Nested With blocks make leading-dot members resolve against the device object, while
            ' the definition side is written out in full from objDefObject; the names differ
            ' between the two sides, e.g. TypeInfo is checked against Type and AdapterIPAddress
            ' against IpAddress.
            With objCheckObject
                With .Report
                    If chkDefineItem(.NetworkFaxError, objDefObject.Report.NetworkFaxError) = False Then
                        setErrorItem(Constant.Fixed.NETWORK_FAX.Report_NetworkFaxError)
                    End If
                End With

                With .NetworkFaxSetting
                    '種別
                    If chkDefineItem(.TypeInfo, objDefObject.NetworkFaxSetting.Type) = False Then
                        setErrorItem(Constant.Fixed.NETWORK_FAX.NetworkFaxSetting_Type)
                    End If

                    With .SipFax

                        'IPアドレス
                        If chkDefineItem(.AdapterIPAddress, objDefObject.NetworkFaxSetting.SipFax.IpAddress) = False Then
                            setErrorItem(Constant.Fixed.NETWORK_FAX.NetworkFaxSetting_SipFax_IpAddress)
                        End If

                        'ポート番号
                        If chkDefineItem(.AdapterPortNo, objDefObject.NetworkFaxSetting.SipFax.PortNo) = False Then
                            setErrorItem(Constant.Fixed.NETWORK_FAX.NetworkFaxSetting_SipFax_PortNo)
                        End If

                    End With

                    '圧縮方式(Mono)
                    If chkDefineItem(.CompressMono, objDefObject.NetworkFaxSetting.CompressMono) = False Then
                        setErrorItem(Constant.Fixed.NETWORK_FAX.NetworkFaxSetting_CompressMono)
                    End If

                End With
            End With

            '戻り値判定 (エラー配列の要素数を判定)
            If Check.CommonCheck.Validater.ErrorLists.Count > 0 Then
                ' The result comes from the shared list's count rather than from the individual
                ' checks, so any entry added since the Clear above makes it False.
                Return False
            End If

            Return True
        End Function
    End Class

End Namespace
