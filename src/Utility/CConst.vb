Namespace Utility
    Public Class CConst
        ''' <summary>MFP拡張子</summary>
        Public Shared MFP_FILE_EXT As String = "bin"
        ''' <summary>MFPファイル用フィルター設定</summary>
        Public Shared MFP_FILE_FILTER As String = "MFP Backup File (*.bin)|*.bin"
    End Class
End Namespace
