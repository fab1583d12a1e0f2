Namespace GUI.Setting.Authentication.UserControl
''' <summary>
''' Only hosts imgAuthSetting, 16x16 icons, for use within this assembly.
''' </summary>
Public Class UCtlIconListAuth

    ''' <summary>
    ''' InitializeComponent runs before anything can read imgAuthSetting through Items.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>このコントロールが使用するImageListオブジェクト</summary>
    Public ReadOnly Property Items() As ImageList
        Get
            ' Hands out the control's own ImageList object rather than a copy, so changes made by
            ' callers affect this control's images.
            Return Me.imgAuthSetting
        End Get
    End Property

#Region "■ 定数"
    ''' <summary>imgAuthSetting のイメージの位置</summary>
    Private Const IMAGE_INDEX_NO_ENTRY As Int32 = 0     '0:No Entry
    ''' <summary>
    ''' These indexes must match the order of images in imgAuthSetting; reordering the images
    ''' changes which icon each state shows.
    ''' </summary>
    Private Const IMAGE_INDEX_TRACK As Int32 = 1        '1:部門
    Private Const IMAGE_INDEX_USER As Int32 = 2         '2:ユーザー
    Private Const IMAGE_INDEX_DELETE As Int32 = 3       '3:削除
#End Region

#Region "イメージインデックスを返す"
    ''' <summary>引数で渡された<c>CTrackInfo</c>オブジェクトに適したイメージインデックスを返す</summary>
    ''' <param name="objTrackInfo"><c>CTrackInfo</c>オブジェクト</param>
    ''' <returns>イメージインデックス</returns>
    Public Shared Function GetImageIndex(ByVal objTrackInfo As DataObjectV422.Device.UserAuth.CTrackInfo) As Int32
        With objTrackInfo
            ' Deleted is tested before existence, so a deleted track gets 3 even when IsExist is
            ' also false.
            If .IsDeleted() Then
                Return IMAGE_INDEX_DELETE
            ElseIf Not .IsExist() Then
                ' A track that is not deleted but does not exist gets 0.
                Return IMAGE_INDEX_NO_ENTRY
            End If
        End With
        ' Only an existing, undeleted track reaches here and gets 1.
        Return IMAGE_INDEX_TRACK
    End Function

    ''' <summary>引数で渡された<c>CUserInfo</c>オブジェクトに適したイメージインデックスを返す</summary>
    ''' <param name="objUserInfo"><c>CUserInfo</c>オブジェクト</param>
    ''' <returns>イメージインデックス</returns>
    Public Shared Function GetImageIndex(ByVal objUserInfo As DataObjectV422.Device.UserAuth.CUserInfo) As Int32
        With objUserInfo
            ' Same precedence as the track overload: deleted gives 3, then missing gives 0,
            ' otherwise 2.
            If .IsDeleted() Then
                Return IMAGE_INDEX_DELETE
            ElseIf Not .IsExist() Then
                Return IMAGE_INDEX_NO_ENTRY
            End If
        End With
        Return IMAGE_INDEX_USER
    End Function
#End Region

End Class
End Namespace
