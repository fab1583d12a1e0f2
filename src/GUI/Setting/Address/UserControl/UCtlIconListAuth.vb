Namespace GUI.Setting.Address.UserControl
''' <summary>
''' Only hosts imgAuthSetting, 16x16 icons, for use within this assembly.
''' </summary>
Public Class UCtlIconListAuth

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
