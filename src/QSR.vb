' Sizes a refrigerated compressed-air dryer for one QSR model index and supply frequency.
' MODELLI_QSR loads exchanger geometry, flow corrections, compressor coefficient arrays and
' condenser constants into module fields, then CaratteristicheQSR fills the label strings;
' CALCOLA_QSR calls it first and reads those fields. CALCOLA_QSR then uses GoTo loops with
' coarse-to-fine steps to settle the condensing temperature, the air-to-air exchanger outlet, the
' evaporating temperature TEV and the air flow, each against RESAFRIG capacity and available
' exchange area. It then checks pressure drop and, for water cooling, runs CONDENSACQUA. Results
' and failure flags leave through shared variables rather than return values.
Imports System.IO.File
Module QSR
    Private LAAA, ALAA, LUAA, PDAA, SPLaa, LAEV, LUEV, PDEV, NTEV, NCEV, VDEM, ALEV, CORRDF, MAGGFLOW, NTAA, DITE, DETE, DITAA, DETAA, R5, DETCond, NtCond, LtCond, CondA, CondB, CondC, CondD, SSCOND As Object
    ''' <summary>
    ''' CALCOLA_QSR uses H as the flow search step, shrinking it 1000 → 100 → 10; the value 10 marks
    ''' the finest stage. CAPCON times (TCC − T_Ambiente) is the air-cooled condenser capacity.
    ''' </summary>
    Public H, CAPCON As Object
    Private Z(23)
    ''' <summary>
    ''' Trif selects between two correlations for CORRDF and Dp1: True for models 130/170/225 and
    ''' False for 280/350.
    ''' </summary>
    Dim Trif As Boolean
    ''' <summary>
    ''' Set to the model index and used only in the absolute flow cap in CALCOLA_QSR.
    ''' </summary>
    Dim NominalFlow As Object

    ''' <summary>
    ''' Fills the project-wide label strings for the given index. An index outside the five cases
    ''' leaves the previous labels unchanged.
    ''' </summary>
    Sub CaratteristicheQSR(ByVal IndiceModello As Object)
        Select Case IndiceModello
            Case 130
                MODEL = "QSR 130"
                Alim = "400V / 3ph / 50Hz"
                AttacchiAria = "DN 150  PN 10"
                ' Chr(34) is the double quote, giving an inch mark such as 1".
                AttacchiAcqua = "1" & Chr(34) & " BSP-F"
            Case 170
                MODEL = "QSR 170"
                Alim = "400V / 3ph / 50Hz"
                AttacchiAria = "DN 200  PN 10"
                AttacchiAcqua = "1 1/2" & Chr(34) & " BSP-F"
            Case 225
                MODEL = "QSR 225"
                Alim = "400V / 3ph / 50Hz"
                AttacchiAria = "DN 200 PN 10"
                AttacchiAcqua = "1 1/2" & Chr(34) & " BSP-F"
            Case 280
                MODEL = "QSR 280"
                Alim = "400V / 3ph / 50Hz"
                AttacchiAria = "DN 250  PN 10"
                AttacchiAcqua = "1 1/2" & Chr(34) & " BSP-F"
            Case 350
                MODEL = "QSR 350"
                Alim = "400V / 3ph / 50Hz"
                AttacchiAria = "DN 300  PN 10"
                AttacchiAcqua = "1 1/2" & Chr(34) & " BSP-F"
        End Select
    End Sub
    ''' <summary>
    ''' Ends early with DatiCoerenti = False and Cond_alta = 1 (condensing temperature above 62) or
    ''' Dp_alta = 1 (pressure drop). Otherwise it leaves Flow, Dp, QAA, QEV, TOTCOND and the model
    ''' name in shared variables.
    ''' </summary>
    Sub CALCOLA_QSR(ByVal indice As Object, ByVal DWPC As Object, ByVal TAC As Object, ByVal WH2O As Object, ByVal DPAC As Object, ByVal TUSAC As Object, ByRef Dp_alta As Object, ByRef Cond_alta As Object, ByVal Dp_acqua As Object)
        Dim H0, HASP, HID, HUE, M, L, NM, NU, SR, Dp1, DpAril, Dp2, DpFTP, DpAcc, A, I2, TT, HX, TrifH, LMTD, CORRDF, beta, T_CAC_AS_1, R1, UC, R4, R2, UE, SAT_EV, T_mediaEV, QEVLM, SPLaa, PCOND, flowmaxassoluta, flowmaxload, DavivBon, FasAcc, fasacc2 As Double
        Dim Ill As Integer
        MODELLI_QSR(indice, TEV, MODCP, PA, PR)
        ' The evaporating temperature search starts at 1 and only rises, in 0.1 steps.
        TEV = 1
        CorrezionePotenzaResa = 1

        Ill = 1
        ' π computed as 4·atan(1).
        NU = 4 * Math.Atan(1)

        ' Tube outer area π·length·diameter·count; for model 130 this is π·1.2·0.01011·252 ≈ 9.60.
        A = NU * LUAA * DETAA * NTAA
        ' Free-flow section used by R1 and DpAril, e.g. 0.35·0.3 = 0.105 for model 130.
        L = ALAA * PDAA
        M = NU * LUEV * DETE * NTEV
        NM = ALEV * PDEV
        ' ENTALPIA returns through the shared g and W, which are copied out right after each call.
        SR = UMREL / 100
        ENTALPIA(TASPC, PASPC, SR)
        HASP = g
        UASP = W
        ' A negative W from ENTALPIA is replaced by the sentinel 999.
        If UASP < 0 Then UASP = 999

        ' The first flow guess is 1100; the search then moves it by H.
        Flow = 1100 'regulation

        ' The loops compare H with 10/Ill, and Ill is 1, so the finest stage is H = 10.
        H = 1000 'at first the regulation factor is 1000

        ' Saturated (SR = 1) states at dryer inlet and at the dew point give HID/UID and HUE/UUE.
        ' These stay fixed for the whole run.
        SR = 1
        ENTALPIA(T_Ingr_Dryer, PRSC, SR)
        HID = g
        UID = W

        SR = 1
        ENTALPIA(DWPC, PRSC, SR)
        HUE = g
        UUE = W

Cacc1:
        I2 = 1

        ' On the first pass TCC restarts at ambient + 1 with step 1. Once H has reached 10, the
        ' step is 0.1 and TCC continues from its previous value.
        If AIR = 1 Then 'busta raffreddata ad aria
            'INIZIO ALGORITMO CONDENSAZIONE RAFFREDDATA AD ARIA
            If H = 10 / Ill Then
                I2 = 0.1
            Else
                TCC = T_Ambiente + I2
            End If
        End If
Cacc4:
        ' PRESA and Pass, read right after RESAFRIG, are evaluated one degree below TEV at the
        ' current TCC.
        SPLaa = TEV - 1
        RESAFRIG(SPLaa, TCC)
        ' Raises TCC until the condenser covers PRESA + Pass. Example with ambient 25, CAPCON 3600
        ' and a steady need of 20000: it steps 26…31 (6·3600 = 21600), backs to 30, then steps by
        ' 0.1 to 30.6 (5.6·3600 = 20160).
        If AIR = 1 And CAPCON * (TCC - T_Ambiente) < PRESA + Pass Then
            TCC = TCC + I2
            GoTo Cacc4
        End If
        If AIR = 1 And I2 = 0.1 Then GoTo Cacc6
        ' After the coarse pass, steps back one unit and repeats with a step of 0.1.
        If AIR = 1 Then TCC = TCC - I2 : I2 = I2 / 10 : GoTo Cacc4

Cacc6:
        ' Above 62 the case is rejected before any flow work.
        If TCC > 62 Then
            Cond_alta = 1
            DatiCoerenti = False
            Exit Sub
        End If

        ' At the finest flow stage, capacity below the air-side load raises TEV by 0.1 and redoes
        ' the condenser balance.
        If H = (10 / Ill) And PRESA < (Flow * (H0 - HUE)) Then TEV = TEV + 0.1 : GoTo Cacc1

Cacc7:
        ' End stops the whole application, not just this Sub.
        If T_Ingr_Evap > T_Ingr_Dryer Then End
        'inizio algoritmo che trova la T_Ingr_Evap minima
        TrifH = 10
        ' At the finest flow stage, continues from the previous evaporator inlet plus 0.1 instead
        ' of restarting 10 degrees below.
        If H = 10 / Ill Then
            T_Ingr_Evap = T_Ingr_Evap + 0.1
            GoTo Cacc21
        End If
Cacc20:
        ' TrifH is the evaporator-inlet step: 10, then 1, then 0.1.
        T_Ingr_Evap = (T_Ingr_Dryer) - TrifH
Cacc21:
        SR = 1
        ENTALPIA(T_Ingr_Evap, PRSC, SR)
        H0 = g
        HX = W

        ' Heat exchanged in the air-to-air unit, from the enthalpy drop between dryer inlet and
        ' evaporator inlet.
        QAA = Flow * (HID - H0)

        ' The cold stream leaves the evaporator at DWPC and is rewarmed by QAA, divided by a
        ' specific heat term that grows with UUE.
        T_Uscita_Dryer = (QAA / Flow / (0.31032 + 0.00045999999999999996 * UUE)) + DWPC

        ' A non-positive end difference means the step overshot. The step shrinks 10 → 1 → 0.1,
        ' with the 1 test placed first so 10 does not jump straight to 0.1.
        If T_Ingr_Dryer - T_Uscita_Dryer <= 0 Then
            If TrifH = 1 Then TrifH = 0.1
            If TrifH = 10 Then TrifH = 1
            GoTo Cacc20
        End If
        ' LMTD actually holds QAA divided by the log-mean difference, i.e. the UA needed. With
        ' equal end differences the log form is 0/0, so QAA/ΔT is used. Ends of 20 and 10 give
        ' QAA·ln2/10 ≈ 0.0693·QAA.
        If ((T_Ingr_Evap - DWPC) / (T_Ingr_Dryer - T_Uscita_Dryer) > 0.999) And ((T_Ingr_Evap - DWPC) / (T_Ingr_Dryer - T_Uscita_Dryer) < 1.001) Then
            LMTD = QAA / (T_Ingr_Evap - DWPC)
        Else
            LMTD = (QAA * Math.Log((T_Ingr_Evap - DWPC) / (T_Ingr_Dryer - T_Uscita_Dryer))) / ((T_Ingr_Evap - DWPC) - T_Ingr_Dryer + T_Uscita_Dryer)
        End If

        ' Mean hot-side air temperature used by the property polynomials and Dp1.
        TT = (T_Ingr_Dryer + T_Ingr_Evap) / 2
        If Trif = False Then
            CORRDF = 0.023 / (DETAA * (DITAA * NU / 4) ^ 0.8) * (0.209 + 1.84 * TT / 10000 - 2.25 * (TT ^ 2) / 10000000) * (Flow / NTAA) ^ 0.8
            CORRDF = CORRDF / (0.312 * (T_Ingr_Dryer - T_Ingr_Evap) / (HID - H0))
        Else
            CORRDF = 177.3 * (0.209 + 1.84 * TT / 10000 - 2.25 * (TT ^ 2) / 10000000) * (Flow / NTAA) ^ 0.8
            beta = 0.0465 * CORRDF ^ 0.5
            beta = (Math.Exp(beta) - Math.Exp(-beta)) / beta / (Math.Exp(beta) + Math.Exp(-beta))
            CORRDF = CORRDF * (1.67 * beta + 0.783) * 0.8
        End If

        T_CAC_AS_1 = (DWPC + T_Uscita_Dryer) / 2 'temp media aria compressa lato scarico essiccatore
        ' Cold-side coefficient at the mean of DWPC and the dryer outlet, scaling with
        ' (Flow/L)^0.8.
        R1 = 0.5565599999999999 * (0.209 + 1.84 * T_CAC_AS_1 / 10000 - 2.25 * (T_CAC_AS_1 ^ 2) / 10000000) * (Flow / L) ^ 0.8
        ' The two coefficients act in series.
        UC = 1 / (1 / R1 + 1 / CORRDF)

        If H = (10 / Ill) Then GoTo Cacc12
        ' If the needed UA is below UC·A the area suffices, so the inlet is lowered by TrifH.
        ' Example from dryer inlet 35: 25 passes, 15 fails, then 15 + 9 = 24 is tried with step 1.
        If LMTD < (UC * A) Then T_Ingr_Evap = T_Ingr_Evap - TrifH : GoTo Cacc21

        If TrifH = 0.1 Then GoTo Cacc12
        ' Returns to one step below the last passing point and refines by a factor of ten.
        T_Ingr_Evap = T_Ingr_Evap + 0.9 * TrifH
        TrifH = TrifH / 10
        GoTo Cacc21
Cacc12:
        If H = (10 / Ill) And LMTD < (UC * A) Then T_Ingr_Evap = T_Ingr_Evap - 0.1 : GoTo Cacc100

        If H = 10 / Ill Then T_Ingr_Evap = T_Ingr_Evap + 0.1 : GoTo Cacc21
Cacc100:
        ' Evaporator coefficient from capacity per circuit NCEV to the 0.7, combined in series
        ' with the air-side R2.
        R4 = 10.3 * ((PRESA / NCEV) ^ 0.7)
        SAT_EV = TEV
        T_mediaEV = (T_Ingr_Evap + DWPC) / 2
        R2 = 0.5565599999999999 * (0.209 + 1.84 * T_mediaEV / 10000 - 2.25 * (T_mediaEV ^ 2) / 10000000) * ((Flow / NM) ^ 0.8)
        UE = 1 / (1 / R4 + 1 / R2)
        ' Needed evaporator UA, Q divided by the log-mean of (inlet − TEV) and (DWPC − TEV). Both
        ' differences must stay positive for the log.
        QEVLM = Flow * (H0 - HUE) * Math.Log((T_Ingr_Evap - TEV) / (DWPC - SAT_EV)) / ((T_Ingr_Evap - TEV) - (DWPC - SAT_EV))

        ' At TEV = 1, flow rises by H while area and capacity both suffice. On failure it returns
        ' 0.9·H and refines. Example: fail at 3100 → 2200 with step 100; fail at 2700 → 2610 with
        ' step 10. At step 10 an area limit with spare capacity ends the search.
        If TEV = 1 And QEVLM > (UE * M) And PRESA > (Flow * (H0 - HUE)) And H = (10 / Ill) Then
            GoTo Cacc15
        ElseIf TEV = 1 And QEVLM < (UE * M) And PRESA > (Flow * (H0 - HUE)) Then
            Flow = Flow + H
            GoTo Cacc7
        ElseIf TEV = 1 And H = 10 / Ill Then
            GoTo Cacc14
        ElseIf TEV = 1 Then
            Flow = Flow - 0.9 * H
            H = H / 10
            GoTo Cacc7
        End If
Cacc14:
        ' Ends when both capacity and area are short.
        If PRESA < (Flow * (H0 - HUE)) And QEVLM > (UE * M) Then
            GoTo Cacc15
        End If

        ' Capacity short only: TEV rises by 0.1 and everything restarts from the condenser,
        ' stopping once TEV exceeds DWPC − 1.
        If PRESA < Flow * (H0 - HUE) Then
            TEV = TEV + 0.1
            If TEV > DWPC - 1 Then GoTo Cacc15
            GoTo Cacc1
        End If
        ' Otherwise flow grows by H/R5, which is 10, 5 or 2.5 at H = 10 for R5 = 1, 2 or 4.
        Flow = Flow + (H / R5)
        GoTo Cacc7
Cacc15:
        ' Frequency-dependent factor from MODELLI_QSR, e.g. 2610·1.11641 ≈ 2914 for model 130 at
        ' 50 Hz.
        Flow = Flow * MAGGFLOW

        'Ridefinizione della portata massima ammissibile alla quale corrisponde un dp pari a 0.15*PRSC*100 ad una conc inlet pari a quella nominale di targa

        flowmaxassoluta = (1.2 * (NominalFlow) * (60) * (273.15) / (293.15)) * ((((PRSC + 1) / 8) * 276) / (273 + DWPC)) ^ 0.5
        If Flow > flowmaxassoluta Then Flow = flowmaxassoluta

Cacc16:
        ' Loss multipliers applied in Dp1, DpAril and Dp2.
        DavivBon = 0.787
        FasAcc = 3.16
        fasacc2 = 3.16 'nom flusso acco satr

        If Trif = False Then
            ' Tube-side drop with exponent 1.852 on flow per tube, scaled by (273+TT)/(PRSC+1).
            ' The Trif branch uses a separate constant set.
            Dp1 = (0.0125 / DITAA) ^ 4.8 * 1.753 * (273 + TT) / 353 / (PRSC + 1) * LUAA * 1.244749450418956 * (Flow / NTAA) ^ 1.852 / 102
        Else
            Dp1 = DavivBon * 3.68 * (Flow / NTAA) ^ 1.852 * LUAA * 8 / 298 / (PRSC + 1) * (273 + TT) / 102
        End If

        ' Drops across the air-to-air section and evaporator section grow with flow per section to
        ' 1.85. The filter term follows.
        DpAril = FasAcc * 2.65 / 10000000 * LAAA * LUAA / PDAA * (Flow / L) ^ 1.85 * 8 / 298 / (PRSC + 1) * (273 + T_CAC_AS_1)
        DpAril = DpAril / 102
        Dp2 = (fasacc2 * 2.65 / 10000000 * (Flow / NM) ^ 1.85) * LAEV * LUEV / PDEV * 8 / (PRSC + 1) / 298 * (T_mediaEV + 273)
        Dp2 = Dp2 / 102
        'CALCOLO dp filtro poi aggiungi alla somma
        DpFTP = 0.10286274509803922 * (Flow / 3600 / VDEM) ^ 1.8 / (PRSC + 1)

        ' Sum of the four drops, then scaled by 0.9317 on the next line.
        Dp = Dp1 + DpAril + Dp2 + DpFTP

        Dp = Dp * 0.9317
        ' Allowed drop is 15·PRSC capped at 60: PRSC 3 gives 45, PRSC 7 gives 60.
        If (0.15 * PRSC * 100) > 60 Then
            DpAcc = 60
        Else
            DpAcc = 0.15 * PRSC * 100
        End If
        If Dp > DpAcc Then
            If automatico = 1 Then
                ' (5/9) inverts the roughly 1.8 flow exponent. With Dp 72 and limit 60, the factor
                ' is (60/72)^(5/9) ≈ 0.904, a 9.6% cut, which is accepted and recomputed from
                ' Cacc16. Cuts above 15% reject the case.
                flowmaxload = Flow * (DpAcc / Dp) ^ (5 / 9)
                If (Flow - flowmaxload) / Flow > 0.15 Then
                    DatiCoerenti = False
                    Dp_alta = 1
                    Exit Sub
                End If
                Flow = flowmaxload
                GoTo Cacc16
            Else
                DatiCoerenti = False
                Dp_alta = 1
                Exit Sub
            End If
        End If
        'CALCOLO NUOVA TEMPERATURA PER RIPARTIRE CON IL BILANCIO SULL'EVAPORATORE
        '*****************************************************************
        'QUINDI SE NON C'è TOO MUCH PRESSURE DROP PER IL CORRETTO FUNZIONAMENTO DELL'ESSICCATORE CON LA UMID ORIGINALE SCELTA DAL PROGETTISTA
        '---------------------------------------------------------------------------------------------------------------------
Cacc17:
        ' Lowers the evaporator inlet by 0.1 until the dryer outlet comes within 2 of the inlet or
        ' capacity exceeds the air-side load.
        T_Ingr_Evap = T_Ingr_Evap - 0.1
        SR = 1
        ENTALPIA(T_Ingr_Evap, PRSC, SR)
        H0 = g
        HX = W
        T_Uscita_Dryer = (HID - H0) / (0.3096 + 0.00045999999999999996 * UUE) + DWPC

        ' Both exits reach Cacc18; otherwise the loop continues.
        If T_Uscita_Dryer > T_Ingr_Dryer - 2 Then GoTo Cacc18
        If PRESA > Flow * (H0 - HUE) Then GoTo Cacc18
        GoTo Cacc17

Cacc18:
        'MESSO CONDIZIONALE a seguito di prove su software
        If AIR = 0 Then
            ' Water-cooled only: recomputes capacity, then sizes condenser water for the total
            ' heat PRESA + Pass.
            RESAFRIG(TEV - 1, TCC)
            'MESSO A SEGUITO DI PROVE SU SOFTWARE
            PCOND = PRESA + Pass
            CONDENSACQUA(PCOND)

            ' Rejects water pressure drop above 100 or an outlet temperature not above the inlet.
            If Variabili_Pubbliche.DPAC > 100 Or Variabili_Pubbliche.TUSAC <= Variabili_Pubbliche.TAC Then
                Dp_acqua = 1
                DatiCoerenti = False
            End If
        End If

        'CALCOLO QAF,QEV,TOTCOND
        QAA = Flow * 0.312 * (T_Uscita_Dryer - DWPC)
        ' Evaporator duty uses the last H0, and condensate uses the moisture drop from inlet to
        ' dew point.
        QEV = Flow * (H0 - HUE)
        TOTCOND = Flow * (UID - UUE)

        ' Appends W for water-cooled or A for air-cooled, then the 60 Hz tag.
        If AIR = 0 Then Modello = Modello + "W" Else Modello = Modello + "A"
        If HERTZ60 = 1 Then Modello = Modello + " /60 Hz"
    End Sub


    ''' <summary>
    ''' Finds the water outlet temperature by stepping down from TCC − 0.1 until the exchanger could
    ''' pass more than the per-condenser load, then steps back and shrinks the step tenfold.
    ''' </summary>
    Sub CONDENSACQUA(ByVal PCOND As Object)
        'SUBROUTINE PER IL CALCOLO DELLA PORTATA D'ACQUA NECESSARIA AL RAFFREDDAMENTO DEL CONDENSATORE,DELLE PERDITE DI CARICO E DELLA OPPORTUNA TEMPERATURA IN USCITA
        Dim NU, A1, Delta, Ucc As Double
        NU = 4 * Math.Atan(1)
        ' Starts the outlet-temperature step at 0.1.
        g = 0.1
        TUSAC = TCC - 0.1
        Do
            ' Water flow per condenser needed to carry its share of PCOND at the current outlet
            ' temperature.
            WH2O = ((PCOND / NCond) / (TUSAC - TAC)) / 1000
            ' Water-side coefficient from the model's CondA/CondB fit, combined in series with
            ' FFC/SSCOND.
            A1 = CondA * (WH2O ^ CondB)
            Ucc = (1 / (1 / A1 + FFC / SSCOND))
            ' Heat the exchanger can pass at this water flow, using the log-mean difference to
            ' TCC. It needs TAC < TUSAC < TCC.
            Delta = (Ucc * (TUSAC - TAC)) / Math.Log((TCC - TAC) / (TCC - TUSAC))

            ' Overshoot: go back one step and refine. The loop stops once the step reaches 1e-5.
            If Delta > (PCOND / NCond) Then
                TUSAC = TUSAC + g
                g = g / 10
                If g = 10 ^ (-5) Then Exit Do
            Else
                TUSAC = TUSAC - g
                If TUSAC <= TAC Then Exit Sub
            End If
        Loop
        ' Outlet temperature recomputed from the final flow so the heat balance matches exactly.
        TUSAC = TAC + (PCOND / NCond / (WH2O * 1000))
        ' Water pressure drop from the CondC/CondD fit on flow per condenser.
        DPAC = CondC * (WH2O ^ CondD)
        ' Converts to the total over NCond condensers.
        WH2O = WH2O * 1000 * NCond
    End Sub


    ''' <summary>
    ''' Loads per-model constants for the 50 or 60 Hz flag, then copies labels and dimensions into
    ''' the output variables. CAPCON is set only in the 130, 170 and 225 cases, and SSCOND only in
    ''' 50 Hz branches.
    ''' </summary>
    Sub MODELLI_QSR(ByVal indice As Object, ByVal TEV As Object, ByVal MODCP As Object, ByVal PA() As Object, ByVal PR() As Object)

        Select Case indice
            Case 130
                Modello = "QSR 130"
                If HERTZ50 = 1 Then
                    MODCP = 0 'inizia la valutazione dello schema del compressore.
                    NComp = 2 : NCond = 1
                    ' Multiplies the final searched flow in CALCOLA_QSR.
                    MAGGFLOW = 1.11641
                ElseIf HERTZ60 = 1 Then
                    MODCP = 0 'inizia la valutazione dello schema del compressore.
                    NComp = 2 : NCond = 1
                    MAGGFLOW = 0.94846
                End If
                NominalFlow = 130

                ' Fills the coefficient arrays for this compressor set. At 60 Hz, models 280 and
                ' 350 reuse sets 0 and 1.
                COMP_QSR(MODCP, PA, PR)
                ' Condenser capacity per degree above ambient in the air-cooled check.
                CAPCON = 3600
                LAAA = 0.225
                ALAA = 0.35
                LUAA = 1.2
                DITAA = 0.00935
                DETAA = 0.01011
                PDAA = 0.3
                NTAA = 252
                ' Selects the Trif correlations for CORRDF and Dp1.
                Trif = True

                LAEV = 0.225
                ALEV = 0.35
                LUEV = 1.2
                DITE = 0.00935
                DETE = 0.01011
                PDEV = 0.3
                NTEV = 252
                NCEV = 28
                VDEM = 0.302
                ' Divisor for the last flow steps: 1 here, 2 for 280, 4 for 350.
                R5 = 1
                If HERTZ50 = 1 Then
                    CondA = 4452.048 : CondB = 0.3275 : CondC = 1.9613 : CondD = 1.9719 : SSCOND = 1.6
                ElseIf HERTZ60 = 1 Then
                    DETCond = 0.01905 : NtCond = 20 : LtCond = 1.4 : CondA = 3817.6 : CondB = 0.7665 : CondC = 1.2 : CondD = 1.8947
                End If
            Case 170
                Modello = "QSR 170"
                If HERTZ50 = 1 Then
                    MODCP = 1
                    NComp = 1 : NCond = 1
                    MAGGFLOW = 1.09117
                ElseIf HERTZ60 = 1 Then
                    MODCP = 1
                    NComp = 1 : NCond = 1
                    MAGGFLOW = 0.97761
                End If
                NominalFlow = 170

                COMP_QSR(MODCP, PA, PR)
                CAPCON = 4220
                LAAA = 0.2375
                ALAA = 0.4375
                LUAA = 1.2
                DITAA = 0.00935
                DETAA = 0.01011
                PDAA = 0.3
                NTAA = 324
                Trif = True

                LAEV = 0.2375
                ALEV = 0.4375
                LUEV = 1.2
                DITE = 0.00935
                DETE = 0.01011
                PDEV = 0.3
                NTEV = 324
                NCEV = 36
                VDEM = 0.302
                R5 = 1
                If HERTZ50 = 1 Then
                    CondA = 4196.886 : CondB = 0.4146 : CondC = 0.961 : CondD = 1.9607 : SSCOND = 2.05
                ElseIf HERTZ60 = 1 Then
                    DETCond = 0.01905 : NtCond = 20 : LtCond = 1.4 : CondA = 3817.6 : CondB = 0.7665 : CondC = 1.2 : CondD = 1.8947
                End If
            Case 225
                Modello = "QSR 225"
                If HERTZ50 = 1 Then
                    MODCP = 2
                    NComp = 2 : NCond = 1
                    MAGGFLOW = 1.03022
                ElseIf HERTZ60 = 1 Then
                    MODCP = 2
                    NComp = 2 : NCond = 1
                    MAGGFLOW = 0.98305
                End If
                NominalFlow = 225

                COMP_QSR(MODCP, PA, PR)
                CAPCON = 5600
                LAAA = 0.2875
                ALAA = 0.4875
                LUAA = 1.2
                DITAA = 0.00935
                DETAA = 0.01011
                PDAA = 0.3
                NTAA = 440
                Trif = True

                LAEV = 0.2875
                ALEV = 0.4875
                LUEV = 1.2
                DITE = 0.00935
                DETE = 0.01011
                PDEV = 0.4
                NTEV = 440
                NCEV = 40
                VDEM = 0.302
                R5 = 1
                If HERTZ50 = 1 Then
                    CondA = 4364.414 : CondB = 0.4588 : CondC = 0.6413 : CondD = 1.9443 : SSCOND = 2.5
                ElseIf HERTZ60 = 1 Then
                    DETCond = 0.01905 : NtCond = 27 : LtCond = 1.4 : CondA = 4339 : CondB = 0.7827 : CondC = 0.67 : CondD = 1.8956
                End If
            Case 280
                Modello = "QSR 280"
                If HERTZ50 = 1 Then
                    MODCP = 3
                    NComp = 1 : NCond = 1
                    MAGGFLOW = 1.09238
                ElseIf HERTZ60 = 1 Then
                    ' At 60 Hz this model uses compressor set 0 with four compressors and two
                    ' condensers.
                    MODCP = 0
                    NComp = 4 : NCond = 2
                    MAGGFLOW = 0.98635
                End If
                NominalFlow = 280

                COMP_QSR(MODCP, PA, PR)
                LAAA = 0.275
                ALAA = 0.613
                LUAA = 1.6
                DITAA = 0.00935
                DETAA = 0.01011
                PDAA = 0.4
                NTAA = 525
                Trif = False

                LAEV = 0.275
                ALEV = 0.612
                LUEV = 1.6
                DITE = 0.00935
                DETE = 0.01011
                PDEV = 0.4
                NTEV = 528
                NCEV = 48
                VDEM = 0.302
                R5 = 2
                If HERTZ50 = 1 Then
                    CondA = 4666.9619999999995 : CondB = 0.4751 : CondC = 0.4501 : CondD = 1.9443 : SSCOND = 2.95
                ElseIf HERTZ60 = 1 Then
                    DETCond = 0.01905 : NtCond = 20 : LtCond = 1.4 : CondA = 3817.6 : CondB = 0.7665 : CondC = 1.2 : CondD = 1.8947
                End If
            Case 350
                Modello = "QSR 350"
                If HERTZ50 = 1 Then
                    MODCP = 4
                    NComp = 1 : NCond = 1
                    MAGGFLOW = 1.051155
                ElseIf HERTZ60 = 1 Then
                    MODCP = 1
                    NComp = 2 : NCond = 2
                    MAGGFLOW = 0.92369
                End If
                NominalFlow = 350

                COMP_QSR(MODCP, PA, PR)
                LAAA = 0.35
                ALAA = 0.613
                LUAA = 1.6
                DITAA = 0.00935
                DETAA = 0.01011
                PDAA = 0.4
                NTAA = 675
                Trif = False

                LAEV = 0.35
                ALEV = 0.612
                LUEV = 1.6
                DITE = 0.00935
                DETE = 0.01011
                PDEV = 0.4
                NTEV = 720
                NCEV = 48
                VDEM = 0.302
                R5 = 4
                If HERTZ50 = 1 Then
                    CondA = 4950.848 : CondB = 0.4936 : CondC = 0.302 : CondD = 1.9581 : SSCOND = 3.55
                ElseIf HERTZ60 = 1 Then
                    DETCond = 0.01905 : NtCond = 20 : LtCond = 1.4 : CondA = 3817.6 : CondB = 0.7665 : CondC = 1.2 : CondD = 1.8947
                End If
        End Select


        ' With neither flag set, Freq keeps its previous value.
        If HERTZ50 = 1 Then Freq = "50Hz"
        If HERTZ60 = 1 Then Freq = "60Hz"

        ' Fills the labels for the same index before they are copied below.
        CaratteristicheQSR(indice)
        PESO = DimPeso
        ALTEZZA = DimAltezza
        LARGHEZZA = DimLarghezza
        PROFONDITA = DimProfondità

        AIRCON = AttacchiAria
        If AIR = 0 Then WATCON = AttacchiAcqua
        ALIMENTAZIONE = Alim

    End Sub

    ''' <summary>
    ''' Writes elements 1–9 of PR and PA for MODCP 0–4, leaving element 0 untouched. Any other MODCP
    ''' leaves both arrays as they were.
    ''' </summary>
    Sub COMP_QSR(ByVal MODCP As Object, ByVal PA() As Object, ByVal PR() As Object)

        Select Case MODCP
            Case 0
                PR(1) = 36505.59356
                PR(2) = 1477.094567
                PR(3) = 28.35734406
                PR(4) = -358.098591
                PR(5) = 0.695734406
                PR(6) = -14.4894366
                PR(7) = -0.27816901
                PR(8) = 0.028150905
                PR(9) = 0.000540442

                PA(1) = 3158.076923
                PA(2) = -0.807692307
                PA(3) = -0.16153846
                PA(4) = 13.03333333
                PA(5) = 1.604102564
                PA(6) = -0.003333333
                PA(7) = -0.000666666
                PA(8) = -0.000410256
                PA(9) = -0.000082051
            Case 1
                PR(1) = 93716.74483
                PR(2) = 3774.973753
                PR(3) = 73.93545581
                PR(4) = -877.059015
                PR(5) = 1.146482373
                PR(6) = -35.3285292
                PR(7) = -0.69193353
                PR(8) = 0.046181084
                PR(9) = 0.000904488

                PA(1) = 7972
                PA(2) = 6.8
                PA(3) = -0.24
                PA(4) = 49.825
                PA(5) = 3.7867
                PA(6) = 0.0425
                PA(7) = -0.0015
                PA(8) = 0.00323
                PA(9) = -0.000114
            Case 2
                PR(1) = 57002.48291
                PR(2) = 2314.636674
                PR(3) = 38.97334852
                PR(4) = -318.000911
                PR(5) = -2.04897494
                PR(6) = -12.9127107
                PR(7) = -0.217421412
                PR(8) = -0.083200455
                PR(9) = -0.001400911

                PA(1) = 6191.79941
                PA(2) = -5.45132743
                PA(3) = -0.181710914
                PA(4) = 0.5025811209
                PA(5) = 2.965228613
                PA(6) = -0.000442478
                PA(7) = -0.00001475
                PA(8) = -0.00261061
                PA(9) = -0.000087026
            Case 3
                PR(1) = 161631.8454
                PR(2) = 5475.522526
                PR(3) = 120.0216801
                PR(4) = -1747.85785
                PR(5) = 2.840419044
                PR(6) = -80.8389632
                PR(7) = -1.29789297
                PR(8) = 0.131370254
                PR(9) = 0.000051372

                PA(1) = 2859.416445
                PA(2) = 47.56616562
                PA(3) = -0.689890952
                PA(4) = 818.8328912
                PA(5) = -4.9204244
                PA(6) = 13.62122016
                PA(7) = -0.197559681
                PA(8) = -0.081850869
                PA(9) = 0.00118715
            Case 4
                PR(1) = 205085.5937
                PR(2) = 9241.770971
                PR(3) = 149.0220547
                PR(4) = -2462.04041
                PR(5) = 8.162570688
                PR(6) = -110.946913
                PR(7) = -1.78900094
                PR(8) = 0.3678298774
                PR(9) = 0.0059311969

                PA(1) = 4139.865537
                PA(2) = 61.82345617
                PA(3) = -1.55931275
                PA(4) = 877.7265936
                PA(5) = -4.13047808
                PA(6) = 13.10769422
                PA(7) = -0.330602589
                PA(8) = -0.061683267
                PA(9) = 0.0015557768
        End Select
    End Sub

End Module
