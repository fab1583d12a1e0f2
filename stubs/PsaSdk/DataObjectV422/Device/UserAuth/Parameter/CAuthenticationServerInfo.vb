' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' One authentication server: its slot, name, type and the type's settings.
    ''' </summary>
    Public Class CAuthenticationServerInfo
        Public Property Index As String = ""
        ''' <summary>"true"/"false"; IsEntryInfo reads it as Boolean.</summary>
        Public Property Entry As String = "false"
        Public Property ServerName As String = ""
        Public Property ServerType As String = ""
        Public Property EditFlag As CEnumDefine.EEditFlag
        Public Property ActiveDirectoryInfo As CActiveDirectoryInfo = New CActiveDirectoryInfo
        Public Property NtlmInfo As CNtlmInfo = New CNtlmInfo
        Public Property NdsInfo As CNdsInfo = New CNdsInfo
        Public Property LdapServerInfo As CLdapServerInfo = New CLdapServerInfo

        <XmlIgnore()> Public Property IsEntryInfo As Boolean
            Get
                Return ToBoolean(Entry)
            End Get
            Set(ByVal value As Boolean)
                Entry = ToText(value)
            End Set
        End Property

        ''' <summary>True when the slot holds a server that is not deleted.</summary>
        Public Function IsEntry() As Boolean
            Return IsEntryInfo AndAlso Not CEditFlag.IsDeleted(EditFlag)
        End Function

        ''' <summary>True when the slot holds a server.</summary>
        Public Function IsExist() As Boolean
            Return IsEntryInfo
        End Function

        ''' <summary>True when the server differs from the device.</summary>
        Public Function IsEdited() As Boolean
            Return CEditFlag.IsEdited(EditFlag)
        End Function

        ''' <summary>True when the server failed a check.</summary>
        Public Function IsError() As Boolean
            Return CEditFlag.IsError(EditFlag)
        End Function

        ''' <summary>The server type (ServerType holds its name); None for an unknown one.</summary>
        Public Function WhatIsMyServerType() As CEnumDefine.AuthServerType
            Dim enmType As CEnumDefine.AuthServerType
            If [Enum].TryParse(ServerType, True, enmType) Then
                Return enmType
            End If
            Return CEnumDefine.AuthServerType.None
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
