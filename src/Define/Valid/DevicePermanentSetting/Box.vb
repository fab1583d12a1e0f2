' Checks the three USB permissions of a box permanent setting (scan to USB, USB to box, USB print)
' against the matching definition entries, recording each failure under its BOX constant in the
' shared Validater.ErrorLists.
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid.Check
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant
Namespace Define.Valid.DevicePermanentSetting
    Public Class Box
        Inherits CommonCheck
        ''' <summary>
        ''' デバイス個別設定値範囲チェック(Box)を行う
        ''' </summary>
        ''' <param name="objCheckObject">チェック対象オブジェクト</param>
        ''' <param name="objDefObject">定義オブジェクト</param>
        ''' <returns>True:範囲内　False:範囲外</returns>
        Public Overloads Shared Function Valid(ByVal objCheckObject As Device.AdminSetting.Permanent.CBox, _
                                  ByVal objDefObject As Objects.DevicePermanentSetting.CBox) As Boolean
            ' Resetting the shared list makes the later Count test reflect only these three
            ' checks.
            Validater.ErrorLists.Clear()
            With objCheckObject
                ' Inside this block the dotted members resolve against objCheckObject.UsbList,
                ' while definition values are reached through full paths from objDefObject.
                With .UsbList
                    '   UsbList.ScanToUsb
                    If chkDefineItem(.ScanToUsb, objDefObject.UsbList.ScanToUsb) = False Then
                        ' The check field ScanToUsb is reported under the constant BoxScanToUsb.
                        setErrorItem(Fixed.BOX.BoxScanToUsb)
                    End If
                    '   UsbList.UsbToBox
                    If chkDefineItem(.UsbToBox, objDefObject.UsbList.UsbToBox) = False Then
                        setErrorItem(Fixed.BOX.UsbToBox)
                    End If
                    '   UsbList.UsbPrint
                    If chkDefineItem(.UsbPrint, objDefObject.UsbList.UsbPrint) = False Then
                        setErrorItem(Fixed.BOX.UsbPrint)
                    End If
                End With
            End With
            ' No check returns early, so several failures can be listed together; any entry makes
            ' the result False.
            If Validater.ErrorLists.Count > 0 Then
                Return False
            End If
            Return True
        End Function
    End Class
End Namespace
