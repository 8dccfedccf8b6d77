''' <summary>
''' Tests FormMain's start and its language flags: at load it shows the brand, the revision and the
''' button texts in the language held by the shared language variable. The second test sets a
''' language, a customer and a reference, then presses Enter. It then clears those shared values and
''' checks that a new FormMain brings all three back on its own.
''' </summary>
Public Class FormMainTests
    Inherits AppTest

    <Fact>
    Public Sub LoadShowsTheBrandAndTheTextsOfTheLanguage()
        language = "I"
        Using form As New FormMain
            form.Show()
            Assert.Equal("DryRating", form.Text)
            Assert.Equal("Revisione: 17.3", form.LblRevision.Text)
            Assert.Equal("Entra", form.cmdEntra.Text)
            Assert.NotNull(form.PictureBox1.Image)
        End Using
    End Sub

    <Fact>
    Public Sub FlagSwitchesTheTextsAndTheChoicesComeBackAtTheNextStart()
        language = "I"
        Using form As New FormMain
            form.Show()
            form.cmdGermania.PerformClick()
            Assert.Equal("Beenden", form.cmdExit.Text)
            form.CmdGranBretagna.PerformClick()
            Assert.Equal("Enter", form.cmdEntra.Text)
            Assert.Equal("Customer", form.lblCliente.Text)
            Assert.Equal("Revision: 17.3", form.LblRevision.Text)
            form.txtCust.Text = "ACME"
            form.txtRef.Text = "Offer 12"
            form.cmdEntra.PerformClick()
        End Using
        ' Enter leaves other forms open, so every open form is closed to end the first session
        ' before the second start.
        For Each aperta In Application.OpenForms.Cast(Of Form).ToList
            aperta.Close()
        Next

        language = "I" : CLIENTE = "" : RIFERIMENTO = ""
        Using form As New FormMain
            form.Show()
            Assert.Equal("UK", language)
            Assert.Equal("ACME", form.txtCust.Text)
            Assert.Equal("Offer 12", form.txtRef.Text)
            Assert.Equal("Exit", form.cmdExit.Text)
        End Using
    End Sub

End Class
