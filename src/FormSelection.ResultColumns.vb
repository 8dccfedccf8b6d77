' Fills the result grid with one column per candidate dryer, sorted by ScartoPortata, and writes
' each dryer's figures into fixed rows 0 to 29. Each column ends with a check box and a "€"
' button. For some dryers the flow is rounded and ScartoPortata recomputed while the column is
' built, so stored values change after the sort. The PDF toolbar handler reads the check-box row
' across the columns GeneraOutputAutomatico added into Variabili_Pubbliche.PrintingFields, then
' opens the print form. The combo-box handlers copy each chosen unit text into a shared field on
' Variabili_Pubbliche.
Imports PdfSharp
Imports System.Deployment.Application
Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

#Region "stampa risultato"
    ''' <summary>
    ''' Columns are appended and old ones are never removed. Rows 0 to 29 are addressed by index, so
    ''' the grid must already hold at least 30 rows. Throughout, each dryer's cells are reached
    ''' through the column just added, at Columns.Count - 1.
    ''' </summary>
    Public Sub GeneraOutputAutomatico()

        ' The sort is ascending, so the dryer with the most negative ScartoPortata comes first.
        ' ToList builds a new list, so the Clear on MyListOfDryerTable below cannot empty it.
        Variabili_Pubbliche.MyListOfDryerGen = (From x As Essiccatore In Variabili_Pubbliche.MyListOfDryerGen Order By x.ScartoPortata).ToList

        Variabili_Pubbliche.MyListOfDryerTable.Clear()
        ' After this both shared fields point to the same list object, so the rounding further
        ' down also changes what MyListOfDryerTable holds.
        Variabili_Pubbliche.MyListOfDryerTable = Variabili_Pubbliche.MyListOfDryerGen

        For i = 0 To Variabili_Pubbliche.MyListOfDryerGen.Count - 1
            dataResult.Columns.Add("Column" & dataResult.Columns.Count, Variabili_Pubbliche.MyListOfDryerGen.Item(i).Modello)
            ' The test reads the selected dryer, not item i, so TipoGriglia gets the same value on
            ' every pass; it decides whether rows 19 to 22 are made visible.
            If Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.Modello.Contains("W") = True Then
                TipoGriglia = 2
            Else
                TipoGriglia = 1
            End If
            dataResult.Columns.Item(dataResult.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dataResult.Columns(dataResult.Columns.Count - 1).DefaultCellStyle.Font = New Font("Arial", 9)
            dataResult.Columns(dataResult.Columns.Count - 1).SortMode = DataGridViewColumnSortMode.NotSortable
            ' The header shown is NomeNuovo, which replaces the Modello text given when the column
            ' was added.
            dataResult.Columns.Item(dataResult.Columns.Count - 1).HeaderText = Variabili_Pubbliche.MyListOfDryerGen.Item(i).NomeNuovo

            ' VB And binds tighter than Or, so this reads (PST and Indice >= 115) or (SPL with
            ' _energySavingVar set). And/Or evaluate every operand. The image cell gets no value
            ' here.
            If (Variabili_Pubbliche.MyListOfDryerGen.Item(i).GammaDryer = "PST" And Variabili_Pubbliche.MyListOfDryerGen.Item(i).Indice >= 115 Or Variabili_Pubbliche.MyListOfDryerGen.Item(i).GammaDryer = "SPL" And Variabili_Pubbliche.MyListOfDryerGen.Item(i)._energySavingVar = True) Then
                dataResult.Rows.Item(0).Cells.Item(dataResult.Columns.Count - 1) = New DataGridViewImageCell()
            Else

                dataResult.Rows.Item(0).Cells.Item(dataResult.Columns.Count - 1).Value = " - "

            End If

            ' IIf evaluates both branches before choosing. A FlowRichiesto of zero or less shows
            ' "-". Otherwise both branches give the same two-decimal text.
            If Variabili_Pubbliche.flussoaria = 2 Then
                dataResult.Rows.Item(1).Cells.Item(dataResult.Columns.Count - 1).Value = IIf(Variabili_Pubbliche.MyListOfDryerGen.Item(i).FlowRichiesto > 0, Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).FlowRichiesto * 100 / 100, "0.00"), "-")
            Else
                dataResult.Rows.Item(1).Cells.Item(dataResult.Columns.Count - 1).Value = IIf(Variabili_Pubbliche.MyListOfDryerGen.Item(i).FlowRichiesto > 0, Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).FlowRichiesto * 10 / 10, "0.00"), "-")
            End If
            ' Dp_reale of zero or less shows "-". The cell is set to "-" again further down
            ' whenever ScartoPortata ends up negative.
            dataResult.Rows.Item(2).Cells.Item(dataResult.Columns.Count - 1).Value = IIf(Variabili_Pubbliche.MyListOfDryerGen.Item(i).Dp_reale > 0, Format(Math.Round(Variabili_Pubbliche.MyListOfDryerGen.Item(i).Dp_reale, 2), "0.00"), "-")

            If Variabili_Pubbliche.flussoaria = 2 Then
                ' This text is provisional, because every branch below writes row 3 again.
                dataResult.Rows.Item(3).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).FlowCalcolato * 100 / 100, "0.00")

            Else
                dataResult.Rows.Item(3).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).FlowCalcolato * 10 / 10, "0.00")
            End If

            Dim cond1 As Boolean = False
            With Variabili_Pubbliche.MyListOfDryerGen.Item(i)
                ' cond1 holds only for SPL dryers at exactly DWP 3, PRS 7, TING 35 and
                ' TempFluidRaffrCond 25. For those dryers the flow is rounded and ScartoPortata
                ' recomputed from it.
                cond1 = (.DWP = 3 And .PRS = 7 And .TING = 35 And .TempFluidRaffrCond = 25 And .GammaDryer = "SPL")
            End With

            If Variabili_Pubbliche.flussoaria = 2 Then
                With Variabili_Pubbliche.MyListOfDryerGen.Item(i)
                    ' The cell is written from the unrounded flow before the rounding to one
                    ' decimal, so it shows two decimals of the raw value.
                    dataResult.Rows.Item(3).Cells.Item(dataResult.Columns.Count - 1).Value = Format(.FlowCalcolato * 100 / 100, "0.00")


                    If cond1 = True And .FlowRichiesto > 0 Then
                        .FlowCalcolato = Math.Round(.FlowCalcolato, 1)
                        ' Example: FlowCalcolato 10.26 rounds to 10.3, and with FlowRichiesto 10,
                        ' ScartoPortata = (0.3*100)/10 = 3.0. The FlowRichiesto > 0 test keeps the
                        ' division off zero. This runs after the sort, so the column order stays
                        ' as sorted on the earlier values.
                        .ScartoPortata = ((.FlowCalcolato - .FlowRichiesto) * 100) / .FlowRichiesto
                        .ScartoPortata = Math.Round(.ScartoPortata, 1)
                    End If


                End With
            Else
                If cond1 = True Then
                    With Variabili_Pubbliche.MyListOfDryerGen.Item(i)

                        ' Here the cell shows the flow already rounded to a whole number.
                        ' Math.Round rounds midpoints to even by default, so 10.5 becomes 10 and
                        ' 11.5 becomes 12.
                        dataResult.Rows.Item(3).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Math.Round(.FlowCalcolato, 0) * 10 / 10, "0.00")
                        Variabili_Pubbliche.MyListOfDryerGen.Item(i).FlowCalcolato = Math.Round(.FlowCalcolato, 0)
                        If cond1 = True And .FlowRichiesto > 0 Then

                            ' Example: FlowCalcolato 10.6 becomes 11, and with FlowRichiesto 10,
                            ' ScartoPortata = (1*100)/10 = 10.0.
                            .ScartoPortata = ((.FlowCalcolato - .FlowRichiesto) * 100) / .FlowRichiesto
                            .ScartoPortata = Math.Round(.ScartoPortata, 1)
                        End If
                    End With

                Else
                    dataResult.Rows.Item(3).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).FlowCalcolato * 10 / 10, "0.00")
                End If
            End If
            ' This test reads ScartoPortata as it stands now, including any recomputation just
            ' above.
            If Variabili_Pubbliche.MyListOfDryerGen.Item(i).ScartoPortata < 0 Then
                dataResult.Rows.Item(2).Cells.Item(dataResult.Columns.Count - 1).Value = "-"
            End If
            dataResult.Rows.Item(4).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).PRS, "0.00")

            dataResult.Rows.Item(5).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).TING, "0.00")

            dataResult.Rows.Item(6).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).T_Ingr_Evap_m, "0.00")

            dataResult.Rows.Item(7).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).DWP, "0.00")

            dataResult.Rows.Item(8).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).T_Uscita_Dryer_m, "0.00")

            dataResult.Rows.Item(9).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).dp_m, "0.00")

            dataResult.Rows.Item(10).Cells.Item(dataResult.Columns.Count - 1).Value = Variabili_Pubbliche.MyListOfDryerGen.Item(i).TypeRaff

            dataResult.Rows.Item(11).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).TempFluidRaffrCond, "0.00")

            dataResult.Rows.Item(12).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).Pass, "0.00")

            dataResult.Rows.Item(13).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).ReqCondCapacity, "0.00")

            ' A Conv_Oz of 1 shows two decimals. Any other factor scales the three values and
            ' shows three decimals. The 10000 factors cancel out.
            If Variabili_Pubbliche.Conv_Oz = 1 Then

                dataResult.Rows.Item(14).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).UASP * 10000 * Variabili_Pubbliche.Conv_Oz / 10000, "###0.00")

                dataResult.Rows.Item(15).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).UID * 10000 * Variabili_Pubbliche.Conv_Oz / 10000, "###0.00")

                dataResult.Rows.Item(16).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).UUE * 10000 * Variabili_Pubbliche.Conv_Oz / 10000, "###0.00")
            Else
                dataResult.Rows.Item(14).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).UASP * 10000 * Variabili_Pubbliche.Conv_Oz / 10000, "###0.000")

                dataResult.Rows.Item(15).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).UID * 10000 * Variabili_Pubbliche.Conv_Oz / 10000, "###0.000")

                dataResult.Rows.Item(16).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).UUE * 10000 * Variabili_Pubbliche.Conv_Oz / 10000, "###0.000")
            End If

            dataResult.Rows.Item(17).Cells.Item(dataResult.Columns.Count - 1).Value = Variabili_Pubbliche.MyListOfDryerGen.Item(i).UmRelOut

            ' TOTCOND is scaled by both Conv_Galhr and Conv_Lth; the factors of 10 cancel out.
            dataResult.Rows.Item(18).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).TOTCOND * 10 * Variabili_Pubbliche.Conv_Galhr * Variabili_Pubbliche.Conv_Lth / 10, "###0.00")

            ' Rows 19 to 22 get water data only when AIR is 0. Otherwise rows 19 to 21 read "NOT
            ' USED" and row 22 keeps whatever it held.
            If Variabili_Pubbliche.AIR = 0 Then
                dataResult.Rows.Item(19).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).WaterFlow * Variabili_Pubbliche.Conv_Galmin, "###0.00")

                dataResult.Rows.Item(20).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).WaterPressureDrop, "###0.00")


                dataResult.Rows.Item(21).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).TempCond, "###0.00")


                dataResult.Rows.Item(22).Cells.Item(dataResult.Columns.Count - 1).Value = Format(Variabili_Pubbliche.MyListOfDryerGen.Item(i).CoeffSporc, "###0.00")
            Else

                dataResult.Rows.Item(19).Cells.Item(dataResult.Columns.Count - 1).Value = "NOT USED"
                dataResult.Rows.Item(20).Cells.Item(dataResult.Columns.Count - 1).Value = "NOT USED"

                dataResult.Rows.Item(21).Cells.Item(dataResult.Columns.Count - 1).Value = "NOT USED"
            End If
            ' These rows are only ever shown here, never hidden, so otherwise their visibility
            ' depends on the grid's earlier state.
            If TipoGriglia = 2 Then
                dataResult.Rows(19).Visible = True
                dataResult.Rows(20).Visible = True
                dataResult.Rows(21).Visible = True
                dataResult.Rows(22).Visible = True
            End If


            ' Row 23 holds the raw number, shown green for zero or more and red with white text
            ' when negative.
            dataResult.Rows.Item(23).Cells.Item(dataResult.Columns.Count - 1).Value = Variabili_Pubbliche.MyListOfDryerGen.Item(i).ScartoPortata
            If Variabili_Pubbliche.MyListOfDryerGen.Item(i).ScartoPortata >= 0 Then
                dataResult.Rows.Item(23).Cells.Item(dataResult.Columns.Count - 1).Style.BackColor = Color.LightGreen
            Else
                dataResult.Rows.Item(23).Cells.Item(dataResult.Columns.Count - 1).Style.BackColor = Color.Red
                dataResult.Rows.Item(23).Cells.Item(dataResult.Columns.Count - 1).Style.ForeColor = Color.White
            End If
            ' The same text goes into every column, taken from the selected dryer.
            dataResult.Rows.Item(24).Cells.Item(dataResult.Columns.Count - 1).Value = Variabili_Pubbliche.ESSICCATORE_SELEZIONATO.Alimentazione

            ' Points become the current culture's decimal separator before CDbl, which parses with
            ' the current culture. Empty or
            ' non-numeric text throws here, and nothing in this method catches it. The same text
            ' is read for every column.
            dataResult.Rows.Item(25).Cells.Item(dataResult.Columns.Count - 1).Value = Format(CDbl(txtTempAsp.Text.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)), "0.00")


            dataResult.Rows.Item(26).Cells.Item(dataResult.Columns.Count - 1).Value = Format(CDbl(txtPressAsp.Text.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)), "0.00")


            dataResult.Rows.Item(27).Cells.Item(dataResult.Columns.Count - 1).Value = Format(CDbl(txtUMREL.Text.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)), "0.00")

            ' Funzionamento is always False here, so only the Unchecked branch runs.
            Dim Funzionamento As Boolean = False

            ' This replaces the row 28 cell of the new column with a check box; the PDF handler
            ' reads ticks from this row.
            dataResult.Rows.Item(28).Cells.Item(dataResult.Columns.Count - 1) = New DataGridViewCheckBoxCell()
            If Funzionamento Then
                ' SetValues writes cells 0, 1 and 2 of row 28 in order, keeping cell 0's value.
                ' Every pass sets these same three cells, so this dryer's check box is reached
                ' only when its column has index 2.
                dataResult.Rows(28).SetValues(dataResult.Rows(28).Cells(0).Value, "", CheckState.Checked)
            Else
                dataResult.Rows(28).SetValues(dataResult.Rows(28).Cells(0).Value, "", CheckState.Unchecked)

            End If
            dataResult.Columns.Item(dataResult.Columns.Count - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

            ' Each column gets a button cell labelled "€" in row 29.
            dataResult.Rows.Item(29).Cells.Item(dataResult.Columns.Count - 1) = New DataGridViewButtonCell()
            dataResult.Rows.Item(29).Cells.Item(dataResult.Columns.Count - 1).Value = "€"


            Try

                ' A failure here is caught and the loop goes on to the next dryer.
                dataResult.Columns.Item(dataResult.Columns.Count - 1).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            Catch ex As Exception
                Continue For
            End Try



        Next


    End Sub
#End Region

#Region "pdf"
    ''' <summary>
    ''' Builds the list of column indices whose check box is ticked, then opens FormStampa modally.
    ''' PrintingFields is replaced on every click, so choices from an earlier click do not carry
    ''' over.
    ''' </summary>
    Private Sub tsbnPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbnPDF.Click

        ' Any exception, including one raised inside the print form, ends the handler with an
        ' error message.
        Try


            Variabili_Pubbliche.PrintingFields = New List(Of Integer)
            Dim countchk As Boolean = False
            dataResult.EndEdit() ' keeps a check box just clicked: Mono commits it only when its edit ends

            ' Columns 0 and 1 are never checked, so ticks are read only from index 2 onward.
            For a = 2 To dataResult.ColumnCount - 1 Step 1

                ' Rows.Count - 2 is the second-to-last row, which is row 28 when the grid holds 30
                ' rows. The cell value is compared loosely with True, and a Nothing value compares
                ' as False.
                If dataResult.Rows.Item(dataResult.Rows.Count - 2).Cells.Item(a).Value = True Then
                    Variabili_Pubbliche.PrintingFields.Add(a)
                    countchk = True
                End If


            Next
            ' With no box ticked, MsgError(49) is shown and the print form is not opened.
            If countchk = False Then
                MessageBox.Show(Variabili_Pubbliche.MsgError(49), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            ' PrintingFields is already filled when the form opens, and ShowDialog blocks until it
            ' closes.
            Dim oFormStamp As New FormStampa
            oFormStamp.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

#End Region
    ''' <summary>
    ''' Each of these handlers copies the selected text into a field on Variabili_Pubbliche. If the
    ''' selection is cleared, SelectedItem is Nothing and ToString throws.
    ''' </summary>
    Private Sub cmbAirWorkPressure_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAirWorkPressure.SelectedIndexChanged
        Variabili_Pubbliche.umpr = cmbAirWorkPressure.SelectedItem.ToString
    End Sub

    Private Sub cmbTempAirIngEssic_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTempAirIngEssic.SelectedIndexChanged
        Variabili_Pubbliche.umting = cmbTempAirIngEssic.SelectedItem.ToString
    End Sub

    Private Sub cmbDewPoint_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDewPoint.SelectedIndexChanged
        Variabili_Pubbliche.umdwp = cmbDewPoint.SelectedItem.ToString
    End Sub

    Private Sub cmbPressAsp_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPressAsp.SelectedIndexChanged
        Variabili_Pubbliche.umpras = cmbPressAsp.SelectedItem.ToString
    End Sub

    Private Sub cmbAirFlow_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAirFlow.SelectedIndexChanged
        Variabili_Pubbliche.umpor = cmbAirFlow.SelectedItem.ToString
    End Sub


    Private Sub cmbCoeffSporCond_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCoeffSporCond.SelectedIndexChanged
        Variabili_Pubbliche.umff = cmbCoeffSporCond.SelectedItem.ToString
    End Sub

    Private Sub cmbTempCond_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTempCond.SelectedIndexChanged
        Variabili_Pubbliche.umtc = cmbTempCond.SelectedItem.ToString
    End Sub

    Private Sub cmbTempAsp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTempAsp.SelectedIndexChanged
        Variabili_Pubbliche.umtas = cmbTempAsp.SelectedItem.ToString
    End Sub
End Class
