' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address

    ''' <summary>
    ''' A group of speed dials: number, name, members and edit state.
    ''' </summary>
    Public Class CGroupAbbr
        Public Property GroupAbbrNo As String = ""
        Public Property Name As String = ""
        Public Property AbbrNoList As List(Of String) = New List(Of String)
        ''' <summary>The send group of the members: Adress, FileServer, Fax, Scan.</summary>
        Public Property SendGroup As String = ""
        Public Property EditFlag As CEnumDefine.EEditFlag

        ''' <summary>The number of the group as shown: without leading zeros ("001" shows "1").</summary>
        <XmlIgnore()> Public ReadOnly Property DispGroupAbbrNo As String
            Get
                Return Parameter.CAddressInfo.DispNo(GroupAbbrNo)
            End Get
        End Property

        ''' <summary>The send group of the members (SendGroup holds its name); Adress for an unknown one.</summary>
        Public Function WhatIsMySendGroup() As CEnumDefine.SendGroupType
            Return ParseSendGroup(SendGroup)
        End Function

        ''' <summary>The send group a name stands for; Adress for an unknown one.</summary>
        Friend Shared Function ParseSendGroup(ByVal strSendGroup As String) As CEnumDefine.SendGroupType
            Dim enmGroup As CEnumDefine.SendGroupType
            If [Enum].TryParse(strSendGroup, True, enmGroup) Then
                Return enmGroup
            End If
            Return CEnumDefine.SendGroupType.Adress
        End Function

        ''' <summary>True when the entry holds data: not empty, deleted or in error.</summary>
        Public Function IsEntry() As Boolean
            Return CEditFlag.IsEntry(EditFlag)
        End Function

        ''' <summary>True when the entry failed a check.</summary>
        Public Function IsError() As Boolean
            Return CEditFlag.IsError(EditFlag)
        End Function

        ''' <summary>True when the entry differs from the device.</summary>
        Public Function IsEdited() As Boolean
            Return CEditFlag.IsEdited(EditFlag)
        End Function

        ''' <summary>
        ''' Sets the settings of a new entry; its number (GroupAbbrNo) stays, and so does the edit flag
        ''' unless blnKeepEditFlag is False (then it is empty, NoEntry).
        ''' </summary>
        Public Sub SetDefault(Optional ByVal blnKeepEditFlag As Boolean = True)
            Dim enmFlag As CEnumDefine.EEditFlag = EditFlag
            ResetToNew(Me, "GroupAbbrNo")
            If blnKeepEditFlag Then
                EditFlag = enmFlag
            End If
        End Sub

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CGroupAbbr
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
