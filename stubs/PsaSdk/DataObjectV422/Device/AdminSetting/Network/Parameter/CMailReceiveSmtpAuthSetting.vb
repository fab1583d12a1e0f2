' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
    ''' <summary>
    ''' One SMTP authentication user.
    ''' </summary>
    Public Class CMailReceiveSmtpAuthSetting
        Public Property Index As String = ""
        Public Property Entry As String = "false"

        ''' <summary>Entry ("true"/"false") as a Boolean.</summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property IsEntry As Boolean
            Get
                Return Common.CEditFlag.ToBoolean(Entry)
            End Get
            Set(ByVal value As Boolean)
                Entry = Common.CEditFlag.ToText(value)
            End Set
        End Property

        Public Property User As String = ""
        Public Property Password As String = ""

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
