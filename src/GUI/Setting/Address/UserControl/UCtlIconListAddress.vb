' Maps address-book entries to positions in this control's image list, so that lists can show one
' icon per entry. Three shared GetImageIndex overloads take a single-destination entry, a group
' entry or a program key. Each overload checks the entry's edit flag first, so entries flagged as
' empty or deleted get the shared no-entry or delete icon whatever their send mode. Only after
' that do the single-entry and program overloads look at the send mode, while group entries get
' the group-scan icon. Callers reach the images through Items, and the returned integers only make
' sense as indexes into that list.
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common.CEnumDefine
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address

Namespace GUI.Setting.Address.UserControl
''' <summary>
''' The index constants below must match the order of images in imgSendMode; reordering images in
''' the designer would shift every icon these functions pick.
''' </summary>
Public Class UCtlIconListAddress

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>このコントロールが使用するImageListオブジェクト</summary>
    Public ReadOnly Property Items() As ImageList
        Get
            ' Returns the ImageList instance itself rather than a copy, so any change made through
            ' this property reaches every control that uses the same list.
            Return Me.imgSendMode
        End Get
    End Property

#Region "■ 定数"
    ''' <summary>イメージリストインデックス：なし</summary>
    Public ReadOnly Property ImageIndexNoEntry() As Int32
        Get
            ' Exposes only the no-entry index publicly, so callers can fill or compare empty rows
            ' without knowing the other constants.
            Return IMAGE_INDEX_NO_ENTRY
        End Get
    End Property

    ''' <summary>
    ''' The values 0 to 20 run without gaps, and index 0 is also the fallback for any unmatched
    ''' case, so the list needs at least 21 images for every constant to resolve.
    ''' </summary>
    Private Const IMAGE_INDEX_NO_ENTRY As Int32 = 0             '0:No Entry
    Private Const IMAGE_INDEX_Box As Int32 = 1                  '1:Save to Box
    Private Const IMAGE_INDEX_Fax As Int32 = 2                  '2:Fax
    Private Const IMAGE_INDEX_Ftp As Int32 = 3                  '3:FTP
    Private Const IMAGE_INDEX_Ifax As Int32 = 4                 '4:Internet Fax
    Private Const IMAGE_INDEX_Email As Int32 = 5                '5:E-Mail
    Private Const IMAGE_INDEX_Smb As Int32 = 6                  '6:SMB
    Private Const IMAGE_INDEX_GroupFax As Int32 = 7             '7:Group Fax
    Private Const IMAGE_INDEX_GroupScan As Int32 = 8            '8:Group Scan
    Private Const IMAGE_INDEX_ProgramFax As Int32 = 9           '9:Program Fax
    Private Const IMAGE_INDEX_ProgramScan As Int32 = 10         '10:Program Scan
    Private Const IMAGE_INDEX_DELETE As Int32 = 11              '11:Deleteために追加
    Private Const IMAGE_INDEX_AbbrSipFax As Int32 = 12          '12:Abbreviation Sip Fax
    Private Const IMAGE_INDEX_AbbrIPAddressFax As Int32 = 13    '13:Abbreviation IP Address Fax
    Private Const IMAGE_INDEX_ProgramSipFax As Int32 = 14       '14:Program Sip Fax
    Private Const IMAGE_INDEX_ProgramIPAddressFax As Int32 = 15 '15:Program IP Address Fax
    Private Const IMAGE_INDEX_ProgramNO_ENTRY As Int32 = 16     '16:ProgramのNO_ENTRY
    Private Const IMAGE_INDEX_ProgramGroup As Int32 = 17        '17:Programユーザーグループ
    Private Const IMAGE_INDEX_ProgramAbbr As Int32 = 18         '18:Programユーザー
    Private Const IMAGE_INDEX_ProgramWebDav As Int32 = 19       '19:Program WebDav    
    Private Const IMAGE_INDEX_AbbrWebDav As Int32 = 20          '20:Abbreviation WebDav
#End Region

#Region "イメージインデックスを返す"
    ''' <summary>引数で渡された<c>CAbbr</c>オブジェクトに適したイメージインデックスを返す</summary>
    ''' <param name="objAbbr"><c>CAbbr</c>オブジェクト</param>
    ''' <returns>イメージインデックス</returns>
    Public Shared Function GetImageIndex(ByVal objAbbr As CAbbr) As Int32
        ' Starting at the no-entry index means the function always returns a valid image index,
        ' even if no branch below assigns one.
        Dim intRet As Int32 = IMAGE_INDEX_NO_ENTRY

        ' A Nothing argument raises a NullReferenceException as soon as EditFlag is read.
        With objAbbr
            ' The edit state outranks the send mode. For example, a deleted e-mail entry yields
            ' 11, not 5.
            Select Case .EditFlag
                Case EEditFlag.NO_ENTRY
                    intRet = IMAGE_INDEX_NO_ENTRY
                Case EEditFlag.DELETE
                    intRet = IMAGE_INDEX_DELETE
                Case Else
                    Select Case .WhatIsMySendMode()
                        Case SendModeType.EMAIL
                            intRet = IMAGE_INDEX_Email
                        Case SendModeType.FTP
                            intRet = IMAGE_INDEX_Ftp
                        Case SendModeType.SMB
                            intRet = IMAGE_INDEX_Smb
                        Case SendModeType.FAX
                            intRet = IMAGE_INDEX_Fax
                        Case SendModeType.HDD
                            intRet = IMAGE_INDEX_Box
                        Case SendModeType.IFAX
                            intRet = IMAGE_INDEX_Ifax
                        Case SendModeType.NO_ENTRY
                            intRet = IMAGE_INDEX_NO_ENTRY
                        ' Scan mode has no icon of its own here and falls back to index 0, the
                        ' same as an empty entry.
                        Case SendModeType.SCAN
                            intRet = IMAGE_INDEX_NO_ENTRY
                        Case SendModeType.IP_ADDRESS_FAX
                            intRet = IMAGE_INDEX_AbbrSipFax

                        Case SendModeType.PROGRAM_SIP_FAX
                            intRet = IMAGE_INDEX_AbbrIPAddressFax

                        Case SendModeType.PROGRAM_IP_ADDRESS_FAX
                            intRet = IMAGE_INDEX_AbbrWebDav
                        ' Any send mode not listed above yields 0, including the program-only
                        ' modes PROGRAM_USER and PROGRAM_USER_GROUP.
                        Case Else
                            intRet = IMAGE_INDEX_NO_ENTRY
                    End Select
            End Select
        End With

        Return intRet
    End Function

    ''' <summary>引数で渡された<c>CGroupAbbr</c>オブジェクトに適したイメージインデックスを返す</summary>
    ''' <param name="objGroupAbbr"><c>CGroupAbbr</c>オブジェクト</param>
    ''' <returns>イメージインデックス</returns>
    Public Shared Function GetImageIndex(ByVal objGroupAbbr As CGroupAbbr) As Int32
        Dim intRet As Int32 = IMAGE_INDEX_NO_ENTRY

        With objGroupAbbr
            Select Case .EditFlag
                Case EEditFlag.NO_ENTRY
                    intRet = IMAGE_INDEX_NO_ENTRY
                Case EEditFlag.DELETE
                    intRet = IMAGE_INDEX_DELETE
                Case Else
                    ' Any other edit state gives index 8 for every group; the send mode is never
                    ' consulted for groups.
                    intRet = IMAGE_INDEX_GroupScan
            End Select
        End With

        Return intRet
    End Function

    ''' <summary>引数で渡された<c>CProgramKey</c>オブジェクトに適したイメージインデックスを返す</summary>
    ''' <param name="objProgramKey"><c>CProgramKey</c>オブジェクト</param>
    ''' <returns>イメージインデックス</returns>
    Public Shared Function GetImageIndex(ByVal objProgramKey As CProgramKey) As Int32
        Dim intRet As Int32 = IMAGE_INDEX_NO_ENTRY

        With objProgramKey
            Select Case .EditFlag
                Case EEditFlag.NO_ENTRY
                    intRet = IMAGE_INDEX_NO_ENTRY
                Case EEditFlag.DELETE
                    intRet = IMAGE_INDEX_DELETE
                Case Else
                    ' Unlike the single-entry overload, an empty send mode here returns 16, the
                    ' program-specific no-entry icon. So a program key whose edit flag is not
                    ' NO_ENTRY but has no send mode still looks different from an empty single
                    ' entry.
                    Select Case .WhatIsMySendMode
                        Case SendModeType.EMAIL
                            intRet = IMAGE_INDEX_Email
                        Case SendModeType.FTP
                            intRet = IMAGE_INDEX_Ftp
                        Case SendModeType.SMB
                            intRet = IMAGE_INDEX_Smb
                        Case SendModeType.FAX
                            intRet = IMAGE_INDEX_Fax
                        Case SendModeType.HDD
                            intRet = IMAGE_INDEX_Box
                        Case SendModeType.IFAX
                            intRet = IMAGE_INDEX_Ifax
                        Case SendModeType.NO_ENTRY
                            intRet = IMAGE_INDEX_ProgramNO_ENTRY
                        Case SendModeType.SCAN
                            intRet = IMAGE_INDEX_NO_ENTRY

                        Case SendModeType.IP_ADDRESS_FAX
                            intRet = IMAGE_INDEX_ProgramSipFax

                        Case SendModeType.PROGRAM_SIP_FAX
                            intRet = IMAGE_INDEX_ProgramIPAddressFax

                        Case SendModeType.PROGRAM_IP_ADDRESS_FAX
                            intRet = IMAGE_INDEX_ProgramWebDav
                        ' Program keys can also point at user groups or single users, which give
                        ' 17 and 18; the other two overloads never return these values.
                        Case SendModeType.PROGRAM_USER_GROUP
                            intRet = IMAGE_INDEX_ProgramGroup
                        Case SendModeType.PROGRAM_USER
                            intRet = IMAGE_INDEX_ProgramAbbr
                        Case Else
                            intRet = IMAGE_INDEX_NO_ENTRY
                    End Select
            End Select
        End With

        Return intRet
    End Function

#End Region

End Class
End Namespace
