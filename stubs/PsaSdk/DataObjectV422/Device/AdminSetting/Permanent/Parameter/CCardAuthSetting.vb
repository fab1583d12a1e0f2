' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' Card reader settings.
    ''' </summary>
    Public Class CCardAuthSetting
        Public Property CardType As String = ""
        Public Property CardType2 As String = ""
        Public Property CardActionSetting As String = ""
        Public Property CardAuthAttributeSetting As CCardAuthAttributeSetting = New CCardAuthAttributeSetting

        ''' <summary>True when the second card type is Mifare.</summary>
        Public ReadOnly Property IsMifare2 As Boolean
            Get
                Return String.Equals(CardType2, "Mifare", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        ''' <summary>True when the second card type is FeliCa.</summary>
        Public ReadOnly Property IsFelica2 As Boolean
            Get
                Return String.Equals(CardType2, "Felica", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
