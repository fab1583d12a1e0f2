' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Permanent.Parameter
    ''' <summary>
    ''' Lunch break of the weekly timer.
    ''' </summary>
    Public Class CLunchTime
        Public Property Enable As String = "false"

        ''' <summary>Enable ("true"/"false") as a Boolean.</summary>
        <System.Xml.Serialization.XmlIgnore()> Public Property IsEnable As Boolean
            Get
                Return Common.CEditFlag.ToBoolean(Enable)
            End Get
            Set(ByVal value As Boolean)
                Enable = Common.CEditFlag.ToText(value)
            End Set
        End Property

        Public Property OnTime As Common.CCommonTimeAccessValue = New Common.CCommonTimeAccessValue
        Public Property OffTime As Common.CCommonTimeAccessValue = New Common.CCommonTimeAccessValue

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
