Partial Module PST


    'FUNZIONE PER TRASFORMARE L'UMIDITà RELATIVA INVERNALE E TEMPERATURA IN UMIDITà ASSOLUTA
    Public Sub CalcolaUmiditàRelativaIN()
        Dim UMR As Double
        UMR = UMREL / 100
        'CALCOLA ENTALPIA ARIA DA COND A COMP
        Call ENTALPIA(TASPC, PASPC, UMR)
        UASP = W
        ' A value of 1 evaluates the next points at saturation.
        UMR = 1
        'CALCOLA ENTALPIA ARIA IN USCITA DRYER IN CONTROFLUSSO
        Call ENTALPIA(T_Ingr_Dryer, PRSC, UMR)
        UID = W
        Umidità_Relativa_IN = TrasformazioneUmiditàRelativa(T_Ingr_Dryer, PRSC, UID)

        UMR = 1
        'CALCOLA ENTALPIA ARIA IN USCITA DRYER IN CONTROFLUSSO
        Call ENTALPIA(DWPC, PRSC, UMR)
        UUE = W
        Umidità_Relativa_OUTevap = TrasformazioneUmiditàRelativa(DWPC, PRSC, UUE)
    End Sub
    Public Function TrasformazioneUmiditàRelativa(T, P, x)
        Dim A2, B1, B2, B3, B4, B, D, DWP, KW, D2, D1, PWS, PWS1, UR

        ' The ratio below uses (B1 + 1), so P is converted with 1.019715766 before the 1 is added.
        B1 = P * 1.019715766
        B2 = 273.15 + T
        B3 = 647.27 - B2
        B4 = -B3 / B2 * ((3.2437814 + B3 * 0.00586826 + B3 ^ 3 * 1.1702379E-08) / (1 + B3 * 0.0021878462))
        ' Adding log10(218.167), about 2.339, to the exponent multiplies the result by 218.167.
        B4 = 10 ^ (B4 + Math.Log(218.167) / Math.Log(10))
        D2 = x / B4 * (B1 + 1) / (x + 804.4)
        TrasformazioneUmiditàRelativa = D2 * 100

        'CONTROLLO DI RAGIONEVOLEZZA
        'CONSENTITO FINE A SATURAZIONE AL 100%
        If TrasformazioneUmiditàRelativa > 100 Then TrasformazioneUmiditàRelativa = 100


    End Function
    'CALCOLO UMIDITà RELATIVA IN EVAPORATORE

    Public Sub CalcolaUmiditàRelativaIN_EVAP()
        'LA TEMPERATURA E PRESSIONE DI USCITA E QUELLO D' INGRESSO CONDENSATORE
        'LA PRESSIONE TRASFORMATA E' TUTTO TRANNE PRS e T1
        'PERTANTO SE UMIDITa RELATIVA USCITA COMPRESSoRE PRIMA VOLTA E' INFERIORE A QUELLA DI INGRESSO COMPRESSORE
        'O SEGNALA UN ERRORE NEI PARAMETRI DI INPUT O SIGNIFICA CHE IL COMPRESSORE HA UN ROBUSTO SBRINAMENTO IN USCITA E QUINDI
        'ABBASSA UMIDITA 'IN QUESTO CASO IMPOSTARE SBRINAMENTO A SINISTRA PER SCORRIMENTO SULLA SERIE STORICA DEI DATI
        'NELL'IPOTESI DI SBRINAMENTO 0 ABBASSA ANCHE L' UR A 0 SULLA LINEA SINISTRA

        'SELEZIONARE I DATI QUI CALCOLATI IN USCITA COMPRESSORE A CUI SOTTRARE LE PERDITE DI CARICO
        'DEL FILTRO REFRIG.COMPRESS.NEI TUBI E COMPONENTI (N.B.LE PERDITE SONO POSITIVE PRIMA DELL' ESPANSIONE 
        'PER DECOMPRESSIONE ISOENTALPICA DEL REFRIGERANTE

        UASP = UASP 'kcal/kg aria secca  D.B.
        UID = UID  'kcal/kg aria secca  D.B.
        'CALCOLA UMIDITà RELATIVA IN EVAPORATORE
        Dim RH_Evap As Integer
        RH_Evap = 1
        ' RH_Evap = 1 gives the saturated humidity at the evaporator inlet.
        Call ENTALPIA(Temperatura_Aria_ingresso_evaporatore_C, PRSC, RH_Evap)
        ' The evaporator inlet cannot hold more moisture than the dryer inlet, so the smaller of
        ' the two is used.
        If UID < W Then
            W = UID
        End If

        Umidità_Relativa_INevap = TrasformazioneUmiditàRelativa(Temperatura_Aria_ingresso_evaporatore_C, PRSC, W)
    End Sub

    Sub CondAcqua_PST( _
     ByVal TCC, _
    ByVal PCOND, _
    ByVal TAC, _
    ByVal NPC, _
    ByRef WH2O, _
    ByRef DPAC, _
    ByRef TUSAC)

        'Calcolo della portata di acqua in ingresso sulla base del massimo gradiente termico PCOND /(TUSAC - TAC)

        Dim Quote, WMCOND, F2, F1, PRESSACWAT_Sim
        Dim DT As Double
        ' NPC of 2 or less gives zero or negative area here.
        Quote = Sup_Cond * (NPC - 2)

        DT = 0.1
        ' The search starts with outlet water 0.1 below TCC, which is the highest outlet
        ' temperature and the lowest flow.
        TUSAC = TCC - 0.1

        Do
            'CALCOLO IL MAXIMO SALTO TERMICO CON MINOR TEMP ACQUA USCITA IMPOSTO A TCC - 0.1°C
            WH2O = PCOND / (TUSAC - TAC)

            F2 = Quote / (0.0005 + FFC) * 1.15
            WMCOND = WH2O * (Math.Exp(F2 / WH2O) - 1.0)
            PRESSACWAT_Sim = WMCOND * (TCC - TUSAC)
            ' When the simulated duty exceeds PCOND, TUSAC steps back up and the step shrinks
            ' tenfold, so the search closes in from below.
            If PRESSACWAT_Sim > PCOND Then
                'PORTATA ACQUA INSUFFICIENTE
                'OCCORRE INCREMENTARE TUSAC AUMENTANDO LA PORTATA ACQUA
                TUSAC = TUSAC + DT
                DT = DT / 10
                If DT = 0.00001 Then GoTo FineCalcolaWH2O
            Else
                If PRESSACWAT_Sim > PCOND Then GoTo FineCalcolaWH2O
                TUSAC = TUSAC - DT
                ' Exiting here skips the rounding below, leaving WH2O and TUSAC from the last pass
                ' and DPAC unchanged.
                If TUSAC <= TAC Then GoTo 30
            End If
        Loop

FineCalcolaWH2O:

        'Attenzione: una piccola diminuzione della portata può dare un salto di temperatura
        'tollerabile ed una riduzione della potenza assorbita dalla pompa

        WH2O = 10 * (WH2O \ 10 + 1)  '/Incremento unitario e conversione in multiplo di 10
        ' The flow above is rounded up to the next multiple of 10, always strictly above, so TUSAC
        ' is recomputed from it. For example, PCOND 5000 and TAC 25 with WH2O rounded to 240 give
        ' TUSAC = 25 + 5000 / 240 = 45.83.
        TUSAC = TAC + (PCOND) / (WH2O)
        ' For example, WH2O 240 over 20 plates gives 695.5 * 0.024 ^ 1.91, about 0.56.
        DPAC = 695.5 * (0.002 * WH2O / NPC) ^ 1.91 'P.D.C. della singola pastiglia
        ' Leaving here keeps the rounded results away from label 30.
        Exit Sub

30:
    End Sub
    ''' <summary>
    ''' Totale_mbar and WH2O are rescaled in place, so this must run only once per calculation; a
    ''' second call applies the correction and the N_Dryer factor again.
    ''' </summary>
    Sub Trasposizione_variabili_output()
        'Programma di raccordo della nuova trattazione con il SW esistente

        Totale_mbar = CorrezionePerditeDiCarico * Totale_mbar
        Flow = Portata_Aria_Nm3_h * N_Dryer
        T_Ingr_Evap = Temperatura_Aria_ingresso_evaporatore_C
        T_Uscita_Dryer = Temperatura_Aria_uscita_dryer_C
        ' 1 kW is taken as 860 kcal/h, e.g. 10 kW with N_Dryer = 2 gives 17200 kcal/h.
        Pass = Pot_ass_compress_Calcolata_kW * 860 * N_Dryer 'kcal/hr
        QAA = Q_A_A_in_kcal_h * N_Dryer  'kcal/hr
        QEV = Resa_frig_compress_Calcolata_kW * 860 * N_Dryer 'kcal/hr
        ' Flow already includes N_Dryer, so this total covers every dryer.
        TOTCOND = Flow * (UID - UUE)

        ' Dp is one tenth of the corrected Totale_mbar.
        Dp = Totale_mbar / 10
        WH2O = WH2O * N_Dryer
    End Sub

    Sub Caratteristiche_Pacco_Scambiatore_OLD()
        ' Only types 1 to 5 are handled. Any other value leaves every field and Numero_Riga
        ' unchanged.
        Select Case Tipo_Pacco
            Case 1
                fcAa = 0.91
                ' Each parameter is stored both in its field and in Numero_Riga at a fixed index,
                ' so the two must be changed together.
                Numero_Riga(81) = fcAa
                fcEvap = 0.75
                Numero_Riga(82) = fcEvap
                NC_aria_A_A_più_in_evap = 3
                Numero_Riga(162) = NC_aria_A_A_più_in_evap
                NC_aria_A_A_out = 4
                Numero_Riga(163) = NC_aria_A_A_out
                NC_R407c_evap = 4
                Numero_Riga(164) = NC_R407c_evap
                ' Manifold areas and collector widths are written in thousandths and divided by
                ' 1000 to get the units their names give.
                inLetArManif_lato_1_m2 = 6.836035652173914 / 1000
                Numero_Riga(186) = inLetArManif_lato_1_m2
                inLetArManif_lato_2_m2 = 6.081262173913044 / 1000
                Numero_Riga(187) = inLetArManif_lato_2_m2
                ArConn_m2 = 0.0015904312808798311
                Numero_Riga(188) = ArConn_m2
                LarghcollettoreSboccoLato1_m = 29.956956521739134 / 1000
                Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                LarghcollettoreUscitaLato2_m = 29.956956521739134 / 1000
                Numero_Riga(190) = LarghcollettoreUscitaLato2_m
            Case 2
                fcAa = 0.91
                Numero_Riga(81) = fcAa
                fcEvap = 0.75
                Numero_Riga(82) = fcEvap
                NC_aria_A_A_più_in_evap = 5
                Numero_Riga(162) = NC_aria_A_A_più_in_evap
                NC_aria_A_A_out = 6
                Numero_Riga(163) = NC_aria_A_A_out
                NC_R407c_evap = 6
                Numero_Riga(164) = NC_R407c_evap
                inLetArManif_lato_1_m2 = 10.742341739130436 / 1000
                Numero_Riga(186) = inLetArManif_lato_1_m2
                inLetArManif_lato_2_m2 = 9.5562691304347817 / 1000
                Numero_Riga(187) = inLetArManif_lato_2_m2
                ArConn_m2 = 0.0015904312808798311
                Numero_Riga(188) = ArConn_m2
                LarghcollettoreSboccoLato1_m = 47.07521739130435 / 1000
                Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                LarghcollettoreUscitaLato2_m = 47.07521739130435 / 1000
                Numero_Riga(190) = LarghcollettoreUscitaLato2_m

            Case 3
                fcAa = 0.91
                Numero_Riga(81) = fcAa
                fcEvap = 0.75
                Numero_Riga(82) = fcEvap
                NC_aria_A_A_più_in_evap = 8
                Numero_Riga(162) = NC_aria_A_A_più_in_evap
                NC_aria_A_A_out = 9
                Numero_Riga(163) = NC_aria_A_A_out
                NC_R407c_evap = 9
                Numero_Riga(164) = NC_R407c_evap
                inLetArManif_lato_1_m2 = 16.601800869565219 / 1000
                Numero_Riga(186) = inLetArManif_lato_1_m2
                inLetArManif_lato_2_m2 = 14.768779565217393 / 1000
                Numero_Riga(187) = inLetArManif_lato_2_m2
                ArConn_m2 = 0.0025652066129310796
                Numero_Riga(188) = ArConn_m2
                LarghcollettoreSboccoLato1_m = 72.752608695652192 / 1000
                Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                LarghcollettoreUscitaLato2_m = 72.752608695652192 / 1000
                Numero_Riga(190) = LarghcollettoreUscitaLato2_m

            Case 4
                ' Type 4 factors are reduced products: 0.95 and 0.75 * 0.6 = 0.45.
                fcAa = 1 * 0.95
                Numero_Riga(81) = fcAa
                fcEvap = 0.75 * 0.6
                Numero_Riga(82) = fcEvap
                NC_aria_A_A_più_in_evap = 11
                Numero_Riga(162) = NC_aria_A_A_più_in_evap
                NC_aria_A_A_out = 12
                Numero_Riga(163) = NC_aria_A_A_out
                NC_R407c_evap = 12
                Numero_Riga(164) = NC_R407c_evap
                inLetArManif_lato_1_m2 = 22.46126 / 1000
                Numero_Riga(186) = inLetArManif_lato_1_m2
                inLetArManif_lato_2_m2 = 19.98129 / 1000
                Numero_Riga(187) = inLetArManif_lato_2_m2
                ArConn_m2 = 0.0025652066129310796
                Numero_Riga(188) = ArConn_m2
                LarghcollettoreSboccoLato1_m = 98.43 / 1000
                Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                LarghcollettoreUscitaLato2_m = 98.43 / 1000
                Numero_Riga(190) = LarghcollettoreUscitaLato2_m

            Case 5
                fcAa = 1.15
                Numero_Riga(81) = fcAa
                fcEvap = 0.7
                Numero_Riga(82) = fcEvap
                NC_aria_A_A_più_in_evap = 19
                Numero_Riga(162) = NC_aria_A_A_più_in_evap
                NC_aria_A_A_out = 20
                Numero_Riga(163) = NC_aria_A_A_out
                NC_R407c_evap = 20
                Numero_Riga(164) = NC_R407c_evap
                inLetArManif_lato_1_m2 = 38.08648434782609 / 1000
                Numero_Riga(186) = inLetArManif_lato_1_m2
                inLetArManif_lato_2_m2 = 33.881317826086963 / 1000
                Numero_Riga(187) = inLetArManif_lato_2_m2
                ArConn_m2 = 0.0040715040790523668
                Numero_Riga(188) = ArConn_m2
                LarghcollettoreSboccoLato1_m = 166.90304347826088 / 1000
                Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                LarghcollettoreUscitaLato2_m = 166.90304347826088 / 1000
                Numero_Riga(190) = LarghcollettoreUscitaLato2_m
        End Select

    End Sub

End Module
