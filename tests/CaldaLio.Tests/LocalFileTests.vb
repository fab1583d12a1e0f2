Imports System.IO
Imports DRADEVIO.bt.psa.v2.Plugin.InterfaceDefine.DeviceManagement
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.MainControl

''' <summary>
''' The local file of a device (CLocalFileConctol): written with the edits applied, read back equal
''' only with its crypto key.
''' </summary>
Public Class LocalFileTests

    ''' <summary>
    ''' Writes a device with one abbreviation marked Add and one marked Delete to a local file, then
    ''' loads it once with the right key and once with a wrong key.
    ''' </summary>
    <Fact>
    Public Sub WritesTheLocalFileWithItsEditsAppliedAndLoadsItOnlyWithItsKey()
        Dim strFolder As String = Path.Combine(Path.GetTempPath(), "CaldaLioTests.Local") & Path.DirectorySeparatorChar
        ' A new GUID file name on each run means a file left in the shared temp folder by an
        ' earlier run is never the one loaded.
        Dim objRecord As New CDeviceManagementInfo With {.HostAddress = "local-host", .IsLocalFileManagement = True,
                                                         .LocalFileName = Guid.NewGuid().ToString("N") & ".dat"}
        Dim objDevice As New DRADEVIO.bt.psa.v4.DataObjectV422.CDevice
        objDevice.DeviceData.Address.AbbrCollection.Add(New CAbbr With {.AbbrNo = "001", .EditFlag = CEnumDefine.EEditFlag.Add})
        objDevice.DeviceData.Address.AbbrCollection.Add(New CAbbr With {.AbbrNo = "002", .EditFlag = CEnumDefine.EEditFlag.Delete})
        Directory.CreateDirectory(strFolder)

        Assert.True(CLocalFileConctol.WriteToLocalFile(objDevice, objRecord, strFolder, "Key", False))

        Dim objLoaded As DRADEVIO.bt.psa.v4.DataObjectV422.CDevice = CLocalFileConctol.LoadLocalFile(strFolder, objRecord, "Key")
        ' Equals holds even though the loaded edit flags differ from the Add and Delete that were
        ' written, as the next assertion shows.
        Assert.True(objDevice.Equals(objLoaded))
        ' The write applies the edits: the added entry comes back as Update and the deleted one as
        ' Ignore, and both stay in the collection in their order.
        Assert.Equal(New CEnumDefine.EEditFlag() {CEnumDefine.EEditFlag.Update, CEnumDefine.EEditFlag.Ignore},
                     objLoaded.DeviceDataB02.Address.AbbrCollection.Select(Function(objAbbr) objAbbr.EditFlag).ToArray())
        Assert.Equal("002", objLoaded.DeviceDataB02.Address.AbbrCollection(1).AbbrNo)
        ' A wrong key gives Nothing rather than an exception.
        Assert.Null(CLocalFileConctol.LoadLocalFile(strFolder, objRecord, "Wrong"))
    End Sub

End Class
