' Stand-in for the host program's SDK (see README): a speed dial in the v2.0 data format.
Namespace DRADEVIO.bt.psa.v2.DataObject.Device.Address
    ''' <summary>
    ''' A speed dial in the v2.0 format: its number, search key and edit state, and the rest of the
    ''' entry as the v4.22 XML it was converted from.
    ''' </summary>
    Public Class CAbbr
        Public Property AbbrNo As String = ""
        Public Property SearchKey As String = ""
        Public Property EditFlag As Common.CEnumDefine.EEditFlag
        ''' <summary>The v4.22 speed dial's XML.</summary>
        Public Property Data As String = ""
    End Class

    ''' <summary>The speed dials of a device in the v2.0 format.</summary>
    Public Class CAbbrCollection
        Inherits List(Of CAbbr)
    End Class
End Namespace
