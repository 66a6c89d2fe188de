''' <summary>
''' Checks that date parsing accepts text only in the exact format given.
''' </summary>
Public Class GenFunctionTests

    <Fact>
    Public Sub ConvertToDate_TakesOnlyTheGivenFormat()
        Dim dtDate As DateTime
        Assert.True(New Cylaza.Mediware.CAS.GenFunction().ConvertToDate("05/11/2026", dtDate, "dd/MM/yyyy"))
        Assert.Equal(New DateTime(2026, 11, 5), dtDate)
        Assert.False(New Cylaza.Mediware.CAS.GenFunction().ConvertToDate("2026-11-05", dtDate, "dd/MM/yyyy"))
        ' A day that the month lacks fails rather than rolling over.
        Assert.False(New Cylaza.Mediware.CAS.GenFunction().ConvertToDate("31/02/2026", dtDate, "dd/MM/yyyy"))
    End Sub

End Class
