Partial Public Class FormSelection

#Region "opzioni"
    ' Each option acts only when it becomes checked: the one being unchecked raises
    ' CheckedChanged too, before the checked one.

    Private Sub optAria_CheckedChanged(sender As Object, e As EventArgs) Handles optAria.CheckedChanged
        If optAria.Checked = False Then Return
        lblTempAirAcqRaffCond.Text = etichettaAria
        AIR = 1                                                     'Raffreddamento ad aria
        RAFF = ElemGen(0)
        ' The condensing temperature and the fouling factor belong to the water-cooled condenser.
        lblTempCond.Visible = False
        txtTempCond.Visible = False
        cmbTempCond.Visible = False
        lblCoeffSporCond.Visible = False
        txtCoeffSporCond.Visible = False
        cmbCoeffSporCond.Visible = False
        AggiornaFamigliaModelli()
    End Sub

    Private Sub optManuale_CheckedChanged(sender As Object, e As EventArgs) Handles optManuale.CheckedChanged
        If optManuale.Checked = False Then Return
        automatico = 0
        AggiornaFamigliaModelli()
    End Sub

    ''' <summary>
    ''' Automatic mode picks the models itself, so the model list is disabled by Gamme_Lanrotec and
    ''' the energy-saving note of a chosen model is dropped.
    ''' </summary>
    Private Sub optAutomatico_CheckedChanged(sender As Object, e As EventArgs) Handles optAutomatico.CheckedChanged
        If optAutomatico.Checked = False Then Return
        automatico = 1
        lblEnergySaving.Visible = False
        EnergySavingVar = False
        AggiornaFamigliaModelli()
    End Sub

    ''' <summary>
    ''' R513A has no flag of its own: all four flags are cleared and REFRIGERANTE, which MEMO and
    ''' auto_select keep when no flag is set, names it.
    ''' </summary>
    Private Sub optR513A_CheckedChanged(sender As Object, e As EventArgs) Handles optR513A.CheckedChanged
        If optR513A.Checked = False Then Return
        R134 = 0 : R407 = 0 : R22 = 0 : R404 = 0
        REFRIGERANTE = "R513A"
        PcbR513A.Visible = True
        AggiornaFamigliaModelli()
    End Sub

    Private Sub optR134a_CheckedChanged(sender As Object, e As EventArgs) Handles optR134a.CheckedChanged
        If optR134a.Checked = False Then Return
        R134 = 1 : R407 = 0 : R22 = 0 : R404 = 0
        PcbR513A.Visible = False
        AggiornaFamigliaModelli()
    End Sub

    Private Sub optR407C_CheckedChanged(sender As Object, e As EventArgs) Handles optR407C.CheckedChanged
        If optR407C.Checked = False Then Return
        R134 = 0 : R407 = 1 : R22 = 0 : R404 = 0
        PcbR513A.Visible = False
        AggiornaFamigliaModelli()
    End Sub

    Private Sub optSPL_CheckedChanged(sender As Object, e As EventArgs) Handles optSPL.CheckedChanged
        If optSPL.Checked = False Then Return
        ' The option is shown as the SPE family (SPEFamiglia), so it takes the SPE picture.
        If My.Computer.FileSystem.FileExists(strImageSPE) = True Then PictureBox2.Image = Image.FromFile(strImageSPE)
        GammaDryer = "SPL"
        AggiornaFamigliaModelli()
    End Sub

    Private Sub optSPH_CheckedChanged(sender As Object, e As EventArgs) Handles optSPH.CheckedChanged
        If optSPH.Checked = False Then Return
        If My.Computer.FileSystem.FileExists(strImageSPH) = True Then PictureBox2.Image = Image.FromFile(strImageSPH)
        ' SPH models are rated by the NGB module.
        GammaDryer = "NGB"
        AggiornaFamigliaModelli()
    End Sub

    Private Sub optPST_CheckedChanged(sender As Object, e As EventArgs) Handles optPST.CheckedChanged
        If optPST.Checked = False Then Return
        If My.Computer.FileSystem.FileExists(strImagePST) = True Then PictureBox2.Image = Image.FromFile(strImagePST)
        GammaDryer = "PST"
        AggiornaFamigliaModelli()
    End Sub

    Private Sub optPSH_CheckedChanged(sender As Object, e As EventArgs) Handles optPSH.CheckedChanged
        If optPSH.Checked = False Then Return
        If My.Computer.FileSystem.FileExists(strImagePSH) = True Then PictureBox2.Image = Image.FromFile(strImagePSH)
        GammaDryer = "PSH"
        AggiornaFamigliaModelli()
    End Sub
#End Region

#Region "calcolo"
    ''' <summary>
    ''' Manual mode rates the model chosen in the list and adds it to the results; automatic mode
    ''' rates the family's models and shows the three that cover the flow with the smallest
    ''' margin. Either way the unit and mode choices are then locked until Clear.
    ''' </summary>
    Private Sub btnCompute_Click(sender As Object, e As EventArgs) Handles btnCompute.Click
        SegnaCampo(txtAirFlow, Label2)
        SegnaCampo(txtAirWorkPressure, Label3)
        SegnaCampo(txtTempAirIngEssic, Label4)
        SegnaCampo(txtDewPoint, Label5)
        SegnaCampo(txtPressAsp, Label6)
        SegnaCampo(txtTempAsp, Label7)
        SegnaCampo(txtUMREL, Label8)
        SegnaCampo(txtTempAirAcqRaffCond, Label9)
        SegnaCampo(txtTempCond, Label10)
        SegnaCampo(txtCoeffSporCond, Label11)
        Label1.Visible = False
        If CampiVuoti() Or Not controlloCampiValidi() Then
            Label1.Visible = True
            Exit Sub
        End If

        ' PSH has a model list but no model data or rating routine in this program.
        If GammaDryer = "PSH" Then
            MessageBox.Show(MsgError(5), MsgError(25), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If optManuale.Checked And cmbModel.SelectedIndex < 0 Then
            MessageBox.Show(MsgError(1), MsgError(25), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        LeggiDatiIngresso()

        If optManuale.Checked Then
            ' The results of manual runs add up until Clear; a grid without results starts anew.
            If dataResult.Columns.Count <= 2 Then MyListOfDryerGen.Clear() : MyListOfDryerTable.Clear()
            If Not CalcolaModello() Then
                MostraErroreCalcolo()
                Exit Sub
            End If
            MEMO()
            ESSICCATORE_SELEZIONATO.NomeNuovo = cmbModelNew.Text
            With ESSICCATORE_SELEZIONATO
                .ScartoPortata = Math.Round((.FlowCalcolato - .FlowRichiesto) * 100 / .FlowRichiesto, 1)
            End With
            ' After the first GeneraOutputAutomatico the table list and the general list are one
            ' list, and MEMO has then added the dryer to both.
            If Not MyListOfDryerGen.Contains(ESSICCATORE_SELEZIONATO) Then MyListOfDryerGen.Add(ESSICCATORE_SELEZIONATO)
        Else
            Me.Cursor = Cursors.WaitCursor
            Dim trovati As Boolean = SelezioneAutomatica()
            Me.Cursor = Cursors.Default
            If Not trovati Then
                MessageBox.Show(MsgError(4) & vbCr & MsgError(12) & " " & DITTA, MsgError(25), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        CreaSchedaOutput(True)
        GeneraOutputAutomatico()

        pnlComandi.Visible = True
        SSTab1.SelectedTab = TabPage2
        ' btnClear gives these back.
        Panel1.Enabled = False
        DisabilitaSceltaUnitàMisure()
    End Sub

    ''' <summary>
    ''' Marks an empty or non-numeric field with the colour
    ''' controlloCampiValidi looks for and its star; a valid field loses both, as on a key press.
    ''' </summary>
    Private Sub SegnaCampo(ByVal campo As TextBox, ByVal stella As Label)
        Dim errato As Boolean = campo.Text = "" OrElse Not IsNumeric(campo.Text.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
        If errato Then campo.BackColor = Color.FromArgb(255, 221, 221) Else campo.BackColor = SystemColors.Window
        stella.Visible = errato
    End Sub

    ''' <summary>
    ''' A point is read as the current culture's decimal separator, as the result grid reads it.
    ''' </summary>
    Private Function Valore(ByVal campo As TextBox) As Double
        Return CDbl(campo.Text.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
    End Function

    Private Function InCelsius(ByVal valore As Double, ByVal unita As Integer) As Double
        If unita = 1 Then Return (valore - 32) / 1.8
        Return valore
    End Function

    ''' <summary>
    ''' Gauge pressure in bar from the units of cmbAirWorkPressure: the inverses of the factors
    ''' MEMO applies (kPa / 6.89476 for psi, kPa / 0.133322 for mmHg).
    ''' </summary>
    Private Function InBarG(ByVal valore As Double, ByVal unita As Integer) As Double
        Select Case unita
            Case 1 : Return valore * 0.980665           'ate (kgf/cm2)
            Case 2 : Return valore / 100                'kPa
            Case 3 : Return valore * 6.89476 / 100      'psi
            Case 4 : Return valore * 0.133322 / 100     'mmHg
        End Select
        Return valore
    End Function

    ''' <summary>
    ''' Copies the fields into the shared inputs of the rating modules: the values as entered
    ''' (FlowRichiesto, PRS, TING, DWP, PASP, T_Asp_Compr_Aria, TC, Ff) for the results, and
    ''' metric ones (PRSC bar g, temperatures in °C, FFC in m²h°C/kcal) for the calculations.
    ''' </summary>
    Private Sub LeggiDatiIngresso()
        flussoaria = cmbAirFlow.SelectedIndex
        preseserc = cmbAirWorkPressure.SelectedIndex
        temperaturain = cmbTempAirIngEssic.SelectedIndex
        puntorugiada = cmbDewPoint.SelectedIndex
        temp_raffr = cmbTempAirAcqRaffCond.SelectedIndex
        condtemp = cmbTempCond.SelectedIndex
        fouling = cmbCoeffSporCond.SelectedIndex
        SCELTA_INIZIALE = If(cmbCondtions.SelectedIndex = 1, "CAGI", "ISO")

        FlowRichiesto = Valore(txtAirFlow)
        PRS = Valore(txtAirWorkPressure)
        PRSC = InBarG(PRS, preseserc)
        TING = Valore(txtTempAirIngEssic)
        T_Ingr_Dryer = InCelsius(TING, temperaturain)
        DWP = Valore(txtDewPoint)
        DWPC = InCelsius(DWP, puntorugiada)
        UMREL = Valore(txtUMREL)
        T_Asp_Compr_Aria = Valore(txtTempAsp)
        TASPC = InCelsius(T_Asp_Compr_Aria, cmbTempAsp.SelectedIndex)
        PASP = Valore(txtPressAsp)
        Select Case cmbPressAsp.SelectedIndex
            Case 0 : PASPC = (1 - 0.0000225577 * PASP) ^ 5.25588 - 1            'm.a.s.l., standard atmosphere
            Case 5 : PASPC = (1 - 0.0000225577 * PASP * 0.3048) ^ 5.25588 - 1   'f.a.s.l.
            Case 1 : PASPC = InBarG(PASP, 1)
            Case 2 : PASPC = PASP
            Case 3 : PASPC = InBarG(PASP, 2)
            Case 4 : PASPC = InBarG(PASP, 3)
        End Select
        ' The cooling fluid is the ambient air or the condenser water. With water the ambient is
        ' the air the compressor takes in.
        TAC = InCelsius(Valore(txtTempAirAcqRaffCond), temp_raffr)
        If AIR = 1 Then T_Ambiente = TAC Else T_Ambiente = TASPC
        TC = Valore(txtTempCond)
        TCC = InCelsius(TC, condtemp)
        Ff = Valore(txtCoeffSporCond)
        Select Case fouling
            Case 0 : FFC = Ff
            Case 1 : FFC = Ff * 0.204816                'ft²h°F/Btu
            Case 2 : FFC = Ff * 1.163                   'm²°C/W
        End Select
    End Sub

    ''' <summary>
    ''' Rates size indice of the checked family with its own entry point and the arguments its
    ''' other callers use. False when the calculation did not converge or the result breaks a
    ''' limit of the model.
    ''' </summary>
    Private Function CalcolaModello() As Boolean
        DatiCoerenti = True
        ConvergenzaRaggiunta = True
        ' ENTALPIA caps every humidity at UASP, which the first call of a rating sets from the
        ' ambient; it must not carry the cap of the previous rating.
        UASP = 999
        Try
            Select Case GammaDryer
                Case "SPL"
                    Calcola_SPL(indice)
                Case "NGB"
                    CALCOLA_NGB(indice, DWPC, 0, 0)
                Case "PST"
                    CALCOLA_PST(indice, DWPC, 0, 0, 0)
                Case "QSR"
                    CALCOLA_QSR(indice, DWPC, TAC, WH2O, DPAC, TUSAC, 0, 0, 0)
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            ConvergenzaRaggiunta = False
        End Try
        Return DatiCoerenti And ConvergenzaRaggiunta
    End Function

    Private Sub MostraErroreCalcolo()
        Dim testo As String = MsgError(3)
        If ConvergenzaRaggiunta = False Then testo = MsgError(2)
        MessageBox.Show(testo & vbCr & MsgError(12) & " " & DITTA, MsgError(25), MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' Rates in turn the family's MDL entries that the model list offers. A model that covers the
    ''' required flow is a candidate with DF = minus its margin in percent, so the larger DF the
    ''' closer the fit: auto_select keeps the first three ("MEMO") and then swaps a better one for
    ''' the worst kept ("SCALA"). The kept alfa rows replace the dryers of MyListOfDryerGen; with
    ''' none the results stay as they were and it returns False.
    ''' </summary>
    Private Function SelezioneAutomatica() As Boolean
        Nalt = 0

        Dim voci As New List(Of Integer)
        Select Case GammaDryer
            Case "SPL" : voci.AddRange(Enumerable.Range(1, 13))
            Case "PST" : voci.AddRange(Enumerable.Range(18, 15)) : voci.AddRange(Enumerable.Range(100, 3))
            Case "NGB" : voci.AddRange(Enumerable.Range(74, 4))
            Case "QSR" : voci.AddRange(Enumerable.Range(78, 5))
        End Select

        ' The requested flow in Nm³/h, by the inverses of the factors MEMO applies to Flow.
        Dim richiestaNm3h As Double = FlowRichiesto
        If flussoaria = 1 Then richiestaNm3h = FlowRichiesto * 273.15 / 293.15
        If flussoaria = 2 Then richiestaNm3h = FlowRichiesto * 16389 / 293.15
        If flussoaria = 3 Then richiestaNm3h = FlowRichiesto * 1.607
        If flussoaria = 4 Then richiestaNm3h = FlowRichiesto * 1.5830967040637491

        For Each ITER As Integer In voci
            If MDL(ITER) = 0 OrElse RigaModello(MDL(ITER)) Is Nothing Then Continue For
            indice = MDL(ITER)
            If Not CalcolaModello() Then Continue For
            Dim margine As Double = (Flow - richiestaNm3h) * 100 / richiestaNm3h
            If margine < 0 Then Continue For
            DF(ITER) = -margine
            If Nalt < 3 Then
                auto_select("MEMO", ITER, indice)
            ElseIf DF(ITER) > Math.Min(CDbl(DF_fin(1)), Math.Min(CDbl(DF_fin(2)), CDbl(DF_fin(3)))) Then
                auto_select("SCALA", ITER, indice)
            End If
        Next

        If Nalt = 0 Then Return False
        MyListOfDryerGen.Clear()
        MyListOfDryerTable.Clear()
        For r As Integer = 1 To Math.Min(CInt(Nalt), 3)
            MyListOfDryerGen.Add(EssiccatoreDaAlfa(r))
        Next
        ' CreaSchedaOutput and GeneraOutputAutomatico read the model name and supply of the
        ' selected dryer, which auto_select has left empty.
        ESSICCATORE_SELEZIONATO = MyListOfDryerGen(0)
        Return True
    End Function

    ''' <summary>
    ''' The row of the bound model list with this size, or Nothing when the list does not offer it.
    ''' </summary>
    Private Function RigaModello(ByVal indiceModello As Integer) As DataRowView
        Dim vista As DataView = TryCast(cmbModelNew.DataSource, DataView)
        If vista Is Nothing Then Return Nothing
        For Each riga As DataRowView In vista
            If riga("indice").ToString = indiceModello.ToString Then Return riga
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The dryer of alfa row r, with the roundings MEMO applies; the names come from the model
    ''' list.
    ''' </summary>
    Private Function EssiccatoreDaAlfa(ByVal r As Integer) As Essiccatore
        Dim dryer As New Essiccatore
        dryer.Modello = alfa(r, 0)
        dryer.MyModello = dryer.Modello
        dryer.NomeNuovo = dryer.Modello
        Dim riga As DataRowView = RigaModello(CInt(alfa(r, 36)))
        If riga IsNot Nothing Then
            dryer.NomeNuovo = riga("NomeNuovo").ToString
            dryer.MyModello = riga(MYNEWBRAND).ToString
        End If
        dryer.FlowCalcolato = Math.Round(CDbl(alfa(r, 1)), 1)
        dryer.PRS = Math.Round(CDbl(alfa(r, 2)), 1)
        dryer.TING = Math.Round(CDbl(alfa(r, 3)), 1)
        dryer.T_Ingr_Evap_m = Math.Round(CDbl(alfa(r, 4)), 1)
        dryer.DWP = Math.Round(CDbl(alfa(r, 5)), 1)
        dryer.T_Uscita_Dryer_m = Math.Round(CDbl(alfa(r, 6)), 1)
        dryer.dp_m = Math.Round(CDbl(alfa(r, 7)), 2)
        dryer.TypeRaff = alfa(r, 8)
        dryer.TempFluidRaffrCond = Math.Round(CDbl(alfa(r, 9)), 1)
        dryer.Pass = Math.Round(CDbl(alfa(r, 10)), 2)
        dryer.UMREL = alfa(r, 11)
        dryer.UID = Math.Round(CDbl(alfa(r, 12)), 1)
        dryer.UUE = Math.Round(CDbl(alfa(r, 13)), 1)
        dryer.TOTCOND = alfa(r, 14)
        dryer.WaterFlow = Math.Round(CDbl(alfa(r, 15)), 3)
        dryer.WaterPressureDrop = Math.Round(CDbl(alfa(r, 16)), 2)
        dryer.TempCond = alfa(r, 17)
        dryer.PASP = alfa(r, 18)
        dryer.T_Asp_Compr_Aria = alfa(r, 19)
        dryer.CoeffSporc = alfa(r, 20)
        dryer.Refrigerante = alfa(r, 22)
        dryer.Alimentazione = alfa(r, 23)
        dryer.QAA = Math.Round(CDbl(alfa(r, 30)), 1)
        dryer.QEV = Math.Round(CDbl(alfa(r, 31)), 1)
        dryer.UASP = Math.Round(CDbl(alfa(r, 32)), 1)
        dryer.GammaDryer = alfa(r, 33)
        dryer.ReqCondCapacity = Math.Round(CDbl(alfa(r, 34)), 2)
        dryer.TUSAC_m = Math.Round(CDbl(alfa(r, 35)), 2)
        dryer.Indice = alfa(r, 36)
        dryer.FlowRichiesto = alfa(r, 37)
        dryer.Dp_reale = Math.Round(CDbl(alfa(r, 38)), 2)
        dryer.UmRelOut = Math.Round(CDbl(alfa(r, 40)), 2)
        dryer.ScartoPortata = Math.Round((dryer.FlowCalcolato - dryer.FlowRichiesto) * 100 / dryer.FlowRichiesto, 1)
        Return dryer
    End Function
#End Region

End Class
