''' <summary>
''' Checks that FormSelection opens in the language set beforehand, with its family options, the
''' grid header, the conditions and the two model lists filled.
''' </summary>
Public Class FormSelectionTests
    Inherits AppTest

    ''' <summary>
    ''' Opens FormSelection as FormMain's Enter does, after FormMain has read the brand.
    ''' </summary>
    Friend Shared Function ApriSelezione(lingua As String) As FormSelection
        language = lingua
        ' FormMain is shown and disposed only so that its load reads the brand FormSelection
        ' depends on.
        Using main As New FormMain
            main.Show()
        End Using
        Dim form As New FormSelection
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub OpensTranslatedWithTheFamiliesTheGridHeaderAndTheModels()
        Using form = ApriSelezione("UK")
            Assert.Equal("Selection", form.lblSelectionMode.Text)
            Assert.Equal("Air", form.optAria.Text)
            Assert.Equal("Description", form.dataResult.Columns(0).HeaderText)
            Assert.True(form.optPST.Visible)
            Assert.Equal("PST", form.optPST.Text)
            Assert.False(form.optPSH.Visible)
            Assert.Equal(4, form.cmbCondtions.Items.Count)
            Assert.NotEmpty(form.cmbModel.Items)
            Assert.Equal(form.cmbModel.Items.Count, form.cmbModelNew.Items.Count)
        End Using
    End Sub

End Class
