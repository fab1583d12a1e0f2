Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Main
    ''' <summary>
    ''' MIFARE PID設定画面
    ''' Asks, for a new local file with MIFARE PID cards, the two MIFARE keys, which of them is used
    ''' (Key A is "1", Key B "2") and the card's block number.
    ''' </summary>
    Public Class FLocalFileSettingMifarePID

        Private m_HelpFolderPath As String

        Public Sub New(ByVal _HelpFolderPath As String)
            InitializeComponent()
            m_HelpFolderPath = _HelpFolderPath
            Call CFormUtility.SetControlStyle(Me, ToolTip1)
        End Sub

        Public ReadOnly Property MifareKey1() As String
            Get
                Return txtMifareKeyA.Text
            End Get
        End Property

        Public ReadOnly Property MifareKey2() As String
            Get
                Return txtMifareKeyB.Text
            End Get
        End Property

        Public ReadOnly Property KeyNo() As String
            Get
                Return If(rdoKeyB.Checked, "2", "1")
            End Get
        End Property

        Public ReadOnly Property BlockNo() As String
            Get
                Return txtBlockNo.Text
            End Get
        End Property

    End Class
End Namespace
