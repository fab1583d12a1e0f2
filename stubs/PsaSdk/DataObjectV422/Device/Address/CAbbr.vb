' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address

    ''' <summary>
    ''' A speed dial: number, name, destination and edit state.
    ''' </summary>
    Public Class CAbbr
        Public Property AbbrNo As String = ""
        Public Property Name As String = ""
        Public Property SearchKey As String = ""
        Public Property WellUse As Boolean
        Public Property SendConfiguration As Parameter.CSendConfiguration = New Parameter.CSendConfiguration
        Public Property FaxConfiguration As Parameter.CFaxConfiguration = New Parameter.CFaxConfiguration
        Public Property ReferLicence As Parameter.CReferLicence = New Parameter.CReferLicence
        Public Property EditFlag As CEnumDefine.EEditFlag

        ''' <summary>The number of the speed dial as shown: without leading zeros ("001" shows "1").</summary>
        <XmlIgnore()> Public ReadOnly Property DispAbbrNo As String
            Get
                Return Parameter.CAddressInfo.DispNo(AbbrNo)
            End Get
        End Property

        ''' <summary>The send mode (SendConfiguration.AddressInfo.SendMode holds its name); None for an unknown one.</summary>
        Public Function WhatIsMySendMode() As CEnumDefine.SendModeType
            Dim enmMode As CEnumDefine.SendModeType
            If [Enum].TryParse(SendConfiguration.AddressInfo.SendMode, True, enmMode) Then
                Return enmMode
            End If
            Return CEnumDefine.SendModeType.None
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
        ''' Sets the settings of a new entry; its number (AbbrNo) stays, and so does the edit flag
        ''' unless blnKeepEditFlag is False (then it is empty, NoEntry).
        ''' </summary>
        Public Sub SetDefault(Optional ByVal blnKeepEditFlag As Boolean = True)
            Dim enmFlag As CEnumDefine.EEditFlag = EditFlag
            ResetToNew(Me, "AbbrNo")
            If blnKeepEditFlag Then
                EditFlag = enmFlag
            End If
        End Sub

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CAbbr
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
