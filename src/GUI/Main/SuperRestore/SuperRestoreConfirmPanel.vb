Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Library

Namespace GUI.Main.SuperRestore
    ''' <summary>
    ''' 復元確認パネル
    ''' The device and the backup to restore from, and the choice to restore or not.
    ''' </summary>
    Public Class SuperRestoreConfirmPanel

        Public Sub New()
            InitializeComponent()
            Call CFormUtility.SetControlStyle(Me, Nothing)
        End Sub

    End Class
End Namespace
