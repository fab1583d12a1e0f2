' Stand-in for the host program's SDK (see README): an item of a combo box bound by ValueMember/DisplayMember.
Namespace DRADEVIO.bt.psa.v2.Library.Combo
    ''' <summary>
    ''' A combo box item: the value stored and the text shown.
    ''' </summary>
    Public Class CComboBoxListItem
        Public Property ValueMember As String
        Public Property DisplayMember As String

        Public Sub New(ByVal strValue As String, ByVal strText As String)
            Me.ValueMember = strValue
            Me.DisplayMember = strText
        End Sub

        Public Overrides Function ToString() As String
            Return Me.DisplayMember
        End Function
    End Class
End Namespace
