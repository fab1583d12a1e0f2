' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address

    ''' <summary>
    ''' A program key: number, name, job settings and edit state.
    ''' </summary>
    Public Class CProgramKey
        Public Property KeyNo As String = ""
        Public Property Name As String = ""
        Public Property SendConfiguration As Parameter.CSendConfiguration = New Parameter.CSendConfiguration
        Public Property FaxConfiguration As Parameter.CFaxConfiguration = New Parameter.CFaxConfiguration
        Public Property ScanConfiguration As Parameter.CScanConfiguration = New Parameter.CScanConfiguration
        Public Property JobCommonConfiguration As Parameter.CJobCommonConfiguration = New Parameter.CJobCommonConfiguration
        Public Property PrintConfiguration As Parameter.CPrintConfiguration = New Parameter.CPrintConfiguration
        Public Property ReferLicence As Parameter.CReferLicence = New Parameter.CReferLicence
        ''' <summary>"true"/"false"; IsEnableCommunicationSetting reads it as Boolean.</summary>
        Public Property EnableCommunicationSetting As String = "false"
        ''' <summary>"true"/"false"; IsEnableScanSetting reads it as Boolean.</summary>
        Public Property EnableScanSetting As String = "false"
        Public Property EditFlag As CEnumDefine.EEditFlag

        <XmlIgnore()> Public Property IsEnableCommunicationSetting As Boolean
            Get
                Return ToBoolean(EnableCommunicationSetting)
            End Get
            Set(ByVal value As Boolean)
                EnableCommunicationSetting = ToText(value)
            End Set
        End Property

        <XmlIgnore()> Public Property IsEnableScanSetting As Boolean
            Get
                Return ToBoolean(EnableScanSetting)
            End Get
            Set(ByVal value As Boolean)
                EnableScanSetting = ToText(value)
            End Set
        End Property

        ''' <summary>The send mode (SendConfiguration.AddressInfo.SendMode holds its name); None for an unknown one.</summary>
        Public Function WhatIsMySendMode() As CEnumDefine.SendModeType
            Dim enmMode As CEnumDefine.SendModeType
            If [Enum].TryParse(SendConfiguration.AddressInfo.SendMode, True, enmMode) Then
                Return enmMode
            End If
            Return CEnumDefine.SendModeType.None
        End Function

        ''' <summary>The send group (SendConfiguration.SendGroup holds its name); Adress for an unknown one.</summary>
        Public Function WhatIsMySendGroup() As CEnumDefine.SendGroupType
            Return CGroupAbbr.ParseSendGroup(SendConfiguration.SendGroup)
        End Function

        ''' <summary>The colour model of the fax (FaxConfiguration.NetworkFaxMode.Model): Color, else Mono.</summary>
        Public Function WhatIsMyTargetModel() As CEnumDefine.TargetModelType
            If String.Equals(FaxConfiguration.NetworkFaxMode.Model, "Color", StringComparison.OrdinalIgnoreCase) Then
                Return CEnumDefine.TargetModelType.Color
            End If
            Return CEnumDefine.TargetModelType.Mono
        End Function

        ''' <summary>True when the key holds a job (valid or in error).</summary>
        Public Function IsExist() As Boolean
            Return IsEntry() OrElse IsError()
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
        ''' Sets the settings of a new entry; its number (KeyNo) stays, and so does the edit flag
        ''' unless blnKeepEditFlag is False (then it is empty, NoEntry).
        ''' </summary>
        Public Sub SetDefault(Optional ByVal blnKeepEditFlag As Boolean = True)
            Dim enmFlag As CEnumDefine.EEditFlag = EditFlag
            ResetToNew(Me, "KeyNo")
            If blnKeepEditFlag Then
                EditFlag = enmFlag
            End If
        End Sub

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CProgramKey
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
