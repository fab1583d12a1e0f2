' Stand-in for the printer (see README): writes a printer's settings.
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth

Namespace DRADEVIO.bt.psa.v4.SdkLibV422.PublicInterface
    ''' <summary>
    ''' Writes the edited settings (DeviceData) of a device to the record's printer, which applies
    ''' them and keeps them as its settings: list entries added, changed or sent become as loaded
    ''' (None), deleted or cleared (Change) ones become blank slots (users and accounts are
    ''' removed), and the counters of users and accounts marked for clearing are zeroed. Device is
    ''' the device as the printer then answers it.
    ''' </summary>
    Public Class CWriteController
        Inherits CSdkController

        ''' <summary>The numbers a deleted entry keeps as a blank slot.</summary>
        Private Shared ReadOnly NUMBER_PROPERTIES As String() = {"AbbrNo", "GroupAbbrNo", "KeyNo", "Index", "SubjectNo", "ContentNo"}

        Private m_WriteDevice As CDevice

        Public Sub New(ByVal strLogFolderPath As String, ByVal strDataFolderPath As String, ByVal strCryptoKey As String,
                       ByVal objDevice As CDevice, ByVal objDeviceManagementInfo As CDeviceManagementInfo,
                       ByVal blnCreateUserBoxAuto As Boolean, ByVal blnBoxNameToUserName As Boolean, ByVal objParent As Form)
            MyBase.New(objDeviceManagementInfo)
            m_WriteDevice = objDevice
        End Sub

        Public Overrides Sub Execute()
            Dim strAdminPassword As String = ""
            m_LoadResult = False
            If readPrinter(strAdminPassword) Is Nothing Then
                Return
            End If
            Dim objDevice As CDevice = CXmlCopy.DeepCopy(m_WriteDevice)
            applyEdits(objDevice.DeviceData)
            objDevice.DeviceDataB02 = CXmlCopy.DeepCopy(objDevice.DeviceData)
            objDevice.DeviceDataB01 = CXmlCopy.DeepCopy(objDevice.DeviceData)
            CDeviceStore.Save(m_DeviceManagementInfo.HostAddress, objDevice, strAdminPassword)
            m_Device = objDevice
            m_DeviceManagementInfo = answeredRecord(objDevice)
            m_LoadResult = True
        End Sub

        ''' <summary>Applies the edits of every list under the object.</summary>
        Friend Shared Sub applyEdits(ByVal obj As Object)
            Dim objOwnFlag As Reflection.PropertyInfo = obj.GetType().GetProperty("EditFlag")
            If objOwnFlag IsNot Nothing AndAlso objOwnFlag.PropertyType Is GetType(CEnumDefine.EEditFlag) AndAlso Not TypeOf obj Is IList Then
                Select Case CType(objOwnFlag.GetValue(obj, Nothing), CEnumDefine.EEditFlag)
                    Case CEnumDefine.EEditFlag.Add, CEnumDefine.EEditFlag.Modify, CEnumDefine.EEditFlag.Update
                        objOwnFlag.SetValue(obj, CEnumDefine.EEditFlag.None, Nothing)
                End Select
            End If
            If TypeOf obj Is Device.UserAuth.Parameter.CServerSetting Then
                DirectCast(obj, Device.UserAuth.Parameter.CServerSetting).DefaultServerModifyFlag = False
            End If
            For Each objProperty As Reflection.PropertyInfo In obj.GetType().GetProperties()
                If objProperty.CanWrite AndAlso objProperty.GetIndexParameters().Length = 0 _
                   AndAlso Not objProperty.PropertyType.IsValueType AndAlso objProperty.PropertyType IsNot GetType(String) Then
                    Dim objValue As Object = objProperty.GetValue(obj, Nothing)
                    If TypeOf objValue Is IList Then
                        applyListEdits(DirectCast(objValue, IList))
                    ElseIf objValue IsNot Nothing Then
                        applyEdits(objValue)
                    End If
                End If
            Next
        End Sub

        Private Shared Sub applyListEdits(ByVal objList As IList)
            For intIndex As Integer = objList.Count - 1 To 0 Step -1
                Dim objItem As Object = objList(intIndex)
                If objItem Is Nothing OrElse objItem.GetType().IsValueType OrElse TypeOf objItem Is String Then
                    Continue For
                End If
                Dim objFlag As Reflection.PropertyInfo = objItem.GetType().GetProperty("EditFlag")
                If objFlag IsNot Nothing AndAlso objFlag.PropertyType Is GetType(CEnumDefine.EEditFlag) Then
                    Select Case CType(objFlag.GetValue(objItem, Nothing), CEnumDefine.EEditFlag)
                        Case CEnumDefine.EEditFlag.Add, CEnumDefine.EEditFlag.Modify, CEnumDefine.EEditFlag.Update
                            objFlag.SetValue(objItem, CEnumDefine.EEditFlag.None, Nothing)
                        Case CEnumDefine.EEditFlag.Delete, CEnumDefine.EEditFlag.Change
                            If TypeOf objItem Is CUserInfo OrElse TypeOf objItem Is CTrackInfo Then
                                objList.RemoveAt(intIndex)
                                Continue For
                            End If
                            CEditFlag.ResetToNew(objItem, NUMBER_PROPERTIES)
                    End Select
                End If
                If TypeOf objItem Is CUserInfo AndAlso DirectCast(objItem, CUserInfo).IsExecuteCounterClear Then
                    clearCounters(DirectCast(objItem, CUserInfo).AuthCounter)
                    DirectCast(objItem, CUserInfo).IsExecuteCounterClear = False
                ElseIf TypeOf objItem Is CTrackInfo AndAlso DirectCast(objItem, CTrackInfo).IsExecuteCounterClear Then
                    clearCounters(DirectCast(objItem, CTrackInfo).TrackCounter)
                    DirectCast(objItem, CTrackInfo).IsExecuteCounterClear = False
                End If
                applyEdits(objItem)
            Next
        End Sub

        ''' <summary>Zeroes every count of a user's or account's counters.</summary>
        Private Shared Sub clearCounters(ByVal objCounter As Object)
            For Each objProperty As Reflection.PropertyInfo In objCounter.GetType().GetProperties()
                If objProperty.PropertyType Is GetType(List(Of Device.UserAuth.Parameter.CTypeCounter)) Then
                    For Each objCount As Device.UserAuth.Parameter.CTypeCounter In DirectCast(objProperty.GetValue(objCounter, Nothing), List(Of Device.UserAuth.Parameter.CTypeCounter))
                        objCount.Count = "0"
                    Next
                End If
            Next
        End Sub

    End Class
End Namespace
