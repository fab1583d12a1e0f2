' Stand-in for the host program's SDK (see README): converts v2.0 accounts to the v4.22 format.
Imports DataObjectV2 = DRADEVIO.bt.psa.v2.DataObject
Imports DataObjectV422 = DRADEVIO.bt.psa.v4.DataObjectV422

Namespace DRADEVIO.bt.psa.v4.DataConvertV422.UnityToUnity.V20toV422.UserAuth
    ''' <summary>
    ''' Converts v2.0 accounts to the v4.22 format.
    ''' </summary>
    Public Class CTrack

        ''' <summary>Writes the v2.0 account setting into the v4.22 one.</summary>
        Public Shared Sub ConvertTrackSetting(ByVal objSetting As DataObjectV2.Device.UserAuth.Parameter.CTrackSetting,
                                              ByVal objTarget As DataObjectV422.Device.UserAuth.Parameter.CTrackSetting)
            CConvertXml.FillFromXml(objSetting.Data, objTarget)
        End Sub

        ''' <summary>
        ''' The account in the v4.22 format, written into objTarget or into a new account when
        ''' objTarget is Nothing.
        ''' </summary>
        Public Shared Function ConvertItem(ByVal objItem As DataObjectV2.Device.UserAuth.CTrackInfo,
                                           ByVal objTarget As DataObjectV422.Device.UserAuth.CTrackInfo) As DataObjectV422.Device.UserAuth.CTrackInfo
            If objTarget Is Nothing Then
                objTarget = New DataObjectV422.Device.UserAuth.CTrackInfo
            End If
            ConvertTrackSetting(objItem.TrackSetting, objTarget.TrackSetting)
            Return objTarget
        End Function

        ''' <summary>The accounts in the v4.22 format.</summary>
        Public Shared Function CreateCollection(ByVal objCollection As DataObjectV2.Device.UserAuth.CTrackInfoCollection) As DataObjectV422.Device.UserAuth.CTrackInfoCollection
            Dim objResult As New DataObjectV422.Device.UserAuth.CTrackInfoCollection
            For Each objItem As DataObjectV2.Device.UserAuth.CTrackInfo In objCollection
                objResult.Add(ConvertItem(objItem, Nothing))
            Next
            Return objResult
        End Function

    End Class
End Namespace
