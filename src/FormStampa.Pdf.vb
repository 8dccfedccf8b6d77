Imports PdfSharp
Imports PdfSharp.Drawing, Point = PdfSharp.Drawing.XPoint
Imports PdfSharp.Pdf
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.FileIO

Partial Public Class FormStampa
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each pass of the Do loop builds, saves and opens one PDF for the dryer at the head of
    ''' PrintingFields. It then removes that entry and either repeats for the next one or closes the
    ''' form. Every read of the dryer goes through MyListOfDryerTable(PrintingFields(0) - 2), so all
    ''' values on a sheet come from one record. On entry, PrintingFields must hold at least one
    ''' entry, and that entry minus 2 must be a valid index into MyListOfDryerTable. Any exception
    ''' not caught below ends the method with nothing saved for the current model.
    ''' </summary>
    Private Sub creaPDF()
        ' Imposta is called once per call of creaPDF, before the Do loop. It therefore runs before
        ' every XFont created below on each pass, and later passes that come back through Continue
        ' Do do not call it again.
        FontResolver.Imposta()
        ' This becomes True only when the brand matches, the first lookup returned rows and the
        ' user answered Yes. Every filter block below is drawn only while it is True.
        Dim FilterTrovato As Boolean = False
        ' The loop runs once per model. It repeats only through Continue Do, after the user agrees
        ' to print the next queued model.
        Do
            ' FilterTrovato is reset at the top of every pass. A Yes given for an earlier model in
            ' the queue therefore never turns on the filter line for the next model, whose own
            ' lookup and question decide it again.
            FilterTrovato = False
            ' Each pass builds its own connection object for this first Filtri lookup. The
            ' filter-line blocks further down open a second, separate connection with the same
            ' connection string and never reuse this one.
            Dim ConnFiltri As New OleDbConnection

            ' The connection string comes from the application settings. If Open fails, it throws
            ' before any page is drawn, so no file is written.
            ConnFiltri.ConnectionString = My.Settings.newFiltriConnectionString

            ' The connection is opened before either branch builds its adapter, and each branch
            ' closes it right after its Fill. Nothing else on this pass uses ConnFiltri once the
            ' branch below has run.
            ConnFiltri.Open()

            ' A new table is created on each pass, so rows from an earlier model never carry over.
            Dim FiltriTable As New DataTable
            ' Both branches assign the same query text to SqlstrF. They differ only in how the
            ' single parameter value is built from Modello.
            Dim SqlstrF As String

            ' Contains is case-sensitive, so only an upper-case W enters this branch. Both
            ' branches produce the same lookup key for a model with and without W. For example,
            ' "AB 10W" becomes "AB 10 " when the W turns into a space, then "AB10" once all spaces
            ' are removed. "AB 10" in the other branch also gives "AB10". A W variant therefore
            ' shares the filter rows of its base model.
            If MyListOfDryerTable(PrintingFields(0) - 2).Modello.Contains("W") Then

                Dim ModelloSint As String
                ' Replace changes every upper-case W, not only a trailing one. For example, "W20W"
                ' becomes " 20 " here and then "20" once the spaces are stripped when the
                ' parameter is bound.
                ModelloSint = MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace("W", " ")

                ' OLE DB binds parameters by position, not by name. The single ? takes the first
                ' parameter added, and "@Modello" is only a label. Adding a second ? means adding
                ' its parameter in the same order as the placeholders.
                SqlstrF = "SELECT * FROM Filtri" & " where Modello= ?"
                ' The adapter is built from the query text and the already-open connection. Only
                ' its SelectCommand is used, and its one Fill reads the matching rows into
                ' FiltriTable.
                Dim myDataAdapter As New OleDbDataAdapter(SqlstrF, ConnFiltri)
                ' Trim runs after all spaces are already removed, so it only strips other leading
                ' or trailing whitespace, such as tabs.
                myDataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", ModelloSint.Replace(" ", "").Trim)
                ' The connection was opened explicitly, so Fill leaves it open. The Close after it
                ' is what releases the connection.
                myDataAdapter.Fill(FiltriTable)
                ConnFiltri.Close()
            Else

                ' This is the same query text as in the W branch. Both results feed the same
                ' Rows.Count test below, so the two branches must keep the same table and column
                ' in their WHERE clause.
                SqlstrF = "SELECT * FROM Filtri" & " where Modello= ?"

                ' mdaFilter and myDataAdapter are separate locals in the two branches. Each is
                ' created and used for exactly one Fill on this pass.
                Dim mdaFilter As New OleDbDataAdapter(SqlstrF, ConnFiltri)
                ' Only spaces are removed here, so "AB 10" and "AB10" look up the same filter row.
                ' A lower-case w is kept in the key.
                mdaFilter.SelectCommand.Parameters.AddWithValue("@Modello", MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace(" ", ""))

                ' Fill adds the matching rows to FiltriTable. That table was created empty on this
                ' pass, so Rows.Count below counts only this model's matches.
                mdaFilter.Fill(FiltriTable)
                ' The connection is closed here, before the message box below. No connection stays
                ' open while the user is deciding.
                ConnFiltri.Close()

            End If

            ' This first lookup only decides whether to offer filters; its rows are never printed.
            ' The question is asked only for the brand named here, and only when at least one row
            ' matches the model. With no rows, or for any other brand, the filter line is left
            ' out.
            If BRAND = "LANROTEC" And FiltriTable.Rows.Count > 0 Then
                ' MsgError(48) supplies the message text and MsgError(47) the caption. Only a Yes
                ' answer enables the filter line.
                Dim resultLanrotec As DialogResult = MessageBox.Show(MsgError(48), MsgError(47), MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                ' A No answer leaves FilterTrovato False, so none of the filter blocks further
                ' down runs for this model, whichever layout prints it.
                If resultLanrotec = DialogResult.Yes Then
                    ' This is the only assignment that makes FilterTrovato True. The FilterTrovato
                    ' tests in the compact table, the two-line table and the Stampa2Lang layout
                    ' all read this value.
                    FilterTrovato = True

                End If
            End If


            ' Create new PDF document
            Dim document As New PdfDocument()

            ' Create new page
            Dim page As PdfPage = document.AddPage()

            ' These are the font roles. 14 pt is used for the model line, 12 pt underlined for the
            ' section title and 9 pt for label, value and unit rows. 10 pt is used for the header
            ' block, 7 pt italic for the second-language line, 8.5 pt italic for the filter
            ' recommendation and 7 pt regular for the footer.
            Dim font As New XFont("Arial", 14, XFontStyleEx.Regular)
            ' fontBold is used only for the model name at x 360. The label before it,
            ' StampaRow(3), uses the 14 pt regular font, so label and name share a size but differ
            ' in weight.
            Dim fontBold As New XFont("Arial", 14, XFontStyleEx.Bold)
            Dim fontUnder As New XFont("Arial", 12, XFontStyleEx.Underline)
            Dim font_piccolo As New XFont("Arial", 9, XFontStyleEx.Regular)
            Dim font_Medio As New XFont("Arial", 10, XFontStyleEx.Regular)
            Dim font_Small As New XFont("Arial", 7, XFontStyleEx.Italic)
            Dim font_Filtri As New XFont("Arial", 8.5, XFontStyleEx.Italic)
            ' font_Peso is the footer font. It is passed to every DrawString of programma, on the
            ' first page and on each page added later.
            Dim font_Peso As New XFont("Arial", 7, XFontStyleEx.Regular)
            ' Centre alignment with Far line alignment places text at the bottom centre of the
            ' rectangle it is drawn in. With the page rectangles used below, this puts the program
            ' name in the footer.
            Dim headerFormat As New XStringFormat()
            headerFormat.Alignment = XStringAlignment.Center
            headerFormat.LineAlignment = XLineAlignment.Far

            ' rect is reused for every page's footer. Each AddPage path below reassigns it from
            ' that page's own MediaBox and shrinks it again before drawing programma.
            Dim rect As XRect

            ' This graphics object draws only on the first page. Pages added later get their own
            ' XGraphics.
            Dim gfx As XGraphics = XGraphics.FromPdfPage(page)
            ' The logo file is loaded on every pass. A missing or unreadable strLogo throws before
            ' anything is saved.
            Dim logoImage As XImage = XImage.FromFile(strLogo)

            ' Inflate(0, -10) shrinks the page rectangle by 10 pt at the top and the bottom, so
            ' the bottom-aligned footer sits 10 pt above the page edge. Each added page repeats
            ' these lines so every page carries the footer.
            rect = page.MediaBox.ToXRect()
            rect.Inflate(0, -10)

            ' String.Format with "{0}" turns programma into text. A Nothing value prints as an
            ' empty string.
            gfx.DrawString(String.Format("{0}", programma), font_Peso, XBrushes.Black, rect, headerFormat)

            ' The logo is drawn at 25% of its pixel size, taken as points. An image 400 px wide is
            ' drawn 100 pt wide, starting at x 190 and y 20. A logo taller than 240 px reaches
            ' past the rule at y 80.
            gfx.DrawImage(logoImage, 190, 20, logoImage.PixelWidth * 0.25, logoImage.PixelHeight * 0.25)
            ' Write PRINTED TIME E DATA

            Dim p1 As XPen = New XPen(XColors.Black)

            ' The rules at y 80 and y 140 frame the header block. Both run from x 32 to 540, and
            ' 32 is the left margin used for all rows.
            gfx.DrawLine(p1, 32, 80, 540, 80)

            ' System.Drawing.Point holds integers, so every position is a whole number of points.
            ' Labels in this block start at x 32 and their values at x 140.
            Dim puntoStampa As Point = New Point(32, 90)

            ' StampaRow(0) to StampaRow(2) are the labels of the three header lines at y 90, 105
            ' and 120. Each is paired with a value drawn at x 140 on the same y, so a label wider
            ' than the 108 pt between x 32 and x 140 runs into its value.
            gfx.DrawString(StampaRow(0).ToString, font_Medio, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)


            ' Point here is the Imports alias for PdfSharp's XPoint, whose X and Y are Double. The
            ' integer arguments are widened, so 140 and 90 are used exactly as written.
            puntoStampa = New Point(140, 90)

            ' Today is converted to text with the current culture's short date format. Its time
            ' part is midnight, so no time is printed.
            gfx.DrawString(Today, font_Medio, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

            ' The second header line sits 15 pt below the first, from y 90 to y 105. The three
            ' header lines keep this 15 pt pitch down to y 120.
            puntoStampa = New Point(32, 105)

            gfx.DrawString(StampaRow(1).ToString, font_Medio, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)


            puntoStampa = New Point(140, 105)

            ' RIFERIMENTO is passed straight to DrawString, with no ToString, padding or
            ' formatting. Its text appears exactly as held.
            gfx.DrawString(RIFERIMENTO, font_Medio, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

            puntoStampa = New Point(32, 120)

            gfx.DrawString(StampaRow(2).ToString, font_Medio, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

            puntoStampa = New Point(140, 120)

            ' CLIENTE is the last header value, at y 120. This leaves 20 pt, twice the 10 pt font
            ' size, above the closing rule at y 140.
            gfx.DrawString(CLIENTE, font_Medio, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)


            ' This second rule closes the header block. The model line starts 15 pt below it, at y
            ' 155.
            gfx.DrawLine(p1, 32, 140, 540, 140)

            ' Write Dryer type

            Dim jR As Integer = 110

            ' The model line has its label at x 110 and the model at x 360, both at y 155, between
            ' the header rule at y 140 and the data table.
            Dim iR As Integer = 155

            ' jR and iR start here as the model-line position, x 110 and y 155. Every layout below
            ' reassigns both before drawing rows, so these values do not carry into the table.
            puntoStampa = New Point(jR, iR)

            ' StampaRow(3) is the model-line label, drawn in the 14 pt regular font. The model
            ' name itself follows in bold at x 360.
            gfx.DrawString(StampaRow(3).ToString, font, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

            ' The model name starts at x 360, 250 pt to the right of its label at x 110.
            puntoStampa = New Point(360, iR)

            ' The Try covers only the model-name line. Exceptions from the lookups, the rows or
            ' the save below are not caught by it.
            Try
                ' Copying into a local means the SPE to SPS change affects only the printed model
                ' line. The stored Modello, the file name and the filter key keep the original
                ' text.
                Dim modello_tmp As String = MyListOfDryerTable(PrintingFields(0) - 2).Modello.ToString

                ' Contains and Replace are case-sensitive, so "spe" is left alone. Every
                ' occurrence of SPE is replaced, not only the first.
                If modello_tmp.Contains("SPE") Then
                    ' The Contains test only skips a Replace call that would change nothing.
                    ' Replace alone would give the same text, because it returns the string
                    ' unchanged when SPE is absent.
                    modello_tmp = modello_tmp.Replace("SPE", "SPS")
                End If

                ' Any exception from this block is swallowed. The sheet is still produced, just
                ' without the model name.
                gfx.DrawString(modello_tmp, fontBold, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
            Catch ex As Exception

            End Try


            '  S Tecnici
            If optNO.Checked Then

                ' This block runs only when optNO is checked; otherwise the Else branch at the end
                ' prints the Stampa2Lang labels. language is read again on each pass, so every
                ' queued model is laid out by the value it holds at that moment.
                Dim idioma As String = language
                ' Only the exact text "UK" selects the compact table. Any other value, including
                ' an empty one, falls to Case Else.
                Select Case idioma
                    ' In the compact table each entry takes one line, with no Stampa2Row
                    ' sub-lines. All entries from label 5 to label 35, with either cooling block,
                    ' fit on the first page, so no page is added on this path.
                    Case "UK"


                        ' The compact table prints one 9 pt line per entry, with rows 15 pt apart.
                        ' It has three columns: label at x 32, value at x 412, unit at x 452. The
                        ' section title is drawn at y 185, the first row at y 210, and each later
                        ' row 15 pt lower.
                        jR = 32
                        ' Every layout starts iR at 165, ten points below the model line's y 155.
                        ' The underlined title at iR + 20 therefore always lands at y 185.
                        iR = 165

                        ' iR is not a drawing coordinate. The title is drawn at iR + 20, rows at
                        ' iR + 30 and second-language lines at iR + 42. Keep these offsets when
                        ' moving rows, or labels and values drift apart.
                        puntoStampa = New Point(jR, iR + 20)
                        ' StampaRow(4) is the section title and the only row in the 12 pt
                        ' underlined font. It is drawn at y 185 in all three layouts, including
                        ' the one that takes its other labels from Stampa2Lang.
                        gfx.DrawString(StampaRow(4).ToString, fontUnder, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        ' iR advances before each row, so a row's drawn y is the new iR plus 30.
                        ' For example, iR goes to 180 here and row 5 is drawn at y 210.
                        iR = iR + 15
                        ' Row 5 is at iR 180, y 210. It shows FlowRichiesto, the field
                        ' dataResult_CellClick copies into ESModel(7) after multiplying by a unit
                        ' factor. Here the stored value is printed without that factor.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(5).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        ' Space(10 - Len(s)) + s pads the value on the left to 10 characters, so
                        ' values end near the same x inside the 40 pt value column. For example,
                        ' "12.5" gets six leading spaces. A value longer than 10 characters gives
                        ' Space a negative count. That raises an ArgumentException, which is not
                        ' caught here, so the whole sheet stops. Every padded value in the three
                        ' layouts follows the same rule.
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).FlowRichiesto.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).FlowRichiesto.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        ' umpor is the unit string for both flows, rows 5 and 7. Required flow and
                        ' calculated flow therefore always print with the same unit.
                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umpor, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        ' Row 6 is at iR 195, y 225. It shows Dp_reale, the field copied into
                        ' ESModel(8), fixed to two decimals in this table.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(6).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        ' Format with "0.00" uses the current culture's decimal separator, so the
                        ' same value prints differently on machines with different regional
                        ' settings.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).Dp_reale, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).Dp_reale, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        ' Udeltapi is the unit of three rows in this table: 6, 13 and 18 (the
                        ' water pressure drop in the six-row cooling block).
                        gfx.DrawString(Udeltapi, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        ' Row 7 is at iR 210, y 240. It shows FlowCalcolato, the field copied into
                        ' ESModel(3) after scaling, printed through ToString with as many decimals
                        ' as the stored value has.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(7).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        ' A FlowCalcolato of 1200 gives the text "1200", four characters, so six
                        ' spaces go before it. A value such as 1234.5678 is nine characters and
                        ' gets one space.
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).FlowCalcolato.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).FlowCalcolato.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umpor, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        ' Row 8 is at iR 225, y 255. It shows PRS, the field copied into
                        ' ESModel(4), with two decimals, so 7 prints as "7.00" after six spaces.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(8).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).PRS, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).PRS, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        ' umpr is used only by this row, in each of the three layouts.
                        gfx.DrawString(umpr, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        ' Row 9 is at iR 240, y 270. It shows TING, the field copied into
                        ' ESModel(6), with one decimal.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(9).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        ' For TING = 35 the formatted text is "35.0", four characters long, so
                        ' Space(10 - 4) puts six spaces before it.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TING, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TING, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        ' umting is the unit of rows 9, 10 and 12, so the three temperatures in
                        ' this part of the table share one unit string.
                        gfx.DrawString(umting, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        ' Row 10 is at iR 255, y 285. It shows T_Ingr_Evap_m with one decimal.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(10).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Ingr_Evap_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Ingr_Evap_m, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umting, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)


                        ' Row 11 is at iR 270, y 300. It shows DWP, the field copied into
                        ' ESModel(5), with two decimals.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(11).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).DWP, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).DWP, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        ' umdwp is used only by this row, in each of the three layouts.
                        gfx.DrawString(umdwp, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' The deeper indentation of rows 12 to 14 is source layout only. These
                            ' lines run unconditionally for every Case "UK" sheet, like the rows
                            ' above. Row 12 is at iR 285, y 315, and shows T_Uscita_Dryer_m with
                            ' one decimal.
                            iR = iR + 15
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(12).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Uscita_Dryer_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Uscita_Dryer_m, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(umting, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Row 13 is at iR 300, y 330. It shows dp_m, the field copied into
                            ' ESModel(1), with one decimal and the same Udeltapi unit as row 6.
                            iR = iR + 15
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(13).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).dp_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).dp_m, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(Udeltapi, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Row 14 is at iR 315, y 345. It shows TypeRaff, the same text that
                            ' below picks the cooling block and decides the extra gap before the
                            ' filter line.
                            iR = iR + 15
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(14).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            ' The refrigeration type is printed as stored. Only the comparisons
                            ' that follow upper-case it.
                            gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        ' An empty string is drawn in the unit column, so rows without a unit keep
                        ' the same label, value and unit call pattern. It leaves nothing visible;
                        ' rows 21, 34 and 35 do the same.
                        gfx.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        ' iR is now 330, so the first cooling row, whichever branch runs, is drawn
                        ' at y 360.
                        iR = iR + 15

                        ' When TypeRaff, upper-cased, matches ElemGen(1), six rows are printed,
                        ' with labels 15, 16, 20, 17, 18 and 19. Otherwise only label 21 is
                        ' printed. ElemGen entries must therefore be upper-case to ever match.
                        If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(1) Then
                            ' This is the first row of the six-row block, at iR 330, y 360. It
                            ' shows label 15 with TempFluidRaffrCond and the unit ucondtemp.
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(15).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            ' The printed text is TempFluidRaffrCond.ToString, not the "0.0" form.
                            ' A stored 30 therefore prints as "30", and a stored 30.25 as "30.25".
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond, "0.0"))) + MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(ucondtemp, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' Label 16 is at iR 345, y 375. It shows TUSAC_m with one decimal and
                            ' the same ucondtemp unit as label 15.
                            iR = iR + 15
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(16).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TUSAC_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TUSAC_m, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(ucondtemp, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            iR = iR + 15
                            puntoStampa = New Point(jR, iR + 30)
                            ' Label 20 prints between labels 16 and 17, so the order on the sheet
                            ' does not follow the index order. StampaRow(20) belongs with TempCond
                            ' and umtc. When reordering rows, move each label together with its
                            ' value and unit.
                            gfx.DrawString(StampaRow(20).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            ' TempCond is drawn at iR 360, y 390, with one decimal.
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempCond, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TempCond, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            ' umtc is used only by the row with label 20.
                            gfx.DrawString(umtc, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Label 17 is at iR 375, y 405. It shows the water flow after scaling
                            ' by Conv_Galmin.
                            iR = iR + 15
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(17).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)


                            puntoStampa = New Point(jR + 380, iR + 30)
                            ' The stored water flow is multiplied by Conv_Galmin before
                            ' formatting, so the printed figure is in the unit shown by
                            ' UMCondwater. The padding is measured on the same product, so both
                            ' expressions must change together. The value is shown with three
                            ' decimals.
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).WaterFlow * Conv_Galmin, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).WaterFlow * Conv_Galmin, "0.000").ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            ' UMCondwater is used only for the water-flow row. It must name the
                            ' unit produced by multiplying by Conv_Galmin.
                            gfx.DrawString(UMCondwater, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Label 18 is at iR 390, y 420. It shows WaterPressureDrop through
                            ' ToString, with its stored decimals, and the Udeltapi unit.
                            iR = iR + 15
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(18).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).WaterPressureDrop.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).WaterPressureDrop.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(Udeltapi, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Label 19 is at iR 405, y 435. It shows CoeffSporc through ToString
                            ' with the unit umff. It is the last of the six rows.
                            iR = iR + 15
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(19).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)


                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).CoeffSporc.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).CoeffSporc.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)


                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(umff, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' iR leaves the six-row branch at 420. The one-row branch leaves it at
                            ' 345.
                            iR = iR + 15

                        Else

                            ' Types that do not match ElemGen(1) get only this row.
                            ' TempFluidRaffrCond is printed with label 21 instead of label 15, and
                            ' no unit is drawn.
                            puntoStampa = New Point(jR, iR + 30)
                            ' The one-row block is at iR 330, y 360, the same position as label 15
                            ' in the six-row block.
                            gfx.DrawString(StampaRow(21).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)


                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond, "0.0"))) + MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)


                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' iR leaves this branch at 345. Label 22 below therefore starts at y
                            ' 375 here, and at y 450 after the six-row block.
                            iR = iR + 15

                        End If
                        puntoStampa = New Point(jR, iR + 30)
                        ' Label 22 shows PASP through ToString with the unit umpras. It is drawn
                        ' at y 450 after six cooling rows, or at y 375 after one.
                        gfx.DrawString(StampaRow(22).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).PASP.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).PASP.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umpras, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        ' Label 23 shows T_Asp_Compr_Aria with one decimal and the unit umtas.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(23).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Asp_Compr_Aria, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Asp_Compr_Aria, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umtas, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        ' Label 24 shows UMREL with one decimal. Its unit is the literal "%", not
                        ' a unit variable, so it does not change with any unit setting.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(24).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UMREL, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UMREL, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString("%", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        ' Label 25 shows Pass, the field copied into ESModel(2), with two
                        ' decimals. Its unit is the fixed text "kW", so 3.2 prints as "3.20"
                        ' followed by kW.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(25).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).Pass, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).Pass, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString("kW", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        ' Labels 26 to 28 (QAA, QEV, ReqCondCapacity) all use one decimal and
                        ' share UMHeat as their unit.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(26).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(27).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(28).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        ' Labels 29 to 31 share UMCond as unit. UASP has one decimal, UID two and
                        ' UUE three.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(29).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(30).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UID, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UID, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(31).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        ' UUE is the only value among labels 29 to 31 with three decimals. "0.000"
                        ' turns 0.5 into "0.500", five characters, so five spaces go before it.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE, "0.000"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        ' Label 32 is at iR 570 after six cooling rows, or iR 495 after one.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(32).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        ' TOTCOND is scaled by both Conv_Galhr and Conv_Lth before printing, so it
                        ' matches the unit in UMTotal. The padding uses the same product, so both
                        ' must change together.
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(UMTotal, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        ' The step of 28 instead of 15 leaves an extra 13 pt gap before label 33.
                        ' In the compact table this is the only row that does not follow the 15 pt
                        ' pitch.
                        iR = iR + 28
                        ' Label 33 shows UmRelOut with one decimal and a literal "%" unit, like
                        ' label 24. It is drawn at y 628 after six cooling rows.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(33).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString("%", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        ' Label 34 is the refrigerant. It has no padding, so unlike the numeric
                        ' rows its text starts right at x 412.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(34).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        ' This overwrites Refrigerante on the stored dryer record, not only the
                        ' printed text. Any later read of the same record already sees R513A.
                        ' R407C is matched only in exactly this case. R134A is matched in any
                        ' case, because the value is upper-cased first, so "r134a" is replaced
                        ' too. Any other refrigerant prints unchanged.
                        If MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString = "R407C" Then MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante = "R513A"
                        If MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToUpper = "R134A" Then MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante = "R513A"
                        gfx.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        ' Label 35 shows Alimentazione, the field copied into ESModel(11). Like
                        ' the refrigerant it is drawn unpadded from x 412, with an empty unit.
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(35).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Alimentazione.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        ' This sets the gap before the filter line. With the six-row cooling
                        ' block, label 35 sits at iR 628, and this step gives 728. With the
                        ' one-row block, label 35 sits at 553, this gives 653, and the +75 below
                        ' brings it to 728 when TypeRaff matches ElemGen(0). In both cases the
                        ' heading lands at y 758 and the filter text at y 773. A type that matches
                        ' neither entry puts the heading 75 pt higher, at y 683.
                        iR = iR + 100

                        ' The 75 pt added here equals the five rows of 15 pt that the one-row
                        ' cooling block has less than the six-row block. Changing the number of
                        ' rows in either branch means changing this value too.
                        If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(0) Then iR = iR + 75


                        ' The Filtri table is queried again with the same key rather than reusing
                        ' FiltriTable. Only the second result is printed.
                        If FilterTrovato Then

                            ' A second connection object serves the lookup whose row is printed.
                            ' It is opened and closed within this block and shares nothing with
                            ' ConnFiltri.
                            Dim ConnFiltri2 As New OleDbConnection

                            ConnFiltri2.ConnectionString = My.Settings.newFiltriConnectionString

                            ConnFiltri2.Open()

                            Dim FiltriTable2 As New DataTable
                            Dim SqlstrF2 As String

                            ' This uses the same key rules as the first lookup: with an upper-case
                            ' W, Modello loses its W and spaces, and otherwise only its spaces.
                            ' Both lookups therefore bind the same parameter value for a model.
                            If MyListOfDryerTable(PrintingFields(0) - 2).Modello.Contains("W") Then

                                Dim ModelloSint As String
                                ModelloSint = MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace("W", " ")

                                SqlstrF2 = "SELECT * FROM Filtri" & " where Modello= ?"
                                Dim myDataAdapter As New OleDbDataAdapter(SqlstrF2, ConnFiltri2)
                                myDataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", ModelloSint.Replace(" ", "").Trim)
                                ' FiltriTable2 is new in this block, so Rows(0) below is the first
                                ' row returned by this second lookup.
                                myDataAdapter.Fill(FiltriTable2)
                                ConnFiltri2.Close()
                            Else

                                SqlstrF2 = "SELECT * FROM Filtri" & " where Modello= ?"

                                Dim mdaFilter As New OleDbDataAdapter(SqlstrF2, ConnFiltri2)
                                mdaFilter.SelectCommand.Parameters.AddWithValue("@Modello", MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace(" ", ""))

                                mdaFilter.Fill(FiltriTable2)
                                ConnFiltri2.Close()

                            End If
                            ' Only the first returned row is used. Its columns are read by
                            ' position 2 to 5: pre-filter, its air connection, post-filter, its
                            ' air connection. SELECT * returns the table's own column order, so
                            ' that order in Filtri must stay as it is.
                            puntoStampa = New Point(jR, iR + 30)
                            ' The heading is drawn at iR + 30, which is y 758 in the cases traced
                            ' above, in the 8.5 pt italic filter font. Its text is fixed English
                            ' and is not taken from StampaRow.
                            gfx.DrawString("Recommended filter:", font_Filtri, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' The filter text goes 15 pt below the heading, at y 773 in those same
                            ' cases.
                            iR = iR + 15
                            puntoStampa = New Point(jR, iR + 30)
                            ' The four values are joined into one 8.5 pt line with no wrapping.
                            ' Long filter names extend toward the right edge of the page.
                            gfx.DrawString("Pre-filter: " & FiltriTable2.Rows(0)(2).ToString & " Air connec. : " & FiltriTable2.Rows(0)(3).ToString &
                                           ", Post-filter: " & FiltriTable2.Rows(0)(4).ToString & " Air connec. : " & FiltriTable2.Rows(0)(5).ToString,
                                           font_Filtri, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        End If





                    Case Else

                        jR = 32
                        ' The two-line table uses the same start as the compact table: title at y
                        ' 185, first row at iR 180, y 210.
                        iR = 165

                        puntoStampa = New Point(jR, iR + 20)
                        gfx.DrawString(StampaRow(4).ToString, fontUnder, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        iR = iR + 15
                        ' Row 5 is at iR 180, with its main line at y 210 and its sub-line at y
                        ' 222.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(5).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).FlowRichiesto.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).FlowRichiesto.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umpor, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        ' The second-language line uses the same label index as the line above, so
                        ' StampaRow and Stampa2Row must stay aligned index by index.
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(5).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        ' The step of 28 is the 12 pt sub-line offset plus 16 pt before the next
                        ' main line. Row 6 therefore starts at iR 208, y 238.
                        iR = iR + 28
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(6).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        ' Here Dp_reale prints through ToString, so its number of decimals follows
                        ' the stored value, whereas the compact table fixes it at two.
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).Dp_reale.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).Dp_reale.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(Udeltapi, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        ' Each row draws its sub-line last, at iR + 42 of the same iR, and the iR
                        ' step follows it. A sub-line moved after the step would land under the
                        ' next row.
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(6).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        iR = iR + 28
                        ' Row 7 is at iR 236, y 266. It shows FlowCalcolato through ToString, as
                        ' in the compact table.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(7).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).FlowCalcolato.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).FlowCalcolato.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umpor, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(7).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        iR = iR + 28
                        ' Row 8 is at iR 264, y 294. PRS keeps its two-decimal format in every
                        ' layout.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(8).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).PRS, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).PRS, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umpr, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(8).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        iR = iR + 28
                        ' Row 9 is at iR 292, y 322. It shows TING with one decimal.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(9).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TING, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TING, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umting, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(9).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        iR = iR + 28
                        ' Row 10 is at iR 320, y 350. It shows T_Ingr_Evap_m with one decimal.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(10).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Ingr_Evap_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Ingr_Evap_m, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umting, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(10).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        iR = iR + 28
                        ' Row 11 is at iR 348, y 378. It shows DWP with two decimals.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(11).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).DWP, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).DWP, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umdwp, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(11).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        iR = iR + 28
                        ' Row 12 is at iR 376, y 406. It shows T_Uscita_Dryer_m with one decimal.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(12).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Uscita_Dryer_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Uscita_Dryer_m, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umting, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(12).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        iR = iR + 28
                        ' Row 13 is at iR 404, y 434. It shows dp_m with one decimal and the
                        ' Udeltapi unit.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(13).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).dp_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).dp_m, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(Udeltapi, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(13).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        iR = iR + 28
                        ' Row 14 is at iR 432, y 462. It shows TypeRaff as stored, with its
                        ' sub-line at y 474.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(14).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(14).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        ' iR is 460 here, so the first cooling row lands at y 490.
                        iR = iR + 28

                        ' This is the same ElemGen(1) test as in the compact table, so a given
                        ' TypeRaff gets the same set of cooling rows in both layouts.
                        If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(1) Then
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(15).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond, "0.0"))) + MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(ucondtemp, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(15).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Label 16 is at iR 488, y 518.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(16).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TUSAC_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TUSAC_m, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(ucondtemp, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(16).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Label 20 is at iR 516, y 546. It keeps the same out-of-index
                            ' position as in the compact table.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(20).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempCond, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TempCond, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(umtc, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(20).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Label 17 is at iR 544, y 574. It shows the water flow scaled by
                            ' Conv_Galmin, with three decimals.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(17).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).WaterFlow * Conv_Galmin, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).WaterFlow * Conv_Galmin, "0.000").ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(UMCondwater, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(17).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' Label 18 is at iR 572, y 602.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(18).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).WaterPressureDrop.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).WaterPressureDrop.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(Udeltapi, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(18).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Label 19 is at iR 600, y 630, the last of the six cooling rows.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(19).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).CoeffSporc.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).CoeffSporc.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(umff, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(19).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' The six-row branch leaves iR at 628.
                            iR = iR + 28
                        Else

                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(21).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond, "0.0"))) + MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(21).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' The one-row branch leaves iR at 488, 140 lower than the six-row
                            ' branch: five rows of 28.
                            iR = iR + 28
                        End If
                        ' Label 22 is at y 658 after six cooling rows, or at y 518 after one.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(22).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).PASP.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).PASP.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umpras, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(22).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        iR = iR + 28
                        ' Label 23 is at iR 656 or 516.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(23).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Asp_Compr_Aria, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Asp_Compr_Aria, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString(umtas, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(23).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        iR = iR + 28
                        ' Label 24 is at iR 684 or 544. Its unit is the literal "%".
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(24).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UMREL, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UMREL, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString("%", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(24).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        iR = iR + 28
                        ' Label 25 is at iR 712 or 572. It shows Pass with two decimals and the
                        ' fixed unit "kW".
                        puntoStampa = New Point(jR, iR + 30)
                        gfx.DrawString(StampaRow(25).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 380, iR + 30)
                        gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).Pass, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).Pass, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        puntoStampa = New Point(jR + 420, iR + 30)
                        gfx.DrawString("kW", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        puntoStampa = New Point(jR, iR + 30 + 12)
                        gfx.DrawString(Stampa2Row(25).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                        ' iR is now 740 after six cooling rows, or 600 after one. The test below
                        ' picks the page split from the same ElemGen(1) comparison.
                        iR = iR + 28

                        ' With six rows in the cooling block, label 25 ends at y 742, with its
                        ' sub-line at y 754. Labels 26 to 35 therefore all move to a second page.
                        If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(1) Then
                            ' Each new page needs its own XGraphics and its own footer. Anything
                            ' drawn after this point must use gfxFirstCalc, not gfx, to land on
                            ' the new page.
                            Dim pageFirstCalc As PdfPage = document.AddPage()
                            ' gfxFirstCalc draws on the second page. On this path every later
                            ' draw, including the footer and the filter line, goes through it.
                            Dim gfxFirstCalc As XGraphics = XGraphics.FromPdfPage(pageFirstCalc)

                            rect = pageFirstCalc.MediaBox.ToXRect()
                            ' The new page gets the same 10 pt inset as the first page, taken from
                            ' its own MediaBox, so its footer sits at the same height.
                            rect.Inflate(0, -10)

                            ' The continuation page gets only the footer text. The logo, the
                            ' header rules and the model line exist on the first page alone.
                            gfxFirstCalc.DrawString(String.Format("{0}", programma), font_Peso, XBrushes.Black, rect, headerFormat)
                            ' jR is set again to 32, so the continuation page keeps the same left
                            ' margin and the same value and unit columns at x 412 and x 452.
                            jR = 32
                            ' Rows on the continuation page start at iR 38, which is y 68. That
                            ' page has no logo or header block, only the footer.
                            iR = 38

                            ' Label 26 is at y 68, with its sub-line at y 80.
                            puntoStampa = New Point(jR, iR + 30)
                            gfxFirstCalc.DrawString(StampaRow(26).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfxFirstCalc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxFirstCalc.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxFirstCalc.DrawString(Stampa2Row(26).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' Label 27 is at iR 66, y 96.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfxFirstCalc.DrawString(StampaRow(27).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfxFirstCalc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxFirstCalc.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxFirstCalc.DrawString(Stampa2Row(27).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Label 28 is at iR 94, y 124.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfxFirstCalc.DrawString(StampaRow(28).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfxFirstCalc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxFirstCalc.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxFirstCalc.DrawString(Stampa2Row(28).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Label 29 is at iR 122, y 152.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfxFirstCalc.DrawString(StampaRow(29).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfxFirstCalc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxFirstCalc.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxFirstCalc.DrawString(Stampa2Row(29).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Label 30 is at iR 150, y 180.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfxFirstCalc.DrawString(StampaRow(30).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfxFirstCalc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UID, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UID, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxFirstCalc.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxFirstCalc.DrawString(Stampa2Row(30).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Label 31 is at iR 178, y 208.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfxFirstCalc.DrawString(StampaRow(31).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfxFirstCalc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE, "0.000"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxFirstCalc.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxFirstCalc.DrawString(Stampa2Row(31).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' Label 32 is at iR 206, y 236. It shows TOTCOND scaled by both
                            ' Conv_Galhr and Conv_Lth.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfxFirstCalc.DrawString(StampaRow(32).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfxFirstCalc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxFirstCalc.DrawString(UMTotal, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxFirstCalc.DrawString(Stampa2Row(32).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' Label 33 is at iR 234, y 264.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfxFirstCalc.DrawString(StampaRow(33).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfxFirstCalc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxFirstCalc.DrawString("%", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxFirstCalc.DrawString(Stampa2Row(33).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' Label 34 is at iR 262, y 292.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfxFirstCalc.DrawString(StampaRow(34).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            ' Same rewrite as in the compact table, and it also changes the stored
                            ' record. Running this a second time on the same record changes
                            ' nothing, because the value is already R513A.
                            If MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString = "R407C" Then MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante = "R513A"
                            If MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToUpper = "R134A" Then MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante = "R513A"
                            gfxFirstCalc.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxFirstCalc.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxFirstCalc.DrawString(Stampa2Row(34).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' Label 35 is at iR 290, y 320, the last data row on this page.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfxFirstCalc.DrawString(StampaRow(35).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfxFirstCalc.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Alimentazione.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxFirstCalc.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxFirstCalc.DrawString(Stampa2Row(35).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' This sets the gap to the filter line. Labels 26 to 35 end at iR 290,
                            ' so the heading lands at iR 730, which is y 760, and the filter text
                            ' at y 775. The extra 150 applies only when the ElemGen(0) comparison
                            ' also holds for this record.
                            iR = iR + 440
                            ' With the extra 150, iR becomes 880. The heading is then drawn at y
                            ' 910 and the filter text at y 925.
                            If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(0) Then iR = iR + 150


                            ' In the two-line layout, the filter recommendation goes on the
                            ' continuation page, below the last data row, not on the first page.
                            If FilterTrovato Then

                                ' This is the same lookup as in the compact table, but its result
                                ' is drawn on the continuation page through gfxFirstCalc.
                                Dim ConnFiltri2 As New OleDbConnection

                                ConnFiltri2.ConnectionString = My.Settings.newFiltriConnectionString

                                ConnFiltri2.Open()

                                Dim FiltriTable2 As New DataTable
                                Dim SqlstrF2 As String

                                If MyListOfDryerTable(PrintingFields(0) - 2).Modello.Contains("W") Then

                                    Dim ModelloSint As String
                                    ModelloSint = MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace("W", " ")

                                    SqlstrF2 = "SELECT * FROM Filtri" & " where Modello= ?"
                                    Dim myDataAdapter As New OleDbDataAdapter(SqlstrF2, ConnFiltri2)
                                    myDataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", ModelloSint.Replace(" ", "").Trim)
                                    myDataAdapter.Fill(FiltriTable2)
                                    ConnFiltri2.Close()
                                Else

                                    SqlstrF2 = "SELECT * FROM Filtri" & " where Modello= ?"

                                    Dim mdaFilter As New OleDbDataAdapter(SqlstrF2, ConnFiltri2)
                                    mdaFilter.SelectCommand.Parameters.AddWithValue("@Modello", MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace(" ", ""))

                                    mdaFilter.Fill(FiltriTable2)
                                    ConnFiltri2.Close()

                                End If
                                ' The heading is at iR + 30, which is y 760 without the extra 150.
                                puntoStampa = New Point(jR, iR + 30)
                                gfxFirstCalc.DrawString("Recommended filter:", font_Filtri, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                                iR = iR + 15
                                ' The filter text is 15 pt below the heading, at y 775 without the
                                ' extra 150.
                                puntoStampa = New Point(jR, iR + 30)
                                gfxFirstCalc.DrawString("Pre-filter: " & FiltriTable2.Rows(0)(2).ToString & " Air connec. : " & FiltriTable2.Rows(0)(3).ToString &
                                               ", Post-filter: " & FiltriTable2.Rows(0)(4).ToString & " Air connec. : " & FiltriTable2.Rows(0)(5).ToString,
                                               font_Filtri, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            End If

                        Else
                            ' With only one cooling row, labels 26 to 31 still fit on the first
                            ' page. The last is at y 770, with its sub-line at y 782. Labels 32 to
                            ' 35 move to a new page.
                            puntoStampa = New Point(jR, iR + 30)
                            ' On this path the first page still has room. Label 26 is at iR 600, y
                            ' 630.
                            gfx.DrawString(StampaRow(26).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(26).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            iR = iR + 28
                            ' Label 27 is at iR 628, y 658.
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(27).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(27).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            iR = iR + 28
                            ' Label 28 is at iR 656, y 686.
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(28).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(28).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            iR = iR + 28
                            ' Label 29 is at iR 684, y 714.
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(29).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(29).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            iR = iR + 28
                            ' Label 30 is at iR 712, y 742.
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(30).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UID, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UID, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(30).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            iR = iR + 28
                            ' Label 31 is at iR 740, y 770, the last row drawn on the first page
                            ' through gfx.
                            puntoStampa = New Point(jR, iR + 30)
                            gfx.DrawString(StampaRow(31).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE, "0.000"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfx.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfx.DrawString(Stampa2Row(31).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            ' This page holds labels 32 to 35, the same four entries the compact
                            ' table prints last, in the same order.
                            Dim pageSecCalc As PdfPage = document.AddPage()
                            ' gfxSecCalc draws on the added page. Labels 26 to 31 were already
                            ' drawn on the first page through gfx.
                            Dim gfxSecCalc As XGraphics = XGraphics.FromPdfPage(pageSecCalc)

                            rect = pageSecCalc.MediaBox.ToXRect()
                            rect.Inflate(0, -10)

                            ' The added page gets the same bottom-centred footer from programma,
                            ' measured from its own MediaBox.
                            gfxSecCalc.DrawString(String.Format("{0}", programma), font_Peso, XBrushes.Black, rect, headerFormat)
                            jR = 32
                            ' Labels 32 to 35 are drawn at y 68, 96, 124 and 152.
                            iR = 38

                            puntoStampa = New Point(jR, iR + 30)
                            gfxSecCalc.DrawString(StampaRow(32).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfxSecCalc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxSecCalc.DrawString(UMTotal, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxSecCalc.DrawString(Stampa2Row(32).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' Label 33 is at iR 66, y 96.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfxSecCalc.DrawString(StampaRow(33).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfxSecCalc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxSecCalc.DrawString("%", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxSecCalc.DrawString(Stampa2Row(33).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' Label 34 is at iR 94, y 124.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfxSecCalc.DrawString(StampaRow(34).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            puntoStampa = New Point(jR + 380, iR + 30)
                            ' Same rewrite of the stored refrigerant. Whichever layout prints the
                            ' record, the record keeps R513A afterwards.
                            If MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString = "R407C" Then MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante = "R513A"
                            If MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToUpper = "R134A" Then MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante = "R513A"
                            gfxSecCalc.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxSecCalc.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxSecCalc.DrawString(Stampa2Row(34).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' Label 35 is at iR 122, y 152, its sub-line at y 164.
                            iR = iR + 28
                            puntoStampa = New Point(jR, iR + 30)
                            gfxSecCalc.DrawString(StampaRow(35).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR + 380, iR + 30)
                            gfxSecCalc.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Alimentazione.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR + 420, iR + 30)
                            gfxSecCalc.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            puntoStampa = New Point(jR, iR + 30 + 12)
                            gfxSecCalc.DrawString(Stampa2Row(35).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                            ' Labels 32 to 35 end at iR 122. This gap puts the filter heading at y
                            ' 592, or at y 742 with the extra 150 when TypeRaff matches
                            ' ElemGen(0).
                            iR = iR + 440

                            ' With the extra 150, iR becomes 712, putting the heading at y 742 and
                            ' the filter text at y 757.
                            If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(0) Then iR = iR + 150


                            ' The filter line goes on this second page, and uses gfxSecCalc so it
                            ' does not land on the first page.
                            If FilterTrovato Then

                                Dim ConnFiltri2 As New OleDbConnection

                                ConnFiltri2.ConnectionString = My.Settings.newFiltriConnectionString

                                ConnFiltri2.Open()

                                Dim FiltriTable2 As New DataTable
                                Dim SqlstrF2 As String

                                If MyListOfDryerTable(PrintingFields(0) - 2).Modello.Contains("W") Then

                                    Dim ModelloSint As String
                                    ModelloSint = MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace("W", " ")

                                    SqlstrF2 = "SELECT * FROM Filtri" & " where Modello= ?"
                                    Dim myDataAdapter As New OleDbDataAdapter(SqlstrF2, ConnFiltri2)
                                    myDataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", ModelloSint.Replace(" ", "").Trim)
                                    myDataAdapter.Fill(FiltriTable2)
                                    ConnFiltri2.Close()
                                Else

                                    SqlstrF2 = "SELECT * FROM Filtri" & " where Modello= ?"

                                    Dim mdaFilter As New OleDbDataAdapter(SqlstrF2, ConnFiltri2)
                                    mdaFilter.SelectCommand.Parameters.AddWithValue("@Modello", MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace(" ", ""))

                                    mdaFilter.Fill(FiltriTable2)
                                    ConnFiltri2.Close()

                                End If
                                ' The heading is at iR + 30, y 592 without the extra 150.
                                puntoStampa = New Point(jR, iR + 30)
                                gfxSecCalc.DrawString("Recommended filter:", font_Filtri, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                                iR = iR + 15
                                ' The filter text is 15 pt below the heading, at y 607 without the
                                ' extra 150.
                                puntoStampa = New Point(jR, iR + 30)
                                gfxSecCalc.DrawString("Pre-filter: " & FiltriTable2.Rows(0)(2).ToString & " Air connec. : " & FiltriTable2.Rows(0)(3).ToString &
                                               ", Post-filter: " & FiltriTable2.Rows(0)(4).ToString & " Air connec. : " & FiltriTable2.Rows(0)(5).ToString,
                                               font_Filtri, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                            End If

                        End If

                End Select


            Else

                ' Labels come from Stampa2Lang instead of StampaRow. Spacing, columns and page
                ' breaks are the same as in the two-line table, and Stampa2Row still supplies the
                ' small line under each label.
                jR = 32
                ' This layout starts at the same iR 165 as the other two, so its title also lands
                ' at y 185.
                iR = 165

                puntoStampa = New Point(jR, iR + 20)
                ' The title still comes from StampaRow(4), not Stampa2Lang. This one heading
                ' therefore stays in the StampaRow labels while every row label below comes from
                ' Stampa2Lang.
                gfx.DrawString(StampaRow(4).ToString, fontUnder, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                iR = iR + 15
                puntoStampa = New Point(jR, iR + 30)
                ' Stampa2Lang and Stampa2Row are read with the same index on each row. Both must
                ' hold an entry at every index used here, from 5 to 35.
                gfx.DrawString(Stampa2Lang(5).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).FlowRichiesto.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).FlowRichiesto.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString(umpor, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(5).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' Row 6 is at iR 208, y 238. Dp_reale prints through ToString here, as in the
                ' two-line table.
                iR = iR + 28
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(6).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).Dp_reale.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).Dp_reale.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString(Udeltapi, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(6).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' Row 7 is at iR 236, y 266.
                iR = iR + 28
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(7).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).FlowCalcolato.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).FlowCalcolato.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString(umpor, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(7).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' Row 8 is at iR 264, y 294. PRS has two decimals, with the unit umpr.
                iR = iR + 28
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(8).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).PRS, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).PRS, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString(umpr, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(8).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' Row 9 is at iR 292, y 322.
                iR = iR + 28
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(9).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TING, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TING, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString(umting, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(9).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' Row 10 is at iR 320, y 350.
                iR = iR + 28
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(10).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Ingr_Evap_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Ingr_Evap_m, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString(umting, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(10).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' Row 11 is at iR 348, y 378. DWP has two decimals, with the unit umdwp.
                iR = iR + 28
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(11).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).DWP, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).DWP, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString(umdwp, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(11).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' Row 12 is at iR 376, y 406.
                iR = iR + 28
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(12).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Uscita_Dryer_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Uscita_Dryer_m, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString(umting, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(12).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' Row 13 is at iR 404, y 434.
                iR = iR + 28
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(13).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).dp_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).dp_m, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString(Udeltapi, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(13).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' Row 14 is at iR 432, y 462. It shows TypeRaff as stored.
                iR = iR + 28
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(14).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(14).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' iR is 460, so the cooling rows start at y 490, as in the two-line table.
                iR = iR + 28

                ' This is the same split as in the two-line table. Six cooling rows push labels 26
                ' to 35 to a second page, while a single row keeps labels 26 to 31 here and moves
                ' labels 32 to 35.
                If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(1) Then
                    puntoStampa = New Point(jR, iR + 30)
                    gfx.DrawString(Stampa2Lang(15).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond, "0.0"))) + MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString(ucondtemp, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(15).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 16 is at iR 488, y 518.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx.DrawString(Stampa2Lang(16).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TUSAC_m, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TUSAC_m, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString(ucondtemp, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(16).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 20 is at iR 516, y 546. Stampa2Lang(20) and Stampa2Row(20) travel with
                    ' TempCond and umtc, as in the other layouts.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx.DrawString(Stampa2Lang(20).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempCond, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TempCond, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString(umtc, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(20).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 17 is at iR 544, y 574. It shows the Conv_Galmin-scaled water flow
                    ' with three decimals.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx.DrawString(Stampa2Lang(17).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).WaterFlow * Conv_Galmin, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).WaterFlow * Conv_Galmin, "0.000").ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString(UMCondwater, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(17).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    ' Label 18 is at iR 572, y 602.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx.DrawString(Stampa2Lang(18).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).WaterPressureDrop.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).WaterPressureDrop.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString(Udeltapi, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(18).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 19 is at iR 600, y 630.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx.DrawString(Stampa2Lang(19).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).CoeffSporc.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).CoeffSporc.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString(umff, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(19).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' The six-row branch leaves iR at 628.
                    iR = iR + 28
                Else

                    puntoStampa = New Point(jR, iR + 30)
                    gfx.DrawString(Stampa2Lang(21).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond, "0.0"))) + MyListOfDryerTable(PrintingFields(0) - 2).TempFluidRaffrCond.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(21).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' The one-row branch leaves iR at 488.
                    iR = iR + 28
                End If
                ' Label 22 is at y 658 after six cooling rows, or at y 518 after one.
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(22).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(MyListOfDryerTable(PrintingFields(0) - 2).PASP.ToString)) + MyListOfDryerTable(PrintingFields(0) - 2).PASP.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString(umpras, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(22).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' Label 23 is at iR 656 or 516.
                iR = iR + 28
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(23).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Asp_Compr_Aria, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).T_Asp_Compr_Aria, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString(umtas, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(23).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' Label 24 is at iR 684 or 544.
                iR = iR + 28
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(24).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UMREL, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UMREL, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString("%", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(24).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' Label 25 is at iR 712 or 572.
                iR = iR + 28
                puntoStampa = New Point(jR, iR + 30)
                gfx.DrawString(Stampa2Lang(25).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 380, iR + 30)
                gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).Pass, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).Pass, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                puntoStampa = New Point(jR + 420, iR + 30)
                gfx.DrawString("kW", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                puntoStampa = New Point(jR, iR + 30 + 12)
                gfx.DrawString(Stampa2Row(25).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                ' iR is 740 or 600 here. The ElemGen(1) test below decides whether labels 26 to 31
                ' fit on this page.
                iR = iR + 28

                If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(1) Then
                    'creo un'altra pagina
                    Dim pageFirstc As PdfPage = document.AddPage()
                    ' Drawing on the new page must use gfxFirstc. The gfx object still targets the
                    ' first page.
                    Dim gfxFirstc As XGraphics = XGraphics.FromPdfPage(pageFirstc)

                    ' The new page's footer rectangle comes from its own MediaBox, inset 10 pt top
                    ' and bottom like the first page.
                    rect = pageFirstc.MediaBox.ToXRect()
                    rect.Inflate(0, -10)

                    ' The continuation page carries only the footer. The logo and header block are
                    ' not repeated.
                    gfxFirstc.DrawString(String.Format("{0}", programma), font_Peso, XBrushes.Black, rect, headerFormat)
                    jR = 32
                    ' Labels 26 to 35 are at y 68, 96, 124 and so on in 28 pt steps, ending with
                    ' label 35 at y 320.
                    iR = 38
                    puntoStampa = New Point(jR, iR + 30)
                    gfxFirstc.DrawString(Stampa2Lang(26).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfxFirstc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfxFirstc.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfxFirstc.DrawString(Stampa2Row(26).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    ' Label 27 is at iR 66, y 96.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfxFirstc.DrawString(Stampa2Lang(27).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfxFirstc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfxFirstc.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfxFirstc.DrawString(Stampa2Row(27).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 28 is at iR 94, y 124.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfxFirstc.DrawString(Stampa2Lang(28).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfxFirstc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfxFirstc.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfxFirstc.DrawString(Stampa2Row(28).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 29 is at iR 122, y 152.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfxFirstc.DrawString(Stampa2Lang(29).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfxFirstc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfxFirstc.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfxFirstc.DrawString(Stampa2Row(29).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 30 is at iR 150, y 180.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfxFirstc.DrawString(Stampa2Lang(30).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfxFirstc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UID, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UID, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfxFirstc.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfxFirstc.DrawString(Stampa2Row(30).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 31 is at iR 178, y 208.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfxFirstc.DrawString(Stampa2Lang(31).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfxFirstc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE, "0.000"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfxFirstc.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfxFirstc.DrawString(Stampa2Row(31).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 32 is at iR 206, y 236. TOTCOND is scaled by Conv_Galhr and Conv_Lth,
                    ' as in the other layouts.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfxFirstc.DrawString(Stampa2Lang(32).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfxFirstc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfxFirstc.DrawString(UMTotal, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfxFirstc.DrawString(Stampa2Row(32).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    ' Label 33 is at iR 234, y 264.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfxFirstc.DrawString(Stampa2Lang(33).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfxFirstc.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfxFirstc.DrawString("%", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfxFirstc.DrawString(Stampa2Row(33).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    ' Label 34 is at iR 262, y 292.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfxFirstc.DrawString(Stampa2Lang(34).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    ' Same rewrite of the stored refrigerant as in the other layouts.
                    If MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString = "R407C" Then MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante = "R513A"
                    If MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToUpper = "R134A" Then MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante = "R513A"
                    gfxFirstc.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfxFirstc.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfxFirstc.DrawString(Stampa2Row(34).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    ' Label 35 is at iR 290, y 320.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfxFirstc.DrawString(Stampa2Lang(35).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfxFirstc.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Alimentazione.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfxFirstc.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfxFirstc.DrawString(Stampa2Row(35).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Labels 26 to 35 end at iR 290, so the filter heading lands at y 760, or 150
                    ' pt lower when the ElemGen(0) comparison holds.
                    iR = iR + 440
                    ' With the extra 150, iR is 880, which puts the heading at y 910.
                    If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(0) Then iR = iR + 150


                    ' The filter line is drawn through gfxFirstc, on the continuation page below
                    ' label 35.
                    If FilterTrovato Then

                        Dim ConnFiltri2 As New OleDbConnection

                        ConnFiltri2.ConnectionString = My.Settings.newFiltriConnectionString

                        ConnFiltri2.Open()

                        Dim FiltriTable2 As New DataTable
                        Dim SqlstrF2 As String

                        ' The key rules are the same as in the first lookup, so this search finds
                        ' the rows whose count led to the Yes question.
                        If MyListOfDryerTable(PrintingFields(0) - 2).Modello.Contains("W") Then

                            Dim ModelloSint As String
                            ModelloSint = MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace("W", " ")

                            SqlstrF2 = "SELECT * FROM Filtri" & " where Modello= ?"
                            Dim myDataAdapter As New OleDbDataAdapter(SqlstrF2, ConnFiltri2)
                            myDataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", ModelloSint.Replace(" ", "").Trim)
                            myDataAdapter.Fill(FiltriTable2)
                            ConnFiltri2.Close()
                        Else

                            SqlstrF2 = "SELECT * FROM Filtri" & " where Modello= ?"

                            Dim mdaFilter As New OleDbDataAdapter(SqlstrF2, ConnFiltri2)
                            mdaFilter.SelectCommand.Parameters.AddWithValue("@Modello", MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace(" ", ""))

                            mdaFilter.Fill(FiltriTable2)
                            ConnFiltri2.Close()

                        End If
                        ' The heading is at y 760, or at y 910 with the extra 150.
                        puntoStampa = New Point(jR, iR + 30)
                        gfxFirstc.DrawString("Recommended filter:", font_Filtri, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        iR = iR + 15
                        puntoStampa = New Point(jR, iR + 30)
                        gfxFirstc.DrawString("Pre-filter: " & FiltriTable2.Rows(0)(2).ToString & " Air connec. : " & FiltriTable2.Rows(0)(3).ToString &
                                       ", Post-filter: " & FiltriTable2.Rows(0)(4).ToString & " Air connec. : " & FiltriTable2.Rows(0)(5).ToString,
                                       font_Filtri, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    End If
                Else
                    ' Without the six-row block, labels 26 to 31 fit on this page and end at y
                    ' 770. Labels 32 to 35 follow on a new page.
                    puntoStampa = New Point(jR, iR + 30)
                    ' Label 26 is at iR 600, y 630, still on the first page.
                    gfx.DrawString(Stampa2Lang(26).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QAA, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(26).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    ' Label 27 is at iR 628, y 658.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx.DrawString(Stampa2Lang(27).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).QEV, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(27).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 28 is at iR 656, y 686.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx.DrawString(Stampa2Lang(28).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).ReqCondCapacity, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString(UMHeat, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(28).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 29 is at iR 684, y 714.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx.DrawString(Stampa2Lang(29).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UASP, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(29).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 30 is at iR 712, y 742.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx.DrawString(Stampa2Lang(30).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UID, "0.00"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UID, "0.00"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(30).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    ' Label 31 is at iR 740, y 770, the last row on the first page.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx.DrawString(Stampa2Lang(31).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE, "0.000"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UUE, "0.000"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx.DrawString(UMCond, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx.DrawString(Stampa2Row(31).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    'creo un'altra pagina
                    Dim page2 As PdfPage = document.AddPage()
                    ' Drawing on the new page must use gfx2. The gfx object still targets the
                    ' first page.
                    Dim gfx2 As XGraphics = XGraphics.FromPdfPage(page2)

                    ' The new page's footer rectangle comes from page2's own MediaBox, inset 10 pt
                    ' top and bottom.
                    rect = page2.MediaBox.ToXRect()
                    rect.Inflate(0, -10)

                    ' The second page gets only the footer text from programma, bottom-centred
                    ' like the first page's.
                    gfx2.DrawString(String.Format("{0}", programma), font_Peso, XBrushes.Black, rect, headerFormat)
                    jR = 32
                    ' Labels 32 to 35 are at y 68, 96, 124 and 152.
                    iR = 38
                    puntoStampa = New Point(jR, iR + 30)
                    gfx2.DrawString(Stampa2Lang(32).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).TOTCOND * Conv_Galhr * Conv_Lth, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx2.DrawString(UMTotal, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx2.DrawString(Stampa2Row(32).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    ' Label 33 is at iR 66, y 96.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx2.DrawString(Stampa2Lang(33).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx2.DrawString(Space(10 - Len(Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"))) + Format(MyListOfDryerTable(PrintingFields(0) - 2).UmRelOut, "0.0"), font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx2.DrawString("%", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx2.DrawString(Stampa2Row(33).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    ' Label 34 is at iR 94, y 124.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx2.DrawString(Stampa2Lang(34).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    puntoStampa = New Point(jR + 380, iR + 30)
                    ' Same rewrite of the stored refrigerant as in the other layouts.
                    If MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString = "R407C" Then MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante = "R513A"
                    If MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToUpper = "R134A" Then MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante = "R513A"
                    gfx2.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Refrigerante.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx2.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx2.DrawString(Stampa2Row(34).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    ' Label 35 is at iR 122, y 152.
                    iR = iR + 28
                    puntoStampa = New Point(jR, iR + 30)
                    gfx2.DrawString(Stampa2Lang(35).ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR + 380, iR + 30)
                    gfx2.DrawString(MyListOfDryerTable(PrintingFields(0) - 2).Alimentazione.ToString, font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR + 420, iR + 30)
                    gfx2.DrawString("", font_piccolo, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    puntoStampa = New Point(jR, iR + 30 + 12)
                    gfx2.DrawString(Stampa2Row(35).ToString, font_Small, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                    ' Labels 32 to 35 end at iR 122, which puts the filter heading at y 592, or at
                    ' y 742 when TypeRaff matches ElemGen(0).
                    iR = iR + 440

                    ' With the extra 150, iR becomes 712, putting the heading at y 742.
                    If MyListOfDryerTable(PrintingFields(0) - 2).TypeRaff.ToUpper = ElemGen(0) Then iR = iR + 150


                    ' On this path the filter line goes on page2 through gfx2, below label 35.
                    If FilterTrovato Then

                        Dim ConnFiltri2 As New OleDbConnection

                        ConnFiltri2.ConnectionString = My.Settings.newFiltriConnectionString

                        ConnFiltri2.Open()

                        Dim FiltriTable2 As New DataTable
                        Dim SqlstrF2 As String

                        ' The key rules are the same as in the first lookup.
                        If MyListOfDryerTable(PrintingFields(0) - 2).Modello.Contains("W") Then

                            Dim ModelloSint As String
                            ModelloSint = MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace("W", " ")

                            SqlstrF2 = "SELECT * FROM Filtri" & " where Modello= ?"
                            Dim myDataAdapter As New OleDbDataAdapter(SqlstrF2, ConnFiltri2)
                            myDataAdapter.SelectCommand.Parameters.AddWithValue("@Modello", ModelloSint.Replace(" ", "").Trim)
                            myDataAdapter.Fill(FiltriTable2)
                            ConnFiltri2.Close()
                        Else

                            SqlstrF2 = "SELECT * FROM Filtri" & " where Modello= ?"

                            Dim mdaFilter As New OleDbDataAdapter(SqlstrF2, ConnFiltri2)
                            mdaFilter.SelectCommand.Parameters.AddWithValue("@Modello", MyListOfDryerTable(PrintingFields(0) - 2).Modello.Replace(" ", ""))

                            mdaFilter.Fill(FiltriTable2)
                            ConnFiltri2.Close()

                        End If
                        ' The heading is at y 592, or at y 742 with the extra 150.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx2.DrawString("Recommended filter:", font_Filtri, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)
                        iR = iR + 15
                        ' The filter text is 15 pt below the heading.
                        puntoStampa = New Point(jR, iR + 30)
                        gfx2.DrawString("Pre-filter: " & FiltriTable2.Rows(0)(2).ToString & " Air connec. : " & FiltriTable2.Rows(0)(3).ToString &
                                       ", Post-filter: " & FiltriTable2.Rows(0)(4).ToString & " Air connec. : " & FiltriTable2.Rows(0)(5).ToString,
                                       font_Filtri, XBrushes.Black, puntoStampa, XStringFormats.TopLeft)

                    End If

                End If

            End If


            ' Save the document...

            Dim archDaEliminare As String = MyListOfDryerTable(PrintingFields(0) - 2).Modello.ToString + ".pdf"

            ' The file is named after the raw Modello, before the SPE to SPS display change. The
            ' name is resolved against the current working directory, both for this check and for
            ' Save. If the user answers No, nothing is saved or opened, but the model is still
            ' removed from the queue below.
            If FileIO.FileSystem.FileExists(archDaEliminare) Then
                ' msgSovr is shown with an empty caption. Only a Yes answer replaces the existing
                ' file.
                Dim dr As DialogResult = MessageBox.Show(msgSovr, "", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                ' On No, neither Delete nor Save runs, and the document built on this pass is
                ' simply dropped.
                If dr = DialogResult.Yes Then
                    ' The existing file is deleted only after the user confirms, and only then is
                    ' the new document saved in its place.
                    System.IO.File.Delete(archDaEliminare)

                    ' After Delete, Save writes the new document under the same relative name.
                    document.Save(archDaEliminare)

                    ' With the .NET Framework default UseShellExecute = True, starting a file path
                    ' opens it in the program associated with .pdf. Process.Start raises an
                    ' exception if no program is associated with that extension (on Linux, when
                    ' xdg-open finds no viewer): caught, so the file stays and the next model prints.
                    Dim psi = New System.Diagnostics.ProcessStartInfo(archDaEliminare)
                    ' psi carries only the file name. The viewer starts as a separate process, and
                    ' this method does not wait for it before the queue check below.
                    Try : System.Diagnostics.Process.Start(psi) : Catch ex As Exception : End Try
                End If
            Else
                ' When no file of that name exists, the document is saved and opened without
                ' asking.
                document.Save(archDaEliminare)

                ' This uses the same relative path as the FileExists test, so the file that was
                ' checked and the file written are the same.
                Dim psi = New System.Diagnostics.ProcessStartInfo(archDaEliminare)
                ' As in the overwrite branch, a failed Process.Start still leaves the saved file
                ' and lets the queue check run.
                Try : System.Diagnostics.Process.Start(psi) : Catch ex As Exception : End Try
            End If

            ' The printed model is removed before the question, so Count tells whether any other
            ' model is still queued. Continue Do restarts the loop with the new PrintingFields(0).
            PrintingFields.RemoveAt(0)
            ' Count is checked after RemoveAt. A queue that held one model at the start therefore
            ' asks no question and closes the form.
            If PrintingFields.Count > 0 Then
                ' The question is asked only while other models remain queued. A No answer closes
                ' the form even though they have not been printed.
                Dim dgr As DialogResult = MessageBox.Show(contPrint, "", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' A Yes keeps the form open. The connection, the tables, the document and
                ' FilterTrovato are all rebuilt on the next pass for the new PrintingFields(0).
                If dgr = DialogResult.Yes Then
                    ' Continue Do skips the Exit Do below and returns to the top of the loop.
                    Continue Do
                Else
                    ' Closing the form does not leave this method. Execution continues to Exit Do,
                    ' which ends the loop.
                    Me.Close()
                End If
            Else
                ' The last queued model has been handled. The form closes, and Exit Do then ends
                ' creaPDF.
                Me.Close()
            End If
            ' This is reached only after the form has been closed. A Yes answer jumps back to Do
            ' before getting here.
            Exit Do
        Loop

    End Sub

End Class
