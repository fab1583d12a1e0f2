Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Main
    ''' <summary>
    ''' HID iClass設定画面
    ''' Asks, for a new local file with HID iClass cards, the card's ID length.
    ''' </summary>
    Public Class FLocalFileSettingHidIClass

        Private m_HelpFolderPath As String

        Public Sub New(ByVal _HelpFolderPath As String)
            InitializeComponent()
            m_HelpFolderPath = _HelpFolderPath
            Call CFormUtility.SetControlStyle(Me, ToolTip1)
        End Sub

        Public ReadOnly Property IdLength() As String
            Get
                Return txtIdLength.Text
            End Get
        End Property

    End Class
End Namespace
