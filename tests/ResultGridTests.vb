''' <summary>
''' The result grid's toolbar: select all, deselect all, delete, the PDF data sheets, the Word and
''' Excel exports, on the grid of a Compute.
''' </summary>
Public Class ResultGridTests
    Inherits AppTest

    ''' <summary>
    ''' FormSelection (in English unless told) after the user gave customer and reference and ran
    ''' an automatic Compute of the SPL family for 2,5 m³/min: SPE 026, SPE 032 and SPE 040 in
    ''' columns 2 to 4.
    ''' </summary>
    Private Shared Function Griglia(Optional lingua As String = "UK") As FormSelection
        Dim form = FormSelectionTests.ApriSelezione(lingua)
        CLIENTE = "ACME" : RIFERIMENTO = "Offer 12"
        form.btnClear.PerformClick()
        form.optAutomatico.Checked = True
        form.txtAirFlow.Text = "2,5"
        form.btnCompute.PerformClick()
        Return form
    End Function

    Private Shared Function Intestazioni(form As FormSelection) As String()
        Return Enumerable.Range(2, form.dataResult.ColumnCount - 2).Select(Function(c) form.dataResult.Columns(c).HeaderText).ToArray
    End Function

    Private Shared Function Spunte(form As FormSelection) As DataGridViewRow
        Return form.dataResult.Rows(form.dataResult.Rows.Count - 2)
    End Function

    ''' <summary>
    ''' Plays the user at the dialogs the toolbar opens: prints from FormStampa (with a second
    ''' language if given), answers Yes or OK to every message and keeps the messages' texts.
    ''' </summary>
    Friend Class Utente
        Implements IDisposable
        Private WithEvents Orologio As New Timer With {.Interval = 100, .Enabled = True}
        Private ReadOnly SecondaLingua As String
        Public ReadOnly Messaggi As New List(Of String)
        Public Stampe As Integer

        Public Sub New(Optional secondaLingua As String = Nothing)
            Me.SecondaLingua = secondaLingua
        End Sub

        Private Sub Orologio_Tick(sender As Object, e As EventArgs) Handles Orologio.Tick
            For Each aperta In Application.OpenForms.Cast(Of Form).ToList
                Dim stampa = TryCast(aperta, FormStampa)
                If stampa IsNot Nothing AndAlso stampa.Tag Is Nothing Then
                    stampa.Tag = "stampa"
                    Stampe += 1
                    If SecondaLingua = "D" Then stampa.optSI.Checked = True : stampa.optD.Checked = True
                    ' Clicked after the tick, whose timer does not tick again until it returns; a
                    ' failed print leaves the form open, so it is closed then.
                    stampa.BeginInvoke(New Action(Sub()
                                                      stampa.btnPrint.PerformClick()
                                                      If stampa.Visible Then stampa.Close()
                                                  End Sub))
                ElseIf aperta.GetType.Name = "MessageBoxForm" AndAlso aperta.Visible Then
                    ' Mono's message box draws its text; it keeps it in this field.
                    Messaggi.Add(aperta.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(aperta))
                    aperta.DialogResult = If(aperta.Controls.OfType(Of Button).Count > 1, DialogResult.Yes, DialogResult.OK)
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Orologio.Dispose()
        End Sub
    End Class

    Private Shared Function TestoPdf(file As String) As String
        Dim info As New ProcessStartInfo("pdftotext", """" & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using pdftotext = Process.Start(info)
            Return pdftotext.StandardOutput.ReadToEnd
        End Using
    End Function

    ''' <summary>
    ''' The rows an export must hold for the given result columns: headers, then the visible rows
    ''' of figures (1 to Rows.Count - 3) with label and unit.
    ''' </summary>
    Private Shared Function Righe(form As FormSelection, separatore As String, ParamArray colonne() As Integer) As String()
        Dim scelte = {0, 1}.Concat(colonne)
        Dim attese As New List(Of String) From {String.Join(separatore, scelte.Select(Function(c) form.dataResult.Columns(c).HeaderText))}
        For r = 1 To form.dataResult.Rows.Count - 3
            Dim riga = form.dataResult.Rows(r)
            If riga.Visible Then attese.Add(String.Join(separatore, scelte.Select(Function(c) Convert.ToString(riga.Cells(c).Value))))
        Next
        Return attese.ToArray
    End Function

    <Fact>
    Public Sub SelectAllTicksEveryResultColumnAndDeselectAllUnticksThem()
        Using form = Griglia()
            Assert.Equal({"SPE 026", "SPE 032", "SPE 040"}, Intestazioni(form))
            form.tsbtnSel.PerformClick()
            Assert.Equal({True, True, True}, Enumerable.Range(2, 3).Select(Function(c) Spunte(form).Cells(c).Value))
            form.tsbtnDesel.PerformClick()
            Assert.Equal({False, False, False}, Enumerable.Range(2, 3).Select(Function(c) Spunte(form).Cells(c).Value))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheTickedColumnsAndTheirDryers()
        Using form = Griglia()
            Dim portata = form.dataResult.Rows(3).Cells(3).Value
            Spunte(form).Cells(2).Value = True
            Spunte(form).Cells(4).Value = True
            form.tsbtnCanc.PerformClick()
            Assert.Equal({"SPE 032"}, Intestazioni(form))
            Assert.Equal({"SPE 032"}, MyListOfDryerTable.Select(Function(d) d.NomeNuovo))
            Assert.Equal(portata, form.dataResult.Rows(3).Cells(2).Value)
        End Using
    End Sub

    <Fact>
    Public Sub PdfWritesADataSheetPerTickedModelWithItsFigures()
        Using form = Griglia("I"), utente As New Utente
            For Each dryer In MyListOfDryerTable
                File.Delete(dryer.Modello & ".pdf")
            Next
            form.tsbtnSel.PerformClick()
            form.tsbnPDF.PerformClick()
            Assert.Equal(1, utente.Stampe)
            For Each dryer In MyListOfDryerTable
                Dim testo = TestoPdf(dryer.Modello & ".pdf")
                Assert.Contains(dryer.Modello.Replace("SPE", "SPS"), testo)
                Assert.Contains("ACME", testo)
                Assert.Contains("Portata massima essiccatore", testo)
                Assert.Contains("Dryer maximum air flow", testo)
                Assert.Contains(dryer.FlowCalcolato.ToString, testo)
                Assert.Contains(Format(dryer.Dp_reale, "0.00"), testo)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PdfWithASecondLanguagePrintsItsLabels()
        Using form = Griglia(), utente As New Utente("D")
            File.Delete("SPE 032.pdf")
            Spunte(form).Cells(3).Value = True
            form.tsbnPDF.PerformClick()
            Dim testo = TestoPdf("SPE 032.pdf")
            Assert.Contains("SPS 032", testo)
            Assert.Contains("Drucktaupunkt", testo)
            Assert.Contains("Pressure dew point", testo)
        End Using
    End Sub

    <Fact>
    Public Sub ExcelAndWordWriteTheTickedColumnsOfTheGrid()
        Using form = Griglia()
            Spunte(form).Cells(3).Value = True
            form.tsbExcelExport.PerformClick()
            form.tsbWordExport.PerformClick()
            Dim foglio = File.ReadAllLines("Results.xlsx")
            Assert.Equal(Righe(form, ";", 3), foglio)
            Assert.Equal(Righe(form, vbTab, 3), File.ReadAllLines("Results.docx"))
            Assert.Equal("Description; ;SPE 032", foglio(0))
            Assert.Contains("Dryer maximum air flow;" & form.dataResult.Rows(3).Cells(1).Value & ";" & form.dataResult.Rows(3).Cells(3).Value, foglio)
        End Using
    End Sub

    <Fact>
    Public Sub WithNothingTickedTheExportsAskToSelectAModel()
        Using form = Griglia(), utente As New Utente
            File.Delete("Results.xlsx") : File.Delete("Results.docx")
            form.tsbnPDF.PerformClick()
            form.tsbExcelExport.PerformClick()
            form.tsbWordExport.PerformClick()
            Assert.Equal({MsgError(49), MsgError(49), MsgError(49)}, utente.Messaggi)
            Assert.Equal(0, utente.Stampe)
            Assert.False(File.Exists("Results.xlsx") Or File.Exists("Results.docx"))
        End Using
    End Sub

End Class
