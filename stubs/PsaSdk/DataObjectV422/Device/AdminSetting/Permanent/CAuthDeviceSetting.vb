' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' Authentication device (card reader, biometric) settings.
    ''' </summary>
    Public Class CAuthDeviceSetting
        Public Property DeviceAuthMethod As String = "None"
        Public Property PrinterJobStoreMode As String = "Off"

        ''' <summary>PrinterJobStoreMode ("On"/"Off") as a Boolean.</summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property IsPrinterJobStoreMode As Boolean
            Get
                Return String.Equals(PrinterJobStoreMode, "On", StringComparison.OrdinalIgnoreCase)
            End Get
            Set(ByVal value As Boolean)
                PrinterJobStoreMode = If(value, "On", "Off")
            End Set
        End Property

        Public Property CardAuthSetting As Parameter.CCardAuthSetting = New Parameter.CCardAuthSetting
        Public Property BiometricAuthSetting As Parameter.CBiometricAuthSetting = New Parameter.CBiometricAuthSetting

        ''' <summary>What the authentication data read from the device are: the card the reader takes
        ''' (one name per card type, the import views' names sharing the values) or a biometric reader.</summary>
        Public Enum AuthDataTypeEnum
            None = 0
            CardSingleFelica = 1
            CardSingleMifare = 2
            ICCard = 2
            CardSingleHID = 3
            HID = 3
            CardSingleHidiClass = 4
            HID_iClass = 4
            CardSingleFcfGeneral = 5
            FcfGenericCard = 5
            CardSingleFcfCampus = 6
            FcfCampusCard = 6
            CardSingleFelicaPrivate = 7
            FelicaPrivate = 7
            CardSingleLegicPid = 8
            Legic = 8
            CardSingleMifarePid = 9
            PullPrintShortID = 9
            SsfcCard = 10
            CardMulti = 11
            BiometricCardMulti = 12
            PID = 16
            WorkPlaceID = 32
        End Enum

        ''' <summary>True when users log in with a card (DeviceAuthMethod CardAuth).</summary>
        Public ReadOnly Property IsCardAuth As Boolean
            Get
                Return String.Equals(DeviceAuthMethod, "CardAuth", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        ''' <summary>The same as IsCardAuth.</summary>
        Public ReadOnly Property IsCard As Boolean
            Get
                Return IsCardAuth
            End Get
        End Property

        ''' <summary>True when users log in with a biometric reader (DeviceAuthMethod BiometricAuth).</summary>
        Public ReadOnly Property IsBiometric As Boolean
            Get
                Return String.Equals(DeviceAuthMethod, "BiometricAuth", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        ''' <summary>True when the card type is HID.</summary>
        Public ReadOnly Property IsHid As Boolean
            Get
                Return IsCardType("Hid")
            End Get
        End Property

        ''' <summary>True when the card type is HID iClass.</summary>
        Public ReadOnly Property IsHidIClass As Boolean
            Get
                Return IsCardType("HidIClass")
            End Get
        End Property

        ''' <summary>True when the card type is Mifare.</summary>
        Public ReadOnly Property IsMifare As Boolean
            Get
                Return IsCardType("Mifare")
            End Get
        End Property

        ''' <summary>True when the card type is FeliCa.</summary>
        Public ReadOnly Property IsFelica As Boolean
            Get
                Return IsCardType("Felica")
            End Get
        End Property

        ''' <summary>The kind of authentication data, from the method and the card types.</summary>
        Public ReadOnly Property AuthDataType As AuthDataTypeEnum
            Get
                If IsBiometric Then
                    Return AuthDataTypeEnum.BiometricCardMulti
                End If
                If Not IsCardAuth Then
                    Return AuthDataTypeEnum.None
                End If
                If CardAuthSetting.CardType2 <> "" Then
                    Return AuthDataTypeEnum.CardMulti
                End If
                Select Case CardAuthSetting.CardType.ToLower()
                    Case "felica" : Return AuthDataTypeEnum.CardSingleFelica
                    Case "mifare" : Return AuthDataTypeEnum.CardSingleMifare
                    Case "hid" : Return AuthDataTypeEnum.CardSingleHID
                    Case "hidiclass" : Return AuthDataTypeEnum.CardSingleHidiClass
                    Case "fcfgeneral" : Return AuthDataTypeEnum.CardSingleFcfGeneral
                    Case "fcfcampus" : Return AuthDataTypeEnum.CardSingleFcfCampus
                    Case "felicaprivate" : Return AuthDataTypeEnum.CardSingleFelicaPrivate
                    Case "legicpid" : Return AuthDataTypeEnum.CardSingleLegicPid
                    Case "mifarepid" : Return AuthDataTypeEnum.CardSingleMifarePid
                    Case "ssfc" : Return AuthDataTypeEnum.SsfcCard
                    Case "pid" : Return AuthDataTypeEnum.PID
                    Case "workplaceid" : Return AuthDataTypeEnum.WorkPlaceID
                End Select
                Return AuthDataTypeEnum.None
            End Get
        End Property

        Private Function IsCardType(ByVal strCardType As String) As Boolean
            Return String.Equals(CardAuthSetting.CardType, strCardType, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
