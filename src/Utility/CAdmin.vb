Imports DRADEVIO.bt.psa.v2.Library.Combo
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace Utility
    ''' <summary>
    ''' 管理者設定の既定値と選択肢
    ''' </summary>
    Public Class CAdmin

        ''' <summary>参照権限グループの数</summary>
        Private Const REFER_GROUP_COUNT As Integer = 20

#Region "既定値"

        ''' <summary>
        ''' 管理者設定の既定値を補う。参照権限グループは "1" から "20" までそろえる
        ''' (画面は番号 "1"～"20" のグループがあるものとして読む)。
        ''' </summary>
        ''' <param name="objDeviceAdminSetting">管理者設定</param>
        Public Shared Sub SettingDefaultCollection(ByVal objDeviceAdminSetting As DataObjectV422.Device.CDeviceAdminSetting)
            ' One new group object is built for each missing number.
            Dim objReferLicenceGroup As CReferLicenceGroup

            ' The list belongs to the passed setting, so the groups are added in place and the
            ' caller sees them without any return value.
            With objDeviceAdminSetting.PermanentSetting.ReferLicenceSetting.ReferLicenceGroupList
                ' 読み込んだグループは番号順に並んでいるので、足りない番号を後ろに足す
                For intGroupNo As Integer = .Count + 1 To REFER_GROUP_COUNT
                    objReferLicenceGroup = New CReferLicenceGroup
                    ' The number is stored as plain text with no padding, for example "7".
                    objReferLicenceGroup.ReferGroupNo = intGroupNo.ToString
                    .Add(objReferLicenceGroup)
                Next
            End With
        End Sub

        ''' <summary>
        ''' Windows ネットワークのホスト名・ワークグループを大文字にする(SMB の名前は大文字)
        ''' </summary>
        ''' <param name="objWindowsNetwork">Windows ネットワーク設定</param>
        Public Shared Sub UpdateSmbData(ByVal objWindowsNetwork As DataObjectV422.Device.AdminSetting.Network.CWindowsNetwork)
            ' Host and WorkGroup are overwritten in place on the passed settings object.
            objWindowsNetwork.Host = CStringUtil.ConvertToUpper(objWindowsNetwork.Host)
            objWindowsNetwork.WorkGroup = CStringUtil.ConvertToUpper(objWindowsNetwork.WorkGroup)
        End Sub

#End Region

#Region "ファクス設定の選択肢"

        ''' <summary>発信元記録(TTI)</summary>
        Public Shared Function GetTtiInfoItemList(ByVal objDevice As DataObjectV422.CDevice) As ArrayList
            ' Each item pairs the fixed setting value with display text taken from resources. A
            ' new ArrayList is built on every call, so a caller can bind or change it without
            ' affecting other callers.
            Dim objList As New ArrayList
            With objList
                ' The item order here is the order shown in the combo box.
                .Add(New CComboBoxListItem("Off", CResource.GetResource("Tti_Off", "", "")))
                .Add(New CComboBoxListItem("InSide", CResource.GetResource("Tti_InSide", "", "")))
                .Add(New CComboBoxListItem("OutSide", CResource.GetResource("Tti_OutSide", "", "")))
            End With
            Return objList
        End Function

        ''' <summary>受信記録(RTI)</summary>
        Public Shared Function GetRtiInfoItemList(ByVal objDevice As DataObjectV422.CDevice) As ArrayList
            Dim objList As New ArrayList
            With objList
                .Add(New CComboBoxListItem("Off", CResource.GetResource("Rti_Off", "", "")))
                .Add(New CComboBoxListItem("InSide", CResource.GetResource("Rti_InSide", "", "")))
                .Add(New CComboBoxListItem("OutSide", CResource.GetResource("Rti_OutSide", "", "")))
            End With
            Return objList
        End Function

        ''' <summary>
        ''' ダイヤル種別。20PPS は日本の回線だけ。
        ''' </summary>
        Public Shared Function GetDialTypeItemList(ByVal objDevice As DataObjectV422.CDevice) As ArrayList
            Dim objList As New ArrayList
            With objList
                .Add(New CComboBoxListItem("Pb", CResource.GetResource("DialType_Pb", "", "")))
                .Add(New CComboBoxListItem("Pps10", CResource.GetResource("DialType_Pps10", "", "")))
                ' Pps20 is appended last, and only when the device's fax market area is Japan.
                ' Every other area gets just Pb and Pps10.
                If objDevice.WhatIsMyFaxMarketArea() = DataObjectV422.Device.Common.CEnumDefine.FaxMarketAreaType.FaxType_Japan Then
                    .Add(New CComboBoxListItem("Pps20", CResource.GetResource("DialType_Pps20", "", "")))
                End If
            End With
            Return objList
        End Function

        ''' <summary>回線2のダイヤル種別(回線1と同じ選択肢)</summary>
        Public Shared Function GetDialType2ndItemList(ByVal objDevice As DataObjectV422.CDevice) As ArrayList
            Return GetDialTypeItemList(objDevice)
        End Function

        ''' <summary>受信方法</summary>
        Public Shared Function GetReceiveTypeItemList() As ArrayList
            Dim objList As New ArrayList
            With objList
                ' Two choices only, with Auto listed first.
                .Add(New CComboBoxListItem("Auto", CResource.GetResource("ReceiveType_Auto", "", "")))
                .Add(New CComboBoxListItem("Manual", CResource.GetResource("ReceiveType_Manual", "", "")))
            End With
            Return objList
        End Function

        ''' <summary>回線2の用途</summary>
        Public Shared Function GetLine2SettingItemList() As ArrayList
            Dim objList As New ArrayList
            With objList
                ' The setting values are the English words, while the display text comes from the
                ' Line2Setting_ resources.
                .Add(New CComboBoxListItem("TxRx", CResource.GetResource("Line2Setting_TxRx", "", "")))
                .Add(New CComboBoxListItem("SendOnly", CResource.GetResource("Line2Setting_SendOnly", "", "")))
                .Add(New CComboBoxListItem("ReceiveOnly", CResource.GetResource("Line2Setting_ReceiveOnly", "", "")))
            End With
            Return objList
        End Function

#End Region

#Region "スキャナー設定の選択肢"

        ''' <summary>白黒の圧縮方式</summary>
        Public Shared Function GetCompressMonoItemList() As ArrayList
            Dim objList As New ArrayList
            With objList
                ' White-and-black compression choices, listed in the order Mh, Mr, Mmr.
                .Add(New CComboBoxListItem("Mh", CResource.GetResource("CompressMono_Mh", "", "")))
                .Add(New CComboBoxListItem("Mr", CResource.GetResource("CompressMono_Mr", "", "")))
                .Add(New CComboBoxListItem("Mmr", CResource.GetResource("CompressMono_Mmr", "", "")))
            End With
            Return objList
        End Function

        ''' <summary>JPEG の圧縮率</summary>
        Public Shared Function GetCompressJpegItemList() As ArrayList
            Dim objList As New ArrayList
            With objList
                ' The JPEG and compact PDF lists use the same three values, Low, Standard and
                ' High, but read different resource keys.
                .Add(New CComboBoxListItem("Low", CResource.GetResource("CompressJpeg_Low", "", "")))
                .Add(New CComboBoxListItem("Standard", CResource.GetResource("CompressJpeg_Standard", "", "")))
                .Add(New CComboBoxListItem("High", CResource.GetResource("CompressJpeg_High", "", "")))
            End With
            Return objList
        End Function

        ''' <summary>高圧縮PDFの画質</summary>
        Public Shared Function GetCompressCompactPDFItemList() As ArrayList
            Dim objList As New ArrayList
            With objList
                .Add(New CComboBoxListItem("Low", CResource.GetResource("CompactPdfQuality_Low", "", "")))
                .Add(New CComboBoxListItem("Standard", CResource.GetResource("CompactPdfQuality_Standard", "", "")))
                .Add(New CComboBoxListItem("High", CResource.GetResource("CompactPdfQuality_High", "", "")))
            End With
            Return objList
        End Function

        ''' <summary>OCR の優先</summary>
        Public Shared Function GetOcrSettingItemList() As ArrayList
            Dim objList As New ArrayList
            With objList
                ' Two choices, Speed listed before Precision.
                .Add(New CComboBoxListItem("Speed", CResource.GetResource("OcrSetting_Speed", "", "")))
                .Add(New CComboBoxListItem("Precision", CResource.GetResource("OcrSetting_Precision", "", "")))
            End With
            Return objList
        End Function

        ''' <summary>アウトラインPDFの図形の輪郭</summary>
        Public Shared Function GetGraphicOutlineItemList() As ArrayList
            Dim objList As New ArrayList
            With objList
                ' Four levels, with Off first and then rising from Low to High.
                .Add(New CComboBoxListItem("Off", CResource.GetResource("GraphicOutline_Off", "", "")))
                .Add(New CComboBoxListItem("Low", CResource.GetResource("GraphicOutline_Low", "", "")))
                .Add(New CComboBoxListItem("Middle", CResource.GetResource("GraphicOutline_Middle", "", "")))
                .Add(New CComboBoxListItem("High", CResource.GetResource("GraphicOutline_High", "", "")))
            End With
            Return objList
        End Function

#End Region

#Region "参照権限グループ設定の選択肢"

        ''' <summary>
        ''' 参照権限レベル(ユーザーの参照権限レベルと同じ選択肢)
        ''' </summary>
        Public Shared Function GetReferLevelItemList() As ArrayList
            ' Delegates to CUser so the group screen and the user screen share one list of refer
            ' levels. False is passed through unchanged.
            Return CUser.GetReferLevelItemList(False)
        End Function

#End Region

    End Class
End Namespace
