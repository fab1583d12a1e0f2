Imports DRADEVIO.bt.psa.v4.Plugin.CaldaLio.Utility

Public Class UtilityTests

    <Fact>
    Public Sub ConvertToUpperTurnsNothingIntoEmptyText()
        ' Nothing comes back as empty text, not Nothing, and only the letters of mixed text are
        ' raised.
        Assert.Equal("", CStringUtil.ConvertToUpper(Nothing))
        Assert.Equal("ABC1", CStringUtil.ConvertToUpper("abC1"))
    End Sub

End Class
