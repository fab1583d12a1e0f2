' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent
    ''' <summary>
    ''' Security settings.
    ''' </summary>
    Public Class CSecurity
        Public Property SecurityLevel As String = "Low"
        Public Property PasswordAgreement As String = "false"

        ''' <summary>PasswordAgreement ("true"/"false") as a Boolean.</summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property IsPasswordAgreement As Boolean
            Get
                Return Common.CEditFlag.ToBoolean(PasswordAgreement)
            End Get
            Set(ByVal value As Boolean)
                PasswordAgreement = Common.CEditFlag.ToText(value)
            End Set
        End Property

        ''' <summary>True when the security level is High.</summary>
        Public ReadOnly Property IsSerurityLevelHigh As Boolean
            Get
                Return String.Equals(SecurityLevel, "High", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
