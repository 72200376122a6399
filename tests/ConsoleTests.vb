' Jobs of the console FRMDKKONS (shared/gaps/jobs.md), through the form as the start makes it.
Public Class ConsoleTests

    ' J1: the console opens from the start on an empty company, with its entity and empty grids.
    <Fact>
    Public Sub J1_Apertura()
        Svuota("anagra")
        Using frm As FRMDKKONS = Console()
            Assert.True(frm.Visible)
            Assert.NotNull(frm.oCleKons)
            Assert.Equal(DITTA, frm.DittaCorrente)
        End Using
    End Sub

End Class
