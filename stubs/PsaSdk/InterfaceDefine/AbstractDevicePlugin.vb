' Stand-in for the host program's SDK (see README): the base class of a device plug-in, as the host calls it.
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement

Namespace DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine
    ''' <summary>
    ''' A device plug-in. The host sets its folders, crypto key, message box title, templates and the
    ''' record of the device it works on, then calls its members; a plug-in tells the host of a changed
    ''' record through NotifyChangeDeviceManagement.
    ''' </summary>
    Public MustInherit Class AbstractDevicePlugin

#Region "Fields"
        ''' <summary>The record of the device the plug-in works on.</summary>
        Protected m_TargetDeviceManagementInfo As CDeviceManagementInfo

        Private m_TargetDeviceKeyCollection As CDeviceKeyCollection
#End Region

#Region "Events"
        ''' <summary>Raised by NotifyChangeDeviceManagement: the host stores the changed record.</summary>
        Public Event ChangeDeviceManagement(ByVal sender As Object, ByVal objDeviceManagementInfo As CDeviceManagementInfo)
#End Region

#Region "Properties set by the host"
        Public Property DataFolderPath As String = ""
        Public Property LogFolderPath As String = ""
        Public Property HelpFolderPath As String = ""
        Public Property CryptoKey As String = ""
        Public Property MessageBoxTitle As String = ""
        ''' <summary>The host's user and account templates.</summary>
        Public Property DeviceTemplate As DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template.CTemplate = New DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.Template.CTemplate

        Public Property TargetDeviceManagementInfo As CDeviceManagementInfo
            Get
                Return m_TargetDeviceManagementInfo
            End Get
            Set(ByVal value As CDeviceManagementInfo)
                m_TargetDeviceManagementInfo = value
            End Set
        End Property

        ''' <summary>The models the plug-in supports, asked of it the first time they are needed.</summary>
        Public ReadOnly Property TargetDeviceKeyCollection As CDeviceKeyCollection
            Get
                If m_TargetDeviceKeyCollection Is Nothing Then
                    GetTargetKeyCollection()
                End If
                Return m_TargetDeviceKeyCollection
            End Get
        End Property
#End Region

#Region "Called by the host"
        ''' <summary>The window that shows and edits the target device.</summary>
        Public Function GetDeviceInfoForm() As Form
            Return GetDeviceInfoFormImpl()
        End Function

        ''' <summary>The models the plug-in supports.</summary>
        Public Function GetTargetKeyCollection() As CDeviceKeyCollection
            m_TargetDeviceKeyCollection = GetTargetKeyCollectionImpl()
            Return m_TargetDeviceKeyCollection
        End Function
#End Region

#Region "Called by the plug-in"
        ''' <summary>Hands a changed device record to the host.</summary>
        Protected Sub NotifyChangeDeviceManagement(ByVal objDeviceManagementInfo As CDeviceManagementInfo)
            RaiseEvent ChangeDeviceManagement(Me, objDeviceManagementInfo)
        End Sub
#End Region

#Region "Implemented by the plug-in"
        Protected MustOverride Function GetDeviceInfoFormImpl() As Form

        Protected MustOverride Function GetTargetKeyCollectionImpl() As CDeviceKeyCollection

        Public MustOverride Function SaveLocalFile(ByVal loadFilename As String, ByVal loadCryptoKey As String,
                                                   ByVal saveFileName As String, ByVal saveCryptoKey As String) As Boolean

        Public MustOverride Function SetMarketAreaDataSource(ByVal _targetCombobox As ComboBox) As System.Collections.ArrayList

        Public MustOverride Function ConfirmAdmin(ByVal password As String, ByVal parentForm As Form) As Boolean

        Public MustOverride Function ChangeAdminPassword(ByVal oldPassword As String, ByVal newPassword As String,
                                                         ByVal parentForm As Form) As Boolean

        Public MustOverride Function GetDeviceDateTime(ByVal password As String, ByVal parentForm As Form,
                                                       ByRef outDateTime As Date, ByRef outTimeZone As String) As Boolean

        Public MustOverride Function ChangeDeviceDateTime(ByVal password As String, ByVal parentForm As Form,
                                                          ByVal _SetToLocalPc As Boolean, ByVal _DateTime As Date,
                                                          ByVal _TimeZone As String) As Boolean

        Public MustOverride Function ConvertToV2DataFormat(ByVal fileName As String, ByVal cryptoKey As String) As DRADEVIO.bt.psa.v2.DataObject.CDevice

        Public MustOverride Function ConvertToAllDataFormat(ByVal fileName As String, ByVal cryptoKey As String) As DRADEVIO.bt.psa.v2.DataObject.IDevice()

        Public MustOverride Function GetConfirmAdminWithoutGuiTask() As IExecutableTask

        Public MustOverride Function GetBulkCopySourceDeviceLoadTask(ByVal LogFileName As String) As IExecutableTask

        Public MustOverride Function GetBulkCopyDestinationConfirm(ByVal LogFileName As String) As IExecutableTask

        Public MustOverride Function GetBulkCopyWriteTask(ByVal _device As DRADEVIO.bt.psa.v2.DataObject.CDevice, ByVal LogFileName As String) As IExecutableTask

        Public MustOverride Function CanOperateFunctionEx(ByVal _func As CEnumDefine.EFunction, ByVal sysOid As String) As Boolean
#End Region

    End Class
End Namespace
