' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network
    ''' <summary>
    ''' S/MIME settings.
    ''' </summary>
    Public Class CSmimeSetting
        Public Property Condition As String = "Off"

        ''' <summary>Condition ("On"/"Off") as a Boolean.</summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property IsCondition As Boolean
            Get
                Return String.Equals(Condition, "On", StringComparison.OrdinalIgnoreCase)
            End Get
            Set(ByVal value As Boolean)
                Condition = If(value, "On", "Off")
            End Set
        End Property

        Public Property Enable As String = "false"
        Public Property Signature As String = ""
        Public Property Encryption As String = ""
        Public Property UntrustedMail As String = "false"
        Public Property AutomaticObtain As String = "false"
        Public Property PrintInfomation As String = "false"
        Public Property VerificationStrength As Parameter.CVerificationStrength = New Parameter.CVerificationStrength

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
