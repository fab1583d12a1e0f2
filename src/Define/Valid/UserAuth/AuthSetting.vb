' Validates device user-authentication settings and per-user authentication records against
' definition objects that describe what each field may hold. Each Valid method walks its input's
' nested groups in a fixed order and passes every field, with its matching definition, to the
' inherited chkDefineItem. It stops at the first field that is rejected. Before returning False it
' writes an item code for that field into a shared Validater error field, and the caller reads
' that field to learn which item failed. A True result leaves those shared fields unchanged, so
' they only mean something right after a False.
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Constant.Fixed
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Define.Valid.Check

Namespace Define.Valid.UserAuth
    ''' <summary>
    ''' Checks the device-wide authentication block in this order: common mode, then authentication
    ''' mode, then tracking mode.
    ''' </summary>
    Public Class AuthSetting
        Inherits CommonCheck

        ''' <summary>
        ''' Returns True only if every checked field passes chkDefineItem, and which fields are
        ''' checked depends on AuthType. The ServerSetting group is checked only when AuthType is
        ''' exactly "Server". Checks run in order and return on the first failure, so a setting with
        ''' two bad fields reports only the earlier one. For example, a bad LimitAction hides a bad
        ''' TrackType.
        ''' </summary>
        Public Shared Function Valid(ByVal objCheckObject As DataObjectV422.Device.UserAuth.CAuthSetting,
                                     ByVal objDefObject As Objects.Auth.CAuthSetting) As Boolean
            With objCheckObject
                With .CommonMode
                    'LimitAction
                    If Not chkDefineItem(.LimitAction, objDefObject.CommonMode.LimitAction) Then
                        ' The item code is the only sign of which field failed, so it is assigned
                        ' before Return and the caller sees it after the False result.
                        Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.CommonMode_LimitAction
                        Return False
                    End If
                    'NoAuthPrintOn
                    If Not chkDefineItem(.NoAuthPrintOn, objDefObject.CommonMode.NoAuthPrintOn) Then
                        Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.CommonMode_NoAuthPrintOn
                        Return False
                    End If
                    'NoAuthPullScanOn
                    If Not chkDefineItem(.NoAuthPullScanOn, objDefObject.CommonMode.NoAuthPullScanOn) Then
                        Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.CommonMode_NoAuthPullScanOn
                        Return False
                    End If
                    'LogoutDisplaySetting
                    If Not chkDefineItem(.LogoutDisplaySetting, objDefObject.CommonMode.LogoutDisplaySetting) Then
                        Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.CommonMode_LogoutDisplaySetting
                        Return False
                    End If
                End With
                'AuthMode
                With .AuthMode
                    'AuthType
                    If .AuthType <> "MiddleServer" Then
                        'Authtype
                        If Not chkDefineItem(.AuthType, objDefObject.AuthMode.AuthType) Then
                            ' This item code can only be set for an AuthType other than
                            ' "MiddleServer". A "MiddleServer" value skips the definition check
                            ' entirely, so it is accepted even if the definition's allowed values
                            ' leave it out. The remaining AuthMode fields are still checked in
                            ' that case.
                            Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.AuthMode_AuthType
                            Return False
                        End If
                    End If
                    'ListOn
                    If Not chkDefineItem(.ListOn, objDefObject.AuthMode.ListOn) Then
                        Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.AuthMode_ListOn
                        Return False
                    End If
                    'PublicUser
                    If Not chkDefineItem(.PublicUser, objDefObject.AuthMode.PublicUser) Then
                        Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.AuthMode_PublicUser
                        Return False
                    End If
                    'PublicUserDefaultLogin
                    If Not chkDefineItem(.PublicUserDefaultLogin, objDefObject.AuthMode.PublicUserDefaultLogin) Then
                        Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.AuthMode_PublicUser
                        Return False
                    End If
                    'BoxAdmin
                    If Not chkDefineItem(.BoxAdmin, objDefObject.AuthMode.BoxAdmin) Then
                        Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.AuthMode_BoxAdmin
                        Return False
                    End If
                    'EnableHomeAddress
                    If Not chkDefineItem(.EnableHomeAddress, objDefObject.AuthMode.EnableHomeAddress) Then
                        Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.AuthMode_EnableHomeAddress
                        Return False
                    End If
                    'SendAddressLimit
                    If Not chkDefineItem(.SendAddressLimit, objDefObject.AuthMode.SendAddressLimit) Then
                        Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.AuthMode_SendAddressLimit
                        Return False
                    End If
                    ' The Active Directory ticket time and the USB scan limit are validated only
                    ' for server authentication. For "MiddleServer" or any other type, these two
                    ' fields are accepted whatever they contain.
                    If .AuthType = "Server" Then
                        With .ServerSetting
                            'ActiveDirectoryTicket.ReusableTime
                            If Not chkDefineItem(.ActiveDirectoryTicket.ReusableTime, objDefObject.AuthMode.ServerSetting.ActiveDirectoryTicket.ReusableTime) Then
                                Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.AuthMode_ServerSetting_ActiveDirectoryTicket_ReusableTime
                                Return False
                            End If
                            'FunctionLimit
                            If Not chkDefineItem(.FunctionLimit.EnableScanToUsb, objDefObject.AuthMode.ServerSetting.FunctionLimit.ScanToUsb) Then
                                ' The device field EnableScanToUsb is matched against the
                                ' definition field named ScanToUsb. The names differ, so renaming
                                ' either side must keep this pairing.
                                Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.AuthMode_ServerSetting_FunctionLimit_EnableScanToUsb
                                Return False
                            End If
                        End With
                    End If
                End With
                'TrackMode
                With .TrackMode
                    'TrackType
                    If Not chkDefineItem(.TrackType, objDefObject.TrackMode.TrackType) Then
                        ' TrackMode is reached only after every CommonMode and AuthMode check has
                        ' passed.
                        Validater.ErrorItem_AUTH_SETTING = AUTH_SETTING.TrackMode_TrackType
                        Return False
                    End If
                End With
            End With

            ' Reached only when no check returned early, and the error item fields are not cleared
            ' here.
            Return True

        End Function

        Public Shared Function ValidDomainName(strActiveDirectoryDomain As String,
                                               objDefObject As Objects.Auth.CAuthSetting) As Boolean
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Checks a single user's authentication record: identity fields, function permissions, box and
    ''' page limits, send settings and reference licence settings.
    ''' </summary>
    Public Class AuthUserSetting
        Inherits CommonCheck

        ''' <summary>
        ''' Uses the same fail-fast pattern as AuthSetting.Valid and writes the failing field's code
        ''' to ErrorItem_AUTH_USER_SETTING. Beyond chkDefineItem it adds two rules of its own.
        ''' Reserved user names are rejected, and a print page limit is checked only when its
        ''' LimitOn flag is on.
        ''' </summary>
        Public Shared Function Valid(ByVal objCheckObject As DataObjectV422.Device.UserAuth.Parameter.CAuthUserSetting,
                                     ByVal objDefObject As Objects.Auth.CAuthUserSetting) As Boolean
            ' Loop index for the reference group list; it is used nowhere else.
            Dim i As Integer

            With objCheckObject

                'AuthNo
                If Not chkDefineItem(.AuthNo, objDefObject.AuthNo) Then
                    ' AuthNo, UserType and UserName are checked first, so an identity problem is
                    ' reported before any permission or limit problem.
                    Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.AuthNo
                    Return False
                End If
                'UserType
                If Not chkDefineItem(.UserType, objDefObject.UserType) Then
                    Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.UserType
                    Return False
                End If
                'UserName
                If Not chkDefineItem(.UserName, objDefObject.UserName) Then
                    Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.UserName
                    Return False
                End If
                ' UserName
                'Not rule word
                If .UserName <> "" Then
                    ' The reserved-name test runs only after chkDefineItem has accepted the name.
                    ' It compares upper-cased text, so case does not matter: "admin", "Admin" and
                    ' "ADMIN" all become "ADMIN" and are rejected. "Administrator" or "PublicUser"
                    ' pass, because only a whole-name match counts. The guard above skips an empty
                    ' name, and in Visual Basic a Nothing string also compares equal to "", so
                    ' ToUpper is never called on Nothing here.
                    Select Case .UserName.ToUpper
                        Case "Public".ToUpper, "BoxAdmin".ToUpper, "Admin".ToUpper
                            ' This is the only place in the method that sets ErrorStatus directly.
                            ' A reserved word is therefore reported with USER_NAME_WORD alongside
                            ' the UserName item.
                            Validater.ErrorStatus = ERR_STATUS.USER_NAME_WORD
                            Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.UserName
                            Return False
                    End Select
                End If
                'Password
                If Not chkDefineItem(.Password, objDefObject.Password) Then
                    Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.Password
                    Return False
                End If
                'Address
                If Not chkDefineItem(.Address, objDefObject.Address) Then
                    Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.Address
                    Return False
                End If
                'TrackName
                If Not chkDefineItem(.TrackName, objDefObject.TrackName) Then
                    Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.TrackName
                    Return False
                End If

                ' Each permission flag is checked on its own, and all seven must pass before the
                ' box limits are examined.
                With .FunctionLimit
                    'FunctionLimit.EnablePrint
                    If Not chkDefineItem(.EnablePrint, objDefObject.FunctionLimit.EnablePrint) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.FunctionLimit_EnablePrint
                        Return False
                    End If
                    'FunctionLimit.EnableScan
                    If Not chkDefineItem(.EnableScan, objDefObject.FunctionLimit.EnableScan) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.FunctionLimit_EnableScan
                        Return False
                    End If
                    'FunctionLimit.EnablePrintSend
                    If Not chkDefineItem(.EnablePrintSend, objDefObject.FunctionLimit.EnablePrintSend) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.FunctionLimit_EnablePrintSend
                        Return False
                    End If
                    'FunctionLimit.EnableCopy
                    If Not chkDefineItem(.EnableCopy, objDefObject.FunctionLimit.EnableCopy) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.FunctionLimit_EnableCopy
                        Return False
                    End If
                    'FunctionLimit.EnableFaxSend
                    If Not chkDefineItem(.EnableFaxSend, objDefObject.FunctionLimit.EnableFaxSend) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.FunctionLimit_EnableFaxSend
                        Return False
                    End If
                    'FunctionLimit.EnableBox
                    If Not chkDefineItem(.EnableBox, objDefObject.FunctionLimit.EnableBox) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.FunctionLimit_EnableBox
                        Return False
                    End If
                    'FunctionLimit.EnableScanToUsb
                    If Not chkDefineItem(.EnableScanToUsb, objDefObject.FunctionLimit.EnableScanToUsb) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.FunctionLimit_EnableScanToUsb
                        Return False
                    End If
                End With

                ' Unlike the print limits below, the box Limit is checked whether or not LimitOn
                ' is set.
                With .BoxNumberLimit
                    'BoxNumberLimit.LimitOn
                    If Not chkDefineItem(.LimitOn, objDefObject.BoxNumberLimit.LimitOn) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.BoxNumberLimit_LimitOn
                        Return False
                    End If
                    'BoxNumberLimit.Limit
                    If Not chkDefineItem(.Limit, objDefObject.BoxNumberLimit.Limit) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.BoxNumberLimit_Limit
                        Return False
                    End If
                End With

                ' LimitOn is validated first. Limit is checked only when LimitOn passes and equals
                ' "true" ignoring case, for example "True" or "TRUE". With LimitOn "false", the
                ' Limit value is not validated at all, so any content there is accepted.
                With .TotalPrint
                    'TotalPrint.LimitOn
                    If Not chkDefineItem(.LimitOn, objDefObject.TotalPrint.LimitOn) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.TotalPrint_LimitOn
                        Return False
                    Else
                        'The Limit Pages have to define if pass By Pass
                        If .LimitOn.ToUpper = "true".ToUpper Then
                            'TotalPrint.Limit
                            If Not chkDefineItem(.Limit, objDefObject.TotalPrint.Limit) Then
                                ' Reached only when limiting is turned on, where the page count
                                ' must satisfy its definition.
                                Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.TotalPrint_Limit
                                Return False
                            End If
                        End If
                    End If
                End With

                ' Follows the same LimitOn-gated rule as TotalPrint for Limit. Print is then
                ' checked whenever LimitOn itself passed, whatever its value.
                With .ColorPrint
                    'ColorPrint.LimitOn
                    If Not chkDefineItem(.LimitOn, objDefObject.ColorPrint.LimitOn) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.ColorPrint_LimitOn
                        Return False
                    Else
                        'The Limit Pages have to define if pass By Pass
                        If .LimitOn.ToUpper = "true".ToUpper Then
                            'ColorPrint.Limit
                            If Not chkDefineItem(.Limit, objDefObject.ColorPrint.Limit) Then
                                Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.ColorPrint_Limit
                                Return False
                            End If
                        End If
                    End If
                    'ColorPrint.Print
                    If Not chkDefineItem(.Print, objDefObject.ColorPrint.Print) Then
                        ' Checked regardless of whether limiting is on, so a Print value must be
                        ' valid even when no page limit applies.
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.ColorPrint_Print
                        Return False
                    End If
                End With

                ' Follows the ColorPrint pattern: Limit is checked only when LimitOn is "true" in
                ' any case, and Print is always checked.
                With .BwPrint
                    'BwPrint.LimitOn
                    If Not chkDefineItem(.LimitOn, objDefObject.BwPrint.LimitOn) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.BwPrint_LimitOn
                        Return False
                    Else
                        'The Limit Pages have to define if pass By Pass
                        If .LimitOn.ToUpper = "true".ToUpper Then
                            'BwPrint.Limit
                            If Not chkDefineItem(.Limit, objDefObject.BwPrint.Limit) Then
                                Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.BwPrint_Limit
                                Return False
                            End If
                        End If
                    End If
                    'BwPrint.Print
                    If Not chkDefineItem(.Print, objDefObject.BwPrint.Print) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.BwPrint_Print
                        Return False
                    End If
                End With

                ' Only the Send flag is validated for colour sending.
                With .ColorSend
                    'ColorSend.Send
                    If Not chkDefineItem(.Send, objDefObject.ColorSend.Send) Then
                        Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.ColorSend_Send
                        Return False
                    End If
                End With
                'ReferLicence
                With .ReferLicence
                    'ReferLicence.ReferLevelSetting
                    With .ReferLevelSetting
                        'ReferLevelSetting.EnableReferLevel
                        If Not chkDefineItem(.EnableReferLevel, objDefObject.ReferLicence.ReferLevelSetting.EnableReferLevel) Then
                            ' Level and group settings are validated unconditionally.
                            ' EnableReferLevel does not gate ReferLevel the way LimitOn gates the
                            ' print limits, so ReferLevel must be valid even when the flag is off.
                            Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.ReferLicence_ReferLevelSetting_EnableReferLevel
                            Return False
                        End If
                        'ReferLevelSetting.ReferLevel
                        If Not chkDefineItem(.ReferLevel, objDefObject.ReferLicence.ReferLevelSetting.ReferLevel) Then
                            Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.ReferLicence_ReferLevelSetting_ReferLevel
                            Return False
                        End If
                    End With
                    'ReferLicence.ReferGroupSetting
                    With .ReferGroupSetting
                        'ReferGroupSetting.EnableReferGroup
                        If Not chkDefineItem(.EnableReferGroup, objDefObject.ReferLicence.ReferGroupSetting.EnableReferGroup) Then
                            Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.ReferLicence_ReferGroupSetting_EnableReferGroup
                            Return False
                        End If
                        ' Every entry of the list is checked against one shared definition
                        ' template, ReferLicenceGroup, not against a definition per index. All
                        ' groups therefore share the same allowed values for ReferGroupNo and
                        ' Enable.
                        With .ReferGroupList
                            ' An empty list runs no iterations and passes. The first failing entry
                            ' ends validation, and the recorded item code does not say which index
                            ' failed. For example, with three groups where only the third has a
                            ' bad Enable, the caller learns the Enable item but not that index 2
                            ' was the cause.
                            For i = 0 To .Count - 1
                                'ReferGroupList.ReferGroupNo
                                If Not chkDefineItem(.Item(i).ReferGroupNo, objDefObject.ReferLicence.ReferGroupSetting.ReferGroupList.ReferLicenceGroup.ReferGroupNo) Then
                                    ' Group number is checked before the Enable flag within each
                                    ' entry, so an entry with both wrong reports the number.
                                    Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.ReferLicence_ReferGroupSetting_ReferGroupList_ReferLicenceGroup_ReferGroupNo
                                    Return False
                                End If
                                'ReferGroupList.Enable
                                If Not chkDefineItem(.Item(i).Enable, objDefObject.ReferLicence.ReferGroupSetting.ReferGroupList.ReferLicenceGroup.Enable) Then
                                    Validater.ErrorItem_AUTH_USER_SETTING = AUTH_USER_SETTING.ReferLicence_ReferGroupSetting_ReferGroupList_ReferLicenceGroup_Enable
                                    Return False
                                End If
                            Next
                        End With
                    End With
                End With

            End With
            ' True means every check above passed for this one user record; each further record
            ' needs its own call.
            Return True
        End Function

    End Class

End Namespace
