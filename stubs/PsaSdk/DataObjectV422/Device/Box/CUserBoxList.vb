' Stand-in for the host program's SDK (see README).
Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.Box

    ''' <summary>
    ''' The device's boxes.
    ''' </summary>
    Public Class CUserBoxList
        Inherits List(Of CBoxInfo)

        ''' <summary>The boxes whose creator is the user; Nothing when there is none.</summary>
        Public Function ItemByOwner(ByVal strUserName As String) As CUserBoxList
            Return [Select](Function(objBox) objBox.CreateInf.UserName = strUserName)
        End Function

        ''' <summary>The boxes of the account; Nothing when there is none.</summary>
        Public Function ItemByTrackID(ByVal strTrackID As String) As CUserBoxList
            Return [Select](Function(objBox) objBox.TrackID = strTrackID)
        End Function

        Private Function [Select](ByVal fncMatch As Func(Of CBoxInfo, Boolean)) As CUserBoxList
            Dim objList As New CUserBoxList
            objList.AddRange(Me.Where(fncMatch))
            If objList.Count = 0 Then
                Return Nothing
            End If
            Return objList
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
