' Stand-in for the host program's device import library (see README): imports speed dials or accounts
' from another device, a printer on this machine (a device file of the printer stand-in).
Imports System.Windows.Forms
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Constant
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Constant.Fixed
Imports DRADEVIO.bt.psa.v2.Library.DeviceImportLib.Data
Imports DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v2.Library.DeviceImportLib
    ''' <summary>
    ''' Asks which device to import from (and, for speed dials, where the rows go), reads that
    ''' device and answers it in the v2.0 format: only its registered speed dials, or those of its
    ''' accounts whose names the caller has not, up to the caller's free rows.
    ''' </summary>
    Public Class CDeviceImportController

        Public ReadOnly Property Request As New CImportRequest
        Public ReadOnly Property Result As New CImportResult

        Public Sub Execute()
            Dim strHostAddress As String
            Dim strAdminPassword As String = ""

            Using objDialog As New FDeviceImport(Me.Request)
                If objDialog.ShowDialog(Me.Request.CommonSetting.ParentForm) <> DialogResult.OK Then
                    Me.Result.Status = EStatus.CANCEL
                    Return
                End If
                strHostAddress = objDialog.HostAddress
                Me.Result.LimitListSelect = objDialog.LimitListSelect
            End Using

            Dim objDevice As CDevice = DRADEVIO.bt.psa.v4.SdkLibV422.CDeviceStore.Load(strHostAddress, strAdminPassword)
            If objDevice Is Nothing Then
                Me.Result.Status = EStatus.ERROR
                Return
            End If
            objDevice.DeviceData = objDevice.DeviceDataB02
            If Me.Request.ImportItem = EImportItem.TRACK Then
                selectTracks(objDevice.DeviceData.Authentication.TrackCollection)
            Else
                objDevice.DeviceData.Address.AbbrCollection.RemoveAll(Function(objAbbr) Not objAbbr.IsEntry)
            End If
            Me.Result.DataObject = DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V422toV20.CConvertDevice.DeviceToV20(objDevice)
            Me.Result.Status = EStatus.SUCCESS
        End Sub

        ''' <summary>Keeps the named accounts the caller has not, up to its free rows.</summary>
        Private Sub selectTracks(ByVal objTracks As Device.UserAuth.CTrackInfoCollection)
            objTracks.RemoveAll(Function(objTrack) String.IsNullOrEmpty(objTrack.TrackSetting.TrackName) _
                                    OrElse Me.Request.TrackRequestItems.KeyList.Contains(objTrack.TrackSetting.TrackName))
            If Me.Request.ImportLimitSetting.Limit = ELimit.TRACK AndAlso objTracks.Count > Me.Request.ImportLimitSetting.LimitMaxRowCount Then
                objTracks.RemoveRange(Me.Request.ImportLimitSetting.LimitMaxRowCount, objTracks.Count - Me.Request.ImportLimitSetting.LimitMaxRowCount)
            End If
        End Sub

    End Class
End Namespace
