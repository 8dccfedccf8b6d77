' Compares the yearly energy cost of our dryer with a competitor's dryer and works out how many
' years the purchase price difference takes to pay back, then prints the result or saves it as a
' PDF. The Load handler fills the fields from ESModel and flowUM, picks the flow unit and calls
' TraduciForm, which relabels controls from a database table and writes the flow into the
' pressure-drop label. The two unit combos rescale the shared fields and text boxes in place,
' using oldIndex1 and oldIndex2 to know which unit is being left. btnCalculate_Click validates the
' inputs, turns pressure drops into compressor kW and multiplies by price and hours; the print and
' PDF routines only read the texts left on screen.
Imports System.IO
Imports System.IO.Stream
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data

''' <summary>
''' The fields below are shared between the Load handler, the Leave handlers and the unit-change
''' handler, so a change to one of them must keep flow, efficiency and power in the unit currently
''' selected in cmbEffCmpAriaUM.
''' </summary>
Public Class frmCostComp
    ''' <summary>
    ''' Compressor efficiency in kW per unit of flow. The default 5.5 matches the m³/min unit at
    ''' combo index 0; Load, txtPotCmpAria_Leave and the unit-change handler overwrite it.
    ''' </summary>
    Public cmpAriaEfficenza As Double = 5.5
    ''' <summary>
    ''' Compressor power in kW. Load derives it from the flow, txtEffCmpAria_Leave recomputes it,
    ''' and the unit-change handler rewrites its text without changing the value.
    ''' </summary>
    Public cmpAriaPotenza As Double = 0
    ''' <summary>
    ''' Required flow of our dryer, kept in the unit shown by cmbEffCmpAriaUM. The unit-change
    ''' handler multiplies or divides it by the same factor it applies to the competitor flow text,
    ''' so both flows stay comparable in CalcolaPortataPerdite.
    ''' </summary>
    Public LanrotecPortataRichiesta As Double = 0
    ''' <summary>
    ''' Pressure drop of our dryer as loaded; it only seeds txtDeltaPiLanrotec at Load, and later
    ''' calculations read the text box instead.
    ''' </summary>
    Public LanrotecDeltaPcalcolata As Double = 0

    ''' <summary>
    ''' Index of cmbEffCmpAriaUM before the latest change. The change handler converts from this
    ''' unit to the new one and then stores the new index; Load sets it before moving the combo so
    ''' the handler returns without rescaling.
    ''' </summary>
    Dim oldIndex1 As Integer = 0            ' variabili utilizzate per gestire il valore iniziale della combobox
    ''' <summary>
    ''' oldIndex2 does the same for cmbPerditeCaricoUM; its starting 0 matches the kPa entry
    ''' selected in Load.
    ''' </summary>
    Dim oldIndex2 As Integer = 0            ' delle efficenze aria

    ''' <summary>
    ''' Base text of lblPressureDropAt, captured after translation so that unit changes rebuild the
    ''' label from it instead of appending a second flow value.
    ''' </summary>
    Dim strPressureLabel As String          ' valore inziale del label pressureDrop
    ''' <summary>
    ''' Set from outside before the form loads. The Select in Load acts on "Nm³/h", "m³/h" and
    ''' "m³/min"; the other values leave the m³/min defaults in place.
    ''' </summary>
    Public flowUM As String          ' um del flusso inserito come valido nella form di input

    ' ************************************************************************************************
    ' Event Load
    ' ************************************************************************************************
    Private Sub EnergySaving_2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Title joins two shared strings with " - ".
        Me.Text = Variabili_Pubbliche.programma & " - " & Variabili_Pubbliche.labelGeneric
        ' Any language code other than "I" gets English captions; TraduciForm, called at the end
        ' of Load, can still overwrite these captions from the database.
        If Variabili_Pubbliche.language <> "I" Then
            lblDetail_2.Text = "  Our Dryer  "
            lblPriceDifference.Text = "Price difference (Us - Competitor)"
            Label6.Text = "1 year operating cost difference (Competitor - Us)"
            Label7.Text = "Price difference  payback time  (years)"
        Else
            lblDetail_2.Text = "  Nostro Dryer  "
            lblPriceDifference.Text = "Costo d'esercizio annuo nostro dryer"
            Label6.Text = "Costo d'esercizio annuo dryer concorrenza"
            Label7.Text = "Tempo di recupero differenza prezzo (anni)"
        End If
        ' imposto le udm
        txtPressureDropMaxAirFlow.Text = "kPa"

        ' Selecting index 0 fires SelectedIndexChanged, but the handler returns at once because
        ' oldIndex2 is already 0, so no value is rescaled here.
        cmbPerditeCaricoUM.SelectedIndex = 0
        ' Tag is the factor that turns the shown pressure drop into kPa: 1 for kPa here, 0.1 for
        ' mbar in the change handler. btnCalculate_Click multiplies the pressure-drop texts by it.
        cmbPerditeCaricoUM.Tag = 1

        ' TextBox5 holds the unit printed after our dryer's consumption.
        TextBox5.Text = "kW"
        TextBox3.Text = "€"

        ' The competitor price shows the same currency symbol as ours.
        TextBox12.Text = TextBox3.Text

        ' Setting this fires rbtEfficenza_CheckedChanged, which enables the efficiency inputs and
        ' disables the power inputs.
        rbtEfficenza.Checked = True

        '-----------------------------------------------------------------------
        ' popolo la form con i valori ricevuti come input 
        '-----------------------------------------------------------------------

        ' per il ns dryer
        txtModelDryer.Text = ESModel(0).REPLACE("SPE", "SPS")
        ' ESModel(0) is shown with "SPE" replaced by "SPS"; ESModel(2) fills our dryer's
        ' consumption in kW.
        txtConsumoLanrotec.Text = ESModel(2)
        ' Indices 7 and 8 are read first; the check below falls back to indices 3 and 1 when index
        ' 7 is empty or zero.
        LanrotecPortataRichiesta = ESModel(7)
        LanrotecDeltaPcalcolata = ESModel(8)
        ' metto la freq. nominale accanto al modello
        Try
            ' Takes the third "/"-separated piece of ESModel(11); for "a/b/c" the label becomes
            ' "c". A text with fewer than three pieces, or a missing entry, throws and leaves the
            ' label empty.
            Label21.Text = ESModel(11).split("/")(2)
        Catch ex As Exception
            Label21.Text = ""
        End Try


        ' Or evaluates both operands; a Nothing entry compares equal to 0 under late binding, so
        ' both an empty and a zero index 7 take the fallback values.
        If ESModel(7) Is Nothing Or ESModel(7) = 0 Then
            LanrotecPortataRichiesta = ESModel(3)
            LanrotecDeltaPcalcolata = ESModel(1)
        End If

        ' The pressure drop starts in kPa because cmbPerditeCaricoUM was set to index 0 above.
        txtDeltaPiLanrotec.Text = LanrotecDeltaPcalcolata

        ' per il dryer concorrente
        cmbEffCmpAriaUM.SelectedIndex = 0
        ' Tag of this combo stays 1 throughout the shown code, so the flow multiplied by it is
        ' unchanged wherever it appears.
        cmbEffCmpAriaUM.Tag = 1

        ' Power is computed from the flow as received, before the unit branch rescales it. For a
        ' flow of 600: 600 × 5.5 / 60 = 55 kW, which equals 10 m³/min × 5.5 when the flow is in
        ' m³/h.
        cmpAriaPotenza = LanrotecPortataRichiesta * 5.5 / 60
        ' gestione delle unità di misura

        Select Case flowUM
            Case "Nm³/h"
                oldIndex1 = 2                       ' valore iniziale della combobox efficenze aria
                cmbEffCmpAriaUM.SelectedIndex = 2  ' questo índice attiva Nm³/h
                cmpAriaEfficenza = 0.09837848556958935
                ' The flow is moved into Nm³/h by multiplying by this fixed factor, while the
                ' efficiency is set from the fixed constant above.
                LanrotecPortataRichiesta *= 0.9317755415316391
            Case "m³/h"
                oldIndex1 = 1                       ' valore iniziale della combobox efficenze aria
                cmbEffCmpAriaUM.SelectedIndex = 1  ' la mia um è m³/min e questo índice attiva m³/h
                ' Efficiency per m³/h: 5.5 / 60 ≈ 0.0917 kW, so 600 m³/h × 0.0917 gives the same
                ' 55 kW as 10 m³/min × 5.5.
                cmpAriaEfficenza = 5.5 / 60  ' in kw/m³/h
            Case "m³/min"
                oldIndex1 = 0                       ' valore iniziale della combobox efficenze aria
                cmbEffCmpAriaUM.SelectedIndex = 0
                ' A flow received in m³/h is turned into m³/min: 600 / 60 = 10.
                LanrotecPortataRichiesta /= 60
                cmpAriaEfficenza = 5.5
            ' "cfm" and "Scfm" change nothing, so the combo stays at index 0 with efficiency 5.5
            ' and the flow unscaled.
            Case "cfm"

            Case "Scfm"

        End Select


        ' Power is shown with one decimal and efficiency with up to four, so the small per-m³/h
        ' value, 0.0917, stays readable.
        txtPotCmpAria.Text = Format(cmpAriaPotenza, "0.0")
        txtEffCmpAria.Text = Format(cmpAriaEfficenza, "0.0###")
        ' TextBox2 carries the flow unit printed next to the competitor flow and is updated by the
        ' unit-change handler.
        TextBox2.Text = flowUM

        ' ****************************************************************************************************
        Call TraduciForm()
        ' ****************************************************************************************************

        oldIndex1 = cmbEffCmpAriaUM.SelectedIndex

    End Sub

    ' ***************************************************************************************************************
    ' Event Click su Calcola
    ' ***************************************************************************************************************
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click

        '******************************************************************************************************************
        '   Controllo dei campi presenti nella form
        '******************************************************************************************************************
        If Not (IsNumeric(TextBox7.Text)) Then TextBox7.Text = "0"
        ' Non-numeric inputs are replaced by "0" first, so the conversions below do not throw; a
        ' zero then fails the range checks of the required fields and marks them.
        If Not (IsNumeric(TextBox4.Text)) Then TextBox4.Text = "0"
        If Not (IsNumeric(txtEffCmpAria.Text)) Then txtEffCmpAria.Text = "0"
        If Not (IsNumeric(txtPotCmpAria.Text)) Then txtPotCmpAria.Text = "0"
        If Not (IsNumeric(txtValoriH.Text)) Then txtValoriH.Text = "0"
        If Not (IsNumeric(txtConsumoLanrotec.Text)) Then txtConsumoLanrotec.Text = "0"
        If Not (IsNumeric(txtDeltaPiLanrotec.Text)) Then txtDeltaPiLanrotec.Text = "0"


        ' The competitor price only gets the numeric default; it is not range-checked, so zero is
        ' accepted.
        If Not (IsNumeric(txtValoriC.Text)) Then txtValoriC.Text = "0"
        If Not (IsNumeric(txtValori3.Text)) Then txtValori3.Text = "0"

        If Not (IsNumeric(txtPortataConcorrenza.Text)) Then txtPortataConcorrenza.Text = "0"
        If Not (IsNumeric(txtPerditeConcorrenza.Text)) Then txtPerditeConcorrenza.Text = "0"

        ' The normalised competitor pressure drop is not range-checked; zero simply gives no
        ' pressure-loss power for the competitor.
        If Not (IsNumeric(txtPerditeConcorrenzaNormalizzate.Text)) Then txtPerditeConcorrenzaNormalizzate.Text = "0"

        '…………………………………………………………………
        'Controlli
        '…………………………………………………………………

        ' controllo su cTot
        If Not (IsNumeric(TextBox7.Text)) Then TextBox7.Text = ""

        '…………………………………………………………………
        '…………………………………………………………………
        Dim cTot As Double = IIf(TextBox7.Text = "", "0", TextBox7.Text)

        ' The energy price must be above zero. On failure the box turns pink and Label12 plus the
        ' general Label8 appear; the box's KeyPress handler removes them again.
        If cTot <= 0 Then
            MsgBox("Insert a valid value!")
            TextBox7.BackColor = Color.FromArgb(255, 221, 221)
            Label12.Visible = True
            Label8.Visible = True
            Return
        End If

        '-----------------------------------------------------
        Dim oreAnnoOperative As Double
        ' IIf returns the text, which is converted to Double with the current culture when
        ' assigned; hours per year must be above zero.
        oreAnnoOperative = IIf(TextBox4.Text = "", "0", TextBox4.Text)
        If oreAnnoOperative <= 0 Then
            MsgBox("Insert a valid value!")
            TextBox4.BackColor = Color.FromArgb(255, 221, 221)
            Label11.Visible = True
            Label8.Visible = True
            Return
        End If

        '-----------------------------------------------------
        Dim effcmpAria As Double
        ' Efficiency may be zero; only negative values are rejected.
        effcmpAria = IIf(txtEffCmpAria.Text = "", "0", txtEffCmpAria.Text)
        If effcmpAria < 0 Then
            MsgBox("Insert a valid value!")
            txtEffCmpAria.BackColor = Color.FromArgb(255, 221, 221)
            Label17.Visible = True
            Label8.Visible = True
            Return
        End If
        '-----------------------------------------------------
        Dim potCmpAria As Double
        ' Power may be zero, in which case both pressure-loss powers below also become zero.
        potCmpAria = IIf(txtPotCmpAria.Text = "", "0", txtPotCmpAria.Text)
        If potCmpAria < 0 Then
            MsgBox("Insert a valid value!")
            txtPotCmpAria.BackColor = Color.FromArgb(255, 221, 221)
            Label18.Visible = True
            Label8.Visible = True
            Return
        End If

        ' controllo dei campi manuali                 ----------------------------------------
        Dim valoreh As Double
        ' Our purchase price may be zero; only negative values are rejected.
        valoreh = IIf(txtValoriH.Text = "", "0", txtValoriH.Text)
        If valoreh < 0 Then
            MsgBox("Insert a valid value!")
            txtValoriH.BackColor = Color.FromArgb(255, 221, 221)
            Label1.Visible = True
            Label8.Visible = True
            Return
        End If

        Dim valore3 As Double
        ' The competitor's consumption must be above zero.
        valore3 = IIf(txtValori3.Text = "", "0", txtValori3.Text)
        If valore3 <= 0 Then
            MsgBox("Insert a valid value!")
            txtValori3.BackColor = Color.FromArgb(255, 221, 221)
            Label10.Visible = True
            Label8.Visible = True
            Return
        End If
        ' controllo dati essiccatore attuale lanrotec
        Dim hrsConsumoLanrotec As Double
        ' Our dryer's consumption must be above zero.
        hrsConsumoLanrotec = IIf(txtConsumoLanrotec.Text = "", "0", txtConsumoLanrotec.Text)
        If hrsConsumoLanrotec <= 0 Then
            MsgBox("Insert a valid value!")
            txtConsumoLanrotec.BackColor = Color.FromArgb(255, 221, 221)
            Label19.Visible = True
            Label8.Visible = True
            Return
        End If

        Dim hrsDeltaPhiross As Double
        ' Our dryer's pressure drop must be above zero.
        hrsDeltaPhiross = IIf(txtDeltaPiLanrotec.Text = "", "0", txtDeltaPiLanrotec.Text)
        If hrsDeltaPhiross <= 0 Then
            MsgBox("Insert a valid value!")
            txtDeltaPiLanrotec.BackColor = Color.FromArgb(255, 221, 221)
            Label20.Visible = True
            Label8.Visible = True
            Return
        End If

        '-------------------------------------
        Dim cmpPortata As Double
        ' The competitor's flow must be above zero, as it divides the flow ratio in PortataNorm.
        cmpPortata = IIf(txtPortataConcorrenza.Text = "", "0", txtPortataConcorrenza.Text)
        If cmpPortata <= 0 Then
            MsgBox("Insert a valid value!")
            txtPortataConcorrenza.BackColor = Color.FromArgb(255, 221, 221)
            Label15.Visible = True
            Label8.Visible = True
            Return
        End If
        Dim cmpPerdite As Double
        ' The competitor's measured pressure drop must be above zero.
        cmpPerdite = IIf(txtPerditeConcorrenza.Text = "", "0", txtPerditeConcorrenza.Text)
        If cmpPerdite <= 0 Then
            MsgBox("Insert a valid value!")
            txtPerditeConcorrenza.BackColor = Color.FromArgb(255, 221, 221)
            Label16.Visible = True
            Label8.Visible = True
            Return
        End If


        '-----------------------------------------------------------------------------------------------------
        ' ho superato tutta la serie di controlli delle case form, posso pertanto calcolare quanto richiesto
        ' partendo dai dati noti
        '-----------------------------------------------------------------------------------------------------

        Dim cTot_conv As Double = 0.0       ' costo dell'energia al kWh
        ' Both conversion results stay 0 when CDbl throws, which would give zero yearly costs
        ' below.
        Dim oreAnno_conv As Double = 0.0    ' ore funzionamento annuali
        ' verifico qual è il separatore decimale applicato da windows
        Try
            ' The Leave handler has already turned dots into the current decimal separator; this
            ' repeats it for the energy price. CDbl then parses with the current culture, and a failure leaves 0.
            cTot_conv = CDbl(TextBox7.Text.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
        Catch ex As Exception
        End Try

        Try
            ' Hours are parsed again with CDbl; the check above already made sure the value is
            ' positive.
            oreAnno_conv = CDbl(TextBox4.Text)
        Catch ex As Exception
        End Try

        ' --------------------------------------------------------------------------------------------
        ' dati necessari al calcolo
        ' --------------------------------------------------------------------------------------------

        Dim cmpPotenza As Double = 0.0       'kW
        ' Both power variables are read from the same text box below, so they hold the same value.
        Dim cmpPotenza_conv As Double = 0.0  'kW
        Dim NSdryerPerditeCarico As Double = 0.0 ' espresso in kW
        Dim NSdryerDPI As Double = 0.0 ' espresso in kW
        Dim NSdryerConsumoSpurgo As Double = 0.0 ' espresso in kW
        Dim hiCmpDryerPerditeCarico As Double = 0.0 ' espresso in kW

        Try
            cmpPotenza_conv = CDbl(txtPotCmpAria.Text)
        Catch ex As Exception
        End Try

        Try
            cmpPotenza = CDbl(txtPotCmpAria.Text)
        Catch ex As Exception
        End Try

        ' potenza dovuta alle perdite di carico del ns essiccatore
        '-----------------
        ' - 0.08 è la quota di potenza del compressore per ogni bar di perdita di carico
        ' - metto a moltiplicare per cmbPerditeCaricoUM.Tag perché in kPa ho un valore diverso rispetto che in mbar
        Try
            ' Multiplying by Tag turns mbar into kPa, and dividing by 100 turns kPa into bar.
            ' Example: 20 kPa with 55 kW gives 20 × 55 × 0.08 / 100 = 0.88 kW; 200 mbar × 0.1
            ' gives the same 20 kPa.
            NSdryerPerditeCarico = txtDeltaPiLanrotec.Text * cmbPerditeCaricoUM.Tag
            NSdryerPerditeCarico = NSdryerPerditeCarico * cmpPotenza_conv * 0.08 / 100
        Catch ex As Exception
        End Try

        ' potenza dovuta alle perdite di carico del dryer concorrente
        '--------------------------
        Try
            ' The same formula as above, applied to the competitor drop already normalised to our
            ' flow; a conversion failure leaves 0.
            NSdryerDPI = txtPerditeConcorrenzaNormalizzate.Text * cmbPerditeCaricoUM.Tag
            NSdryerDPI = NSdryerDPI * cmpPotenza * 0.08 / 100
        Catch ex As Exception
        End Try

        ' consumo del ns essiccatore
        Try
            ' The text converts implicitly to Double; our consumption is taken as kW.
            NSdryerConsumoSpurgo = txtConsumoLanrotec.Text
        Catch ex As Exception
        End Try

        ' consumo del dryer concorrente
        Try
            ' The competitor consumption from txtValori3, also taken as kW.
            hiCmpDryerPerditeCarico = txtValori3.Text
        Catch ex As Exception
        End Try


        Dim ris1nostro As Double = 0
        Dim ris1Cmp As Double = 0

        ' Yearly cost = (pressure-loss kW + consumption kW) × price per kWh × hours. Example:
        ' (0.88 + 1.2) × 0.15 × 8,000 = 2,496.
        ris1nostro = (NSdryerPerditeCarico + NSdryerConsumoSpurgo) * cTot_conv * oreAnno_conv
        ris1Cmp = (NSdryerDPI + hiCmpDryerPerditeCarico) * cTot_conv * oreAnno_conv


        ' These formatted texts, not the Double values, are what the print and PDF routines
        ' output.
        txtRisNostro.Text = Format(ris1nostro, "#,##0.00")
        txtRisConcorrenza.Text = Format(ris1Cmp, "#,##0.00")
        ' Both results are rounded before subtracting, so the difference shown matches the two
        ' rounded figures on screen.
        txtDeltaCosto.Text = Format(Math.Round(ris1Cmp, 2) - Math.Round(ris1nostro, 2), "#,##0.00")
        ' The colour follows the unrounded difference, and a difference of exactly zero counts as
        ' green.
        If ris1Cmp - ris1nostro >= 0 Then
            txtDeltaCosto.BackColor = Color.LightGreen
            txtDeltaCosto.ForeColor = Color.Black
        Else
            txtDeltaCosto.BackColor = Color.Red
            txtDeltaCosto.ForeColor = Color.White
        End If

        Dim risDeltaPrez As Double = 0
        Try
            ' Price difference is ours minus the competitor's; both texts are numeric by now, so
            ' the Catch only guards odd input.
            risDeltaPrez = (CDbl(txtValoriH.Text) - CDbl(txtValoriC.Text))
        Catch ex As Exception
        End Try

        ' These are the savings per year. Payback = price difference / savings; for example, 3,000
        ' / 1,200 = 2.50 years. When the price difference is positive and the savings are exactly
        ' 0, txtPayBack shows that there is no payback.
        Dim risEstalvi As Double = ris1Cmp - ris1nostro
        ' Only the first branch assigns risPayBack; every branch writes its result straight to
        ' txtPayBack.
        Dim risPayBack As Double
        ' condizioni risultato
        ' 1) risdifferenzaPrezzo <=0 & risEstalvi>=0
        ' 2) risdifferenzaPrezzo <=0 & risEstalvi<0
        ' 3) risdifferenzaPrezzo > 0 & risEstalvi<0
        ' 4) risdifferenzaPrezzo > 0 & risEstalvi>0


        ' condizione 1: 
        ' ---------------------------------------------------------------------------
        ' nostro dryer costa meno comprato ed è più compertitivo di efficenza 
        ' andrebbe certamente comprato, pay back = 0.00
        If (risDeltaPrez <= 0 And risEstalvi >= 0) Then
            ' Our price is not higher and the competitor costs at least as much to run: payback
            ' shows 0.
            risPayBack = 0
            ' il payback deve essere 0 in quanto di fatto l'ns prodotto non andrebbe ammortizzato
            ' pertanto trattasi di 0
            txtPayBack.Text = 0

        ElseIf (risDeltaPrez <= 0 And risEstalvi < 0) Then
            ' nostro dryer costa meno comprato ma non è competitivo economicamente
            ' andrebbe certamente comprato se si analizza il costo di proprietà
            txtPayBack.Text = "No payback!"
        ElseIf (risDeltaPrez > 0 And risEstalvi <= 0) Then
            ' nostro dryer costa di più e non è più competitivo
            ' non andrebbe acquistato in quanto non ottiene ne vantaggio sul costo di proprietà
            ' nè sull'efficienza ne quindi tantomeno sull'ammortizzazione del costo di acquisto
            txtPayBack.Text = "No payback!"
        ElseIf (risDeltaPrez > 0 And risEstalvi > 0) Then
            ' ho un risultato scontato, ovvero se costa di più ed ho un esborzo economico
            ' compensabile solo con l'energy saving, andrà valutato un tempo di recupero

            txtPayBack.Text = Format(risDeltaPrez / risEstalvi, "0.00")

        Else

        End If

    End Sub
    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' PrintDoc draws through PrintDoc_PrintPage below; any exception from the dialog or the
    ''' printing is shown in a message box.
    ''' </summary>
    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        Try
            ' The dialog edits PrintDoc's printer settings because the document is assigned before
            ' showing it.
            Dim pd As PrintDialog = New PrintDialog()
            pd.Document = PrintDoc
            If (pd.ShowDialog() = DialogResult.OK) Then
                ' The printer chosen in the dialog is copied onto PrintDoc before printing.
                ' Cancelling prints nothing, and any print error is shown to the user.
                PrintDoc.PrinterSettings = pd.PrinterSettings
                PrintDoc.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The page is a fixed layout of labels and current text box values; the form's state is not
    ''' changed.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage
        ' Any failing statement is skipped, so a missing logo file leaves the page without the
        ' logo while the rest is still drawn.
        On Error Resume Next

        ' Type.GetType returns Nothing when the Mono runtime type does not exist, so the scaling
        ' is applied only under Mono.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.PageUnit = GraphicsUnit.Point : e.Graphics.ScaleTransform(0.72, 0.72) ' Mono pone i testi in punti: qui 1 = 1/100 di pollice come in Windows
        ' Only the logo and the footer use the margins; the text rows use fixed coordinates.
        Dim leftMargin As Integer = e.MarginBounds.X
        Dim topMargin As Integer = e.MarginBounds.Y

        Dim progressivoRiga As Integer = 0      ' numero progressivo riga

        ' Called before StampaRow(0) to StampaRow(2) are read below.
        Call RecuperaRigheDiStampa()      ' recupero le righe della stampante

        ' The logo is drawn at 70% of its pixel size and disposed right after, which releases the
        ' file.
        Dim Img As System.Drawing.Image = Drawing.Image.FromFile(strLogo)
        Dim wImg As Integer = Img.Width * 0.7
        Dim hImg As Integer = Img.Height * 0.7
        e.Graphics.DrawImage(Img, leftMargin + 165, 30, wImg, hImg)
        Img.Dispose()

        ' Labels go in a column at x = 32 and values at x = 550; rows advance by 22 and sections
        ' by 55.
        Dim x As Integer = 1 * 32
        Dim y As Integer = topMargin + 100

        Dim linePen As Pen = Pens.Black
        Dim textBrush As SolidBrush = New SolidBrush(Drawing.Color.Black)

        ' Header rule, then three rows of StampaRow labels with the date, reference and customer
        ' next to them.
        e.Graphics.DrawLine(linePen, x, y, x + 700, y)
        y += 25
        e.Graphics.DrawString(Variabili_Pubbliche.StampaRow(0), New Font("arial", 10, FontStyle.Regular), textBrush, x, y)
        ' Today is converted to text with the current culture's short date format.
        e.Graphics.DrawString(Today, New Font("arial", 10, FontStyle.Regular), textBrush, x + 150, y)
        y += 25
        e.Graphics.DrawString(Variabili_Pubbliche.StampaRow(1), New Font("arial", 10, FontStyle.Regular), textBrush, x, y)
        e.Graphics.DrawString(Variabili_Pubbliche.RIFERIMENTO, New Font("arial", 10, FontStyle.Regular), textBrush, x + 150, y)
        y += 25
        e.Graphics.DrawString(Variabili_Pubbliche.StampaRow(2), New Font("arial", 10, FontStyle.Regular), textBrush, x, y)
        e.Graphics.DrawString(Variabili_Pubbliche.CLIENTE, New Font("arial", 10, FontStyle.Regular), textBrush, x + 150, y)

        y += 32
        e.Graphics.DrawLine(linePen, x, y, x + 720, y)
        y += 45

        ' costo dell'energia
        e.Graphics.DrawString(lblCostoEnergia.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        ' Each value is printed with the unit or currency text box next to it.
        e.Graphics.DrawString(TextBox7.Text & " " & TextBox10.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        y += 22
        ' ore anno operative
        x = 1 * 32
        e.Graphics.DrawString(lblOreAnno.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(TextBox4.Text & " " & TextBox6.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        y += 22
        ' efficenza
        x = 1 * 32
        e.Graphics.DrawString(lblEfficenza.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(txtEffCmpAria.Text & " " & cmbEffCmpAriaUM.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        y += 22
        ' potenza compressore aria
        x = 1 * 32
        e.Graphics.DrawString(lblPotenza.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(txtPotCmpAria.Text & " " & txtPotCmpAriaUM.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)

        y += 55
        ' --------------------------------------------------------------------------------------------------------------------
        ' nostro dryer
        ' --------------------------------------------------------------------------------------------------------------------
        x = 1 * 32
        e.Graphics.DrawString(lblDetail_2.Text, New Font("arial", 12, FontStyle.Underline), textBrush, x, y)
        y += 40

        ' modello dryer
        e.Graphics.DrawString(lblModelDryer.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        ' The model is followed by the nominal frequency taken in Load, or by nothing when that
        ' label is empty.
        e.Graphics.DrawString(txtModelDryer.Text & " - " & Label21.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        y += 22
        ' prezzo di acquisto
        x = 1 * 32
        e.Graphics.DrawString(lblBuyPrice.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(txtValoriH.Text & " " & TextBox3.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        y += 22
        x = 1 * 32
        e.Graphics.DrawString(lblFullLoadPres.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(txtConsumoLanrotec.Text & " " & TextBox5.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        y += 22
        x = 1 * 32
        e.Graphics.DrawString(lblPressureDropAt.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(txtDeltaPiLanrotec.Text & " " & cmbPerditeCaricoUM.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)

        y += 55
        ' --------------------------------------------------------------------------------------------------------------------
        ' dryer concorrente
        ' --------------------------------------------------------------------------------------------------------------------
        x = 1 * 32
        e.Graphics.DrawString(lblConcorrenza.Text, New Font("arial", 12, FontStyle.Underline), textBrush, x, y)
        y += 40
        ' prezzo di acquisto
        x = 1 * 32
        e.Graphics.DrawString(Label3.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(txtValoriC.Text & " " & TextBox12.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        y += 22
        ' consumo compressore
        x = 1 * 32
        e.Graphics.DrawString(Label4.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(txtValori3.Text & " " & TextBox9.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        y += 22
        ' perdite
        x = 1 * 32
        e.Graphics.DrawString(Label13.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(txtPerditeConcorrenzaNormalizzate.Text & " " & TextBox13.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        y += 22
        x = 1 * 32
        ' portata
        Dim strToPrint As String = "(" & Label2.Text & " " & txtPortataConcorrenza.Text & " " & TextBox2.Text & ", " & Label5.Text & " " & txtPerditeConcorrenza.Text & " " & txtPressureDropMaxAirFlow.Text & ")"
        ' The competitor's measured flow and drop are printed in brackets on one line, with their
        ' current unit texts.
        e.Graphics.DrawString(strToPrint, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)

        ' --------------------------------------------------------------------------------------------------------------------
        ' risultati finali
        ' --------------------------------------------------------------------------------------------------------------------
        y += 55
        x = 1 * 32
        x = 1 * 32
        ' The result rows print the captions set in Load or by TraduciForm, with the values from
        ' the last calculation.
        e.Graphics.DrawString(lblPriceDifference.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(txtRisNostro.Text & " " & TextBox3.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        y += 22
        x = 1 * 32
        e.Graphics.DrawString(Label6.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(txtRisConcorrenza.Text & " " & TextBox3.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        y += 22
        x = 1 * 32
        e.Graphics.DrawString(Label14.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(txtDeltaCosto.Text & " " & TextBox3.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        y += 22
        x = 1 * 32
        e.Graphics.DrawString(Label7.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)
        x = 550
        e.Graphics.DrawString(txtPayBack.Text, New Font("arial", 9, FontStyle.Regular), textBrush, x, y)


        ' stampo in fondo pagina alla pagina
        Dim HeaderRec As Rectangle = New Rectangle(e.MarginBounds.X, e.MarginBounds.Bottom - 10, e.MarginBounds.Width, e.PageBounds.Bottom - e.MarginBounds.Bottom)


        ' The footer is centred horizontally in a strip starting 10 units above the bottom margin
        ' and reaching the page edge.
        Dim Centrato As StringFormat = New StringFormat
        Centrato.LineAlignment = StringAlignment.Near
        Centrato.Alignment = StringAlignment.Center

        e.Graphics.DrawString("Software: " & Variabili_Pubbliche.programma, New Font("arial", 9, FontStyle.Regular), textBrush, HeaderRec, Centrato)
        ' The brush was created in this handler and is released once drawing ends.
        textBrush.Dispose()


    End Sub

    ' -------------------------------------------------------------------------------
    ' Stampa la form in formato pdf
    ' -------------------------------------------------------------------------------
    Private Sub PrintDoc_PrintPDF()
        ' Any failure, including a model name that is not a valid file name, skips only that
        ' statement. A failed delete or save is reported, and no file is opened.
        On Error Resume Next
        ' Called before the first XFont is constructed below.
        FontResolver.Imposta()
        ' A one-page PDF document; drawing goes through gfx on that page.
        Dim mydoc As New PdfSharp.Pdf.PdfDocument()
        Dim page As PdfSharp.Pdf.PdfPage = mydoc.AddPage()
        ' font dei testi
        Dim font As New PdfSharp.Drawing.XFont("Arial", 14, PdfSharp.Drawing.XFontStyleEx.Regular)
        Dim fontBold As New PdfSharp.Drawing.XFont("Arial", 14, PdfSharp.Drawing.XFontStyleEx.Bold)

        Dim fontSottolineato As New PdfSharp.Drawing.XFont("Arial", 12, PdfSharp.Drawing.XFontStyleEx.Underline)
        Dim fontTesto As New PdfSharp.Drawing.XFont("Arial", 9, PdfSharp.Drawing.XFontStyleEx.Regular)
        Dim fontRiferimento As New PdfSharp.Drawing.XFont("Arial", 10, PdfSharp.Drawing.XFontStyleEx.Regular)
        Dim fontFirma As New PdfSharp.Drawing.XFont("Arial", 7, PdfSharp.Drawing.XFontStyleEx.Italic)
        Dim fontFirmaRevisione As New PdfSharp.Drawing.XFont("Arial", 8.5, PdfSharp.Drawing.XFontStyleEx.Italic)
        Dim fontRiferimentoFirma As New PdfSharp.Drawing.XFont("Arial", 7, PdfSharp.Drawing.XFontStyleEx.Regular)

        Dim format As New PdfSharp.Drawing.XStringFormat
        format.Alignment = PdfSharp.Drawing.XStringAlignment.Center
        format.LineAlignment = PdfSharp.Drawing.XLineAlignment.Far

        Dim rect As New PdfSharp.Drawing.XRect
        Dim gfx As PdfSharp.Drawing.XGraphics = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
        '----------------------------------------------------------------------------------------------------------------
        Dim leftMarginPDF As Integer = 10
        Dim topMarginPDF As Integer = 10

        Dim progressivoRiga As Integer = 0      ' numero progressivo riga

        Call RecuperaRigheDiStampa()

        Dim imgPDF As PdfSharp.Drawing.XImage = PdfSharp.Drawing.XImage.FromFile(strLogo)
        ' PointWidth and PointHeight are the image size in points, scaled to 70% as on the printed
        ' page.
        Dim wImgPDF As Integer = imgPDF.PointWidth * 0.7
        Dim hImgPDF As Integer = imgPDF.PointHeight * 0.7
        gfx.DrawImage(imgPDF, leftMarginPDF + 165, 30, wImgPDF, hImgPDF)

        Dim xPDF As Integer = 1 * 32
        Dim yPDF As Integer = topMarginPDF + 100

        Dim linePen = PdfSharp.Drawing.XPens.Black
        Dim textBrush = PdfSharp.Drawing.XBrushes.Black

        gfx.DrawLine(linePen, xPDF, yPDF, xPDF + 600, yPDF)
        yPDF += 25
        gfx.DrawString(StampaRow(0), fontRiferimento, textBrush, xPDF, yPDF)
        ' The date is drawn as text in the current culture's short date format.
        gfx.DrawString(Today, fontRiferimento, textBrush, xPDF + 150, yPDF)
        yPDF += 25
        gfx.DrawString(StampaRow(1), fontRiferimento, textBrush, xPDF, yPDF)
        gfx.DrawString(Variabili_Pubbliche.RIFERIMENTO, fontRiferimento, textBrush, xPDF + 150, yPDF)
        yPDF += 25
        gfx.DrawString(StampaRow(2), fontRiferimento, textBrush, xPDF, yPDF)
        gfx.DrawString(Variabili_Pubbliche.CLIENTE, fontRiferimento, textBrush, xPDF + 150, yPDF)

        yPDF += 32
        gfx.DrawLine(linePen, xPDF, yPDF, xPDF + 600, yPDF)
        yPDF += 45

        ' costo dell'energia
        gfx.DrawString(lblCostoEnergia.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        ' Rows follow the same order and spacing as the printed page, using fontTesto for body
        ' text.
        gfx.DrawString(TextBox7.Text & " " & TextBox10.Text, fontTesto, textBrush, xPDF, yPDF)
        yPDF += 22
        ' ore anno operative
        xPDF = 1 * 32
        gfx.DrawString(lblOreAnno.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(TextBox4.Text & " " & TextBox6.Text, fontTesto, textBrush, xPDF, yPDF)
        yPDF += 22
        ' efficenza
        xPDF = 1 * 32
        gfx.DrawString(lblEfficenza.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtEffCmpAria.Text & " " & cmbEffCmpAriaUM.Text, fontTesto, textBrush, xPDF, yPDF)
        yPDF += 22
        ' potenza compressore aria
        xPDF = 1 * 32
        gfx.DrawString(lblPotenza.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtPotCmpAria.Text & " " & txtPotCmpAriaUM.Text, fontTesto, textBrush, xPDF, yPDF)

        yPDF += 55
        ' --------------------------------------------------------------------------------------------------------------------
        ' nostro dryer
        ' --------------------------------------------------------------------------------------------------------------------
        xPDF = 1 * 32
        ' Section headings use the underlined 12-point font.
        gfx.DrawString(lblDetail_2.Text, fontSottolineato, textBrush, xPDF, yPDF)
        yPDF += 40

        ' modello dryer
        gfx.DrawString(lblModelDryer.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtModelDryer.Text & " - " & Label21.Text, fontTesto, textBrush, xPDF, yPDF)
        yPDF += 22
        ' prezzo di acquisto
        xPDF = 1 * 32
        gfx.DrawString(lblBuyPrice.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtValoriH.Text & " " & TextBox3.Text, fontTesto, textBrush, xPDF, yPDF)
        yPDF += 22
        xPDF = 1 * 32
        gfx.DrawString(lblFullLoadPres.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtConsumoLanrotec.Text & " " & TextBox5.Text, fontTesto, textBrush, xPDF, yPDF)
        yPDF += 22
        xPDF = 1 * 32
        gfx.DrawString(lblPressureDropAt.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtDeltaPiLanrotec.Text & " " & cmbPerditeCaricoUM.Text, fontTesto, textBrush, xPDF, yPDF)

        yPDF += 55
        ' --------------------------------------------------------------------------------------------------------------------
        ' dryer concorrente
        ' --------------------------------------------------------------------------------------------------------------------
        xPDF = 1 * 32
        gfx.DrawString(lblConcorrenza.Text, fontSottolineato, textBrush, xPDF, yPDF)
        yPDF += 40
        ' prezzo di acquisto
        xPDF = 1 * 32
        gfx.DrawString(Label3.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtValoriC.Text & " " & TextBox12.Text, fontTesto, textBrush, xPDF, yPDF)
        yPDF += 22
        ' consumo compressore
        xPDF = 1 * 32
        gfx.DrawString(Label4.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtValori3.Text & " " & TextBox9.Text, fontTesto, textBrush, xPDF, yPDF)
        yPDF += 22
        ' perdite
        xPDF = 1 * 32
        gfx.DrawString(Label13.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtPerditeConcorrenzaNormalizzate.Text & " " & TextBox13.Text, fontTesto, textBrush, xPDF, yPDF)
        yPDF += 22
        xPDF = 1 * 32
        ' portata
        Dim strToPrint As String = "(" & Label2.Text & " " & txtPortataConcorrenza.Text & " " & TextBox2.Text & ", " & Label5.Text & " " & txtPerditeConcorrenza.Text & " " & txtPressureDropMaxAirFlow.Text & ")"
        gfx.DrawString(strToPrint, fontTesto, textBrush, xPDF, yPDF)

        ' --------------------------------------------------------------------------------------------------------------------
        ' risultati finali
        ' --------------------------------------------------------------------------------------------------------------------
        yPDF += 55
        xPDF = 1 * 32
        xPDF = 1 * 32
        gfx.DrawString(lblPriceDifference.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtRisNostro.Text & " " & TextBox3.Text, fontTesto, textBrush, xPDF, yPDF)
        yPDF += 22
        xPDF = 1 * 32
        gfx.DrawString(Label6.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtRisConcorrenza.Text & " " & TextBox3.Text, fontTesto, textBrush, xPDF, yPDF)
        yPDF += 22
        xPDF = 1 * 32
        gfx.DrawString(Label14.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtDeltaCosto.Text & " " & TextBox3.Text, fontTesto, textBrush, xPDF, yPDF)
        yPDF += 22
        xPDF = 1 * 32
        gfx.DrawString(Label7.Text, fontTesto, textBrush, xPDF, yPDF)
        xPDF = 450
        gfx.DrawString(txtPayBack.Text, fontTesto, textBrush, xPDF, yPDF)

        ' salvo il file in PDF
        Dim filename As String = txtModelDryer.Text & ".pdf"

        ' Errors skipped while drawing would otherwise still be set in Err and trigger the message
        ' below, so the check after the save covers only the delete and the save.
        Err.Clear()
        ' The file name is the model text plus ".pdf", relative to the current directory; an
        ' existing file of that name is replaced.
        If (IO.File.Exists(filename)) Then
            IO.File.Delete(filename)
        End If
        mydoc.Save(filename)
        If Err.Number <> 0 Then
            MsgBox(Err.Description)
            Exit Sub
        End If
        ' Opens the saved PDF with the program associated with the file type; under Resume Next a
        ' failure here is skipped silently.
        Process.Start(filename)

        Dim Centrato As StringFormat = New StringFormat
        Centrato.LineAlignment = StringAlignment.Near
        Centrato.Alignment = StringAlignment.Center

    End Sub

    ' ********************************************************************************************************************
    ' Routine per gestire le traduzioni richieste
    ' ********************************************************************************************************************
    Private Sub TraduciForm()
        ' Any failure while connecting or querying is caught, leaving the captions set in Load;
        ' the label update after the Try still runs.
        Try
            Using cn As New OleDbConnection
            cn.ConnectionString = My.Settings.DryRatingConnectionString1
            cn.Open()
            Dim dt As New DataTable
            Dim query As String
            ' The column name is the language code in brackets with "]" doubled, so the code
            ' cannot close the bracket early. Only rows for this form are read.
            query = "SELECT NomeControllo ,[" & Replace(language, "]", "]]") & "] FROM tbl_DryRating where form='frmCostComp'"
            Dim da As New OleDbDataAdapter(query, cn)
            ' The table is filled before the connection is closed, so the loop works on the
            ' in-memory rows.
            da.Fill(dt)
            cn.Close()
            Dim row As DataRow
            For Each row In dt.Rows
                ' leggo da tabella
                Dim strCampo As String
                Try
                    ' salvo il nome del conrollo
                    strCampo = row.Item("NomeControllo")
                    ' Find searches nested containers too, and the first match gets the text from
                    ' the language column. A name with no match throws an index error, which skips
                    ' that row.
                    Me.Controls.Find(row.Item("NomeControllo"), True)(0).text = row(1)
                Catch ex As Exception
                End Try
            Next
            End Using
        Catch ex As Exception
        End Try

        ' The base caption is saved after translation, then the flow in the current unit and
        ' flowUM are appended; a flow of 10 in m³/min gives "caption 10.0 m³/min".
        strPressureLabel = lblPressureDropAt.Text
        lblPressureDropAt.Text = strPressureLabel & " " & Format(LanrotecPortataRichiesta * cmbEffCmpAriaUM.Tag, "0.0") & " " & flowUM
        ' Label13 repeats the same caption for the competitor's normalised drop.
        Label13.Text = lblPressureDropAt.Text
    End Sub

    ' ***************************************************************************************************************************
    ' funzione per controllare che tutti i campi della form siano stati validati
    ' ***************************************************************************************************************************
    Private Function controlloCampiValidi() As Boolean

        ' Returns False while any TextBox directly on the form still has the pink error colour.
        Dim rit As Boolean = True

        ' Me.Controls lists only top-level controls, so text boxes inside containers are not
        ' visited.
        For Each c As Control In Me.Controls
            If TypeOf c Is TextBox Then

                ' Colours are compared by ARGB value, since comparing Color structures also
                ' compares how the colour was created.
                Dim numErrore As Integer = System.Drawing.Color.FromArgb(255, 221, 221).ToArgb

                Dim val As Double
                Try
                    val = CDbl(c.Text) ' verifiche logiche
                Catch ex As Exception
                End Try

                ' Only the colour decides the result; the parse above does not change rit.
                If c.BackColor.ToArgb() = numErrore Then
                    rit = False
                End If


            End If

        Next
        Return rit
    End Function

    ' ************************************************************************************************************************
    ' gestisce gli eventi KeyPress per ogni textBox e ComboBox della form
    ' ************************************************************************************************************************
    Private Sub txtValori6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValoriH.KeyPress
        ' A key press clears this field's mark first, so the field no longer counts when
        ' controlloCampiValidi decides whether to hide the general Label8.
        txtValoriH.BackColor = SystemColors.Window
        Label1.Visible = False
        If controlloCampiValidi() = True Then Label8.Visible = False
    End Sub

    Private Sub txtValori2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValoriC.KeyPress
        ' Clears the mark for the competitor price; Label9 is this field's own warning label.
        txtValoriC.BackColor = SystemColors.Window
        Label9.Visible = False
        If controlloCampiValidi() = True Then Label8.Visible = False
    End Sub

    Private Sub TextBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox7.KeyPress
        ' Clears the energy price mark set by btnCalculate_Click.
        TextBox7.BackColor = SystemColors.Window
        Label12.Visible = False
        If controlloCampiValidi() = True Then Label8.Visible = False
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        ' Clears the yearly hours mark.
        TextBox4.BackColor = SystemColors.Window
        Label11.Visible = False
        If controlloCampiValidi() = True Then Label8.Visible = False
    End Sub

    Private Sub txtValori3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValori3.KeyPress
        ' Clears the competitor consumption mark.
        txtValori3.BackColor = SystemColors.Window
        Label10.Visible = False
        If controlloCampiValidi() = True Then Label8.Visible = False
    End Sub


    Private Sub txtPortataConcorrenza_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPortataConcorrenza.KeyPress
        ' Clears the competitor flow mark.
        txtPortataConcorrenza.BackColor = SystemColors.Window
        Label15.Visible = False
        If controlloCampiValidi() = True Then Label8.Visible = False
    End Sub

    Private Sub txtPerditeConcorrenza_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPerditeConcorrenza.KeyDown, txtPortataConcorrenza.KeyDown
        ' Enter in either competitor field recomputes the normalised drop at once and moves focus
        ' to Calculate; leaving the field also runs the Leave handler below.
        If e.KeyCode = Keys.Enter Then
            Call CalcolaPortataPerdite()
            btnCalculate.Focus()
        End If
    End Sub
    Private Sub txtPerditeConcorrenza_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPerditeConcorrenza.KeyPress
        ' Clears the competitor pressure drop mark.
        txtPerditeConcorrenza.BackColor = SystemColors.Window
        Label16.Visible = False
        If controlloCampiValidi() = True Then Label8.Visible = False
    End Sub

    ' ************************************************************************************************************************
    ' Sezione di gestione delle efficenze e potenze del compressore dell'aria
    ' ************************************************************************************************************************
    ' ***************************************************************************************************
    ' Gestione della selezione dei radio button per optare per potenza od efficenza 
    ' potenza per inserire potenza
    ' efficenza per inserire efficenza
    ' ***************************************************************************************************
    Private Sub rbtEfficenza_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtPotenza.CheckedChanged, rbtEfficenza.CheckedChanged
        ' Both radio buttons use this handler, and rbtPotenza is always set to the opposite of
        ' rbtEfficenza, so exactly one input mode is enabled.
        rbtPotenza.Checked = Not rbtEfficenza.Checked
        txtPotCmpAria.Enabled = rbtPotenza.Checked
        txtPotCmpAriaUM.Enabled = rbtPotenza.Checked
        txtEffCmpAria.Enabled = Not rbtPotenza.Checked
        cmbEffCmpAriaUM.Enabled = Not rbtPotenza.Checked


        ' Both captions are reset to black first, then the inactive one is greyed.
        lblEfficenza.ForeColor = Color.Black
        lblPotenza.ForeColor = Color.Black

        If rbtEfficenza.Checked Then
            lblPotenza.ForeColor = Color.DarkGray
        Else
            lblEfficenza.ForeColor = Color.DarkGray
        End If
    End Sub

    ' ******************************************************************************************************************************************
    ' questa routine calcola la potenza del cmp di aria dell'utente, in seguito all'inserimento da parte di esso 
    ' della sua efficenza. l'efficenza è espressa in kw / (m³/min)
    ' ******************************************************************************************************************************************
    Private Sub txtEffCmpAria_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEffCmpAria.Leave

        ' A non-numeric entry leaves the efficiency and power unchanged.
        If Not (IsNumeric(txtEffCmpAria.Text)) Then Exit Sub            ' verifiche logiche
        cmpAriaEfficenza = CDbl(txtEffCmpAria.Text)
        ' Power = flow × efficiency in the current unit: 10 m³/min × 5.5 = 55 kW, or 600 m³/h ×
        ' 0.0917 = 55 kW.
        cmpAriaPotenza = LanrotecPortataRichiesta * cmbEffCmpAriaUM.Tag * cmpAriaEfficenza           ' questo è la potenza espressa in  kw
        txtPotCmpAria.Text = Format(cmpAriaPotenza, "0.0")
    End Sub

    ' ******************************************************************************************************************************************
    ' questa routine calcola l'efficenza del cmp di aria dell'utente, in seguito all'inserimento da parte di esso 
    ' della sua potenza. la potenza qui è espressa in kw
    ' ******************************************************************************************************************************************
    Private Sub txtPotCmpAria_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPotCmpAria.Leave
        ' A non-numeric entry leaves the power and efficiency unchanged.
        If Not (IsNumeric(txtPotCmpAria.Text)) Then Exit Sub            ' verifiche logiche
        cmpAriaPotenza = CDbl(txtPotCmpAria.Text)
        ' With no flow, efficiency is set to 0 instead of dividing by zero.
        If LanrotecPortataRichiesta > 0 Then
            ' The reverse of txtEffCmpAria_Leave: 55 kW / 600 m³/h ≈ 0.0917.
            cmpAriaEfficenza = cmpAriaPotenza / cmbEffCmpAriaUM.Tag / LanrotecPortataRichiesta       ' questa è l'efficenza del cmp in kw / m³/min
        Else
            cmpAriaEfficenza = 0
        End If
        txtEffCmpAria.Text = Format(cmpAriaEfficenza, "0.0###")
    End Sub

    ' ********************************************************************************************************************
    ' torna le perdite di carico normalizzate rispetto maxAirFlowRate 
    ' visto che il calcolo delle perdite è fatto per ns essiccatore ad una portata di w1
    ' avrò di conseguenza una differenze in pressione di Dpi1
    ' se maxAirFlowRate = w1 allora il valore corrispondente delle perdite sarà pari a Dpi1
    ' *******************************************************************************************************************
    Private Function PortataNorm(ByVal w1 As Double, ByVal Dpi1 As Double, ByVal w2 As Double) As Double
        ' Scales the competitor's drop from its flow w1 to our flow w2 as Dpi1 × (w2 / w1)^1.8;
        ' equal flows return Dpi1 unchanged.
        Dim rit As Double = 0.0

        ' verifiche logiche
        If w1 = 0 Then Return rit

        ' Example: w1 = 12, Dpi1 = 20 kPa, w2 = 10 gives (10/12)^1.8 × 20 ≈ 0.720 × 20 ≈ 14.40
        ' kPa.
        rit = Math.Pow(w2 / w1, 1.8) * Dpi1

        Return rit
    End Function
    ''' <summary>
    ''' Leaving either competitor field refreshes the normalised drop.
    ''' </summary>
    Private Sub txtPortataConcorrenza_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPortataConcorrenza.Leave, txtPerditeConcorrenza.Leave
        Call CalcolaPortataPerdite()
    End Sub
    Private Sub CalcolaPortataPerdite()

        ' If either text is not numeric, the normalised drop keeps its previous value.
        If Not (IsNumeric(txtPortataConcorrenza.Text)) Then Exit Sub
        If Not (IsNumeric(txtPerditeConcorrenza.Text)) Then Exit Sub

        ' calcoli parziali nel calcolo delle perdite
        Dim w1 As Double = CDbl(txtPortataConcorrenza.Text)
        Dim Dpi1 As Double = CDbl(txtPerditeConcorrenza.Text)
        ' la notra portata viene espressa in base all'um scelta
        Dim w2 As Double = LanrotecPortataRichiesta * cmbEffCmpAriaUM.Tag
        ' w1 and w2 are in the same unit because the unit handler rescales the competitor flow
        ' text and LanrotecPortataRichiesta together.
        Dim PerditeNormalizzate As Double = PortataNorm(w1, Dpi1, w2)
        ' The result is written in the pressure unit the two drops are shown in, so no conversion
        ' is needed.
        txtPerditeConcorrenzaNormalizzate.Text = Format(PerditeNormalizzate, "0.00")

    End Sub

    ' ********************************************************************************************
    ' Gestione dell'um interna a seguito della selezione all'interno del combobox  
    ' cmbEffCmpAriaUM
    ' ********************************************************************************************

    Private Sub cmbEffCmpAriaUM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEffCmpAriaUM.SelectedIndexChanged
        ' Any failing statement is skipped; an empty competitor flow makes its CDbl fail, so that
        ' text stays as it is while the other values are still rescaled.
        On Error Resume Next      ' non gestisco le eccezzioni

        ' Equal indices mean nothing to convert; this also stops the handler when Load or this
        ' method sets the index already stored.
        If cmbEffCmpAriaUM.SelectedIndex = oldIndex1 Then Exit Sub

        ' The outer Select is the unit being left and the inner one the unit chosen. The factors
        ' used are 60 between m³/min and m³/h, 0.9317 between m³/h and Nm³/h, and 55.902, which
        ' equals 60 × 0.9317, between m³/min and Nm³/h.
        Select Case oldIndex1
            Case 0
                Select Case cmbEffCmpAriaUM.SelectedIndex
                    Case 0

                    Case 1
                        ' trasformo l'efficenza di m³/min in m³/h

                        cmpAriaEfficenza = cmpAriaEfficenza / 60
                        ' The label is rebuilt from strPressureLabel with the converted flow and
                        ' the new unit name.
                        lblPressureDropAt.Text = strPressureLabel & " " & Format(LanrotecPortataRichiesta * 60, "0.0") & " " & "m³/h"
                        Label13.Text = lblPressureDropAt.Text
                        TextBox2.Text = "m³/h"
                        ' The competitor flow text gets the same factor as our flow, so
                        ' PortataNorm keeps comparing like units.
                        txtPortataConcorrenza.Text = Format(CDbl(txtPortataConcorrenza.Text) * 60, "0.0")
                        ' Efficiency was divided by the factor the flow is multiplied by, so their
                        ' product, the power, is unchanged: 10 × 5.5 = 600 × 0.0917 = 55 kW.
                        LanrotecPortataRichiesta *= 60
                    Case 2
                        ' lo trasformo in Nm³/h
                        cmpAriaEfficenza = cmpAriaEfficenza / 55.902 ' ovvero la conversione per passare da m³/min a Nm³/h
                        ' The displayed flow is 60 × 0.9317 times the old one, which equals the
                        ' 55.902 factor applied to the stored flow below.
                        lblPressureDropAt.Text = strPressureLabel & " " & Format(LanrotecPortataRichiesta * 60 * 0.9317, "0.0") & " " & "Nm³/h"
                        Label13.Text = lblPressureDropAt.Text
                        TextBox2.Text = "Nm³/h"
                        txtPortataConcorrenza.Text = Format(CDbl(txtPortataConcorrenza.Text) * 60 * 0.9317, "0.0")
                        LanrotecPortataRichiesta *= 55.902

                End Select
            Case 1
                Select Case cmbEffCmpAriaUM.SelectedIndex
                    Case 0      ' m³/h lo trasformo in m³/min
                        cmpAriaEfficenza = cmpAriaEfficenza * 60
                        lblPressureDropAt.Text = strPressureLabel & " " & Format(LanrotecPortataRichiesta / 60, "0.0") & " " & "m³/min"
                        Label13.Text = lblPressureDropAt.Text
                        TextBox2.Text = "m³/min"
                        ' Dividing can give small numbers, so up to four decimals are kept here
                        ' instead of one.
                        txtPortataConcorrenza.Text = Format(CDbl(txtPortataConcorrenza.Text) / 60, "0.0###")
                        LanrotecPortataRichiesta /= 60
                    Case 1

                    Case 2      '  lo tarsformo in Nm³/h
                        ' Moving from m³/h to Nm³/h divides efficiency by the factor the flow is
                        ' multiplied by.
                        cmpAriaEfficenza = cmpAriaEfficenza / 0.9317
                        lblPressureDropAt.Text = strPressureLabel & " " & Format(LanrotecPortataRichiesta * 0.9317, "0.0") & " " & "Nm³/h"
                        Label13.Text = lblPressureDropAt.Text
                        TextBox2.Text = "Nm³/h"
                        txtPortataConcorrenza.Text = Format(CDbl(txtPortataConcorrenza.Text) * 0.9317, "0.0")
                        LanrotecPortataRichiesta *= 0.9317        ' mi serve per il drop pressure che deve essere a flow rate max

                End Select
            Case 2
                Select Case cmbEffCmpAriaUM.SelectedIndex
                    Case 0      '  lo trasformo in m³/min
                        ' The reverse of the m³/min to Nm³/h step: efficiency goes back up by
                        ' 55.902 and the flow down by the same factor.
                        cmpAriaEfficenza = cmpAriaEfficenza * 55.902
                        lblPressureDropAt.Text = strPressureLabel & " " & Format(LanrotecPortataRichiesta / 55.902, "0.0") & " " & "m³/min"
                        Label13.Text = lblPressureDropAt.Text
                        TextBox2.Text = "m³/min"
                        txtPortataConcorrenza.Text = Format(CDbl(txtPortataConcorrenza.Text) / 55.902, "0.0###")
                        LanrotecPortataRichiesta /= 55.902        ' mi serve per il drop pressure che deve essere a flow rate max
                    Case 1      '  lo trasformo in m³/h
                        ' Going back to m³/h multiplies efficiency by 0.9317 and divides the flow
                        ' by 0.9317.
                        cmpAriaEfficenza = cmpAriaEfficenza * 0.9317
                        lblPressureDropAt.Text = strPressureLabel & " " & Format(LanrotecPortataRichiesta / 0.9317, "0.0") & " " & "m³/h"
                        Label13.Text = lblPressureDropAt.Text
                        TextBox2.Text = "m³/h"
                        txtPortataConcorrenza.Text = Format(CDbl(txtPortataConcorrenza.Text) / 0.9317, "0.0")
                        LanrotecPortataRichiesta /= 0.9317        ' mi serve per il drop pressure che deve essere a flow rate max
                    Case 2


                End Select
            Case "cfm"

            Case "Scfm"
        End Select

        ' Both texts are refreshed; cmpAriaPotenza is not changed in this method, so the power
        ' text keeps its value.
        txtEffCmpAria.Text = Format(cmpAriaEfficenza, "0.0###")
        txtPotCmpAria.Text = Format(cmpAriaPotenza, "0.0")

        ' Stored last, so the next change converts from the unit now selected.
        oldIndex1 = cmbEffCmpAriaUM.SelectedIndex

    End Sub

    Private Sub CampiNumerici_Leave(sender As Object, e As EventArgs) Handles TextBox7.Leave, txtValori3.Leave, TextBox4.Leave, txtPotCmpAria.Leave, txtEffCmpAria.Leave, txtValoriH.Leave, txtValoriC.Leave, txtDeltaPiLanrotec.Leave, txtPortataConcorrenza.Leave, txtPerditeConcorrenza.Leave, txtPerditeConcorrenzaNormalizzate.Leave, txtConsumoLanrotec.Leave
        ' Each control listed in Handles is a TextBox, so the cast does not fail.
        Dim campo As TextBox = CType(sender, TextBox)
        ' Dots are turned into the decimal separator of the current culture.
        ' Every parse in this class follows the current culture.
        campo.Text = campo.Text.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)

    End Sub

    ' ********************************************************************************************
    ' Gestione dell'um interna a seguito della selezione all'interno del combobox  
    ' cmbPerditeCaricoUM
    ' ********************************************************************************************

    Private Sub cmbPerditeCaricoUM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPerditeCaricoUM.SelectedIndexChanged
        On Error Resume Next      ' non gestisco le eccezzioni

        ' Equal indices mean nothing to convert, which also covers the selection made in Load.
        If cmbPerditeCaricoUM.SelectedIndex = oldIndex2 Then Exit Sub

        ' 1 mbar is 0.1 kPa: moving to kPa divides the three drop texts by 10, moving to mbar
        ' multiplies by 10, so 20 kPa becomes 200 mbar. Tag stores the matching factor to kPa for
        ' btnCalculate_Click.
        Select Case cmbPerditeCaricoUM.SelectedIndex
            Case 0
                cmbPerditeCaricoUM.Tag = 1 ' kPa

                ' trasformo le perdite di carico in kPa
                txtPerditeConcorrenzaNormalizzate.Text = Format(CDbl(txtPerditeConcorrenzaNormalizzate.Text) / 10, "0.00")
                txtPerditeConcorrenza.Text = Format(CDbl(txtPerditeConcorrenza.Text) / 10, "0.00")
                txtDeltaPiLanrotec.Text = Format(CDbl(txtDeltaPiLanrotec.Text) / 10, "0.00")

            Case 1
                cmbPerditeCaricoUM.Tag = 0.1 ' mbar
                ' trasformo le perdite di carico in mbar
                txtPerditeConcorrenzaNormalizzate.Text = Format(CDbl(txtPerditeConcorrenzaNormalizzate.Text) * 10, "0.00")
                txtPerditeConcorrenza.Text = Format(CDbl(txtPerditeConcorrenza.Text) * 10, "0.00")
                txtDeltaPiLanrotec.Text = Format(CDbl(txtDeltaPiLanrotec.Text) * 10, "0.00")

        End Select

        ' The unit labels next to the competitor drops follow the combo text.
        txtPressureDropMaxAirFlow.Text = cmbPerditeCaricoUM.Text
        TextBox13.Text = cmbPerditeCaricoUM.Text

        ' Stored last, so the next change starts from the unit now selected.
        oldIndex2 = cmbPerditeCaricoUM.SelectedIndex

    End Sub

    Private Sub btnPdf_Click(sender As Object, e As EventArgs) Handles btnPdf.Click
        ' The wait cursor shows while the PDF is built, saved and opened.
        Me.Cursor = Cursors.WaitCursor
        PrintDoc_PrintPDF()
        Me.Cursor = Cursors.Default
    End Sub

End Class
