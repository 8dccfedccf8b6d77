Public Class FormEULATests
    Inherits AppTest

    ''' <summary>
    ''' The disclaimer itself is read from My.Application.Info.DirectoryPath, which under the test
    ''' runner is not the program's folder: a run of the program shows it.
    ''' </summary>
    <Fact>
    Public Sub OpensTranslated()
        language = "F"
        Using form As New FormEULA
            form.Show()
            Assert.Equal("Quitter", form.btnExit.Text)
        End Using
    End Sub

End Class
