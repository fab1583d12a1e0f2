' Stand-in for the host program's SDK (see README): a device in the v4.22 data format.
Namespace DRADEVIO.bt.psa.v4.DataObjectV422

    ''' <summary>
    ''' A device: what it is, its settings as edited (DeviceData) and as loaded (DeviceDataB01,
    ''' DeviceDataB02), and its counters and status (AdminDeviceInfo).
    ''' </summary>
    Public Class CDevice
        Implements DRADEVIO.bt.psa.v2.DataObject.IDevice

        Public Property SysObjectId As String = ""
        Public Property SysName As String = ""
        Public Property HostAddress As String = ""
        Public Property MacAddress As String = ""
        Public Property ModelName As String = ""
        Public Property FWVersion As String = ""

        ''' <summary>The settings as edited.</summary>
        Public Property DeviceData As Device.CDeviceData = New Device.CDeviceData
        ''' <summary>The settings as loaded, kept for the write.</summary>
        Public Property DeviceDataB01 As Device.CDeviceData = New Device.CDeviceData
        ''' <summary>The settings as loaded, the original the edits are compared with.</summary>
        Public Property DeviceDataB02 As Device.CDeviceData = New Device.CDeviceData
        Public Property AdminDeviceInfo As Device.AdminInfo.CAdminDeviceInfo = New Device.AdminInfo.CAdminDeviceInfo

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CDevice
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function

        ''' <summary>
        ''' The market area the device was set up for (DeviceGeneralInfo.MarketArea: Japan,
        ''' NorthAmerica, Europe or NorthEurope); Other for any other.
        ''' </summary>
        Public Function WhatIsMyMarketArea() As Device.Common.CEnumDefine.MarketAreaType
            Select Case GetMarketArea().ToUpperInvariant()
                Case "JAPAN"
                    Return Device.Common.CEnumDefine.MarketAreaType.Japan
                Case "NORTHAMERICA"
                    Return Device.Common.CEnumDefine.MarketAreaType.NorthAmerica
                Case "EUROPE", "NORTHEUROPE"
                    Return Device.Common.CEnumDefine.MarketAreaType.NorthEurope
            End Select
            Return Device.Common.CEnumDefine.MarketAreaType.Other
        End Function

        ''' <summary>
        ''' The foolscap size the device offers. The data holds none, so the device offers none.
        ''' </summary>
        Public Function WhatIsMyFoolsCap() As Device.Common.CEnumDefine.FoolsCapType
            Return Device.Common.CEnumDefine.FoolsCapType.None
        End Function

        ''' <summary>
        ''' The fax market area, from the market area: Japan for a Japanese device, the general
        ''' area for any other.
        ''' </summary>
        Public Function WhatIsMyFaxMarketArea() As Device.Common.CEnumDefine.FaxMarketAreaType
            If WhatIsMyMarketArea() = Device.Common.CEnumDefine.MarketAreaType.Japan Then
                Return Device.Common.CEnumDefine.FaxMarketAreaType.FaxType_Japan
            End If
            Return Device.Common.CEnumDefine.FaxMarketAreaType.FaxType_Other
        End Function

        ''' <summary>The market area text of the settings as loaded (as edited when those are absent).</summary>
        Private Function GetMarketArea() As String
            Dim objData As Device.CDeviceData = If(DeviceDataB02, DeviceData)
            If objData Is Nothing Then
                Return ""
            End If
            Return If(objData.DeviceAdminSetting.DeviceDetailInfo.DeviceGeneralInfo.MarketArea, "")
        End Function

    End Class

End Namespace
