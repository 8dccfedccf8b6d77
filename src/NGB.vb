''' <summary>
''' Models a refrigerated heat-exchange unit selected by index 4, 6, 12 or 18. MODELLI_NGB loads
''' tube dimensions and coefficients into module fields, and copies display data filled by
''' CaratteristicheNGB into shared globals. CALCOLA_NGB reads those fields and searches by stepped
''' trial for TCC, TEV, T_Ingr_Evap and Flow until RESAFRIG's PRESA, the air-side load and the
''' exchanger surfaces agree, restarting at STARTGR whenever TEV or RC changes. Results land in
''' globals such as Flow, Dp, QAA, QEV and TOTCOND. Each limit breach sets DatiCoerenti to False and
''' jumps to STAMPADATI.
''' </summary>
Module NGB
    ''' <summary>
    ''' Geometry fields written by MODELLI_NGB and read only by CALCOLA_NGB. VB.NET applies one As
    ''' clause to every name in the list, so all of these are Object and their arithmetic is
    ''' late-bound.
    ''' </summary>
    Private DEMAA, DIMAA, LAA, DITAA, DETAA, NTAA As Object
    Private DEME, DIME, LE, DITE, DETE, NTE As Object
    Private NCE As Object
    Private SEZD As Object
    Private R5, R7, R8 As Object
    Private ESPDP As Object
    Private NGB_INDICE As Object
    ''' <summary>
    ''' Set only for indices 4 and 6; indices 12 and 18 leave any earlier value.
    ''' </summary>
    Private REFRIG As String
    Private R6, R10 As Object
    ''' <summary>
    ''' R9 scales all three pressure-drop terms. PGN_indice = 1 skips MODELLI_NGB and turns on the
    ''' RC and uscito back-off branches.
    ''' </summary>
    Private R9, PGN_indice As Object

    ''' <summary>
    ''' Any index other than 4, 6, 12 or 18 leaves MODEL, Alim and the connection strings as they
    ''' were. AttacchiAcqua gets different literals for 004/006 than for 012/018.
    ''' </summary>
    Public Sub CaratteristicheNGB(ByVal IndiceModello)
        Select Case IndiceModello
            Case 4
                MODEL = "SPH 004"
                Alim = "230V / 1ph / 50Hz"
                AttacchiAria = "3/8''"
                AttacchiAcqua = " - "
            Case 6
                MODEL = "SPH 006"
                Alim = "230V / 1ph / 50Hz"
                AttacchiAria = "3/8''"
                AttacchiAcqua = " - "
            Case 12
                MODEL = "SPH 012"
                Alim = "230V / 1ph / 50Hz"
                AttacchiAria = "1/2''"
                AttacchiAcqua = ""
            Case 18
                MODEL = "SPH 018"
                Alim = "230V / 1ph / 50Hz"
                AttacchiAria = "1/2''"
                AttacchiAcqua = ""
        End Select
    End Sub


    ''' <summary>
    ''' Results come back through shared globals. The ByRef flags Dp_alta and Cond_alta are set to 1
    ''' only when the pressure-drop or TCC limits fail, and in both cases DatiCoerenti becomes
    ''' False.
    ''' </summary>
    Public Sub CALCOLA_NGB(ByVal indice, ByVal DWPC, ByRef Dp_alta, ByRef Cond_alta)
        Dim DCC, DGETT, AAE, De, AAC1, Vam, DIC As Double
        Dim uscito, DRC, MO, uscita, UASPH As Double
        Dim DESH, TMRC, T_film, SFC, T_pippa_diffusore, VTIC, R4A, VTEC, RDA As Double
        Dim T_pippa_aletta, REYF, SFE, R4E, VTEE, RDEV As Double

        TEV = 0

        ' With PGN_indice nonzero the geometry fields keep whatever values they already hold, so a
        ' prior load is a precondition.
        If PGN_indice = 0 Then
            NGB_INDICE = 0
            MODELLI_NGB(indice, TEV, MODCP, PA, PR)
        End If

        Dim PHI As Double
        ' PHI equals π, since atan(1) is π/4.
        PHI = 4 * Math.Atan(1)

        ' These models use the plain tube bore π·DITE²/4 as flow area and DITE as diameter. The
        ' other branch uses the annulus left around NTE tubes and 4·area/wetted perimeter.
        If (Modello = "SPH 004") Or (Modello = "SPH 006") Or (Modello = "SPH 012") Or (Modello = "SPH 018") Or (Modello = "SPH 012") Or (Modello = "SPH 018") Then
            DGETT = (((R5 * PHI * LE) * DETE) * NTE)
            AAE = (((PHI * ((DITE) ^ 2)) / 4))
            De = DITE
        Else
            AAE = (PHI / 4) * (((DIME) ^ 2) - ((NTE) * ((DETE) ^ 2)))
            DGETT = (((R5 * PHI * LE) * DETE) * NTE)
            De = ((4 * AAE) / (PHI * NTE * DETE + PHI * DIME))
        End If

        ' Worked numbers for index 4: DIMAA 0.014, DETAA 0.01 and NTAA 1 give AAC1 ≈ 7.54e-5 and
        ' DIC = 0.004, exactly DIMAA−DETAA when there is one tube.
        AAC1 = (PHI / 4) * (((DIMAA) ^ 2) - ((NTAA) * ((DETAA) ^ 2)))
        Vam = PHI * LAA * DETAA * NTAA
        DIC = ((4 * AAC1) / (PHI * NTAA * DETAA + PHI * DIMAA))
        Dim HUMIRS As Double
        ' UMREL is a percentage, so 50 becomes 0.5. The code reads g and W right after each
        ' ENTALPIA call as its results.
        HUMIRS = UMREL / 100
        ENTALPIA(TASPC, PASPC, HUMIRS)
        Dim UASPR As Double
        UASPR = g
        UASP = W

        If UASP < 0 Then UASP = 999
        Flow = 100
        RC = 1

        If PGN_indice = 1 Then
            uscito = 0
            DRC = 0.1
            MO = 0
        End If

        uscita = 0
        ' H is the Flow step. It starts at R10 (100) and drops tenfold to 10/R6 (0.1), the finest
        ' step that many tests below compare against.
        H = R10
        HUMIRS = 1
        ' UIDH/UID come from T_Ingr_Dryer and UUEH/UUE from DWPC, both taken at humidity 1. They
        ' are computed once and reused on every restart.
        ENTALPIA(T_Ingr_Dryer, PRSC, HUMIRS)
        Dim UIDH As Double
        UIDH = g
        UID = W
        HUMIRS = 1
        ENTALPIA(DWPC, PRSC, HUMIRS)
        Dim UUEH As Double
        UUEH = g
        UUE = W

STARTGR:
        DCC = 1
        If PGN_indice = 1 Then
            ' At the finest Flow step the condenser search continues from the current TCC in 0.1
            ' steps. MO = 1, set by the RC back-off, forces a fresh start at T_Ambiente+1 instead.
            If H = 10 / R6 And MO = 0 Then
                DCC = 0.1
            Else
                TCC = T_Ambiente + DCC
                MO = 0
            End If
        Else
            If H = 10 / R6 Then
                DCC = 0.1
            Else
                TCC = T_Ambiente + DCC
            End If
        End If

        ' Coarse-then-fine search. Example with CAPCON 30 and PRESA+Pass held at 95:
        ' TCC−T_Ambiente goes 1, 2, 3, 4 (120 ≥ 95), steps back to 3, then 3.1, 3.2 (96 ≥ 95) and
        ' exits at +3.2.
        Do
            RESAFRIG(TEV, TCC)

            ' Halved here and Flow doubled near the end when NGB_INDICE is 3, so the search treats
            ' one half of the unit.
            If NGB_INDICE = 3 Then
                PRESA = PRESA / 2
                Pass = Pass / 2
            End If

            If CAPCON * (TCC - T_Ambiente) < PRESA + Pass Then
                TCC = TCC + DCC
            Else
                If DCC = 0.1 Then
                    Exit Do
                Else
                    TCC -= DCC
                    DCC /= 10
                End If
            End If
        Loop

        If PGN_indice = 1 Then
        Else
            ' For these cases the only TCC limit is 70, and the R22/R407 limits are bypassed by
            ' jumping to label 120.
            If R134 = 1 Or Modello = "SPH 004" Or Modello = "SPH 006" Then
                If TCC > 70 Then
                    Cond_alta = 1
                    DatiCoerenti = False
                    GoTo STAMPADATI
                End If
                GoTo 120
            End If
        End If

        If PGN_indice = 1 And Modello = "SPH 006" And HERTZ60 = 1 Then
            If TCC > 70 Then
                Cond_alta = 1
                DatiCoerenti = False
                GoTo STAMPADATI
            End If
        End If

        If R22 = 1 Or R407 = 1 Then
            If PGN_indice = 1 And NGB_INDICE = 1 Then
                If TCC > 58 Then
                    ' Lowers RC by DRC (0.1) and retries, with MO = 1 so the condenser search
                    ' restarts cleanly. Once RC reaches about 0.1 the case fails instead.
                    If RC > 0.101 Then
                        RC = RC - DRC
                        MO = 1
                        uscito = 1
                        GoTo STARTGR
                    Else
                        Cond_alta = 1
                        DatiCoerenti = False
                        GoTo STAMPADATI
                    End If
                End If
            End If
            ' Outside the RC back-off, the limit is 60 for NGB_INDICE 1 and 65 otherwise.
            If TCC > 60 And NGB_INDICE = 1 Then
                Cond_alta = 1
                DatiCoerenti = False
                GoTo STAMPADATI
            End If
            If TCC > 65 And NGB_INDICE <> 1 Then
                Cond_alta = 1
                DatiCoerenti = False
                GoTo STAMPADATI
            End If
        End If
120:
        If PGN_indice = 1 Then
            ' At the finest Flow step a capacity shortfall raises TEV by 0.1 and redoes the whole
            ' condenser search.
            If uscito = 0 And H = 10 / R6 And PRESA < Flow * (UASPH - UUEH) Then
                TEV = TEV + 0.1
                GoTo STARTGR
            End If
        Else
            If H = 10 / R6 And PRESA < Flow * (UASPH - UUEH) Then
                TEV = TEV + 0.1
                GoTo STARTGR
            End If
        End If

        ' Outer loop steps Flow by H. The inner While finds T_Ingr_Evap with step DESH going 10,
        ' 1, 0.1.
        Do
            DESH = 10
            ' After the first pass, the previous T_Ingr_Evap is nudged up 0.1 rather than reset to
            ' T_Ingr_Dryer−10.
            If H < 100 Then
                T_Ingr_Evap = T_Ingr_Evap + 0.1
            Else
                T_Ingr_Evap = T_Ingr_Dryer - DESH
            End If

            While True
                HUMIRS = 1
                ENTALPIA(T_Ingr_Evap, PRSC, HUMIRS)
                UASPH = g
                QAA = Flow * (UIDH - UASPH)
                T_Uscita_Dryer = (QAA / Flow) / (0.31032 + 0.00045999999999999996 * UUE) + DWPC

                ' The order of the two tests matters. DESH 10 becomes 1 and DESH 1 becomes 0.1 in
                ' one pass; swapping them would jump from 10 straight to 0.1.
                If T_Ingr_Dryer - T_Uscita_Dryer <= 0 Then
                    If DESH = 1 Then DESH = 0.1
                    If DESH = 10 Then DESH = 1
                    T_Ingr_Evap = T_Ingr_Dryer - DESH
                Else
                    ' Near a ratio of 1 the log-mean form tends to 0/0, so the plain temperature
                    ' difference is used instead. Either way TMRC is QAA divided by the mean
                    ' difference.
                    If (T_Ingr_Evap - DWPC) / (T_Ingr_Dryer - T_Uscita_Dryer) > 0.999 And (T_Ingr_Evap - DWPC) / (T_Ingr_Dryer - T_Uscita_Dryer) < 1.001 Then
                        TMRC = QAA / (T_Ingr_Evap - DWPC)
                    Else
                        TMRC = QAA * Math.Log((T_Ingr_Evap - DWPC) / (T_Ingr_Dryer - T_Uscita_Dryer)) / (T_Ingr_Evap - DWPC - T_Ingr_Dryer + T_Uscita_Dryer)
                    End If

                    T_film = (T_Ingr_Dryer + T_Ingr_Evap) / 2
                    SFC = ((((((R7 * 122) / 10000) * (2 - (0.312 * (T_Ingr_Dryer - T_Ingr_Evap)) / (UIDH - UASPH))) * (0.209 + (1.84 * (T_film) / 10000) - (2.25 * ((T_film) ^ 2) / 10000000))) * (((4 * Flow) / (PHI * NTAA * ((DITAA) ^ 2))) ^ (0.8))) / ((DITAA) ^ 0.35))

                    T_pippa_diffusore = (DWPC + T_Uscita_Dryer) / 2
                    VTIC = ((((((R7 * 122) / 10000) * (0.209 + (1.84 * (T_pippa_diffusore) / 10000) - (2.25 * ((T_pippa_diffusore) ^ 2) / 10000000))) * ((Flow / AAC1) ^ 0.8)) / (DIC ^ 0.35)))

                    If PRSC > 16 Then
                        R4A = 0.92
                    Else
                        R4A = 1
                    End If

                    ' Combines the inner and outer terms in series, the outer one scaled by
                    ' DETAA/DITAA. R4A lowers the result by 8% when PRSC exceeds 16.
                    VTEC = R4A / ((1 / VTIC) + ((1 / SFC) * DETAA) / DITAA)
                    R4A = 1

                    If H = 10 / R6 Then
                    Else
                        ' Example with T_Ingr_Dryer 35 and a start of 25: if 25 passes it tries
                        ' 15. If 15 fails it moves to 15+9 = 24 with DESH 1, never above
                        ' T_Ingr_Dryer−1.
                        If TMRC < (VTEC * Vam) Then
                            T_Ingr_Evap = T_Ingr_Evap - DESH
                            Continue While
                        Else
                            If DESH = 0.1 Then
                                Exit While
                            Else
                                T_Ingr_Evap = T_Ingr_Evap + 0.9 * DESH
                                If T_Ingr_Evap >= T_Ingr_Dryer - 1 Then T_Ingr_Evap = T_Ingr_Dryer - 1
                                DESH /= 10
                                Continue While
                            End If
                        End If
                    End If

                    ' At the finest Flow step, T_Ingr_Evap climbs by 0.1 until TMRC drops below
                    ' VTEC·Vam, then steps back 0.1.
                    If H = 10 / R6 And TMRC < (VTEC * Vam) Then
                        T_Ingr_Evap = T_Ingr_Evap - 0.1
                        Exit While
                    End If
                    If Not H = 10 / R6 Then Exit While
                    T_Ingr_Evap = T_Ingr_Evap + 0.1
                End If
            End While

            T_pippa_aletta = (T_Ingr_Evap + DWPC) / 2

            ' This path always uses the 0.00248 coefficient, whatever the model or flags.
            If PGN_indice = 1 Then
                REYF = (((0.00248 / ((LE) ^ 0.4)) * ((DETE) ^ 0.2)) / ((((DIME) ^ 2) - ((DETE) ^ 2)))) * (((PRESA / NCE)) ^ 0.8)
                GoTo 350
            End If

            ' SPH 012/018 set REYF only when R22 or R134 is 1; otherwise REYF keeps its previous
            ' value.
            If (Modello) = "SPH 004" Or (Modello) = "SPH 006" Or (Modello) = "SPH 012" Or (Modello) = "SPH 018" Or (Modello) = "SPH 012" Or (Modello) = "SPH 018" Then
                If (Modello = "SPH 004") Or (Modello = "SPH 006") Then
                    REYF = (((0.0021 / ((LE) ^ 0.4)) * ((DETE) ^ 0.2)) / ((((DIME) ^ 2) - ((DETE) ^ 2)))) * (((PRESA / NCE)) ^ 0.8)
                Else
                    If R22 = 1 Then
                        REYF = (((0.00248 / ((LE) ^ 0.4)) * ((DETE) ^ 0.2)) / ((((DIME) ^ 2) - ((DETE) ^ 2)))) * (((PRESA / NCE)) ^ 0.8)
                    End If
                    If R134 = 1 Then
                        REYF = (((0.0021 / ((LE) ^ 0.4)) * ((DETE) ^ 0.2)) / ((((DIME) ^ 2) - ((DETE) ^ 2)))) * (((PRESA / NCE)) ^ 0.8)
                    End If
                End If
            Else
                REYF = ((R8 * 0.88) * ((PRESA / NCE) ^ 0.8))
            End If
350:
            SFE = (((((R7 * 122) / 10000) * (2 - (0.312 * (T_Ingr_Evap - DWPC)) / (UASPH - UUEH))) * (0.209 + (1.84 * (T_pippa_aletta) / 10000) - (2.25 * ((T_pippa_aletta) ^ 2) / 10000000))) * ((Flow / AAE) ^ 0.8)) / (De ^ 0.35)

            If PRSC > 16 Then
                R4E = 0.92
            Else
                R4E = 1
            End If

            VTEE = R4E / (((1 / REYF) * DETE / DITE) + (1 / SFE))
            R4E = 1
            ' Load divided by the log-mean difference to TEV. This assumes DWPC differs from TEV
            ' and from T_Ingr_Evap, with both differences of the same sign.
            RDEV = Flow * (UASPH - UUEH) * Math.Log((T_Ingr_Evap - TEV) / (DWPC - TEV)) / (T_Ingr_Evap - DWPC)

            ' Converged at TEV 0 when capacity exceeds need at the finest step. Example from Flow
            ' 100 with H 100: 200 and 300 pass, a failure at 300 gives 300−90 = 210 with H 10,
            ' then 220, 230 and so on.
            If TEV = 0 And RDEV > VTEE * DGETT And PRESA > Flow * (UASPH - UUEH) And H = 10 / R6 Then
                Exit Do
            Else
                If TEV = 0 And RDEV < VTEE * DGETT And PRESA > Flow * (UASPH - UUEH) Then
                    Flow += H
                Else
                    If TEV = 0 And H = 10 / R6 Then
                    ElseIf TEV = 0 Then
                        Flow = Flow - (H * 0.9)
                        H /= 10
                        Continue Do
                    End If
                    If PRESA < Flow * (UASPH - UUEH) And RDEV > VTEE * DGETT Then
                        Exit Do
                    Else
                        If PRESA < Flow * (UASPH - UUEH) Then
                            ' When uscito is 1, RC is refined by stepping back 0.9·DRC and
                            ' dividing DRC by 10 until DRC hits 0.01. Each refinement still falls
                            ' through to the TEV+0.1 restart below.
                            If PGN_indice = 1 Then
                                If uscito = 0 Then
                                    TEV = TEV + 0.1
                                    GoTo STARTGR
                                ElseIf uscito = 1 Then
                                    If DRC = 0.01 Then
                                        Exit Do
                                    Else
                                        RC = RC + (0.9 * DRC)
                                        DRC /= 10
                                    End If
                                End If
                            End If
                            TEV = TEV + 0.1
                            uscita = 2
                            GoTo STARTGR
                        Else
                            Flow += H
                        End If
                    End If
                End If
            End If
        Loop

        Dim PORTATA5386 As Object
        ' Worked numbers: PRSC 7 and DWPC 3 give 960·8·276/276/8 = 960, so the listed models cap
        ' Flow at 960·273/293 ≈ 894.5.
        PORTATA5386 = (960 * (PRSC + 1) * 276) / (273 + DWPC) / 8

        If (Modello = "NXH 300") Or (Modello = "NGH 300") Or (Modello = "NXC/H 150") Or (Modello = "NGC/H 150") Then
            If (Flow * 293) / 273 > PORTATA5386 Then Flow = (PORTATA5386 * 273) / 293
        End If

        If PGN_indice = 1 Then Flow *= CorrezionePortata

        Dim DPVE As Double
        ' Each of the three terms grows as Flow^1.8, so doubling Flow multiplies Dp by about 3.48.
        ' They shrink with higher PRSC and grow with the mean absolute temperature over 273.
        DPVE = R9 * 0.048 * 10.9 / 100000000000.0 * LAA / ((((NTAA * (DITAA ^ 2)) * PHI / 4) ^ 1.8) * (DITAA ^ 1.2)) / (PRSC + 1) * (273 + (T_Ingr_Dryer + DWPC) / 2) / 273 * Flow ^ 1.8

        Dim DPAA As Double
        DPAA = R9 * 0.048 * 10.9 / 100000000000.0 * LAA / ((AAC1 ^ 1.8) * (DIC ^ 1.2)) / (PRSC + 1) * (273 + (T_Ingr_Dryer + DWPC) / 2) / 273 * Flow ^ 1.8

        Dim DPE As Double
        DPE = R9 * 0.048 * 10.9 / 100000000000.0 * LE / ((AAE ^ 1.8) * (De ^ 1.2)) / (PRSC + 1) * (273 + (T_Ingr_Dryer + DWPC) / 2) / 273 * Flow ^ 1.8

        Dp = DPVE + DPAA + DPE

        ' Example at PRSC 7: this path fails above min(105, 60) = 60, the other above 70.
        If PGN_indice = 1 Then
            If Dp > 0.15 * PRSC * 100 Or Dp > 60 Then
                DatiCoerenti = False
                Dp_alta = 1
                GoTo STAMPADATI
            End If
        Else
            If Dp > 0.1 * PRSC * 100 Then
                DatiCoerenti = False
                Dp_alta = 1
                GoTo STAMPADATI
            End If
        End If

        ' Lowers T_Ingr_Evap by 0.1 until the outlet comes within 2 of the inlet or PRESA exceeds
        ' the load.
        While True
            HUMIRS = 1
            ENTALPIA(T_Ingr_Evap, PRSC, HUMIRS)
            UASPH = g
            T_Uscita_Dryer = (UIDH - UASPH) / (0.3096 + 0.00045999999999999996 * UUE) + DWPC
            If T_Uscita_Dryer > T_Ingr_Dryer - 2 Then Exit While
            If PRESA > Flow * (UASPH - UUEH) Then Exit While
            T_Ingr_Evap = T_Ingr_Evap - 0.1
        End While

        If NGB_INDICE = 3 Then Flow *= 2
        ' Called again after Flow is restored so PRESA and related globals match the final TEV and
        ' TCC.
        RESAFRIG(TEV, TCC)

        QAA = Flow * 0.312 * (T_Uscita_Dryer - DWPC)
        QEV = Flow * (UASPH - UUEH)
        TOTCOND = Flow * (UID - UUE)

        If PRSC > 16 And NGB_INDICE <> 0 Then
            Modello += "/50"
        End If

' Reached both from every failure and after a normal finish, so the brand rename always applies to
' Modello.
STAMPADATI:
        If BRAND = "PRISAVEL" Then
            Modello = Replace(Modello, "SPH", "DH")
            If (Modello = "DH 018") Then
                Modello = "DH 022"
            End If
        End If
    End Sub

    ''' <summary>
    ''' All four listed indices set NGB_INDICE to 1. Any other index leaves the fields unchanged but
    ''' still refreshes the display globals.
    ''' </summary>
    Public Sub MODELLI_NGB(ByVal indice As Object, ByVal TEV As Object, ByVal MODCP As Object, ByVal PA() As Object, ByVal PR() As Object)
        Select Case indice
            Case 4
                Modello = "SPH 004"
                MODCP = 40

                REFRIG = "R134a"
                CorrezionePotenzaResa = 0.965
                COMP1(MODCP)
                DEMAA = 0.016
                DIMAA = 0.014
                LAA = 1.7
                DITAA = 0.008
                DETAA = 0.01
                NTAA = 1
                DEME = 0.014
                DIME = 0.012
                LE = 1.1
                DITE = 0.008
                DETE = 0.01
                NTE = 1
                NCE = 1
                SEZD = 0.0487
                CAPCON = 30
                R10 = 100
                R5 = 1.444
                R6 = 100
                R7 = 0.8
                R8 = 1
                R9 = 1.793
                R4 = 1
                TEV = 0
                NGB_INDICE = 1
            Case 6
                Modello = "SPH 006"
                MODCP = 41

                REFRIG = "R134a"
                CorrezionePotenzaResa = 0.965
                COMP1(MODCP)
                DEMAA = 0.018
                DIMAA = 0.016
                LAA = 1.17
                DITAA = 0.01
                DETAA = 0.012
                NTAA = 1
                DEME = 0.016
                DIME = 0.014
                LE = 1.7
                DETE = 0.012
                DITE = 0.01
                NTE = 1
                NCE = 1
                SEZD = 0.0487
                CAPCON = 30
                R10 = 100
                R5 = 1.395
                R6 = 100
                R7 = 0.8
                R8 = 1
                R9 = 1.151
                R4 = 1
                TEV = 0
                NGB_INDICE = 1
            Case 12
                Modello = "SPH 012"
                MODCP = 42

                ' Without R134 set, CorrezionePotenzaResa keeps its earlier value. R5 below is
                ' assigned only when R22 or R134 is 1.
                If R134 = 1 Then CorrezionePotenzaResa = 0.965
                COMP1(MODCP)
                DEMAA = 0.022
                DIMAA = 0.02
                LAA = 1.9
                DITAA = 0.012
                DETAA = 0.014
                NTAA = 1
                DEME = 0.02
                DIME = 0.018
                LE = 2.4
                DITE = 0.012
                DETE = 0.014
                NTE = 1
                NCE = 1
                SEZD = 0.0693
                CAPCON = 65
                R10 = 100
                If R22 = 1 Then R5 = 1.6305
                If R134 = 1 Then R5 = 1.737
                R6 = 100
                R7 = 0.8
                R8 = 1
                R9 = 1.296
                R4 = 1
                TEV = 0
                NGB_INDICE = 1
            Case 18
                Modello = "SPH 018"
                MODCP = 50

                If R134 = 1 Then CorrezionePotenzaResa = 0.9669
                COMP1(MODCP)
                DEMAA = 0.028
                DIMAA = 0.026
                LAA = 1.9
                DITAA = 0.016
                DETAA = 0.018
                NTAA = 1
                DEME = 0.022
                DIME = 0.02
                LE = 3.1
                DITE = 0.014
                DETE = 0.016
                NTE = 1
                NCE = 1
                SEZD = 0.0693
                CAPCON = 65
                R10 = 100
                If R22 = 1 Then R5 = 1.89
                If R134 = 1 Then R5 = 1.9785
                R6 = 100
                R7 = 0.8
                R8 = 1
                R9 = 0.852
                R4 = 1
                TEV = 0
                NGB_INDICE = 1
        End Select

        If HERTZ50 = 1 Then Freq = "50Hz"
        If HERTZ60 = 1 Then Freq = "60Hz"

        ' Must run after Modello is set. The globals PESO through ALIMENTAZIONE are copied from
        ' values that CaratteristicheNGB and the Dim* globals hold at this point.
        CaratteristicheNGB(indice)
        PESO = DimPeso
        ALTEZZA = DimAltezza
        LARGHEZZA = DimLarghezza
        PROFONDITA = DimProfondità
        AIRCON = AttacchiAria
        ALIMENTAZIONE = Alim
    End Sub
End Module
