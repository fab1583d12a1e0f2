' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth.Parameter

    ''' <summary>
    ''' A user's card or biometric data: the method (CardAuth, BiometricAuth), the card type and the data.
    ''' </summary>
    Public Class CUserAuthData
        Public Property AuthNo As String = ""
        Public Property DeviceAuthMethod As String = ""
        Public Property CardType As String = ""
        Public Property AuthData As String = ""
        Public Property AuthDataSize As String = "0"
        Public Property BiometricAuthDeviceType As String = ""

        ''' <summary>True when the card is a HID card.</summary>
        Public Function IsHid() As Boolean
            Return String.Equals(CardType, "Hid", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>True when the card is a HID iClass card.</summary>
        Public Function IsHidiClass() As Boolean
            Return String.Equals(CardType, "HidiClass", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>True when the card is a FCF campus card.</summary>
        Public Function IsFcfCampus() As Boolean
            Return String.Equals(CardType, "FcfCampus", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>True when the card is a FCF general card.</summary>
        Public Function IsFcfGeneral() As Boolean
            Return String.Equals(CardType, "FcfGeneral", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>True when the card is a SSFC card.</summary>
        Public Function IsSsfc() As Boolean
            Return String.Equals(CardType, "Ssfc", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>True when the card is a LEGIC PID card.</summary>
        Public Function IsLegicPid() As Boolean
            Return String.Equals(CardType, "LegicPid", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>True when the card is a MIFARE PID card.</summary>
        Public Function IsMifarePid() As Boolean
            Return String.Equals(CardType, "MifarePid", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>True when the card is a FeliCa private card.</summary>
        Public Function IsFelicaPrivate() As Boolean
            Return String.Equals(CardType, "FelicaPrivate", StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
