' Stand-in for the host program's card-reader plug-ins (see README): no card reader is installed on this
' machine unless the environment variable PSA_CARD_READERS names it (class names, comma separated).
Namespace DRADEVIO.bt.Library.UserAuth
    ''' <summary>
    ''' A card-reader plug-in: installed when PSA_CARD_READERS names its class.
    ''' </summary>
    Public MustInherit Class CCardPluginBase

        ''' <summary>The environment variable listing the installed card readers.</summary>
        Public Const INSTALLED_VARIABLE As String = "PSA_CARD_READERS"

        Public Function IsInstalled() As Boolean
            Return IsInstalledName(Me.GetType().Name)
        End Function

        Friend Shared Function IsInstalledName(ByVal strName As String) As Boolean
            Dim strInstalled As String = If(Environment.GetEnvironmentVariable(INSTALLED_VARIABLE), "")
            Return strInstalled.Split(","c).Any(Function(strItem) strItem.Trim().Equals(strName, StringComparison.OrdinalIgnoreCase))
        End Function

    End Class

    ''' <summary>IC card (MIFARE) reader.</summary>
    Public Class CICCardPlugin
        Inherits CCardPluginBase
    End Class

    ''' <summary>HID card reader.</summary>
    Public Class CHIDCardPlugin
        Inherits CCardPluginBase
    End Class

    ''' <summary>FCF campus card reader.</summary>
    Public Class CFcfCampusCardPlugin
        Inherits CCardPluginBase
    End Class

    ''' <summary>FCF generic card reader.</summary>
    Public Class CFcfGenericCardPlugin
        Inherits CCardPluginBase
    End Class

    ''' <summary>SSFC card reader.</summary>
    Public Class CSsfcCard
        Inherits CCardPluginBase
    End Class

    ''' <summary>FeliCa private card reader.</summary>
    Public Class CFelicaPrivateCardPlugin
        Inherits CCardPluginBase
    End Class

    ''' <summary>HID iClass card reader.</summary>
    Public Class CHIDiClassCardPlugin
        Inherits CCardPluginBase
    End Class

    ''' <summary>MIFARE PID card reader.</summary>
    Public Class CMifarePidCardPlugin
        Inherits CCardPluginBase
    End Class

    ''' <summary>LEGIC PID card reader.</summary>
    Public Class CLegicPidCardPlugin
        Inherits CCardPluginBase
    End Class
End Namespace
