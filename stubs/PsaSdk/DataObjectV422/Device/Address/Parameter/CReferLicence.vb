' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Address.Parameter

    ''' <summary>
    ''' Who may see an address or program key: by level or by group.
    ''' </summary>
    Public Class CReferLicence
        Public Property UseReferLicence As String = ""
        Public Property ReferPossibleLevel As String = "0"
        Public Property ReferGroupNo As String = "0"

        ''' <summary>Sets the settings of a new one.</summary>
        Public Sub SetDefault()
            ResetToNew(Me)
        End Sub

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
