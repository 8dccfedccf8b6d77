''' <summary>
''' Compares the running cost of our dryer model with a competitor's, and shows the yearly saving
''' and the years needed to recover the price difference. On load the form translates its captions
''' from the database, picks the pressure unit from preseserc and fills our model's figures from
''' ESModel. btnCalculate_Click then combines those figures with the competitor values typed in and
''' writes the results into txtDifferenza_Prezzo, txtSavingTotale and txtPayBack. Invalid fields are
''' marked pink with their warning labels; each field's KeyPress handler clears its own mark and
''' hides the shared Label8 only when controlloCampiValidi finds no pink box left. Printing goes
''' through a PrintDialog to PrintDoc_PrintPage, which copies the current form texts, including the
''' last results, onto a single page.
''' </summary>
Public Class EnergySaving_2

    ''' <summary>
    ''' Runs the whole comparison in one pass: it validates the competitor fields, brings both
    ''' pressure drops to kPa, adds a pressure-drop saving to a consumption-based saving, then shows
    ''' the price difference, the total saving and the payback text. The results stay in the text
    ''' boxes, which is where the print routine reads them.
    ''' </summary>
    Private Sub btnCalculate_Click(sender As Object, e As EventArgs) Handles btnCalculate.Click

        ' An empty, non-numeric or zero price stops the calculation. The pink colour set below is
        ' the marker that controlloCampiValidi looks for, so the two must stay identical.
        If Not IsNumeric(txtValori6.Text) OrElse CDbl(txtValori6.Text) = 0 Then
            MsgBox("Insert a value!")
            txtValori6.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label8.Visible = True
            Exit Sub
        End If

        ' Each check exits on failure, so a single click marks only the first invalid field, in
        ' the order price, competitor price, competitor consumption.
        If Not IsNumeric(txtValori2.Text) OrElse CDbl(txtValori2.Text) = 0 Then
            MsgBox("Insert a value!")
            txtValori2.BackColor = Color.FromArgb(255, 221, 221)
            Label9.Visible = True
            Label8.Visible = True
            Exit Sub
        End If

        If Not IsNumeric(txtValori3.Text) OrElse CDbl(txtValori3.Text) = 0 Then
            MsgBox("Insert a value!")
            txtValori3.BackColor = Color.FromArgb(255, 221, 221)
            Label10.Visible = True
            Label8.Visible = True
            Exit Sub
        End If

        ' The competitor pressure drop only has to be numeric. Zero is accepted and the box is
        ' never coloured, which is why it has no KeyPress handler to reset it.
        If Not IsNumeric(txtValori4.Text) Then
            MsgBox("Insert a value!")
            Exit Sub
        End If

        ' The text boxes hold strings, and VB converts them to Double implicitly here; the
        ' IsNumeric checks above are what keep these conversions from failing.
        Dim PrezzoZalvitia As Double = txtValori6.Text
        ' Lanrotec_DeltaPi is not a local. This assignment updates a shared value with our model's
        ' pressure drop, while ESModel(2) supplies our model's consumption, which is used below as
        ' the divisor of the competitor's consumption.
        Lanrotec_DeltaPi = ESModel(1)
        Dim Lanrotec_KW As Double = ESModel(2)
        Dim PrezzoAltri As Double = txtValori2.Text
        Dim ConsumoAltri As Double = txtValori3.Text
        Dim PressAltri As Double = txtValori4.Text
        Dim SoppressAltri As Boolean = optYes.Checked

        Dim Modello As Double = IndiceModello
        Modello = Modello / 10
        ' Int truncates. For example, IndiceModello 100 gives 10 / 0.18 = 55.55, so LanroTec_Kgh
        ' is 55.
        Dim LanroTec_Kgh As Double = Int(Modello / 0.18)

        ' The unit text was set on load from preseserc, so that choice decides which conversion
        ' runs below. Any text other than "psig" or "mmHg" is treated as kPa.
        Dim PressAlternativaZalvitia As Double
        Dim PressAlternativaEsistente As Double

        ' psig and mmHg values are converted to kPa (1 psi = 6.89476 kPa, 1 mmHg = 0.133322 kPa).
        ' kPa values pass through unchanged.
        If txtPressureDropMaxAirFlow.Text = "psig" Then
            PressAlternativaZalvitia = PressAltri * 6.89476
            PressAlternativaEsistente = Lanrotec_DeltaPi * 6.89476
        ElseIf txtPressureDropMaxAirFlow.Text = "mmHg" Then
            PressAlternativaZalvitia = PressAltri * 0.133322
            PressAlternativaEsistente = Lanrotec_DeltaPi * 0.133322
        Else
            PressAlternativaZalvitia = PressAltri
            PressAlternativaEsistente = Lanrotec_DeltaPi
        End If

        ' Both consumptions use our model's flow LanroTec_Kgh, so only the pressure drop differs
        ' between them. For example, 55 × 10 kPa × 0.0075 / 10 gives 0.4125.
        Dim PowerConsumptionZalvitia As Double = LanroTec_Kgh * PressAlternativaZalvitia * 0.0075 / 10
        Dim PowerConsumptionEsistente As Double = LanroTec_Kgh * PressAlternativaEsistente * 0.0075 / 10
        ' PowerConsumptionZalvitia is built from the competitor's drop (txtValori4) and
        ' PowerConsumptionEsistente from ESModel(1). The result is positive when the competitor's
        ' drop is higher.
        Dim RisparmioPotenza As Double = ((PowerConsumptionZalvitia - PowerConsumptionEsistente) * CostoEnergia * OreAnno)
        ' Rounded to whole currency units, as RisparmioSoppressAltri is below, so their sum is
        ' already a whole number.
        RisparmioPotenza = Math.Round(RisparmioPotenza, 0)
        '******CALCOLA RISPARMIO ALTRI******
        Dim CostoUltimoAnno As Double = (CostoMassimoAnnuale - RisparmioAnnuale)
        ' Our yearly cost is the maximum yearly cost less the yearly saving, and the competitor's
        ' cost is scaled by the ratio of its consumption to ours. Example: maximum 1000, saving
        ' 200 and ratio 1.5 give our cost 800. With optYes the competitor's cost is 800 × 1.5 =
        ' 1200, a saving of 400; otherwise it is 1000 × 1.5 = 1500, a saving of 700.
        Dim CostoUltimoAnnoProporzionale As Double = CostoMassimoAnnuale * (ConsumoAltri / Lanrotec_KW)
        Dim CostoUltimoAnnoProporzionalePerp As Double = 0

        If SoppressAltri = True Then
            CostoUltimoAnnoProporzionalePerp = CostoUltimoAnno * (ConsumoAltri / Lanrotec_KW)
        Else
            CostoUltimoAnnoProporzionalePerp = CostoUltimoAnnoProporzionale
        End If

        Dim RisparmioSoppressAltri As Double = Math.Round(CostoUltimoAnnoProporzionalePerp - CostoUltimoAnno, 0)
        '******CALCOLA RISPARMIO TOTALE******
        Dim RisparmioTotale As Double = RisparmioPotenza + RisparmioSoppressAltri
        '******Riporto sulla sinistra******
        txtDifferenza_Prezzo.Text = PrezzoZalvitia - PrezzoAltri
        ' Int has nothing left to truncate here, since both parts of the total were rounded
        ' beforehand.
        txtSavingTotale.Text = Int(RisparmioTotale).ToString


        Dim RITORNO_INVESTIMENTO As Double

        If RisparmioTotale <> 0 Then
            ' Payback in years is the price difference divided by the yearly saving, with the
            ' difference read back from its text box. For example, 500 / 250 gives 2.00.
            RITORNO_INVESTIMENTO = txtDifferenza_Prezzo.Text / RisparmioTotale
        Else
            ' 1000000 marks a zero saving, and it is tested again below to show "No payback!".
            RITORNO_INVESTIMENTO = 1000000
        End If

        ' When the competitor's price is higher, our model is cheaper outright and no payback
        ' figure is needed.
        If (PrezzoAltri - PrezzoZalvitia) > 0 Then
            txtPayBack.Text = txtModelDryer.Text & " cheaper"
        Else
            txtPayBack.Text = ""
            ' In this branch the price difference is zero or more, so the payback takes the sign
            ' of the saving. A positive value is shown with two decimals, a negative saving shows
            ' "-", and a zero difference with a positive saving leaves the box empty.
            If RITORNO_INVESTIMENTO > 0 Then txtPayBack.Text = Format(RITORNO_INVESTIMENTO, "#0.00") Else If RisparmioTotale < 0 Then txtPayBack.Text = "-"
            ' The zero-saving marker overrides whatever the line above wrote.
            If RITORNO_INVESTIMENTO = 1000000 Then txtPayBack.Text = "No payback!"
        End If

    End Sub

    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles btnStampa.Click

        ' Any printing error is shown to the user and the click ends.
        Try
            Dim PrintDg As PrintDialog = New PrintDialog
            PrintDg.Document = PrintDoc

            ' Printing starts only after OK. Copying the chosen settings sends PrintDoc to the
            ' selected printer, and Print raises PrintPage.
            If (PrintDg.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
                PrintDoc.PrinterSettings = PrintDg.PrinterSettings
                PrintDoc.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage

        ' Any failing statement, such as a missing logo file, is skipped, and the rest of the page
        ' is still drawn.
        On Error Resume Next
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.PageUnit = GraphicsUnit.Point : e.Graphics.ScaleTransform(0.72, 0.72) ' Mono pone i testi in punti: qui 1 = 1/100 di pollice come in Windows
        Dim x As Integer = e.MarginBounds.X
        Dim y As Integer = e.MarginBounds.Y
        Dim i As Integer = 0

        ' Runs again on every page, before StampaRow(0) to StampaRow(2) are drawn as header
        ' captions.
        RecuperaRigheDiStampa()

        Dim myImage As Image = Image.FromFile(strLogo)
        ' The logo is drawn at 70% of its size, 125 units right of the left margin and aligned
        ' with the top margin.
        Dim width As Integer = CInt(myImage.Width * 0.7)
        Dim height As Integer = CInt(myImage.Height * 0.7)
        e.Graphics.DrawImage(myImage, x + 125, e.MarginBounds.Top, width, height)
        ' Disposing releases the file that Image.FromFile keeps locked.
        myImage.Dispose()

        Dim cx, yx As Integer
        ' Captions are placed at the fixed x 32 and values at x 550, with rows 20 apart and
        ' sections 50 apart. Only the logo and the starting y depend on the margins.
        cx = 32
        yx = y + 100
        Dim Pen1 As System.Drawing.Pen = System.Drawing.Pens.Black
        Dim Scorbrush As New SolidBrush(Color.Black)

        e.Graphics.DrawLine(Pen1, cx, yx, cx + 700, yx)

        yx = yx + 25
        e.Graphics.DrawString(StampaRow(0), New System.Drawing.Font("arial", 10, FontStyle.Regular), Scorbrush, cx, yx)
        e.Graphics.DrawString(Today, New System.Drawing.Font("arial", 10, FontStyle.Regular), Scorbrush, cx + 150, yx)
        yx = yx + 25
        e.Graphics.DrawString(StampaRow(1), New System.Drawing.Font("arial", 10, FontStyle.Regular), Scorbrush, cx, yx)
        e.Graphics.DrawString(RIFERIMENTO, New System.Drawing.Font("arial", 10, FontStyle.Regular), Scorbrush, cx + 150, yx)
        yx = yx + 25
        e.Graphics.DrawString(StampaRow(2), New System.Drawing.Font("arial", 10, FontStyle.Regular), Scorbrush, cx, yx)
        e.Graphics.DrawString(CLIENTE, New System.Drawing.Font("arial", 10, FontStyle.Regular), Scorbrush, cx + 150, yx)
        yx = yx + 32

        e.Graphics.DrawLine(Pen1, cx, yx, cx + 720, yx)
        yx = yx + 45
        If language <> "I" Then
            e.Graphics.DrawString("OUR DRYER", New System.Drawing.Font("arial", 12, FontStyle.Underline), Scorbrush, cx, yx)
        Else
            e.Graphics.DrawString("NOSTRO DRYER", New System.Drawing.Font("arial", 12, FontStyle.Underline), Scorbrush, cx, yx)
        End If
        yx = yx + 55
        If language <> "I" Then
            e.Graphics.DrawString("Dryer Model", New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        Else
            e.Graphics.DrawString("Nostro modello", New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        End If
        cx = 550
        e.Graphics.DrawString(txtModelDryer.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)

        cx = 32
        yx = yx + 20
        e.Graphics.DrawString(lblBuyPrice.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        cx = 550
        ' Each value is prefixed by the text of its unit or currency box.
        e.Graphics.DrawString(TextBox3.Text & "     " & txtValori6.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)

        cx = 32
        yx = yx + 20
        e.Graphics.DrawString(lblFullLoadPres.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        cx = 550
        e.Graphics.DrawString(TextBox5.Text & "    " & txtConsumoLanrotec.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)

        cx = 32
        yx = yx + 20
        e.Graphics.DrawString(lblPressureDrop.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        cx = 550
        e.Graphics.DrawString(TextBox8.Text & "     " & txtDeltaPiLanrotec.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)

        cx = 32
        yx = yx + 50
        e.Graphics.DrawString(lblConcorrenza.Text, New System.Drawing.Font("arial", 12, FontStyle.Underline), Scorbrush, cx, yx)
        yx = yx + 50
        e.Graphics.DrawString(Label3.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        cx = 550
        e.Graphics.DrawString(TextBox12.Text & "     " & txtValori2.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)

        cx = 32
        yx = yx + 20
        e.Graphics.DrawString(Label4.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        cx = 550
        e.Graphics.DrawString(TextBox9.Text & "     " & txtValori3.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)

        cx = 32
        yx = yx + 20
        e.Graphics.DrawString(Label2.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        cx = 550
        e.Graphics.DrawString(txtPressureDropMaxAirFlow.Text & "     " & txtValori4.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)

        cx = 32
        yx = yx + 20
        e.Graphics.DrawString(Label5.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        cx = 550
        ' Prints the same optYes choice that the calculation uses for SoppressAltri.
        If optYes.Checked = True Then
            e.Graphics.DrawString("YES", New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        Else
            e.Graphics.DrawString("NO", New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        End If
        cx = 32
        yx = yx + 50
        If language <> "I" Then
            e.Graphics.DrawString("OUR SAVING VS COMPETITOR SAVING", New System.Drawing.Font("arial", 12, FontStyle.Underline), Scorbrush, cx, yx)
        Else
            e.Graphics.DrawString("CONFRONTO TRA I DUE RISPARMI", New System.Drawing.Font("arial", 12, FontStyle.Underline), Scorbrush, cx, yx)
        End If
        cx = 32
        yx = yx + 50
        e.Graphics.DrawString(lblPriceDifference.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        cx = 550
        e.Graphics.DrawString(TextBox3.Text & "     " & txtDifferenza_Prezzo.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)

        cx = 32
        yx = yx + 20
        e.Graphics.DrawString(Label6.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        cx = 550
        e.Graphics.DrawString(TextBox3.Text & "    " & txtSavingTotale.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)

        cx = 32
        yx = yx + 20
        e.Graphics.DrawString(Label7.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)
        cx = 550
        ' Prints whatever the last calculation left; before any calculation these boxes still hold
        ' their loaded text.
        e.Graphics.DrawString(txtPayBack.Text, New System.Drawing.Font("arial", 9, FontStyle.Regular), Scorbrush, cx, yx)

        ''Create a rectangle based on the margins and the header and footer measurements
        Dim rect As New System.Drawing.Rectangle(e.MarginBounds.X, e.MarginBounds.Bottom - 10,
        e.MarginBounds.Width, e.PageBounds.Bottom - e.MarginBounds.Bottom)

        ' The footer is centred horizontally and top-aligned inside the strip that runs from just
        ' above the bottom margin to the page edge.
        Dim sf As New StringFormat
        sf.LineAlignment = StringAlignment.Near
        sf.Alignment = StringAlignment.Center

        ' HasMorePages is never set, so the print job ends after this page.
        e.Graphics.DrawString("Software: " & programma, New Font("arial", 9, FontStyle.Regular), Scorbrush, rect, sf)

    End Sub

    Private Sub EnergySaving_2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Database captions are loaded first; if loading fails, the designer texts stay in place
        ' and the form still opens.
        TraduciForm()
        Me.Text = programma & " - " & labelGeneric

        If language <> "I" Then
            lblDetail_2.Text() = "  Our Dryer  "
        Else
            lblDetail_2.Text() = "  Nostro Dryer  "
        End If

        txtModelDryer.Text() = ESModel(0)

        If language <> "I" Then
            lblConfrontoRisparmi.Text() = " Our saving VS Competitor saving "
        Else
            lblConfrontoRisparmi.Text() = " Confronto tra i due risparmi "
        End If

        ' Values 0 to 2 all mean kPa. Any other value leaves the designer text, which the
        ' calculation treats as kPa unless it reads "psig" or "mmHg".
        Select Case preseserc
            Case 0, 1, 2
                txtPressureDropMaxAirFlow.Text() = "kPa"
            Case 3
                txtPressureDropMaxAirFlow.Text() = "psig"
            Case 4
                txtPressureDropMaxAirFlow.Text() = "mmHg"
        End Select

        ' Our pressure drop is shown with the same unit label as the competitor's.
        TextBox8.Text() = txtPressureDropMaxAirFlow.Text
        txtConsumoLanrotec.Text() = ESModel(2)
        txtDeltaPiLanrotec.Text() = ESModel(1)
        ' Copied once at load, so later changes to TextBox9 are not mirrored here.
        TextBox5.Text() = TextBox9.Text
        ' Both the competitor price and our price display the same currency symbol.
        TextBox3.Text() = SimboloMoneta
        TextBox12.Text() = TextBox3.Text
        If language <> "I" Then
            lblPriceDifference.Text() = "Price difference (Us - Competitor)"
            Label6.Text() = "1 year operating cost difference (Competitor - Us)"
            Label7.Text() = "Price difference  payback time  (years)"
        Else
            lblPriceDifference.Text() = "Differenza di prezzo (Nostro - Concorrenza)"
            Label6.Text() = "Differ. costo operativo in 1 anno (Concorr. - Nostro)"
            Label7.Text() = "Tempo di recupero differenza prezzo (anni)"
        End If
    End Sub

    ''' <summary>
    ''' Loads this form's captions in the current language. The language code names the column, and
    ''' any "]" is doubled so the bracketed name stays a single identifier. Rows are used by
    ''' position 0 to 8, so the order in which the table returns them decides which caption goes
    ''' where, and rows 1 to 3 label both our rows and the competitor rows.
    ''' </summary>
    Private Sub TraduciForm()

        Try
            ' Using disposes the connection even when an exception jumps to the Catch.
            Using conn As New OleDb.OleDbConnection()
            conn.ConnectionString = My.Settings.DryRatingConnectionString1
            conn.Open()

            Dim TABELLA As New DataTable

            Dim sql As String = "SELECT NomeControllo ,[" & language.Replace("]", "]]") & "] FROM tbl_DryRating where form='EnergySaving_2'"
            Dim adapter As New OleDb.OleDbDataAdapter(sql, conn)
            adapter.Fill(TABELLA)
            conn.Close()
            lblModelDryer.Text = TABELLA.Rows(0)(1).ToString()
            lblBuyPrice.Text = TABELLA.Rows(1)(1).ToString()
            lblFullLoadPres.Text = TABELLA.Rows(2)(1).ToString()
            lblPressureDrop.Text = TABELLA.Rows(3)(1).ToString()

            Label3.Text = TABELLA.Rows(1)(1).ToString()
            Label4.Text = TABELLA.Rows(2)(1).ToString()
            Label2.Text = TABELLA.Rows(3)(1).ToString()
            Label5.Text = TABELLA.Rows(4)(1).ToString()

            btnCalculate.Text = TABELLA.Rows(5)(1).ToString()
            btnBack.Text = TABELLA.Rows(6)(1).ToString()
            btnStampa.Text = TABELLA.Rows(7)(1).ToString()
            lblConcorrenza.Text = TABELLA.Rows(8)(1).ToString()

            End Using
        Catch ex As Exception
            ' Any failure (no connection, a missing language column, fewer than nine rows) ends
            ' silently. Captions already assigned keep their new text, and the rest keep the
            ' designer text.
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Returns False while any TextBox placed directly on the form still has the pink error colour;
    ''' boxes inside containers are not scanned. Comparing ToArgb values matches the colour by its
    ''' components, because Color equality also compares how the colour was created.
    ''' </summary>
    Private Function controlloCampiValidi() As Boolean
        '******Contra se tutti i campi validi da errore******
        Dim OK As Boolean = True
        Dim c As Control
        For Each c In Me.Controls
            If TypeOf c Is TextBox Then
                Dim colore As Integer = Color.FromArgb(255, 221, 221).ToArgb()
                If c.BackColor.ToArgb() = colore Then
                    OK = False
                End If
            End If
        Next
        Return OK
    End Function

    ''' <summary>
    ''' Any key press clears this field's mark and label. Label8 stays visible until no other pink
    ''' box remains.
    ''' </summary>
    Private Sub txtValori6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValori6.KeyPress
        txtValori6.BackColor = SystemColors.Window

        Label1.Visible = False
        If controlloCampiValidi() = True Then
            Label8.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Same reset for the competitor price field.
    ''' </summary>
    Private Sub txtValori2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValori2.KeyPress
        txtValori2.BackColor = SystemColors.Window
        Label9.Visible = False
        If controlloCampiValidi() = True Then
            Label8.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same reset for the competitor consumption field.
    ''' </summary>
    Private Sub txtValori3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtValori3.KeyPress
        txtValori3.BackColor = SystemColors.Window
        Label10.Visible = False
        If controlloCampiValidi() = True Then
            Label8.Visible = False
        End If
    End Sub

    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged

    End Sub
End Class
