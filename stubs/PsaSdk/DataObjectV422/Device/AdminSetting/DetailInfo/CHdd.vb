' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.DetailInfo
    ''' <summary>
    ''' The hard disk.
    ''' </summary>
    Public Class CHdd
        Public Property Installed As String = "false"

        ''' <summary>Installed ("true"/"false") as a Boolean.</summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property IsInstalled As Boolean
            Get
                Return Common.CEditFlag.ToBoolean(Installed)
            End Get
            Set(ByVal value As Boolean)
                Installed = Common.CEditFlag.ToText(value)
            End Set
        End Property

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
