' Checks an admin permanent setting's name, internal telephone and address against the definition
' object, clearing the shared Validater.ErrorLists on entry and returning False when that list is
' non-empty after all three checks.
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid.Check
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Objects
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant

Namespace Define.Valid.DevicePermanentSetting
    Public Class Admin
        Inherits CommonCheck

        Public Overloads Shared Function Valids(ByVal objCheckObject As Device.AdminSetting.Permanent.CAdmin, _
                                 ByVal objDefObject As Objects.DevicePermanentSetting.CAdmin) As Boolean

            ' Clearing here means the list holds only this call's results, so errors from an
            ' earlier validation must be read before calling again.
            Validater.ErrorLists.Clear()

            With objCheckObject

                'Name
                If chkDefineItem(.Name, objDefObject.Name) = False Then
                    setErrorItem(Fixed.ADMIN.[Name])
                ' The byte-length check runs only after the definition check passed and the name
                ' is non-empty.
                ElseIf .Name <> "" Then
                    Dim maxLenByte As Byte() = System.Text.Encoding.UTF8.GetBytes(.Name)
                    ' GetUpperBound is the byte count minus one, so up to 30 UTF-8 bytes pass: ten
                    ' 3-byte characters give bound 29 and pass, eleven give bound 32 and fail.
                    If maxLenByte.GetUpperBound(0) >= 30 Then
                        Validater.ErrorStatus = Fixed.ERR_STATUS.MaxLength
                        setErrorItem(Fixed.ADMIN.[Name])
                    End If
                End If

                'InternalTelephone
                If chkDefineItem(.InternalTelephone, objDefObject.InternalTelephone) = False Then
                    setErrorItem(Fixed.ADMIN.InternalTelephone)
                End If

                'Address
                If chkDefineItem(.Address, objDefObject.Address) = False Then
                    setErrorItem(Fixed.ADMIN.Address)
                End If
            End With

            If Validater.ErrorLists.Count > 0 Then
                Return False
            End If

            Return True

        End Function
    End Class
End Namespace
