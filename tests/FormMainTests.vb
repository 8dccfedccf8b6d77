Public Class FormMainTests
    Inherits AppTest

    <Fact>
    Public Sub LoadShowsTheProgramFromTheBrandSettings()
        Using form As New FormMain
            form.Show()
            Assert.Equal("LANROTEC", BRAND)
            Assert.Equal(programma, form.Text)
        End Using
    End Sub

End Class
