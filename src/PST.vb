' Runs a dryer model's performance calculation to convergence, then lowers the airflow or flags
' the data when the resulting pressure drop is too high. CaratteristichePST is a separate lookup
' that fills the supply and connection strings for a model index and supply frequency. CALCOLA_PST
' drives the calculation: it copies the inputs, loads model data and a first guess, then
' alternates solver calls with paired update passes until the error terms are within 0.01 or ten
' rounds have run. Data moves through module-level and shared variables rather than return values,
' so the order of these calls matters.
Partial Module PST
    ''' <summary>
    ''' These module-level fields have no As clause, so each is typed Object; only Tipo_Pacco is
    ''' declared Integer.
    ''' </summary>
    Dim Altezza_circuiti_A_A_lato_2_mm
    Dim Altezza_circuiti_evap_Lato_Refr_mm
    Dim Altezza_circuiti_evap_Lato_aria_mm
    Dim ArConn_m2
    Dim Conf1_A_A
    Dim Conf1_Evap
    Dim Conf2_A_A
    Dim Conf2_Evap
    Dim Config_A_A
    Dim Config_Evap
    Dim Deflusso_A_A
    Dim Deflusso_Evap
    Dim Delta_p_evaporatore_bar
    Dim Dp_connessione_meno_collettore_mbar
    Dim Dp_core_lato1_mbar
    Dim Dp_core_lato2_mbar
    Dim Dp_demister_mbar
    Dim Dp_imbocco_lato1_mbar
    Dim Dp_imbocco_lato2_mbar
    Dim Dp_imbocco_più_core_più_sbocco_lato1_mbar
    Dim Dp_imbocco_più_core_più_sbocco_lato2_mbar
    Dim Dp_outlet_mbar
    Dim Dp_sbocco_lato1_mbar
    Dim Dp_sbocco_lato2_mbar
    Dim Dp_totale_lato2_dalla_camera_demister_alla_connessdi_uscita_mbar
    Dim Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar
    Dim Inletfreon_mm
    Dim Inletfreonopen_mm
    Dim LarghcollettoreSboccoLato1_m
    Dim LarghcollettoreUscitaLato2_m
    Dim Larghezza_circuiti_mm
    Dim Lunghezza_circuiti_A_A_lato_1_mm
    Dim Lunghezza_circuiti_aria_lato_1_mm
    Dim NC_aria_A_A_più_in_evap
    Dim NC_aria_A_A_out
    Dim NC_R407c_evap
    Dim Outletfreon_mm
    Dim Outletfreonopen_mm
    Dim Sup_Cond
    Dim Tipo_Pacco As Integer
    Dim Totale_mbar
    Dim Totale_per_progetto_mbar
    Dim altezza_demister_mm
    Dim coefficiente_demister
    Dim dp_condensatore_bar
    Dim fcAa
    Dim fcEvap
    Dim inLetArManif_lato_1_m2
    Dim inLetArManif_lato_2_m2
    Dim larghezza_demister_mm
    Dim velocità_demister_Nm_s
    Dim profondità_demister_mm


    ''' <summary>
    ''' Sets Alim and AttacchiAria, and for models 220 and up also AttacchiAcqua, from the model
    ''' index and Freq. Only the exact string "50Hz" selects the 50 Hz supply and BSP threads; any
    ''' other Freq value takes the 60 Hz and NPT branch. An index that matches no case leaves all
    ''' three values as they were. Models below 220 never assign AttacchiAcqua, so it keeps whatever
    ''' an earlier call set.
    ''' </summary>
    Sub CaratteristichePST(ByVal IndiceModello)

        Select Case IndiceModello
            Case 40
                If Freq = "50Hz" Then
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1½ BSP - F"
                Else
                    ' Models 40 and 50 are the only ones fed at 115 V on 60 Hz; for 60 to 95 the
                    ' 60 Hz supply stays at 230 V single-phase.
                    Alim = "115V/1ph/60Hz"
                    AttacchiAria = "1½ NPT - F"
                End If
            Case 50
                If Freq = "50Hz" Then
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1½ BSP - F"
                Else
                    Alim = "115V/1ph/60Hz"
                    AttacchiAria = "1½ NPT - F"
                End If
            Case 60
                If Freq = "50Hz" Then
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1½ BSP - F"
                Else
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1½ NPT - F"
                End If
            Case 75
                If Freq = "50Hz" Then
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1½ BSP - F"
                Else
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1½ NPT - F"
                End If
            Case 95
                If Freq = "50Hz" Then
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1½ BSP - F"
                Else
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1½ NPT - F"
                End If
            ' From model 115 up the supply is three-phase: 400 V at 50 Hz and 460 V at 60 Hz.
            Case 115
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2  BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2 NPT - F"
                End If
            Case 120
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2 NPT - F"
                End If
            Case 140
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2 NPT - F"
                End If
            Case 180
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2 NPT - F"
                End If
            ' From model 220 up a water connection is also set, and its thread follows the same
            ' BSP or NPT split as the air connection.
            Case 220
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2½ BSP - F"
                    AttacchiAcqua = "3/4 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2½ NPT - F"
                    AttacchiAcqua = "3/4 NPT - F"
                End If
            Case 260
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2½ BSP - F"
                    AttacchiAcqua = "3/4 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2½ NPT - F"
                    AttacchiAcqua = "3/4 NPT - F"
                End If
            Case 300
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2½ BSP - F"
                    AttacchiAcqua = "3/4 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2½ NPT - F"
                    AttacchiAcqua = "3/4 NPT - F"
                End If
            Case 350
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "2½ BSP - F"
                    AttacchiAcqua = "3/4 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "2½ NPT - F"
                    AttacchiAcqua = "3/4 NPT - F"
                End If
            ' From model 460 up the air connection is a PN16 flange whose size does not depend on
            ' frequency; only the water thread changes between branches.
            Case 460
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN100"
                    AttacchiAcqua = "1 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN100"
                    AttacchiAcqua = "1 NPT - F"
                End If
            Case 520
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN100"
                    AttacchiAcqua = "1 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN100"
                    AttacchiAcqua = "1 NPT - F"
                End If
            Case 630
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN100"
                    AttacchiAcqua = "1 BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN100"
                    AttacchiAcqua = "1 NPT - F"
                End If
            Case 750
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN150"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN150"
                    AttacchiAcqua = "1½ NPT - F"
                End If
            Case 900
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN150"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN150"
                    AttacchiAcqua = "1½ NPT - F"
                End If
            Case 1200
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN150"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN150"
                    AttacchiAcqua = "1½ NPT - F"
                End If
            Case 1500
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN200"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN200"
                    AttacchiAcqua = "1½ NPT - F"
                End If
            Case 1800
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN200"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN200"
                    AttacchiAcqua = "1½ NPT - F"
                End If
            Case 2400
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN200"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN200"
                    AttacchiAcqua = "1½ NPT - F"
                End If
            Case 3000
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN250"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN250"
                    AttacchiAcqua = "1½ NPT - F"
                End If
            Case 3600
                If Freq = "50Hz" Then
                    Alim = "400V/3ph/50Hz"
                    AttacchiAria = "PN16 DN250"
                    AttacchiAcqua = "1½ BSP - F"
                Else
                    Alim = "460V/3ph/60Hz"
                    AttacchiAria = "PN16 DN250"
                    AttacchiAcqua = "1½ NPT - F"
                End If
        End Select

    End Sub


    '  Funzione usata quando necessita portare le variabili di ingresso 
    ' presenti in potature di uscita a seconda del tipo di modulo

    Public Sub Passaggio_variabili_input()

        ' Copies the dryer inputs into the variables the calculation reads: PRSC becomes the inlet
        ' pressure, T_Ingr_Dryer the inlet temperature, and DWPC the condensate discharge
        ' temperature.
        Pressione_Aria_ingresso_dryer_bar_g = PRSC
        Temperatura_Aria_ingresso_dryer_C = T_Ingr_Dryer
        Temperatura_Aria_scarico_condensa_C = DWPC
        Temperatura_Ambiente_C = T_Ambiente
        UR = UR
        UMREL = UMREL


        ' Superheat and subcooling are reset to 5 on every call, overwriting any earlier value.
        ' Each is also written to its Numero_Riga slot (54 and 67), so the row table holds the
        ' same figure.
        Surriscaldamento_C = 5
        Numero_Riga(54) = Surriscaldamento_C
        Sottoraffreddamento_C = 5
        Numero_Riga(67) = Sottoraffreddamento_C


    End Sub





    ''' <summary>
    ''' Runs one full calculation for model indice and reports an excessive pressure drop to the
    ''' caller by setting Dp_alta to 1. It never sets Dp_alta to any other value, so the caller must
    ''' initialise it. All other results, including Flow and DatiCoerenti, are left in shared
    ''' variables.
    ''' </summary>
    Public Sub CALCOLA_PST(ByVal indice, ByVal DWPC, ByRef Dp_alta, ByVal Cond_alta, ByVal Dp_acqua)

        Dim P() As Object, Q() As Object

        ' The order is fixed: inputs are copied before model data and first-guess values are
        ' loaded, and relative humidity is computed before the first update passes run.
        Passaggio_variabili_input()
        MODELLI_PST(indice, TEV, MODCP, P, Q)
        Valori_Primo_Tentativo(indice)
        CalcolaUmiditàRelativaIN()
        Aggiornamento_Calcolo_PST()
        'secondo tentativo assumendo che l'errore tra temperatura staturazione con la pressione calcolata in output tra pressione satur. con la pressione calcolata in input sia 1 kPa
        Aggiornamento_Calcolo_PST()

        ' This first error check decides whether the starting guess is already good enough to skip
        ' the solver loop entirely.
        Funzioni.CalcolaErrore_PST()

        ' With AIR = 1, err3 must also be within 0.01; otherwise only err1, err2 and err4 count.
        ' This matches the loop, which runs the ConvergeMTD_calc step only when AIR = 1.
        If (AIR = 1) Then
            If (err1 <= 0.01 And err2 <= 0.01 And err3 <= 0.01 And err4 <= 0.01) Then GoTo Converge

        Else
            If (err1 <= 0.01 And err2 <= 0.01 And err4 <= 0.01) Then GoTo Converge

        End If

        ' Runs at most ten rounds. Each round has four solver steps, or three without AIR = 1, and
        ' every step is followed by two update passes and a fresh error calculation, so the next
        ' step and the tolerance test see the effects propagated. If no round meets the tolerance,
        ' the loop ends and control falls through to Converge anyway.
        For iterazioni As Integer = 1 To 10

            Funzioni.Converge_ARIA_ARIA(ARIA_ARIA_e_necess_e_disp, Temperatura_Aria_ingresso_evaporatore_C, 0.1, 0.001, 1, 15, 1000, 1000)
            Aggiornamento_Calcolo_PST()
            Aggiornamento_Calcolo_PST()
            Funzioni.CalcolaErrore_PST()
            Funzioni.Converge_EVAPORATORE(EVAPORATORE_e_necess_e_disp, Pressione_ingresso_evaporatore_bara, 0.1, 0.001, 1, 15, 1000, 1000)
            Aggiornamento_Calcolo_PST()
            Aggiornamento_Calcolo_PST()
            Funzioni.CalcolaErrore_PST()
            If AIR = 1 Then
                Funzioni.ConvergeMTD_calc(CONDENSATORE_MTDcalc_MTDreale, Pressione_mand_compress_bara, 0.1, 0.001, 1, 16, 1000, 1000)
                Aggiornamento_Calcolo_PST()
                Aggiornamento_Calcolo_PST()
                Funzioni.CalcolaErrore_PST()
            End If

            Funzioni.ConvergeCOMPRESSORE(COMPRESSORE_Qevap_Resa_calcolata, Portata_Aria_Nm3_h, 10, 0.001, 1, 0, 1000, 1000)
            Aggiornamento_Calcolo_PST()
            Aggiornamento_Calcolo_PST()
            Funzioni.CalcolaErrore_PST()

            If (AIR = 1) Then
                If (err1 <= 0.01 And err2 <= 0.01 And err3 <= 0.01 And err4 <= 0.01) Then GoTo Converge

            Else
                If (err1 <= 0.01 And err2 <= 0.01 And err4 <= 0.01) Then GoTo Converge

            End If

        Next

' Reached both by the early GoTo and by exhausting the ten rounds. ControlloConvergenza then
' decides the outcome. When ConvergenzaRaggiunta is False, the sub returns before any flow
' correction or pressure-drop check, leaving Dp_alta untouched.
Converge:


        Funzioni.ControlloConvergenza()

        If ConvergenzaRaggiunta = False Then Exit Sub

        ' G_5  portata corretta rispetto alle effettive condizioni di temperatura
        Portata_Aria_Nm3_h = Portata_Aria_Nm3_h * CorrezionePortata

        ' G_6  Riduzione delle portate in ingresso per dry temp 55C
        If Temperatura_Aria_ingresso_dryer_C >= 55 Then
            ' dry temp 55 per tutti i modelli
            Portata_Aria_Nm3_h = Portata_Aria_Nm3_h * 0.9
        End If

        ' Runs after both flow corrections above, so any output derived from Portata_Aria_Nm3_h
        ' sees the corrected value.
        Trasposizione_variabili_output()

        'Caduta di pressione massima stimata nel calcolo dryer in [kPa] | Il min tra 60 e Dp_ammissibile in kPa
        Dim Dp_max
        ' Dp_max is 15% of PRSC times 100, capped at 60. For example, PRSC = 7 gives 105, so 60 is
        ' used; PRSC = 3 gives 45.
        If (0.15 * PRSC * 100 > 60) Then
            Dp_max = 60
        Else
            Dp_max = 0.15 * PRSC * 100
        End If


        ' Valutazione caduta di pressione e impostare i dati coerenti su false se supera la caduta di pressione
        If Dp > Dp_max Then
            ' With automatico = 1 the flow may be cut to bring the pressure drop within the limit;
            ' with any other value, exceeding Dp_max is always flagged.
            If automatico = 1 Then
                ' Assumes pressure drop grows with flow to the power 1.952, so x is the flow at
                ' which Dp would equal Dp_max. For example, Dp = 80 and Dp_max = 60 give
                ' 0.75^(1/1.952) ≈ 0.863, a 13.7% cut.
                Dim x = Flow * (Dp_max / Dp) ^ (1 / 1.952)
                ' The test is on the relative flow cut, not on Dp. A cut of up to 15% is accepted
                ' and Flow becomes x. With Dp = 90 and Dp_max = 60 the cut is about 18.8%, so the
                ' data are marked incoherent and Flow is left unchanged.
                If ((Flow - x) / Flow) > 0.15 Then
                    'incoerente: Dp calcolato superiore al 15% di Dp_max e quindi non incrementabile
                    DatiCoerenti = False
                    Dp_alta = 1
                Else
                    'Siamo sotto il 15% di Dp_max e quindi incrementabile
                    Flow = x
                End If
            Else
                'NON incrementabile
                DatiCoerenti = False
                Dp_alta = 1
            End If
        End If


    End Sub

End Module
