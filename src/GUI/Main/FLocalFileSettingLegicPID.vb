Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Main
    ''' <summary>
    ''' LEGIC PID設定画面
    ''' Asks, for a new local file with LEGIC PID cards, the ID stamp and the PID length.
    ''' </summary>
    Public Class FLocalFileSettingLegicPID

        Private m_HelpFolderPath As String

        Public Sub New(ByVal _HelpFolderPath As String)
            InitializeComponent()
            m_HelpFolderPath = _HelpFolderPath
            Call CFormUtility.SetControlStyle(Me, ToolTip1)
        End Sub

        Public ReadOnly Property IdStamp() As String
            Get
                Return txtIdStamp.Text
            End Get
        End Property

        Public ReadOnly Property PidLength() As String
            Get
                Return txtPidLength.Text
            End Get
        End Property

    End Class
End Namespace
