Namespace Utility
    ''' <summary>
    ''' Keeps the MFP backup extension and file-dialog filter as Shared fields, not Const, so they
    ''' can be reassigned at runtime, alongside enums naming admin-screen controls and yes/no flags.
    ''' </summary>
    Public Class CConst
        ''' <summary>MFP拡張子</summary>
        Public Shared MFP_FILE_EXT As String = "bin"
        ''' <summary>MFPファイル用フィルター設定</summary>
        Public Shared MFP_FILE_FILTER As String = "MFP Backup File (*.bin)|*.bin"

        ''' <summary>管理者設定画面の設定項目(画面の部品名)</summary>
        Public Enum TypeAdminSetting
            ' ファクス設定
            ctlFaxID
            ''' <summary>
            ''' Values follow position: ctlFaxID is 0, so this is 1, and inserting a member above
            ''' shifts every later value.
            ''' </summary>
            ctlFaxIdName
            ctlTtiInfo
            ctlRtiInfo
            ctlPrintReceiversName
            ctlDialType
            ctlReceiveType
            ctlNumberOfReceive
            ctlTimeOfReceive
            ctlNumberOfRedial
            ctlIntervalOfRedial
            ctlAutoCircuitChange
            ctlAnsweringDevice
            ctlSoundEnable
            ctlSoundVolume
            ctlSoundVolumeSR
            ctlExternalPhoneSeparation
            ' ファクス回線2設定
            ctlLine2Setting
            ''' <summary>
            ''' The line-2 group continues the count, so ctlLine2Setting is 17 and this is 18.
            ''' </summary>
            ctlDialType2nd
            ctlNumberOfReceive2nd
            ctlTimeOfReceive2nd
            ctlSoundEnable2nd
            ctlFaxIDMulti
            ' スキャナー設定
            ctlTwainLockTime
            ctlCompressMono
            ctlCompressJPEG
            ctlCompressCompactPDF
            ctlOcrSetting
            ctlGraphicOutline
            ctlScanToUSB
            ' 参照権限グループ設定
            ctlReferLevel01
            ''' <summary>
            ''' The twenty reference levels run 30 to 49, so ctlReferLevel01 is 30 and this is 31.
            ''' </summary>
            ctlReferLevel02
            ctlReferLevel03
            ctlReferLevel04
            ctlReferLevel05
            ctlReferLevel06
            ctlReferLevel07
            ctlReferLevel08
            ctlReferLevel09
            ctlReferLevel10
            ctlReferLevel11
            ctlReferLevel12
            ctlReferLevel13
            ctlReferLevel14
            ctlReferLevel15
            ctlReferLevel16
            ctlReferLevel17
            ctlReferLevel18
            ctlReferLevel19
            ctlReferLevel20
        End Enum

        ''' <summary>入力部品を読み取り専用にするか</summary>
        Public Enum IsReadOnly
            No
            ''' <summary>
            ''' No is 0 and Yes is 1, so CBool turns Yes into True and No into False.
            ''' </summary>
            Yes
        End Enum

        ''' <summary>値を一覧(スプレッド)に表示するか</summary>
        Public Enum DoDispValueOnSpread
            No
            ''' <summary>
            ''' Same layout as IsReadOnly: No is 0, Yes is 1.
            ''' </summary>
            Yes
        End Enum
    End Class
End Namespace
