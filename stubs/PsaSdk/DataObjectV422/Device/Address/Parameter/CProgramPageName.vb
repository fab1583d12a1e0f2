' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' The name of one page of program keys.
    ''' </summary>
    Public Class CProgramPageName
        Public Property Index As String = ""
        Public Property Name As String = ""
        Public Property IsEntry As Boolean
        Public Property EditFlag As CEnumDefine.EEditFlag

        ''' <summary>True when the page name failed a check.</summary>
        Public Function IsError() As Boolean
            Return CEditFlag.IsError(EditFlag)
        End Function

        ''' <summary>True when the page name differs from the device.</summary>
        Public Function IsEdited() As Boolean
            Return CEditFlag.IsEdited(EditFlag)
        End Function

        ''' <summary>A deep copy.</summary>
        Public Function Copy() As CProgramPageName
            Return DeepCopy(Me)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
