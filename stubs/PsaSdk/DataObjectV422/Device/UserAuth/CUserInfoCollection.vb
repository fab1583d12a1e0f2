' Stand-in for the host program's SDK (see README).
Imports System.Xml.Serialization
Imports DRADEVIO.bt.psa.v4.DataObjectV422.Device.Common

Namespace DRADEVIO.bt.psa.v4.DataObjectV422.Device.UserAuth

    ''' <summary>
    ''' The users.
    ''' </summary>
    Public Class CUserInfoCollection
        Inherits List(Of CUserInfo)
        ''' <summary>True when an entry differs from the device.</summary>
        Public Function IsEdited() As Boolean
            Return Me.Any(Function(objItem) objItem.IsEdited())
        End Function

        ''' <summary>True when an entry failed a check.</summary>
        Public Function IsError() As Boolean
            Return Me.Any(Function(objItem) objItem.IsError())
        End Function

        ''' <summary>The user with the number (AuthNo); Nothing when there is none.</summary>
        Public Function ItemByAuthNo(ByVal intAuthNo As Integer) As CUserInfo
            Dim intNo As Integer
            Return Me.FirstOrDefault(Function(objUser) Integer.TryParse(objUser.AuthUserSetting.AuthNo, intNo) AndAlso intNo = intAuthNo)
        End Function

        ''' <summary>True when obj holds the same values.</summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            Return SameValues(Me, obj)
        End Function
    End Class

End Namespace
