' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' The pages of program keys: keys per page and the page names.
    ''' </summary>
    Public Class CProgramPageNameInf
        Public Property ProgramKeyPerPage As String = ""
        Public Property ProgramPageNameList As CProgramPageNameList = New CProgramPageNameList

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
