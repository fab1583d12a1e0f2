' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Box

    ''' <summary>
    ''' One box: its number, what it is and who created it.
    ''' </summary>
    Public Class CBoxInfo
        Public Property BoxID As String = ""
        ''' <summary>The authentication server of the creating user.</summary>
        Public Property ServerName As String = ""
        ''' <summary>The account (track) the box belongs to.</summary>
        Public Property TrackID As String = ""
        Public Property ComInf As CBoxComInf = New CBoxComInf
        Public Property CreateInf As CBoxCreateInf = New CBoxCreateInf

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

    ''' <summary>A box's name and attribute.</summary>
    Public Class CBoxComInf
        Public Property BoxName As String = ""
        Public Property BoxAttribute As CBoxAttribute = New CBoxAttribute
    End Class

    ''' <summary>Who may use a box: Public, Private, Group, PrivateAndPublic, GroupAndPrivate, GroupAndPublic.</summary>
    Public Class CBoxAttribute
        Public Property Attribute As String = ""
    End Class

    ''' <summary>Who created a box.</summary>
    Public Class CBoxCreateInf
        Public Property UserName As String = ""
    End Class

End Namespace
