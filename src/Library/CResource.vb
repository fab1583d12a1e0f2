Imports System.IO
Imports System.Reflection

Namespace Library

    ''' <summary>
    ''' リソース文字列の取得とログファイルの作成
    ''' </summary>
    Public Class CResource

        ''' <summary>リソース名の接頭辞(名前空間の "." を "_" にしたもの)</summary>
        Private Const RESOURCE_PREFIX As String = "DRADEVIO.bt.psa.v4.Plugin.CaldaLio."

        ''' <summary>ログフォルダ(既定はプラグインの置き場所の Log)</summary>
        Private Shared m_LogFolderPath As String = ""

        ''' <summary>
        ''' ログフォルダ。空の間はプラグインの置き場所の Log フォルダを使う。
        ''' </summary>
        Public Shared Property LogFolderPath() As String
            Get
                ' An empty value means the default, so assigning an empty string restores it; the
                ' default sits beside this assembly's file.
                If m_LogFolderPath = "" Then
                    Return Path.Combine(Path.GetDirectoryName(GetType(CResource).Assembly.Location), "Log")
                End If
                Return m_LogFolderPath
            End Get
            Set(ByVal value As String)
                m_LogFolderPath = value
            End Set
        End Property

        ''' <summary>
        ''' リソース文字列を取得する
        ''' </summary>
        ''' <param name="strKey">リソースキー("MarketArea.Japan" のような "." 区切りも、名前空間から始まる完全名も可)</param>
        ''' <param name="strDefault">見つからない時の文字列(空は指定なし)</param>
        ''' <param name="strUnused">未使用</param>
        ''' <returns>リソース文字列。見つからず既定もない時は名前空間付きのキー</returns>
        Public Shared Function GetResource(ByVal strKey As String, Optional ByVal strDefault As String = "", _
                                           Optional ByVal strUnused As String = "") As String
            ' Lookup order is resource, then strDefault, then the prefixed key, so a found
            ' resource wins even when a default is given.
            Dim strValue As String = FindResource(strKey)

            If strValue IsNot Nothing Then
                Return strValue
            End If
            If strDefault <> "" Then
                Return strDefault
            End If
            Return GetFullKey(strKey)
        End Function

        ''' <summary>
        ''' リソース文字列を探す
        ''' </summary>
        ''' <param name="strKey">リソースキー</param>
        ''' <returns>リソース文字列。見つからない時は Nothing</returns>
        Friend Shared Function FindResource(ByVal strKey As String) As String
            Dim objProperty As PropertyInfo

            ' An empty or Nothing key is treated as not found.
            If strKey Is Nothing OrElse strKey = "" Then
                Return Nothing
            End If
            ' MarketArea.Japan gets the prefix, then every dot becomes an underscore, matching the
            ' generated resource property names; NonPublic is included because those properties
            ' are Friend.
            objProperty = GetType(My.Resources.Resources).GetProperty(GetFullKey(strKey).Replace(".", "_"), _
                                BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
            ' Non-string resources such as images count as not found.
            If objProperty Is Nothing OrElse objProperty.PropertyType IsNot GetType(String) Then
                Return Nothing
            End If
            ' Shared property, so the target object is Nothing.
            Return CStr(objProperty.GetValue(Nothing, Nothing))
        End Function

        ''' <summary>
        ''' 名前空間付きのキー(完全名のキーはそのまま)
        ''' </summary>
        Private Shared Function GetFullKey(ByVal strKey As String) As String
            ' Both the dotted and the underscored full forms count as already prefixed, so a key
            ' that starts with the root namespace in either form is not prefixed a second time.
            If strKey.StartsWith("DRADEVIO.") OrElse strKey.StartsWith("DRADEVIO_") Then
                Return strKey
            End If
            Return RESOURCE_PREFIX & strKey
        End Function

        ''' <summary>
        ''' ログフォルダにログファイルを作成する(既にあればそのまま)
        ''' </summary>
        ''' <param name="strFileName">ファイル名(空は日付のファイル名)</param>
        ''' <returns>ログファイルのパス</returns>
        Public Shared Function CreateLogFile(ByVal strFileName As String) As String
            Dim strPath As String

            If strFileName Is Nothing OrElse strFileName = "" Then
                ' One default file per day, named from the current date in yyyyMMdd form.
                strFileName = "CaldaLio_" & Date.Now.ToString("yyyyMMdd") & ".log"
            End If
            ' Creates any missing folders and does nothing when the folder already exists.
            Directory.CreateDirectory(LogFolderPath)
            strPath = Path.Combine(LogFolderPath, strFileName)
            If Not File.Exists(strPath) Then
                ' File.Create returns an open stream; disposing it closes the handle so later
                ' writers can open the file, and an existing file is neither truncated nor
                ' touched.
                File.Create(strPath).Dispose()
            End If
            Return strPath
        End Function

    End Class

End Namespace
