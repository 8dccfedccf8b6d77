Public Class DatabaseTests
    Inherits AppTest

    <Fact>
    Public Sub PrintRowsAndGenericTextsComeInTheChosenLanguages()
        language = "D"
        Varie.RecuperaRigheDiStampa()
        Varie.RecuperaRigheDiStampaLangChoice("F")
        RecuperaElementiGenerici()
        Assert.Equal("Referenz", StampaRow(1))
        Assert.Equal("Reference", Stampa2Row(1))
        Assert.Equal("Référence", Stampa2Lang(1))
        Assert.Equal({"LUFT", "WASSER"}, ElemGen)
        Assert.Equal("Mindestens ein Modell zum Drucken auswählen", MsgError(49))
    End Sub

    <Fact>
    Public Sub WithoutTheDatabaseTheFormKeepsItsOwnTexts()
        language = "UK"
        AppDomain.CurrentDomain.SetData("DataDirectory", Path.GetTempPath())
        Try
            Using form As New FormMain
                form.Show()
                Assert.Equal("Entra", form.cmdEntra.Text)
                Assert.Equal("Esci", form.cmdExit.Text)
            End Using
        Finally
            AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        End Try
    End Sub

End Class
