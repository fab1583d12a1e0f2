' Checks an authentication server entry against its definition and stops at the first field that
' fails. Index, Entry, ServerName and ServerType are checked first. ServerType then selects which
' one sub-object is checked (Active Directory, NTLM, NDS or LDAP), and the others are ignored.
' Each failure stores the failing item's constant in
' Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO before returning False. A server
' type that matches none of the cases passes on the common checks alone.
Namespace Define.Valid.UserAuth
	Public Class AuthenticationServerInfo
		Inherits Check.CommonCheck

		Public Overloads Shared Function Valid(ByVal objCheckObject As DataObjectV422.Device.UserAuth.Parameter.CAuthenticationServerInfo, ByVal objDefObject As Define.Objects.Auth.Parameter.AuthSetting.CAuthenticationServerInfo) As Boolean

			Dim objAuthServer As DataObjectV422.Device.UserAuth.Parameter.CAuthenticationServerInfo = objCheckObject

			If Not chkDefineItem(objAuthServer.Index, objDefObject.Index) Then
				Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.Index
				Return False
			End If
			If Not chkDefineItem(objAuthServer.Entry, objDefObject.Entry) Then
				Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.Entry
				Return False
			End If
			If Not chkDefineItem(objAuthServer.ServerName, objDefObject.ServerName) Then
				Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.ServerName
				Return False
			End If
			' ServerType is checked before the Select Case, so the branch below is chosen from a
			' value that has already passed its definition check.
			If Not chkDefineItem(objAuthServer.ServerType, objDefObject.ServerType) Then
				Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.ServerType
				Return False
			End If

			' Only the sub-object matching the type is read. For example, an "Ldap" entry never
			' reads NtlmInfo or NdsInfo, so those are not validated.
			Select Case objAuthServer.ServerType
				Case "ActiveDirectory"
					Dim objActiveDirectoryInfo As DataObjectV422.Device.UserAuth.Parameter.CActiveDirectoryInfo = objAuthServer.ActiveDirectoryInfo
					If Not chkDefineItem(objActiveDirectoryInfo.ActiveDirectoryDomain, objDefObject.ActiveDirectoryInfo.ActiveDirectoryDomain) Then
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.ActiveDirectoryInfo_ActiveDirectoryDomain
						Return False
					End If
					objActiveDirectoryInfo = Nothing
				' Both NTLM variants share the same domain rule and the same definition entry.
				Case "Ntlm", "Ntlmv2"
					Dim objNtlmInfo As DataObjectV422.Device.UserAuth.Parameter.CNtlmInfo = objAuthServer.NtlmInfo
					If Not chkDefineItem(objNtlmInfo.NtlmDomain, objDefObject.NtlmInfo.NtlmDomain) Then
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.NtlmInfo_NtlmDomain
						Return False
					End If
					' A domain that passed the definition check is still rejected if its first
					' character is "*". For example, "*abc" fails here, while "abc*" passes. This
					' is the only failure in this method that sets ErrorStatus itself, to
					' FormatPattern.
					If objNtlmInfo.NtlmDomain.Substring(0, 1) = "*" Then
						Validater.ErrorStatus = Constant.Fixed.ERR_STATUS.FormatPattern
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.NtlmInfo_NtlmDomain
						Return False
					End If
					objNtlmInfo = Nothing
				' Both NDS variants check the tree first and then the context.
				Case "Nds", "NdsOverTcpIp"
					Dim objNdsInfo As DataObjectV422.Device.UserAuth.Parameter.CNdsInfo = objAuthServer.NdsInfo
					If Not chkDefineItem(objNdsInfo.NdsTree, objDefObject.NdsInfo.NdsTree) Then
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.NdsInfo_NdsTree
						Return False
					End If
					If Not chkDefineItem(objNdsInfo.NdsContext, objDefObject.NdsInfo.NdsContext) Then
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.NdsInfo_NdsContext
						Return False
					End If
					objNdsInfo = Nothing
				' LDAP settings are checked in a fixed order: address, SSL flag, port, SSL port,
				' authentication method, timeout, search base, then search attribute. The first
				' mismatch is the one reported.
				Case "Ldap"
					Dim objLdapInfo As DataObjectV422.Device.UserAuth.Parameter.CLdapServerInfo = objAuthServer.LdapServerInfo
					If Not chkDefineItem(objLdapInfo.ServerAddress, objDefObject.LdapServerInfo.ServerAddress) Then
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.LdapServerInfo_ServerAddress
						Return False
					End If
					If Not chkDefineItem(objLdapInfo.SslOn, objDefObject.LdapServerInfo.SslOn) Then
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.LdapServerInfo_SslOn
						Return False
					End If
					If Not chkDefineItem(objLdapInfo.PortNo, objDefObject.LdapServerInfo.PortNo) Then
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.LdapServerInfo_PortNo
						Return False
					End If
					If Not chkDefineItem(objLdapInfo.SslPortNo, objDefObject.LdapServerInfo.SslPortNo) Then
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.LdapServerInfo_SslPortNo
						Return False
					End If
					If Not chkDefineItem(objLdapInfo.AuthenticationMethod, objDefObject.LdapServerInfo.AuthenticationMethod) Then
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.LdapServerInfo_AuthenticationMethod
						Return False
					End If
					If Not chkDefineItem(objLdapInfo.TimeOut, objDefObject.LdapServerInfo.TimeOut) Then
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.LdapServerInfo_TimeOut
						Return False
					End If
					If Not chkDefineItem(objLdapInfo.SearchBase, objDefObject.LdapServerInfo.SearchBase) Then
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.LdapServerInfo_SearchBase
						Return False
					End If
					If Not chkDefineItem(objLdapInfo.SearchAttribute, objDefObject.LdapServerInfo.SearchAttribute) Then
						Validater.ErrorItem_AUTH_SETTING_AUTHENTICATION_SERVER_INFO = Constant.Fixed.AUTH_SETTING_AUTHENTICATION_SERVER_INFO.LdapServerInfo_SearchAttribute
						Return False
					End If
					objLdapInfo = Nothing
			End Select

			' Reaching here means the common fields and the selected type's fields all passed.
			Return True
		End Function

	End Class
End Namespace
