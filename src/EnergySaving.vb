' Windows form that estimates the yearly energy-cost saving for a selected dryer model and prints
' a one-page report of the inputs and results. On load it translates its captions from a database,
' fills read-only model fields from ESModel and pushes the saved user profile into the controls.
' The city lists and the quarterly average temperatures come from OleDb queries, which the option
' buttons and the city combo trigger. Calculate validates the controls and copies them into shared
' globals, then a BackgroundWorker runs one of two seasonal models, chosen by the first three
' characters of the model name, and posts the rounded-down total back through Invoke. The seasonal
' globals it leaves behind are read later by the print handler.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Public Class EnergySaving
    ''' <summary>
    ''' Read only in Load, to pick the conversion for the maximum-flow field, so a caller must set
    ''' it before the form loads; left unset it is 0.
    ''' </summary>
    Public cmbAirFlow_Selected_Index As Integer
    ''' <summary>
    ''' Bound to AddText; the worker passes it to Me.Invoke so the result string is written to
    ''' txtRisparmio on the UI thread instead of the worker thread.
    ''' </summary>
    Private MethodDelegateAddText As New DelegateAddText(AddressOf AddText)

    ''' <summary>
    ''' The order of steps matters: captions are translated first, then units and model fields are
    ''' filled, then the profile is loaded and pushed into the controls. The list option must be set
    ''' before cmbCountry.SelectedIndex so that the city list exists when the saved index is
    ''' applied.
    ''' </summary>
    Private Sub EnergySaving_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Traduci DryRating in EnergySaving
        TraduciForm()


        Me.Text = Variabili_Pubbliche.programma & " - " & "Energy Saving"
        ProgressIndicator1.Visible = False
        'Unità di misura per temperature e pressione
        If temperaturain = 0 Then
            TextBox10.Text = "°C"
        Else
            TextBox10.Text = "°F"
        End If
        ' preseserc values 0 to 4 each pick a pressure label; any other value leaves TextBox5 with
        ' its designer text.
        If Variabili_Pubbliche.preseserc = 0 Then TextBox5.Text = "barg"
        If Variabili_Pubbliche.preseserc = 1 Then TextBox5.Text = "ate"
        If Variabili_Pubbliche.preseserc = 2 Then TextBox5.Text = "kPag"
        If Variabili_Pubbliche.preseserc = 3 Then TextBox5.Text = "psig"
        If Variabili_Pubbliche.preseserc = 4 Then TextBox5.Text = "mmHg"
        'Unità di misura per dewpoint
        If Variabili_Pubbliche.puntorugiada = 0 Then
            TextBox8.Text = "°C"
        Else
            TextBox8.Text = "°F"
        End If

        'Unità di misura per la portata d'aria
        TextBox3.Text = Variabili_Pubbliche.umpor
        'Portata d'aria in condizioni standard: è sempre espressa in Nm3/h
        Dim PortAriaStandard As Double
        ' Element 3 of ESModel is converted by cmbAirFlow_Selected_Index: case 0 scales it by
        ' 273.15/293.15, case 1 keeps it, cases 2 to 4 divide it by fixed factors, and any other
        ' index leaves it unchanged.
        PortAriaStandard = ESModel(3)
        Select Case cmbAirFlow_Selected_Index
            'Nm3/h
            Case 0
                ' The ratio of 0 °C to 20 °C in kelvin is about 0.9318, so 1000 becomes 931.8,
                ' which the format below shows as 932.
                PortAriaStandard = PortAriaStandard * 273.15 / 293.15
                'Sm3/h
            Case 1
                PortAriaStandard = PortAriaStandard
                'SCFM
            Case 2
                PortAriaStandard /= 60
                'SCFH
            Case 3
                PortAriaStandard /= 1.7246422098618837
                'Nm3/min
            Case 4
                PortAriaStandard /= 1.6992610837438422
        End Select
        ' "#,##0" rounds to a whole number and adds the current culture's group separators, so
        ' 12345.6 shows as 12,346 under an English culture.
        txtMaxAirFlow.Text = Format(PortAriaStandard, "#,##0")




        ' These fields copy elements 0, 4, 5 and 6 of ESModel as text. Element 0 is also the model
        ' name whose first three characters pick both the calculation in BackgroundWorker1_DoWork
        ' and the form opened by btnCompare_Click.
        txtModelDryer.Text = ESModel(0)
        txtWorkingPressure.Text = ESModel(4)
        txtDewPoint.Text = ESModel(5)
        txtTempInDryer.Text = ESModel(6)
        ' Compare stays disabled until btnCalculate_Click has started a calculation.
        btnCompare.Enabled = False
        'Carica le condizioni di default
        SceltePercentualiUtilizzo = False
        ' ListaUSA, RigaCittàSelezionata, PeriodiFunzionamento, GiorniLavoroStagionali and
        ' CostoEnergia are read into the controls only after this call.
        LoadUserProfile()
        ' A BRAND ending in "US" forces the US list on. Nothing here forces it off, so a profile
        ' value of True is kept for other brands too.
        If Strings.Right(BRAND, 2) = "US" Then ListaUSA = True
        ' Checking an option raises its CheckedChanged handler when the state actually changes,
        ' and that handler clears cmbCountry and refills it with the matching city list.
        If ListaUSA Then
            optUS.Checked = True
        Else
            optWorld.Checked = True
        End If
        ' The currency list is rebuilt with its two entries on every load. Here the brand picks
        ' the default entry, while btnLoadUserProfile_Click restores the saved Moneta instead.
        cbUMMonetarie.Items.Clear()
        cbUMMonetarie.Items.Add("€/kWh")
        cbUMMonetarie.Items.Add("$/kWh")
        If Strings.Right(BRAND, 2) = "US" Then
            cbUMMonetarie.SelectedIndex = 1
        Else
            cbUMMonetarie.SelectedIndex = 0
        End If
        ' This must follow the option selection, because the saved row is an index into the list
        ' just filled and an index beyond its item count raises an exception. Changing the index
        ' also fires cmbCountry_SelectedIndexChanged, which loads the four quarterly temperatures
        ' for that city.
        cmbCountry.SelectedIndex = RigaCittàSelezionata
        ' Only True entries tick a box, so a False entry leaves the box in its designer state;
        ' btnLoadUserProfile_Click, by contrast, assigns the boxes both ways.
        If PeriodiFunzionamento(0) = True Then chkStagioneInver.Checked = True
        If PeriodiFunzionamento(1) = True Then chkStagionePrimav.Checked = True
        If PeriodiFunzionamento(2) = True Then chkStagioneEstiva.Checked = True
        If PeriodiFunzionamento(3) = True Then chkStagioneAutun.Checked = True
        txtGiorniInverno.Text = GiorniLavoroStagionali(0)
        txtGiorniPrimavera.Text = GiorniLavoroStagionali(1)
        txtGiorniEstate.Text = GiorniLavoroStagionali(2)
        txtGiorniAutunno.Text = GiorniLavoroStagionali(3)

        txtCostoEnergia.Text = CostoEnergia * 100 / 100
        ' The symbol is the first character of the unit, so "€/kWh" gives "€" and "$/kWh" gives
        ' "$"; SimboloMoneta keeps the same character.
        Label1.Text = Strings.Left(CStr(cbUMMonetarie.SelectedItem), 1).ToString
        SimboloMoneta = Label1.Text

    End Sub 'Fine form load
    ''' <summary>
    ''' Fills cmbCountry with the distinct cities of the world table, behind a placeholder in row 0.
    ''' A failure while opening or querying the database is swallowed before the list is cleared, so
    ''' the list is left as it was.
    ''' </summary>
    Private Sub optWorld_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWorld.CheckedChanged
        If optWorld.Checked Then
            Try
                Dim connection As New OleDbConnection
                connection.ConnectionString = My.Settings.Temperature97ConnectionString
                connection.Open()
                Dim dt As New DataTable
                Dim sSql As String
                sSql = "SELECT DISTINCT City FROM TemperatureMedie "
                Dim da As OleDbDataAdapter = New OleDbDataAdapter(sSql, connection)
                da.Fill(dt)
                connection.Close()
                Dim r As Integer
                'Fill row first
                cmbCountry.Items.Clear()
                cmbCountry.Items.Add(" - nessuno - ")
                ' Selecting the placeholder fires cmbCountry_SelectedIndexChanged. If no city
                ' matches that text, reading Rows(0) there throws inside its Try and the
                ' temperature boxes keep their values.
                cmbCountry.SelectedIndex = 0
                For r = 0 To dt.Rows.Count - 1
                    cmbCountry.Items.Add(dt.Rows(r).Item(0).ToString)
                Next
            Catch ex As Exception
            End Try
        End If
    End Sub 'optWorld_CheckedChanged

    ''' <summary>
    ''' Validation and the copy into the globals run on the UI thread before the worker starts, so a
    ''' failed check or a non-numeric field returns here without starting any calculation.
    ''' </summary>
    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        If ControlloDegliInput() = False Then Exit Sub
        'Aggiorna le variabili col contenuto della maschera
        Try
            AggiornaSettaggi()
        Catch ex As InvalidCastException
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ProgressIndicator1.Visible = True
        ProgressIndicator1.Start()

        ' RunWorkerAsync raises InvalidOperationException if the worker is still busy from an
        ' earlier click.
        BackgroundWorker1.RunWorkerAsync()

        ' Compare becomes available as soon as the work starts, not when it completes.
        btnCompare.Enabled = True
    End Sub 'btnCalculate_Click
    ''' <summary>
    ''' Returns True unless the energy-cost check fails. In that case the caller skips the
    ''' calculation, and the highlight stays until a key press in the field clears it in
    ''' txtCostoEnergia_KeyPress.
    ''' </summary>
    Private Function ControlloDegliInput() As Boolean
        ControlloDegliInput = True
        ' An empty, non-numeric, zero or negative cost marks the field and shows both error labels.
        If Not IsNumeric(txtCostoEnergia.Text) OrElse CDbl(txtCostoEnergia.Text) <= 0 Then
            txtCostoEnergia.BackColor = Color.FromArgb(255, 221, 221)
            Label6.Visible = True
            Label8.Visible = True
            ControlloDegliInput = False
        Else
            'Controli totale=100%
            Dim sum_stagionale As Integer = 0

            For i = 0 To 3 Step 1
            Next
        End If
    End Function
    ''' <summary>
    ''' Copies the controls into the shared globals read by both calculations, by the profile save
    ''' and by Load. Text is converted implicitly, so a non-numeric text assigned to a numeric
    ''' global raises InvalidCastException, which the three callers show before stopping. Any
    ''' assignments made before the failing one stay in effect.
    ''' </summary>
    Private Sub AggiornaSettaggi()
        'Aggiorna le variabili col contenuto della maschera
        'True se è selezionato il quadratino
        If chkStagioneInver.Checked Then
            PeriodiFunzionamento(0) = True
        Else
            PeriodiFunzionamento(0) = False
        End If
        If chkStagionePrimav.Checked Then
            PeriodiFunzionamento(1) = True
        Else
            PeriodiFunzionamento(1) = False
        End If
        If chkStagioneEstiva.Checked Then
            PeriodiFunzionamento(2) = True
        Else
            PeriodiFunzionamento(2) = False
        End If
        If chkStagioneAutun.Checked Then
            PeriodiFunzionamento(3) = True
        Else
            PeriodiFunzionamento(3) = False
        End If

        ' Indices 0 to 3 stand for the quarters January–March through October–December, matching
        ' the checkbox order above and the season blocks of the printed report.
        TemperaturaAmbienteMedia(0) = txtAverageAmbientTemperatureInvernale.Text
        TemperaturaAmbienteMedia(1) = txtAverageAmbientTemperaturePrimavera.Text
        TemperaturaAmbienteMedia(2) = txtAverageAmbientTemperatureEstiva.Text
        TemperaturaAmbienteMedia(3) = txtAverageAmbientTemperatureAutunnale.Text
        Moneta = cbUMMonetarie.SelectedItem.ToString
        CostoEnergia = txtCostoEnergia.Text
        ' As in Load, the first character of the selected unit becomes the currency symbol.
        Label1.Text = Strings.Left(Moneta, 1) : SimboloMoneta = Label1.Text
        GiorniLavoroStagionali(0) = txtGiorniInverno.Text : GiorniLavoroStagionali(1) = txtGiorniPrimavera.Text
        GiorniLavoroStagionali(2) = txtGiorniEstate.Text : GiorniLavoroStagionali(3) = txtGiorniAutunno.Text
        ' The city row and the list choice are kept so that Load and btnLoadUserProfile_Click can
        ' put the same city back.
        RigaCittàSelezionata = cmbCountry.SelectedIndex : ListaUSA = optUS.Checked

    End Sub
    ''' <summary>
    ''' Calculation for every model not starting with "SPE". For each ticked quarter it recomputes a
    ''' reference power from CALCOLA_PST at that quarter's temperature. It then prices the
    ''' eleven-entry usage row against the part-load curve of P_equivalente_Perc_PST. The four
    ''' blocks are identical apart from the season index and the globals they write. It runs on the
    ''' worker thread and ends by posting the yearly total.
    ''' </summary>
    Private Sub CalcoloRisparmioEnergetico()
        'Variabili inizializzate a 0
        CostoMassimoAnnuale = 0
        RisparmioAnnuale = 0
        OreAnno = 0

        'Per il periodo invernale
        If PeriodiFunzionamento(0) = True Then
            ' An ambient below 15 is raised to 15, so 8 becomes 15 and 22 stays 22. The compressor
            ' intake takes the ambient value and the dryer inlet takes ten degrees more.
            T_Ambiente = TemperaturaAmbienteMedia(0)
            If T_Ambiente < 15 Then T_Ambiente = 15
            T_Asp_Compr_Aria = T_Ambiente
            T_Ingr_Dryer = T_Ambiente + 10
            ' UMREL, Pass and the temperatures above are shared state of CALCOLA_PST. They are set
            ' before the call, Pass is cleared, and Pass is read right after the call as the
            ' source of the reference power.
            UMREL = 100
            Variabili_Pubbliche.Pass = 0
            CALCOLA_PST(Variabili_Pubbliche.indice, 3, 0, 0, 0) '3 = comp. spirale
            'Potenza di riferimento: PST in condizioni invernali
            P_max_invernale_H = Variabili_Pubbliche.Pass / 860
            'Costo massimo al giorno: deve comprendere la somma delle
            'percentuali di utilizzo e sempre a 10%
            Dim SommaPercInvern As Integer = 0
            ' The usage row has entries 0 to 10. Their sum prices the maximum cost (reference
            ' power × sum × CostoEnergia) and, times the day count, gives the season's hour total
            ' and OreAnno.
            For i = 0 To 10
                SommaPercInvern += PercentualiUtilizzo(0, i)
            Next
            Dim CostoMassimo As Object
            ' The maximum cost is what the whole usage would cost at full reference power; the
            ' saving computed below is subtracted from it.
            CostoMassimo = P_max_invernale_H * SommaPercInvern * CostoEnergia

            Dim PercentualeFlusso As Double
            Dim SommaPercPotenza As Double
            Dim PotenzaEquivalenteInvern As Double

            SommaPercPotenza = 0
            PotenzaEquivalenteInvern = 0
            ' Entry h stands for a flow of h×10 percent. The saving for each nonzero entry is the
            ' gap between the reference power and the curve's share of it, times the entry and
            ' CostoEnergia. For example, h = 5 gives a flow of 50 and a curve value of 76.46, so
            ' with a reference power of 10 each unit of the entry saves 2.354 × CostoEnergia.
            For h = 0 To 10
                If PercentualiUtilizzo(0, h) > 0 Then
                    PercentualeFlusso = PercentualiUtilizzo(0, h)
                    'Calcolare la corrispondente potenza dalla curva di caratteristica dello SPL
                    'la PST q numero intero e deve essere per 10 il flusso
                    Dim i_p As Integer = h * 10
                    Dim P_Equivalente_Perc As Object
                    ' At h = 10 the curve is forced to 100, so full flow adds no saving.
                    P_Equivalente_Perc = P_max_invernale_H * P_equivalente_Perc_PST(Variabili_Pubbliche.indice, i_p) / 100
                    PotenzaEquivalenteInvern = (P_max_invernale_H - P_Equivalente_Perc) * PercentualeFlusso * CostoEnergia
                    ' A negative gap is clamped to zero, so no entry can reduce the sum.
                    If PotenzaEquivalenteInvern < 0 Then PotenzaEquivalenteInvern = 0
                    SommaPercPotenza += PotenzaEquivalenteInvern
                End If
            Next

            TotaleOreInvernali = GiorniLavoroStagionali(0) * SommaPercInvern
            'Costo massimo invernale
            CostoMassimoInvernale = CostoMassimo * GiorniLavoroStagionali(0)
            'IMPORTANTE: il risparmio non dovrebbe dipendere dalle condizioni ambientali
            'quindi è costante quando la temperatura ambiente è maggiore di 15
            'Risparmio invernale          
            RisparmioInvernale = SommaPercPotenza * GiorniLavoroStagionali(0)

            CostoEffettivoInvernale = CostoMassimoInvernale - RisparmioInvernale
            ' The effective cost divided by days × usage sum × cost gives the average power over
            ' the worked time. Its ratio to the reference power, on the next line, is the
            ' reduction coefficient.
            PotenzaEquivalenteInvernale = CostoEffettivoInvernale / ((GiorniLavoroStagionali(0) * SommaPercInvern) * CostoEnergia)

            CoefficienteDiRiduzioneInvernale = PotenzaEquivalenteInvernale / P_max_invernale_H

            ' Winter assigns instead of adding; since the totals were zeroed above, the result is
            ' the same.
            RisparmioAnnuale = RisparmioInvernale
            CostoMassimoAnnuale = CostoMassimoInvernale

            ' OreAnno adds days × usage sum for each ticked quarter.
            OreAnno += (SommaPercInvern * GiorniLavoroStagionali(0))
        End If

        'Per il periodo primaverile
        If PeriodiFunzionamento(1) = True Then
            ' Same steps as the winter block, using index 1 and the spring globals.
            T_Ambiente = TemperaturaAmbienteMedia(1)
            If T_Ambiente < 15 Then T_Ambiente = 15
            T_Asp_Compr_Aria = T_Ambiente
            T_Ingr_Dryer = T_Ambiente + 10
            UMREL = 100
            Variabili_Pubbliche.Pass = 0
            CALCOLA_PST(Variabili_Pubbliche.indice, 3, 0, 0, 0) '3 = comp. spirale
            'Potenza di riferimento: PST in condizioni primaverili
            P_max_primaverile_H = Variabili_Pubbliche.Pass / 860
            'Costo massimo al giorno: deve comprendere la somma delle
            'percentuali di utilizzo e sempre a 10%
            Dim SommaPercPrimav As Integer = 0
            For i = 0 To 10
                SommaPercPrimav += PercentualiUtilizzo(1, i)
            Next
            Dim CostoMassimo As Object
            CostoMassimo = P_max_primaverile_H * SommaPercPrimav * CostoEnergia

            Dim PercentualeFlusso As Double
            Dim SommaPercPotenza As Double
            Dim PotenzaEquivalentePrimav As Double

            SommaPercPotenza = 0
            PotenzaEquivalentePrimav = 0
            For h = 0 To 10
                If PercentualiUtilizzo(1, h) > 0 Then
                    PercentualeFlusso = PercentualiUtilizzo(1, h)
                    'Calcolare la corrispondente potenza dalla curva di caratteristica dello SPL
                    'la PST q numero intero e deve essere per 10 il flusso
                    Dim i_p As Integer = h * 10
                    Dim P_Equivalente_Perc As Object
                    P_Equivalente_Perc = P_max_primaverile_H * P_equivalente_Perc_PST(Variabili_Pubbliche.indice, i_p) / 100
                    PotenzaEquivalentePrimav = (P_max_primaverile_H - P_Equivalente_Perc) * PercentualeFlusso * CostoEnergia
                    If PotenzaEquivalentePrimav < 0 Then PotenzaEquivalentePrimav = 0
                    SommaPercPotenza += PotenzaEquivalentePrimav
                End If
            Next

            TotaleOrePrimaverili = GiorniLavoroStagionali(1) * SommaPercPrimav
            'Costo massimo primaverile
            CostoMassimoPrimaverile = CostoMassimo * GiorniLavoroStagionali(1)
            RisparmioPrimaverile = SommaPercPotenza * GiorniLavoroStagionali(1)

            CostoEffettivoPrimaverile = CostoMassimoPrimaverile - RisparmioPrimaverile
            PotenzaEquivalentePrimaverile = CostoEffettivoPrimaverile / ((GiorniLavoroStagionali(1) * SommaPercPrimav) * CostoEnergia)

            CoefficienteDiRiduzionePrimaverile = PotenzaEquivalentePrimaverile / P_max_primaverile_H

            RisparmioAnnuale += RisparmioPrimaverile
            CostoMassimoAnnuale += CostoMassimoPrimaverile

            OreAnno += (SommaPercPrimav * GiorniLavoroStagionali(1))
        End If

        'Per il periodo estivo
        If PeriodiFunzionamento(2) = True Then
            ' Same steps as the winter block, using index 2 and the summer globals.
            T_Ambiente = TemperaturaAmbienteMedia(2)
            If T_Ambiente < 15 Then T_Ambiente = 15
            T_Asp_Compr_Aria = T_Ambiente
            T_Ingr_Dryer = T_Ambiente + 10
            UMREL = 100
            Variabili_Pubbliche.Pass = 0
            CALCOLA_PST(Variabili_Pubbliche.indice, 3, 0, 0, 0) '3 = comp. spirale
            'Potenza di riferimento: PST in condizioni estive
            P_max_estiva_H = Variabili_Pubbliche.Pass / 860
            'Costo massimo al giorno: deve comprendere la somma delle
            'percentuali di utilizzo e sempre a 10%
            Dim SommaPercEstive As Integer = 0
            For i = 0 To 10
                SommaPercEstive += PercentualiUtilizzo(2, i)
            Next
            Dim CostoMassimo As Object
            CostoMassimo = P_max_estiva_H * SommaPercEstive * CostoEnergia

            Dim PercentualeFlusso As Double
            Dim SommaPercPotenza As Double
            Dim PotenzaEquivalenteEstiv As Double

            SommaPercPotenza = 0
            PotenzaEquivalenteEstiv = 0
            For h = 0 To 10
                If PercentualiUtilizzo(2, h) > 0 Then
                    PercentualeFlusso = PercentualiUtilizzo(2, h)
                    'Calcolare la corrispondente potenza dalla curva di caratteristica dello SPL
                    'la PST q numero intero e deve essere per 10 il flusso
                    Dim i_p As Integer = h * 10
                    Dim P_Equivalente_Perc As Object
                    P_Equivalente_Perc = P_max_estiva_H * P_equivalente_Perc_PST(Variabili_Pubbliche.indice, i_p) / 100
                    PotenzaEquivalenteEstiv = (P_max_estiva_H - P_Equivalente_Perc) * PercentualeFlusso * CostoEnergia
                    If PotenzaEquivalenteEstiv < 0 Then PotenzaEquivalenteEstiv = 0
                    SommaPercPotenza += PotenzaEquivalenteEstiv
                End If
            Next

            TotaleOreEstive = GiorniLavoroStagionali(2) * SommaPercEstive
            'Costo massimo estivo
            CostoMassimoEstivo = CostoMassimo * GiorniLavoroStagionali(2)
            RisparmioEstivo = SommaPercPotenza * GiorniLavoroStagionali(2)

            CostoEffettivoEstivo = CostoMassimoEstivo - RisparmioEstivo
            PotenzaEquivalenteEstiva = CostoEffettivoEstivo / ((GiorniLavoroStagionali(2) * SommaPercEstive) * CostoEnergia)
            CoefficienteDiRiduzioneEstivo = PotenzaEquivalenteEstiva / P_max_estiva_H

            RisparmioAnnuale += RisparmioEstivo
            CostoMassimoAnnuale += CostoMassimoEstivo

            OreAnno += (SommaPercEstive * GiorniLavoroStagionali(2))
        End If

        'Per il periodo autunnale
        If PeriodiFunzionamento(3) = True Then
            ' Same steps as the winter block, using index 3 and the autumn globals.
            T_Ambiente = TemperaturaAmbienteMedia(3)
            If T_Ambiente < 15 Then T_Ambiente = 15
            T_Asp_Compr_Aria = T_Ambiente
            T_Ingr_Dryer = T_Ambiente + 10
            UMREL = 100
            Variabili_Pubbliche.Pass = 0
            CALCOLA_PST(Variabili_Pubbliche.indice, 3, 0, 0, 0) '3 = comp. spirale
            'Potenza di riferimento: PST in condizioni autunnali
            P_max_autunnale_H = Variabili_Pubbliche.Pass / 860
            'Costo massimo al giorno: deve comprendere la somma delle
            'percentuali di utilizzo e sempre a 10%
            Dim SommaPercAutunn As Integer = 0
            For i = 0 To 10
                SommaPercAutunn += PercentualiUtilizzo(3, i)
            Next
            Dim CostoMassimo As Object
            CostoMassimo = P_max_autunnale_H * SommaPercAutunn * CostoEnergia

            Dim PercentualeFlusso As Double
            Dim SommaPercPotenza As Double
            Dim PotenzaEquivalenteAutunn As Double

            SommaPercPotenza = 0
            PotenzaEquivalenteAutunn = 0
            For h = 0 To 10
                If PercentualiUtilizzo(3, h) > 0 Then
                    PercentualeFlusso = PercentualiUtilizzo(3, h)
                    'Calcolare la corrispondente potenza dalla curva di caratteristica dello SPL
                    'la PST q numero intero e deve essere per 10 il flusso
                    Dim i_p As Integer = h * 10
                    Dim P_Equivalente_Perc As Object
                    P_Equivalente_Perc = P_max_autunnale_H * P_equivalente_Perc_PST(Variabili_Pubbliche.indice, i_p) / 100
                    PotenzaEquivalenteAutunn = (P_max_autunnale_H - P_Equivalente_Perc) * PercentualeFlusso * CostoEnergia
                    If PotenzaEquivalenteAutunn < 0 Then PotenzaEquivalenteAutunn = 0
                    SommaPercPotenza += PotenzaEquivalenteAutunn
                End If
            Next

            TotaleOreAutunnali = GiorniLavoroStagionali(3) * SommaPercAutunn
            'Costo massimo autunnale
            CostoMassimoAutunnale = CostoMassimo * GiorniLavoroStagionali(3)
            RisparmioAutunnale = SommaPercPotenza * GiorniLavoroStagionali(3)

            CostoEffettivoAutunnale = CostoMassimoAutunnale - RisparmioAutunnale
            PotenzaEquivalenteAutunnale = CostoEffettivoAutunnale / ((GiorniLavoroStagionali(3) * SommaPercAutunn) * CostoEnergia)

            CoefficienteDiRiduzioneAutunnale = PotenzaEquivalenteAutunnale / P_max_autunnale_H

            RisparmioAnnuale += RisparmioAutunnale
            CostoMassimoAnnuale += CostoMassimoAutunnale

            OreAnno += (SommaPercAutunn * GiorniLavoroStagionali(3))
        End If

        ' Int drops the fraction toward negative infinity, so 1234.9 is posted as "1234". Invoke
        ' blocks the worker until AddText has run on the UI thread.
        Me.Invoke(MethodDelegateAddText, Int(RisparmioAnnuale).ToString)

    End Sub 'CalcoloRisparmioEnergetico
    ''' <summary>
    ''' Calculation for model names starting with "SPE". After checking the ambient temperatures, it
    ''' compares, for each ticked quarter, the usage row priced at full computed power with the same
    ''' row scaled by a load factor for each flow step, and prices the difference. Unlike
    ''' CalcoloRisparmioEnergetico, it sets all four seasonal savings, giving 0 to unticked
    ''' quarters, and it reads the day counts straight from the text boxes.
    ''' </summary>
    Private Sub CalcolaRisparmioEnergeticoSPE()

        Dim Temperatura_Alta As Double = 50
        Dim Temperatura_Bassa As Double = 5
        Dim Litteral As String = ""
        Dim okControllo As Boolean = True

        ' All four quarters are checked, ticked or not. A temperature above 50 shows an error with
        ' the limit in °C, or in °F (122.0) when temp_raffr is 1, with the limit text left empty
        ' for other values. One below 5 is raised to 5 in the shared array.
        For i = 0 To 3
            If TemperaturaAmbienteMedia(i) > Temperatura_Alta Then
                If temp_raffr = 0 Then
                    Litteral = FormatNumber(Temperatura_Alta, 1) & "°C "
                End If
                If temp_raffr = 1 Then
                    Litteral = FormatNumber(Temperatura_Alta * 1.8 + 32, 1) & "°F "
                End If
                MessageBox.Show(MsgError(26) & " " & Litteral & vbCr & " " & MsgError(12) & " " & DITTA, MsgError(25), MessageBoxButtons.OK, MessageBoxIcon.Error)
                okControllo = False
            End If
            If TemperaturaAmbienteMedia(i) < Temperatura_Bassa Then
                TemperaturaAmbienteMedia(i) = Temperatura_Bassa
            End If
            ' The exit sits inside the loop, so it happens at the first quarter over the limit,
            ' and later quarters are not clamped; no result is posted in that case.
            If okControllo = False Then Exit Sub
        Next

        'Le condizioni di carico base
        Dim PStandard As Double = ESModel(2)
        ' Load factor per flow step. Steps 1 to 8 follow 5.74·(10j)^0.6397/100, so j = 1 gives
        ' about 0.25, j = 5 about 0.70 and j = 8 about 0.95. Step 0 is fixed at 0.4 and steps 9
        ' and 10 at 1.0. PStandard starts from ESModel(2) but is replaced in each ticked quarter
        ' before it is used.
        Dim ModuloDiCarico(10) As Double
        For j = 1 To 8
            ModuloDiCarico(j) = 5.74 * (j * 10) ^ 0.6397 / 100
        Next
        ModuloDiCarico(0) = 0.4
        ModuloDiCarico(9) = 1.0
        ModuloDiCarico(10) = 1.0

        Dim PCorrettaReport(4, 11) As Double
        Dim PCorrettaReportOld(4, 11) As Double
        Dim PotenzaTotaleReport(3) As Double
        Dim PotenzaTotaleReportOld(3) As Double

        'Fase 1 move numbers to arrays
        For Stagione_ As Integer = 0 To 3
            'Devo fare questa check, se non e un elemento selezionato, non sono funzione
            If PeriodiFunzionamento(Stagione_) = True Then
                'Ogni iterazione calcola media giornaliera mensile
                T_Ambiente = TemperaturaAmbienteMedia(Stagione_)
                If T_Ambiente < 15 Then T_Ambiente = 15
                ' Here the intake is ten degrees above the clamped ambient, whereas
                ' CalcoloRisparmioEnergetico uses the ambient itself.
                T_Asp_Compr_Aria = T_Ambiente + 10
                T_Ingr_Dryer = T_Ambiente + 10

                ' Calcola_SPL works on the shared temperatures just set;
                ' Pot_ass_compress_Calcolata_kW is read right after it as this quarter's power.
                Calcola_SPL(Variabili_Pubbliche.indice, 0.0, False)
                PStandard = Pot_ass_compress_Calcolata_kW
                ' Each step's new figure is entry × load factor × power and its old figure is
                ' entry × power. With a power of 10 and an entry of 4 at step 5, that gives about
                ' 28.0 against 40, a gap of about 12.
                For i = 0 To 10
                    'Inizializzo come prendo i dati dal usr che inserisce, li ho in PercentualiUtilizzo(x,y)
                    PCorrettaReport(Stagione_, i) = PercentualiUtilizzo(Stagione_, i) * ModuloDiCarico(i) * PStandard
                    ' Dobbiamo prendere in considerazione le statistiche che si riferiscono al costo elletrico compresso speciale 
                    PCorrettaReportOld(Stagione_, i) = PercentualiUtilizzo(Stagione_, i) * PStandard

                    ' The total arrays are created fresh on every run, so unticked quarters stay
                    ' at 0. Each total is then multiplied by its day-count box, and a non-numeric
                    ' box raises an exception that reaches RunWorkerCompleted through e.Error.
                    PotenzaTotaleReport(Stagione_) += PCorrettaReport(Stagione_, i)
                    ' Dobbiamo prendere in considerazione le statistiche che si riferiscono al costo elletrico compresso speciale 
                    PotenzaTotaleReportOld(Stagione_) += PCorrettaReportOld(Stagione_, i)
                Next
            End If
        Next

        'Consuption per day
        PotenzaTotaleReport(0) *= txtGiorniInverno.Text
        ' Dobbiamo prendere in considerazione le statistiche che si riferiscono al costo elletrico compresso speciale 
        PotenzaTotaleReportOld(0) *= txtGiorniInverno.Text
        'Consuption per day
        PotenzaTotaleReport(1) *= txtGiorniPrimavera.Text
        ' Dobbiamo prendere in considerazione le statistiche che si riferiscono al costo elletrico compresso speciale 
        PotenzaTotaleReportOld(1) *= txtGiorniPrimavera.Text
        'Consuption per day
        PotenzaTotaleReport(2) *= txtGiorniEstate.Text
        ' Dobbiamo prendere in considerazione le statistiche che si riferiscono al costo elletrico compresso speciale 
        PotenzaTotaleReportOld(2) *= txtGiorniEstate.Text
        'Consuption per day
        PotenzaTotaleReport(3) *= txtGiorniAutunno.Text
        ' Dobbiamo prendere in considerazione le statistiche che si riferiscono al costo elletrico compresso speciale 
        PotenzaTotaleReportOld(3) *= txtGiorniAutunno.Text

        Dim TotaleReport As Double = 0

        'Fase 2 prendo le variabili calcolate in FASE1
        For j = 0 To 3
            'Calculate difference same season
            TotaleReport += (PotenzaTotaleReportOld(j) - PotenzaTotaleReport(j))
            ' Each quarter's saving is (old total − new total) × CostoEnergia, and a zero total
            ' gives 0.
            Select Case j
                Case 0
                    'Apparentemente riassume ogni ora per il CostoEnergia
                    RisparmioInvernale = (PotenzaTotaleReportOld(j) - PotenzaTotaleReport(j)) * CostoEnergia
                Case 1
                    'Apparentemente riassume ogni ora per il CostoEnergia
                    RisparmioPrimaverile = (PotenzaTotaleReportOld(j) - PotenzaTotaleReport(j)) * CostoEnergia
                Case 2
                    'Apparentemente riassume ogni ora per il CostoEnergia
                    RisparmioEstivo = (PotenzaTotaleReportOld(j) - PotenzaTotaleReport(j)) * CostoEnergia
                Case 3
                    'Apparentemente riassume ogni ora per il CostoEnergia
                    RisparmioAutunnale = (PotenzaTotaleReportOld(j) - PotenzaTotaleReport(j)) * CostoEnergia
            End Select
        Next
        RisparmioAnnuale = RisparmioInvernale + RisparmioPrimaverile + RisparmioEstivo + RisparmioAutunnale
        ' Posts the truncated yearly sum exactly as CalcoloRisparmioEnergetico does.
        Me.Invoke(MethodDelegateAddText, Int(RisparmioAnnuale).ToString)

    End Sub 'CalcolaRisparmioEnergeticoSPE

    ''' <summary>
    ''' Cubic part-load curve that returns a percentage of the reference power for a given flow
    ''' percentage. It gives 10 at a flow of 0 and about 76.46 at 50. The result is capped at 100
    ''' and forced to exactly 100 at a flow of 100, where the cubic alone gives 98.92.
    ''' </summary>
    Private Function P_equivalente_Perc_PST(ByVal indice As Double, ByVal FlowPerc As Double) As Double
        'Funzione di 3° grado che rappresenta la potenza percentuale assorbita per ogni
        'percentuale di flusso eracata in corso di un giorno

        P_equivalente_Perc_PST = 0.00006 * FlowPerc ^ 3 - 0.0178 * FlowPerc ^ 2 + 2.0692 * FlowPerc + 10
        If P_equivalente_Perc_PST > 100 Then P_equivalente_Perc_PST = 100
        If FlowPerc = 100 Then P_equivalente_Perc_PST = 100

    End Function 'P_equivalente_Perc_PST
    ''' <summary>
    ''' Loads the four quarterly averages of the selected city from the world or US table into the
    ''' temperature boxes. When no row matches, when nothing is selected (SelectedItem is Nothing),
    ''' or on a database error, the empty Catch leaves the boxes unchanged.
    ''' </summary>
    Private Sub cmbCountry_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCountry.SelectedIndexChanged
        If optWorld.Checked Then
            Try
                Dim connection As New OleDbConnection
                connection.ConnectionString = My.Settings.Temperature97ConnectionString
                connection.Open()
                Dim dt As New DataTable
                Dim sSql As String
                sSql = "SELECT Trimestre1, Trimestre2, Trimestre3, Trimestre4 FROM TemperatureMedie where City = ?"
                Dim da As OleDbDataAdapter = New OleDbDataAdapter(sSql, connection)
                ' OleDb binds ? placeholders by position, so only the order of the added
                ' parameters matters, not their names.
                da.SelectCommand.Parameters.AddWithValue("@City", cmbCountry.SelectedItem.ToString)
                ' Trimestre1 to Trimestre4 fill the winter, spring, summer and autumn boxes in
                ' that order, which AggiornaSettaggi later copies into indices 0 to 3.
                da.Fill(dt)
                connection.Close()
                'Popula TextBox
                txtAverageAmbientTemperatureInvernale.Text = dt.Rows(0).Item(0).ToString
                txtAverageAmbientTemperaturePrimavera.Text = dt.Rows(0).Item(1).ToString
                txtAverageAmbientTemperatureEstiva.Text = dt.Rows(0).Item(2).ToString
                txtAverageAmbientTemperatureAutunnale.Text = dt.Rows(0).Item(3).ToString

            Catch ex As Exception
            End Try
        End If
        If optUS.Checked Then
            Try
                Dim connection As New OleDbConnection
                connection.ConnectionString = My.Settings.Temperature97ConnectionString
                connection.Open()
                Dim dt As New DataTable
                Dim sSql As String
                'Popola
                sSql = "SELECT Trimestre1, Trimestre2, Trimestre3, Trimestre4 FROM TemperatureMedie_US where City = ?"
                Dim da As OleDbDataAdapter = New OleDbDataAdapter(sSql, connection)
                da.SelectCommand.Parameters.AddWithValue("@City", cmbCountry.SelectedItem.ToString)
                da.Fill(dt)
                connection.Close()
                txtAverageAmbientTemperatureInvernale.Text = dt.Rows(0).Item(0).ToString
                txtAverageAmbientTemperaturePrimavera.Text = dt.Rows(0).Item(1).ToString
                txtAverageAmbientTemperatureEstiva.Text = dt.Rows(0).Item(2).ToString
                txtAverageAmbientTemperatureAutunnale.Text = dt.Rows(0).Item(3).ToString

            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Opens the usage dialog modally; the calculation itself runs only when btnCalculate_Click is
    ''' pressed afterwards.
    ''' </summary>
    Private Sub btnPercUso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPercUso.Click
        Dim FormPercU As New FormPercentOfUsage
        FormPercU.ShowDialog()

    End Sub

    ''' <summary>
    ''' Mirrors optWorld_CheckedChanged but reads the cities from TemperatureMedie_US.
    ''' </summary>
    Private Sub optUS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUS.CheckedChanged
        If optUS.Checked Then

            Try
                Dim connection As New OleDbConnection
                connection.ConnectionString = My.Settings.Temperature97ConnectionString
                connection.Open()
                Dim dt As New DataTable
                Dim sSql As String
                sSql = "SELECT DISTINCT City FROM TemperatureMedie_US "
                Dim da As OleDbDataAdapter = New OleDbDataAdapter(sSql, connection)
                da.Fill(dt)
                connection.Close()
                Dim r As Integer
                'Prima riga
                cmbCountry.Items.Clear()
                cmbCountry.Items.Add(" - nessuno - ")
                cmbCountry.SelectedIndex = 0
                For r = 0 To dt.Rows.Count - 1
                    cmbCountry.Items.Add(dt.Rows(r).Item(0).ToString)
                Next

            Catch ex As Exception
            End Try

        End If

    End Sub


    ''' <summary>
    ''' Saves the form into the globals before closing, so a conversion error shows its message and
    ''' keeps the form open.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            AggiornaSettaggi()
        Catch ex As InvalidCastException
            MsgBox(ex.Message)
            Exit Sub
        End Try
        Me.Close()
    End Sub

    ''' <summary>
    ''' The first three characters of the model name pick the form: "SPE" opens frmCostComp and
    ''' anything else opens EnergySaving_2. A model name shorter than three characters makes
    ''' Substring throw.
    ''' </summary>
    Private Sub btnCompare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompare.Click

        Dim PST As String = ESModel(0).ToString
        Dim mySheet As String = PST.Substring(0, 3)
        Select Case mySheet
            Case "SPE"
                Dim FormCostComp As New frmCostComp
                ' After Trim, the text is split on spaces and only the first word is passed, so
                ' "Nm3/h" stays whole while "m3 / h" gives "m3".
                FormCostComp.flowUM = Trim(TextBox3.Text).Split(" ")(0)
                FormCostComp.ShowDialog()
                Exit Sub
        End Select

        Dim EnergySavingCost As New EnergySaving_2
        EnergySavingCost.ShowDialog()
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        Dim FormESHelp As New FormESHelp
        FormESHelp.ShowDialog()
    End Sub

    ''' <summary>
    ''' Applies the same conversion guard as Calculate; SaveUserProfile runs only after the globals
    ''' hold the form's values, and then the flags mark the user profile as current.
    ''' </summary>
    Private Sub btnSaveUserProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveUserProfile.Click
        'Aggiorna le variabili col contenuto della maschera
        Try
            AggiornaSettaggi()
        Catch ex As InvalidCastException
            MsgBox(ex.Message)
            Exit Sub
        End Try
        SaveUserProfile()
        UserSettings = True
        FactorySettings = False
    End Sub
    ''' <summary>
    ''' Reloads the globals and pushes them into the controls, setting the list option first so the
    ''' saved city index applies to the right list. The temperatures arrive through
    ''' cmbCountry_SelectedIndexChanged, not from the profile. Setting an option that is already
    ''' checked raises no CheckedChanged, so the list is not refilled in that case.
    ''' </summary>
    Private Sub btnLoadUserProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadUserProfile.Click
        LoadUserProfile()
        UserSettings = True
        FactorySettings = False
        If ListaUSA Then
            optUS.Checked = True
        Else
            optWorld.Checked = True
        End If
        cmbCountry.SelectedIndex = RigaCittàSelezionata
        chkStagioneInver.Checked = PeriodiFunzionamento(0)
        chkStagionePrimav.Checked = PeriodiFunzionamento(1)
        chkStagioneEstiva.Checked = PeriodiFunzionamento(2)
        chkStagioneAutun.Checked = PeriodiFunzionamento(3)
        txtGiorniInverno.Text = GiorniLavoroStagionali(0)
        txtGiorniPrimavera.Text = GiorniLavoroStagionali(1)
        txtGiorniEstate.Text = GiorniLavoroStagionali(2)
        txtGiorniAutunno.Text = GiorniLavoroStagionali(3)
        txtCostoEnergia.Text = CostoEnergia * 100 / 100
        cbUMMonetarie.SelectedItem = Moneta

    End Sub

    ''' <summary>
    ''' Runs on a pool thread and picks the model by the first three characters of the model name,
    ''' as btnCompare_Click does. Any exception raised here reaches RunWorkerCompleted through
    ''' e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Dim PST As String = ESModel(0).ToString
        Dim mySheet As String = PST.Substring(0, 3)
        Select Case mySheet

            Case "SPE"

                ' Dobbiamo prendere in considerazione le statistiche che si riferiscono al costo elletrico compresso speciale 
                CalcolaRisparmioEnergeticoSPE()

            Case Else

                CalcoloRisparmioEnergetico()

        End Select

    End Sub

    ''' <summary>
    ''' Runs on the UI thread, including when DoWork ended with an exception, so the indicator is
    ''' always stopped and the exception is shown.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' After Bacground is complete
        ProgressIndicator1.Stop()
        ProgressIndicator1.Visible = False
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message)
    End Sub
    Private Delegate Sub DelegateAddText(ByVal str As String)
    ''' <summary>
    ''' Target of MethodDelegateAddText; reached through Me.Invoke from the worker, so it always
    ''' runs on the UI thread.
    ''' </summary>
    Private Sub AddText(ByVal str As String)
        txtRisparmio.Text = str
    End Sub

    ''' <summary>
    ''' Print errors, including any raised while drawing the page, are shown to the user.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim PrintDlg As New PrintDialog
            PrintDlg.Document = PrintDoc
            If PrintDlg.ShowDialog() = DialogResult.OK Then
                ' The printer chosen in the dialog is copied back so that Print uses it.
                PrintDoc.PrinterSettings = PrintDlg.PrinterSettings
                PrintDoc.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub 'btnPrint_Click

    ''' <summary>
    ''' Draws the whole report on one page, since HasMorePages is never set: a header with the logo
    ''' and general rows, the input values, one block per ticked quarter, the total and a centred
    ''' footer. Values are right-aligned by padding with Space(10 − length). A value longer than ten
    ''' characters makes that count negative, Space throws, and btnPrint_Click shows the message.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.PageUnit = GraphicsUnit.Point : e.Graphics.ScaleTransform(0.72, 0.72) ' Mono pone i testi in punti: qui 1 = 1/100 di pollice come in Windows
        Dim xpos As Integer = e.MarginBounds.X
        Dim ypos As Integer = e.MarginBounds.Y
        Dim c As Integer = 0 'contatore
        ' StampaRow is read only after this call.
        RecuperaRigheDiStampa()

        Dim logo As Image = Image.FromFile(strLogo) 'solo il logo
        ' The logo is drawn at 30 percent of its size, so a 400 × 200 image is drawn as 120 × 60.
        Dim newWidth As Integer = logo.Width * 0.3
        Dim newHeight As Integer = logo.Height * 0.3

        e.Graphics.DrawImage(logo, xpos + 135, e.MarginBounds.Top, newWidth, newHeight)
        logo.Dispose()

        'RIGHE DI STAMPA
        Dim xposizione As Integer = 32 'misura in pixel
        Dim yposizione As Integer = ypos + 85

        Dim b As Pen = Pens.Black 'linea nera
        Dim t As SolidBrush = New SolidBrush(Color.Black)
        e.Graphics.DrawLine(b, xposizione, yposizione, xposizione + 700, yposizione)
        yposizione += 25

        'Prima riga dati generici
        e.Graphics.DrawString(StampaRow(0), New Font("arial", 10, FontStyle.Regular), t, xposizione, yposizione)
        e.Graphics.DrawString((Today), New Font("arial", 10, FontStyle.Regular), t, xposizione + 150, yposizione)

        yposizione += 25
        e.Graphics.DrawString(StampaRow(1), New Font("arial", 10, FontStyle.Regular), t, xposizione, yposizione)
        e.Graphics.DrawString(RIFERIMENTO, New Font("arial", 10, FontStyle.Regular), t, xposizione + 150, yposizione)

        yposizione += 25
        e.Graphics.DrawString(StampaRow(2), New Font("arial", 10, FontStyle.Regular), t, xposizione, yposizione)
        e.Graphics.DrawString(CLIENTE, New Font("arial", 10, FontStyle.Regular), t, xposizione + 150, yposizione)

        yposizione += 32
        e.Graphics.DrawLine(b, xposizione, yposizione, xposizione + 700, yposizione)
        'Fine generali

        yposizione += 25
        Dim Appo As String = StampaRow(3)

        e.Graphics.DrawString(Appo & "  " & txtModelDryer.Text, New Font("arial", 14, FontStyle.Regular), t, xposizione + 200, yposizione)

        'INIZIO DATI DI INPUT

        yposizione += 25

        Appo = "INPUT DATA:"
        e.Graphics.DrawString(Appo, New Font("arial", 12, FontStyle.Underline), t, xposizione, yposizione)
        yposizione += 55
        Appo = "MAXIMUM AIR FLOW"
        e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
        xposizione = 600 'misura in pixel
        ' Padding example: "1,200" has five characters, so five spaces go in front of it before
        ' the unit.
        e.Graphics.DrawString(Space(10 - Len(txtMaxAirFlow.Text)) & txtMaxAirFlow.Text & " " & TextBox3.Text, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

        xposizione = 32 'misura in pixel
        yposizione += 20
        Appo = "WORKING PRESSURE"
        e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
        xposizione = 600 'misura in pixel
        e.Graphics.DrawString(Space(10 - Len(txtWorkingPressure.Text)) & txtWorkingPressure.Text & " " & TextBox5.Text, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

        xposizione = 32 'misura in pixel
        yposizione += 20
        Appo = "DEW POINT"
        e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
        xposizione = 600 'misura in pixel
        e.Graphics.DrawString(Space(10 - Len(txtDewPoint.Text)) & txtDewPoint.Text & " " & TextBox8.Text, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

        xposizione = 32 'misura in pixel
        yposizione += 20
        Appo = "AIR TEMPERATURE AT DRYER INLET"
        e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
        xposizione = 600 'misura in pixel
        e.Graphics.DrawString(Space(10 - Len(txtTempInDryer.Text)) & txtTempInDryer.Text & " " & TextBox10.Text, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

        xposizione = 32 'misura in pixel
        yposizione += 20
        Appo = "CLIMATE IS LIKE"
        e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
        xposizione = 600 'misura in pixel
        e.Graphics.DrawString(cmbCountry.SelectedItem.ToString, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

        xposizione = 32 'misura in pixel
        yposizione += 20
        Appo = "ENERGY COST"
        e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
        xposizione = 600 'misura in pixel
        e.Graphics.DrawString(txtCostoEnergia.Text & " " & cbUMMonetarie.SelectedItem.ToString, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

        xposizione = 32 'misura in pixel
        yposizione += 25
        Appo = "WORKING SEASONS:"
        e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
        yposizione += 50
        ' Each quarter block appears only when its box is ticked, but the 40-unit gap after it is
        ' always added, so unticked quarters leave blank space.
        If chkStagioneInver.Checked = True Then
            xposizione = 32 'misura in pixel
            Appo = "JANUARY-FEBRUARY-MARCH"
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Underline), t, xposizione, yposizione)
            xposizione = 32 'misura in pixel
            yposizione += 30
            Appo = "DAYS WORKING ...................."
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
            xposizione = 600 'misura in pixel
            e.Graphics.DrawString(Space(10 - Len(txtGiorniInverno.Text)) & txtGiorniInverno.Text & " days", New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

            xposizione = 32 'misura in pixel
            yposizione += 20
            Appo = "AVERAGE AMBIENT TEMPERATURE"
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
            xposizione = 600 'misura in pixel
            e.Graphics.DrawString(Space(10 - Len(txtAverageAmbientTemperatureInvernale.Text)) & txtAverageAmbientTemperatureInvernale.Text & " " & TextBox8.Text, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

            xposizione = 32 'misura in pixel
            yposizione += 20
            Appo = "PARTIAL SAVING..................."
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
            xposizione = 600 'misura in pixel
            ' The partial saving is the seasonal global from the last calculation, truncated by
            ' Int and followed by the one-character currency symbol.
            e.Graphics.DrawString(Space(10 - Len(Int(RisparmioInvernale).ToString)) & Int(RisparmioInvernale).ToString & " " & Strings.Left(cbUMMonetarie.SelectedItem.ToString, 1), New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
        End If
        yposizione += 40
        If chkStagionePrimav.Checked = True Then
            xposizione = 32 'misura in pixel
            Appo = "APRIL-MAY-JUNE"
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Underline), t, xposizione, yposizione)
            xposizione = 32 'misura in pixel
            yposizione += 30
            Appo = "DAYS WORKING ...................."
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
            xposizione = 600 'misura in pixel
            e.Graphics.DrawString(Space(10 - Len(txtGiorniPrimavera.Text)) & txtGiorniPrimavera.Text & " days", New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

            xposizione = 32 'misura in pixel
            yposizione += 20
            Appo = "AVERAGE AMBIENT TEMPERATURE"
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
            xposizione = 600 'misura in pixel
            e.Graphics.DrawString(Space(10 - Len(txtAverageAmbientTemperaturePrimavera.Text)) & txtAverageAmbientTemperaturePrimavera.Text & " " & TextBox8.Text, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

            xposizione = 32 'misura in pixel
            yposizione += 20
            Appo = "PARTIAL SAVING..................."
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
            xposizione = 600 'misura in pixel
            e.Graphics.DrawString(Space(10 - Len(Int(RisparmioPrimaverile).ToString)) & Int(RisparmioPrimaverile).ToString & " " & Strings.Left(cbUMMonetarie.SelectedItem.ToString, 1), New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
        End If
        yposizione += 40
        If chkStagioneEstiva.Checked = True Then
            xposizione = 32 'misura in pixel
            Appo = "JULY-AUGUST-SEPTEMBER"
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Underline), t, xposizione, yposizione)
            xposizione = 32 'misura in pixel
            yposizione += 30
            Appo = "DAYS WORKING ...................."
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
            xposizione = 600 'misura in pixel
            e.Graphics.DrawString(Space(10 - Len(txtGiorniEstate.Text)) & txtGiorniEstate.Text & " days", New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

            xposizione = 32 'misura in pixel
            yposizione += 20
            Appo = "AVERAGE AMBIENT TEMPERATURE"
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
            xposizione = 600 'misura in pixel
            e.Graphics.DrawString(Space(10 - Len(txtAverageAmbientTemperatureEstiva.Text)) & txtAverageAmbientTemperatureEstiva.Text & " " & TextBox8.Text, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

            xposizione = 32 'misura in pixel
            yposizione += 20
            Appo = "PARTIAL SAVING..................."
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
            xposizione = 600 'misura in pixel
            e.Graphics.DrawString(Space(10 - Len(Int(RisparmioEstivo).ToString)) & Int(RisparmioEstivo).ToString & " " & Strings.Left(cbUMMonetarie.SelectedItem.ToString, 1), New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
        End If
        yposizione += 40
        If chkStagioneAutun.Checked = True Then
            xposizione = 32 'misura in pixel
            Appo = "OCTOBER-NOVEMBER-DECEMBER"
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Underline), t, xposizione, yposizione)
            xposizione = 32 'misura in pixel
            yposizione += 30
            Appo = "DAYS WORKING ...................."
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
            xposizione = 600 'misura in pixel
            e.Graphics.DrawString(Space(10 - Len(txtGiorniAutunno.Text)) & txtGiorniAutunno.Text & " days", New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

            xposizione = 32 'misura in pixel
            yposizione += 20
            Appo = "AVERAGE AMBIENT TEMPERATURE"
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
            xposizione = 600 'misura in pixel
            e.Graphics.DrawString(Space(10 - Len(txtAverageAmbientTemperatureAutunnale.Text)) & txtAverageAmbientTemperatureAutunnale.Text & " " & TextBox8.Text, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

            xposizione = 32 'misura in pixel
            yposizione += 20
            Appo = "PARTIAL SAVING..................."
            e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
            xposizione = 600 'misura in pixel
            e.Graphics.DrawString(Space(10 - Len(Int(RisparmioAutunnale).ToString)) & Int(RisparmioAutunnale).ToString & " " & Strings.Left(cbUMMonetarie.SelectedItem.ToString, 1), New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
        End If
        xposizione = 32 'misura in pixel
        yposizione += 50
        Appo = "TOTAL SAVINGS "
        e.Graphics.DrawString(Appo, New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)
        xposizione = 600 'misura in pixel
        ' The total is read from txtRisparmio, so it shows the last result posted by the worker.
        e.Graphics.DrawString(Space(10 - Len(txtRisparmio.Text)) & txtRisparmio.Text & " " & Strings.Left(cbUMMonetarie.SelectedItem.ToString, 1), New Font("arial", 9, FontStyle.Regular), t, xposizione, yposizione)

        ' The footer box runs from 10 units above the bottom margin to the bottom of the page,
        ' with the text centred horizontally and aligned to the top of the box.
        Dim footer As New Rectangle(e.MarginBounds.X, e.MarginBounds.Bottom - 10, e.MarginBounds.Width, e.PageBounds.Bottom - e.MarginBounds.Bottom)
        Dim sf As New StringFormat
        sf.LineAlignment = StringAlignment.Near
        sf.Alignment = StringAlignment.Center
        'breve descrizione
        e.Graphics.DrawString("Software: " & programma, New Font("arial", 9, FontStyle.Regular), t, footer, sf)

    End Sub
    ''' <summary>
    ''' Reads this form's captions from the column named by language and takes the rows by position,
    ''' 0 to 19, so the query must return them in the order the assignments expect. Fewer rows or a
    ''' database error throws into the empty Catch, leaving the remaining controls with their
    ''' designer text.
    ''' </summary>
    Private Sub TraduciForm()
        Try
            'Traduci DryRating in EnergySaving
            Using connection As New OleDbConnection
            connection.ConnectionString = My.Settings.DryRatingConnectionString1
            connection.Open()

            Dim dtTraduciForm As New DataTable

            ' The language value is joined into the SQL as a column name, so it must match a
            ' column of tbl_DryRating.
            Dim sSql As String = "SELECT NomeControllo ," & language & " FROM tbl_DryRating where form='EnergySaving'"

            Dim da As OleDbDataAdapter = New OleDbDataAdapter(sSql, connection)

            da.Fill(dtTraduciForm)
            connection.Close()
            lblDetail.Text = dtTraduciForm.Rows(0).Item(1).ToString
            lblModelDryer.Text = dtTraduciForm.Rows(1).Item(1).ToString
            lblWorkingPressure.Text = dtTraduciForm.Rows(2).Item(1).ToString
            lblDewPoint.Text = dtTraduciForm.Rows(3).Item(1).ToString
            Label10.Text = dtTraduciForm.Rows(4).Item(1).ToString
            Label7.Text = dtTraduciForm.Rows(5).Item(1).ToString
            lblWorkingSeason.Text = dtTraduciForm.Rows(6).Item(1).ToString
            lblTempAmbMedia.Text = dtTraduciForm.Rows(7).Item(1).ToString
            lblDayWorkSeason.Text = dtTraduciForm.Rows(8).Item(1).ToString
            btnPercUso.Text = dtTraduciForm.Rows(9).Item(1).ToString
            btnCalculate.Text = dtTraduciForm.Rows(10).Item(1).ToString
            btnCompare.Text = dtTraduciForm.Rows(11).Item(1).ToString
            'Usato se è stato selezionato SPE
            labelGeneric = btnCompare.Text
            btnRestoreFactoryProfile.Text = dtTraduciForm.Rows(12).Item(1).ToString
            btnSaveUserProfile.Text = dtTraduciForm.Rows(13).Item(1).ToString
            btnLoadUserProfile.Text = dtTraduciForm.Rows(14).Item(1).ToString
            Label9.Text = dtTraduciForm.Rows(15).Item(1).ToString
            lblLocation.Text = dtTraduciForm.Rows(16).Item(1).ToString
            lblRispAnnuo.Text = dtTraduciForm.Rows(17).Item(1).ToString
            btnPrint.Text = dtTraduciForm.Rows(18).Item(1).ToString
            btnExit.Text = dtTraduciForm.Rows(19).Item(1).ToString

            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any key press clears the highlight and hides both error labels set by ControlloDegliInput,
    ''' even before the text is valid again.
    ''' </summary>
    Private Sub txtCostoEnergia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCostoEnergia.KeyPress
        txtCostoEnergia.BackColor = SystemColors.Window

        Label6.Visible = False
        Label8.Visible = False
    End Sub

    Private Sub txtRisparmio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRisparmio.TextChanged

    End Sub
End Class
