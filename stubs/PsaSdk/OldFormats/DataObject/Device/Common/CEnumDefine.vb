' Stand-in for the host program's SDK (see README): enums of the v2.0 data format.
Namespace DRADEVIO.bt.psa.v2.DataObject.Device.Common
    Public Class CEnumDefine
        ''' <summary>The edit state of an entry.</summary>
        Public Enum EEditFlag
            None = 0
            NoEntry
            Entry
            Add
            Edit
            Delete
        End Enum
    End Class
End Namespace
