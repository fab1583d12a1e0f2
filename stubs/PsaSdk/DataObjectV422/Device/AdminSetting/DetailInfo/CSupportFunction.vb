' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.DetailInfo
    ''' <summary>
    ''' Functions the device supports ("True"/"False").
    ''' </summary>
    Public Class CSupportFunction
        Public Property CopyInfo As String = "false"
        Public Property Print As String = "false"
        Public Property Scan As String = "false"
        Public Property Fax As String = "false"
        Public Property Fax2 As String = "false"

        ''' <summary>Scan ("true"/"false") as a Boolean.</summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property IsSupportScan As Boolean
            Get
                Return Common.CEditFlag.ToBoolean(Scan)
            End Get
            Set(ByVal value As Boolean)
                Scan = Common.CEditFlag.ToText(value)
            End Set
        End Property

        ''' <summary>Fax ("true"/"false") as a Boolean.</summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property IsSupportFax As Boolean
            Get
                Return Common.CEditFlag.ToBoolean(Fax)
            End Get
            Set(ByVal value As Boolean)
                Fax = Common.CEditFlag.ToText(value)
            End Set
        End Property

        ''' <summary>Fax2 ("true"/"false") as a Boolean.</summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property IsSupportFax2nd As Boolean
            Get
                Return Common.CEditFlag.ToBoolean(Fax2)
            End Get
            Set(ByVal value As Boolean)
                Fax2 = Common.CEditFlag.ToText(value)
            End Set
        End Property

        Public Property IsSupportIfax As Boolean
        Public Property IsSupportSipAdapter As Boolean

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
