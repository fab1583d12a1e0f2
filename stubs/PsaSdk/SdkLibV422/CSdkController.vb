' Stand-in for the printer (see README): what every call to a printer answers.
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.SdkLibV422.ComSequence

Namespace DRADEVIO.bt.psa.v4.SdkLibV422.PublicInterface
    ''' <summary>
    ''' A call to the printer of a device record: after Execute, LoadResult tells whether it
    ''' succeeded, Device and DeviceManagementInfo hold what the printer answered, and the
    ''' LastXxx members why it failed.
    ''' </summary>
    Public MustInherit Class CSdkController

        Protected m_DeviceManagementInfo As CDeviceManagementInfo
        Protected m_Device As CDevice
        Protected m_LoadResult As Boolean
        Protected m_LastError As CSdkSequence.ESDKLIBERROR = CSdkSequence.ESDKLIBERROR.OK

        Protected Sub New(ByVal objDeviceManagementInfo As CDeviceManagementInfo)
            m_DeviceManagementInfo = objDeviceManagementInfo
        End Sub

        ''' <summary>Talks to the printer.</summary>
        Public MustOverride Sub Execute()

        Public ReadOnly Property LoadResult() As Boolean
            Get
                Return m_LoadResult
            End Get
        End Property

        Public ReadOnly Property Device() As CDevice
            Get
                Return m_Device
            End Get
        End Property

        Public ReadOnly Property DeviceManagementInfo() As CDeviceManagementInfo
            Get
                Return m_DeviceManagementInfo
            End Get
        End Property

        Public ReadOnly Property LastError() As CSdkSequence.ESDKLIBERROR
            Get
                Return m_LastError
            End Get
        End Property

        ''' <summary>The printer's own error number (the value of LastError).</summary>
        Public ReadOnly Property LastSdkError() As Integer
            Get
                Return CInt(m_LastError)
            End Get
        End Property

        ''' <summary>The printer's API error name; this printer names none.</summary>
        Public ReadOnly Property LastOpenApiError() As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>
        ''' The device of the record's printer and its admin password; Nothing, with the printer
        ''' marked as not answering, when there is none.
        ''' </summary>
        Protected Function readPrinter(ByRef strAdminPassword As String) As CDevice
            Dim objDevice As CDevice = CDeviceStore.Load(m_DeviceManagementInfo.HostAddress, strAdminPassword)
            If objDevice Is Nothing Then
                m_LastError = CSdkSequence.ESDKLIBERROR.COMMON_NOSERVICE
            End If
            Return objDevice
        End Function

        ''' <summary>A copy of the record with the identity the printer reports.</summary>
        Protected Function answeredRecord(ByVal objDevice As CDevice) As CDeviceManagementInfo
            Dim objResult As CDeviceManagementInfo = m_DeviceManagementInfo.Copy()
            With objResult
                .SysObjectId = objDevice.SysObjectId
                .SysName = objDevice.SysName
                .MacAddress = objDevice.MacAddress
                .ModelName = objDevice.ModelName
                .FWVersion = objDevice.FWVersion
            End With
            Return objResult
        End Function

    End Class
End Namespace
