' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.AdminSetting.Network.Parameter
    ''' <summary>
    ''' The RAW ports.
    ''' </summary>
    Public Class CPortSettingList
        Inherits System.Collections.CollectionBase

        ''' <summary>The entry at index.</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As CPortSetting
            Get
                Return CType(List(index), CPortSetting)
            End Get
        End Property

        ''' <summary>Adds an entry.</summary>
        Public Function Add(ByVal value As CPortSetting) As Integer
            Return List.Add(value)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class
End Namespace
