' Helpers that act on several sections of one device's data at once. SettingDefaultCollection
' fills default entries for program keys, tracks, users and admin settings. AllValidator checks
' tracks and then users against the authentication settings and the security settings.
' CheckDefaultData compares one entry at a fixed index in the abbreviation, group and program key
' collections with a fresh instance and shows a message box for each mismatch.
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Parameter

Namespace Utility
    Public Class CCommon

        ''' <summary>
        ''' デフォルト設定
        ''' </summary>
        ''' <param name="objDeviceData">Device情報</param>
        ''' <remarks></remarks>
        Public Shared Sub SettingDefaultCollection(ByRef objDeviceData As DataObjectV422.Device.CDeviceData)
            ' Each call receives a sub-collection or section of objDeviceData and works on it
            ' there, so the device data is filled in place.
            With objDeviceData
                'Desc: ProgramKeyのリスト初期化ロジック追加
                'Address
                CProgramKey.SettingDefaultCollection(.Address.ProgramKeyCollection)
                CTrack.SettingDefaultCollection(.Authentication.TrackCollection)
                CUser.SettingDefaultCollection(.Authentication.UserCollection)

                'DeviceAdminSetting
                CAdmin.SettingDefaultCollection(.DeviceAdminSetting)
            End With

        End Sub

        ''' <summary>
        ''' 全チェックの統合
        ''' </summary>
        ''' <param name="objDeviceData">Device情報</param>
        ''' <param name="objDeviceInfo">Devices情報</param>
        ''' <remarks></remarks>
        Public Shared Sub AllValidator(ByRef objDeviceData As DataObjectV422.Device.CDeviceData, _
                                       ByVal objDeviceInfo As DataObjectV422.CDevice)
            With objDeviceData
                ' Tracks are validated before users. Both calls also receive the matching
                ' collection from objDeviceInfo.DeviceDataB02, and the user check additionally
                ' gets the track collection, the track-setting visibility flag and the device auth
                ' setting.
                CTrack.AllValidator(.Authentication.AuthSetting, .DeviceAdminSetting.PermanentSetting.Security, .Authentication.TrackCollection, objDeviceInfo.DeviceDataB02.Authentication.TrackCollection)
                CUser.AllValidator(.Authentication.AuthSetting, .DeviceAdminSetting.PermanentSetting.Security, .Authentication.TrackCollection, CUser.IsVisibleTrackSetting(objDeviceInfo), .Authentication.UserCollection, objDeviceInfo.DeviceDataB02.Authentication.UserCollection, .DeviceAdminSetting.PermanentSetting.AuthDeviceSetting)
            End With

        End Sub

        ''' <summary>
        ''' A check with no return value: problems surface only as message boxes. Each collection
        ''' must reach the fixed index used below.
        ''' </summary>
        Public Shared Sub CheckDefaultData(ByVal objDeviceData As DataObjectV422.Device.CDeviceData)
            Dim index As Integer
            Dim tmpAbbr As New DataObjectV422.Device.Address.CAbbr
            With objDeviceData.Address.AbbrCollection
                index = 1999
                ' The number and EditFlag are copied first, so any mismatch comes from the
                ' remaining fields of a newly created object.
                tmpAbbr.AbbrNo = .Item(index).AbbrNo
                tmpAbbr.EditFlag = .Item(index).EditFlag
                If Not tmpAbbr.Equals(.Item(index)) Then
                    MsgBox("CAbbrのNewメソッドで違います")
                End If

                ' The same object then goes through SetDefault(False) and is compared again, so
                ' the second message concerns SetDefault rather than New.
                tmpAbbr.SetDefault(False)
                If Not tmpAbbr.Equals(.Item(index)) Then
                    MsgBox("CAbbrのSetDefaultメソッドで違います")
                End If
            End With
            Dim tmpGroupAbbr As New DataObjectV422.Device.Address.CGroupAbbr
            With objDeviceData.Address.GroupAbbrCollection
                index = 99
                ' The same two-step check, for group abbreviations at their fixed index.
                tmpGroupAbbr.GroupAbbrNo = .Item(index).GroupAbbrNo
                tmpGroupAbbr.EditFlag = .Item(index).EditFlag
                If Not tmpGroupAbbr.Equals(.Item(index)) Then
                    MsgBox("CGroupAbbrのNewメソッドで違います")
                End If

                tmpGroupAbbr.SetDefault(False)
                If Not tmpGroupAbbr.Equals(.Item(index)) Then
                    MsgBox("CGroupAbbrのSetDefaultメソッドで違います")
                End If
            End With

            Dim tmpProgramKey As New DataObjectV422.Device.Address.CProgramKey
            With objDeviceData.Address.ProgramKeyCollection
                index = 99
                ' And again for program keys at their fixed index.
                tmpProgramKey.KeyNo = .Item(index).KeyNo
                tmpProgramKey.EditFlag = .Item(index).EditFlag
                If Not tmpProgramKey.Equals(.Item(index)) Then
                    MsgBox("CProgramKeyのNewメソッドで違います")
                End If

                tmpProgramKey.SetDefault(False)
                If Not tmpProgramKey.Equals(.Item(index)) Then
                    MsgBox("CProgramKeyのSetDefaultメソッドで違います")
                End If
            End With
        End Sub

    End Class
End Namespace
