' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device

    ''' <summary>
    ''' The address book: speed dials, groups, program keys, the program key pages and how many
    ''' entries of each it holds.
    ''' </summary>
    Public Class CAddress
        Public Property AbbrCollection As Address.CAbbrCollection = New Address.CAbbrCollection
        Public Property GroupAbbrCollection As Address.CGroupAbbrCollection = New Address.CGroupAbbrCollection
        Public Property ProgramKeyCollection As Address.CProgramKeyCollection = New Address.CProgramKeyCollection
        Public Property ProgramPageNameInf As Address.Parameter.CProgramPageNameInf = New Address.Parameter.CProgramPageNameInf
        Public Property AbbrConfiguration As Address.Parameter.CAddressConfiguration = New Address.Parameter.CAddressConfiguration
        Public Property GroupAbbrConfiguration As Address.Parameter.CAddressConfiguration = New Address.Parameter.CAddressConfiguration
        Public Property ProgramKeyConfiguration As Address.Parameter.CAddressConfiguration = New Address.Parameter.CAddressConfiguration

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
