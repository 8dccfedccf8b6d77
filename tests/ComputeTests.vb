Public Class ComputeTests
    Inherits AppTest

    Private Shared Function Apri() As FormSelection
        Dim form = FormSelectionTests.ApriSelezione("UK")
        Pulisci(form)
        Return form
    End Function

    Private Shared Sub Pulisci(form As FormSelection)
        form.SSTab1.SelectedIndex = 0
        form.btnClear.PerformClick()
    End Sub

    Private Shared Sub Calcola(form As FormSelection, portata As String, Optional modello As String = Nothing)
        If modello IsNot Nothing Then
            Dim i = Enumerable.Range(0, form.cmbModelNew.Items.Count).First(Function(n) form.cmbModelNew.GetItemText(form.cmbModelNew.Items(n)) = modello)
            form.cmbModelNew.SelectedIndex = i
        End If
        form.txtAirFlow.Text = portata
        form.SSTab1.SelectedIndex = 0
        form.btnCompute.PerformClick()
    End Sub

    ''' <summary>The dryer flow (grid row 3) of each result column.</summary>
    Private Shared Function Portate(form As FormSelection) As String()
        Return Enumerable.Range(2, form.dataResult.ColumnCount - 2).Select(Function(c) CStr(form.dataResult.Rows(3).Cells(c).Value)).ToArray
    End Function

    <Fact>
    Public Sub ManualSplRatesTheChosenModelAndFollowsTheInputs()
        Using form = Apri(), utente As New ResultGridTests.Utente
            Calcola(form, "3", "SPE 018")
            Assert.Equal("SPE 018", form.dataResult.Columns(2).HeaderText)
            Assert.Equal({"1,80"}, Portate(form))
            Assert.True(form.pnlComandi.Visible)
            Assert.False(form.Panel1.Enabled)

            Pulisci(form)
            Calcola(form, "10", "SPE 100")
            Assert.Equal({"10,00"}, Portate(form))

            Pulisci(form)
            form.txtDewPoint.Text = "7"
            Calcola(form, "3", "SPE 018")
            Assert.NotEqual("1,80", Portate(form)(0))
        End Using
    End Sub

    <Fact>
    Public Sub ManualPstAirAt50HzAndWaterAt60Hz()
        Using form = Apri()
            form.optPST.Checked = True
            Calcola(form, "20", "PST 220")
            Assert.Equal({"19,10"}, Portate(form))

            Pulisci(form)
            Calcola(form, "120", "PST 1800")
            Assert.Equal({"157,80"}, Portate(form))

            Pulisci(form)
            form.optAcqua.Checked = True
            form.opt60Hz.Checked = True
            Calcola(form, "20", "PST 340")
            Assert.Equal({"26,90"}, Portate(form))
            Assert.Equal("1,21", form.dataResult.Rows(19).Cells(2).Value)
        End Using
    End Sub

    <Fact>
    Public Sub PstTwinIsRatedAsTwoSingleUnitsWhateverWasRatedBefore()
        Using form = Apri(), utente As New ResultGridTests.Utente
            form.optPST.Checked = True
            Calcola(form, "200", "PST 2400T")
            Dim gemello = Portate(form)(0)
            For Each singolo In {"PST 1800", "PST 1200"}
                Pulisci(form)
                Calcola(form, "200", singolo)
                Pulisci(form)
                Calcola(form, "200", "PST 2400T")
                Assert.Equal("PST 2400T", form.dataResult.Columns(2).HeaderText)
                Assert.Equal(gemello, Portate(form)(0))
            Next
            Pulisci(form)
            Calcola(form, "200", "PST 1200")
            Assert.Equal(CDbl(gemello) / 2, CDbl(Portate(form)(0)), 1)
            Assert.Empty(utente.Messaggi)
        End Using
    End Sub

    <Fact>
    Public Sub ManualSphIsRatedByItsOwnModule()
        Using form = Apri()
            form.optR134a.Checked = True
            form.optSPH.Checked = True
            Calcola(form, "1", "SPH 012")
            Assert.Equal({"1,20"}, Portate(form))
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticKeepsTheThreeSmallestMarginsInOrder()
        Using form = Apri()
            form.optAutomatico.Checked = True
            Calcola(form, "2,5")
            Assert.Equal({"SPE 026", "SPE 032", "SPE 040"},
                         Enumerable.Range(2, 3).Select(Function(c) form.dataResult.Columns(c).HeaderText).ToArray)
        End Using
    End Sub

    <Fact>
    Public Sub ImperialUnitsGiveTheSameRating()
        Using form = Apri()
            form.cmbCondtions.SelectedIndex = 1
            Calcola(form, "50", "SPE 018")
            Assert.Equal({"47,20"}, Portate(form))
            Assert.Equal("Btu/min", UMHeat)
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyFieldIsMarkedAndStopsTheRun()
        Using form = Apri()
            form.txtDewPoint.Text = ""
            Calcola(form, "3", "SPE 018")
            Assert.Equal(Color.FromArgb(255, 221, 221).ToArgb, form.txtDewPoint.BackColor.ToArgb)
            Assert.True(form.Label5.Visible)
            Assert.True(form.Label1.Visible)
            Assert.Equal(2, form.dataResult.ColumnCount)
            Assert.Empty(MyListOfDryerTable)
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheResultsAndUnlocksTheSettings()
        Using form = Apri()
            Calcola(form, "3", "SPE 018")
            Pulisci(form)
            Assert.Equal(2, form.dataResult.ColumnCount)
            Assert.Empty(MyListOfDryerGen)
            Assert.True(form.Panel1.Enabled)
        End Using
    End Sub

End Class
