Imports DryRating.Variabili_Pubbliche
Imports DryRating.Funzioni

Module SPL
    Dim Tipo_Pacco As Integer

    ''' <summary>
    ''' These module fields are declared without As, so each one is an Object that starts as
    ''' Nothing, and any arithmetic on them is late-bound. Only code inside this module can reach
    ''' them.
    ''' </summary>
    Dim Dp_connessione_meno_collettore_mbar
    Dim Dp_imbocco_lato1_mbar
    Dim Dp_core_lato1_mbar
    Dim Dp_sbocco_lato1_mbar
    Dim Dp_imbocco_più_core_più_sbocco_lato1_mbar
    Dim Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar
    Dim Dp_demister_mbar
    Dim Dp_imbocco_lato2_mbar
    Dim Dp_core_lato2_mbar
    Dim Dp_sbocco_lato2_mbar
    Dim Dp_imbocco_più_core_più_sbocco_lato2_mbar
    Dim Dp_outlet_mbar
    Dim Dp_totale_lato2_dalla_camera_demister_alla_connessdi_uscita_mbar
    Dim Totale_mbar
    Dim Totale_per_progetto_mbar
    Dim inLetArManif_lato_1_m2
    Dim inLetArManif_lato_2_m2
    Dim ArConn_m2
    Dim LarghcollettoreSboccoLato1_m
    Dim LarghcollettoreUscitaLato2_m

    Dim altezza_demister_mm
    Dim larghezza_demister_mm
    Dim profondita_demister_mm
    Dim coefficiente_demister
    Dim velocità_demister_Nm_s
    Dim Lunghezza_circuiti_aria_lato_1_mm
    Dim Lunghezza_circuiti_A_A_lato_1_mm
    Dim Altezza_circuiti_A_A_lato_2_mm
    Dim Altezza_circuiti_evap_Lato_aria_mm
    Dim Altezza_circuiti_evap_Lato_Refr_mm
    Dim Larghezza_circuiti_mm
    Dim Inletfreon_mm
    Dim Outletfreon_mm
    Dim Inletfreonopen_mm
    Dim Outletfreonopen_mm

    Dim Delta_p_evaporatore_bar
    Dim dp_condensatore_bar
    Dim Conf1_A_A
    Dim Conf2_A_A
    Dim Config_A_A
    Dim Deflusso_A_A
    Dim Conf1_Evap
    Dim Conf2_Evap
    Dim Config_Evap
    Dim Deflusso_Evap
    Dim fcAa
    Dim fcEvap
    Dim NC_aria_A_A_più_in_evap
    Dim NC_aria_A_A_out
    Dim NC_R407c_evap

    Dim Sup_Cond

    ''' <summary>
    ''' Fin and plate dimensions in metres. Every call of the pack-geometry sub writes them again.
    ''' Pack 5 ends with an 82 mm width; any other Modello_Pacco value ends with the 70 mm width of
    ''' the shared block.
    ''' </summary>
    Dim ALTEZZA_Turbolatore
    Dim LARGHEZZA_Turbolatore
    Dim profondita_Turbolatore
    Dim Altezza_Intaglio_Piastre
    Dim Diametro_Fori_Aria_Piastre
    Dim Diametro_Foro_Aria_tra_i_due_blocchi
    Dim profondita_UtileTurbolatore_ARIA

    ''' <summary>
    ''' Exchange areas in m2 for the air-air hot side, the air-air cold side and the evaporator.
    ''' They are derived from the fin fields above and the current channel counts, so they change
    ''' only when the pack-geometry sub runs again.
    ''' </summary>
    Dim A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette
    Dim A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette
    Dim A_A_Lato_Caldo_Efficienza_Sup_Alettata
    Dim A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio
    Dim A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette
    Dim A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette
    Dim A_A_Lato_Freddo_Efficienza_Sup_Alettata
    Dim A_A_Lato_Freddo_Superficie_alettata_totale_di_scambio

    Dim EV_Superf_Utile_di_scambio_senza_alette

    ''' <summary>
    ''' Pass sections in m2: fin height × fin width × channel count. They are recomputed together
    ''' with the areas, and the cold-side area formula reads both air-air sections.
    ''' </summary>
    Dim Sez_Pass_Canali_Aria_A_A_lato_caldo
    Dim Sez_Pass_Canali_Aria_A_A_lato_freddo
    Dim Sez_Pass_Canali_Aria_EV
    Dim Sez_Pass_Canali_Freon_EV

    Dim Passo_Alette

    Dim DEMAA
    Dim DIMAA
    Dim LAA
    Dim DITAA
    Dim DETAA
    Dim NTAA

    Dim DEME
    Dim DIME
    Dim LE
    Dim DITE
    Dim DETE
    Dim NTE
    Dim NCE

    Dim SEZD
    Dim R5
    Dim R7
    Dim R8
    Dim ESPDP
    Dim NGB_INDICE
    Dim corr_DP
    Dim NominalFlow
    Dim CRP1
    Dim R10
    Dim R6

    ''' <summary>
    ''' Sets the display name, supply and air connection. Any Freq other than exactly "50Hz",
    ''' including an empty one, takes the 60 Hz branch. An unlisted index leaves the previous
    ''' values.
    ''' </summary>
    Public Sub CaratteristicheSPL(IndiceModello)
        ' Always cleared, since no size here sets a water connection.
        AttacchiAcqua = ""
        ' IndiceModello has no declared type, so it arrives as an Object and each Case compares
        ' its value with the listed number. Only MODEL, Alim and AttacchiAria depend on the case
        ' taken.
        Select Case IndiceModello
            ' Connection size follows the index: sizes 2 to 12 take 1/2'' with an F suffix, 18 to
            ' 30 take 3/4'', and 40 to 100 take 1.1/2''. The 50 Hz branch writes a BSP thread and
            ' the other branch writes NPT.
            Case 2
                If Freq = "50Hz" Then
                    MODEL = "SPL002"
                    ' Every size writes a single-phase 230 V supply. Only the frequency inside
                    ' Alim and the thread type change between the two branches.
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1/2''- BSP F"
                Else
                    MODEL = "SPL002"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1/2''- NPT F"
                End If
            Case 4
                If Freq = "50Hz" Then
                    MODEL = "SPL004"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1/2''- BSP F"
                Else
                    MODEL = "SPL004"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1/2''- NPT F"
                End If
            Case 6
                If Freq = "50Hz" Then
                    MODEL = "SPL006"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1/2''- BSP F"
                Else
                    MODEL = "SPL006"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1/2''- NPT F"
                End If
            Case 9
                If Freq = "50Hz" Then
                    MODEL = "SPL009"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1/2''- BSP F"
                Else
                    MODEL = "SPL009"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1/2''- NPT F"
                End If
            Case 12
                If Freq = "50Hz" Then
                    MODEL = "SPL012"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1/2''- BSP F"
                Else
                    MODEL = "SPL012"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1/2''- NPT F"
                End If
            ' From this size on, the connection text carries no F after the thread type.
            Case 18
                If Freq = "50Hz" Then
                    MODEL = "SPL018"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "3/4''- BSP"
                Else
                    MODEL = "SPL018"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "3/4''- NPT"
                End If
            Case 24
                If Freq = "50Hz" Then
                    MODEL = "SPL024"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "3/4''- BSP"
                Else
                    MODEL = "SPL024"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "3/4''- NPT"
                End If
            Case 30
                If Freq = "50Hz" Then
                    MODEL = "SPL030"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "3/4''- BSP"
                Else
                    MODEL = "SPL030"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "3/4''- NPT"
                End If
            Case 40
                If Freq = "50Hz" Then
                    MODEL = "SPL040"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1.1/2''- BSP"
                Else
                    MODEL = "SPL040"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1.1/2''- NPT"
                End If
            Case 50
                If Freq = "50Hz" Then
                    MODEL = "SPL050"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1.1/2''- BSP"
                Else
                    MODEL = "SPL050"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1.1/2''- NPT"
                End If
            Case 60
                If Freq = "50Hz" Then
                    MODEL = "SPL060"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1.1/2''- BSP"
                Else
                    MODEL = "SPL060"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1.1/2''- NPT"
                End If
            Case 80
                If Freq = "50Hz" Then
                    MODEL = "SPL080"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1.1/2''- BSP"
                Else
                    MODEL = "SPL080"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1.1/2''- NPT"
                End If
            Case 100
                If Freq = "50Hz" Then
                    MODEL = "SPL100"
                    Alim = "230V/1ph/50Hz"
                    AttacchiAria = "1.1/2''- BSP"
                Else
                    MODEL = "SPL100"
                    Alim = "230V/1ph/60Hz"
                    AttacchiAria = "1.1/2''- NPT"
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Pack data by Modello_Pacco, 1 to 5. Channel counts and flow and pressure-drop constants come
    ''' from each case. The geometry for pack 5 comes from its case; every other value gets it from
    ''' the shared block below. An unlisted value keeps the counts from the previous call.
    ''' </summary>
    Public Sub Caratteristiche_geometriche_pacchi_SWEP(Modello_Pacco)
        ' Modello_Pacco comes from MODELLI_SPL: sizes 2 to 6 use pack 1, size 9 uses pack 2, sizes
        ' 12 and 18 use pack 3, sizes 24 to 40 use pack 4, and sizes 50 to 100 use pack 5.
        Select Case Modello_Pacco
            Case 1
                ' In every pack the hot and cold air-air sides have equal channel counts, and the
                ' refrigerant has one channel fewer than the evaporator air side. The update's
                ' plate counts are air-air hot + cold − 1 and evaporator air + refrigerant − 1,
                ' which here come to 3 and 2.
                Numero_Canali_Aria_A_A_lato_caldo = 2
                Numero_Canali_Aria_A_A_lato_freddo = 2
                Numero_Canali_Aria_EV = 2
                Numero_Canali_Freon_EV = 1
                ' Costante_Flow_A_A and Costante_Flow_EV_1 are the air flows in Nm3/h at which the
                ' experimental h values hold, and they are equal in every pack. Costante_Flow_EV_2
                ' is the refrigerant-side reference in kcal/h that the update divides compressor
                ' capacity × 860 by.
                Costante_Flow_A_A = 33.5427
                Costante_Flow_EV_1 = 33.5427
                Costante_Flow_EV_2 = 371.9568

                ' CostanteDP3 matches the air channel count in each pack, which makes the channel
                ' factor in the pressure-drop formula 1.
                CostanteDP1 = 28
                ' Example for pack 1 at 33.5427 Nm3/h and 7 bar g: each of the three air paths
                ' gives 28, so the sum is 84. For size 2 at 50 Hz the 0.9 correction makes that
                ' 75.6, reported as Dp 7.56.
                CostanteDP2 = 33.5427
                CostanteDP3 = 2

            Case 2
                Numero_Canali_Aria_A_A_lato_caldo = 5
                Numero_Canali_Aria_A_A_lato_freddo = 5
                Numero_Canali_Aria_EV = 5
                Numero_Canali_Freon_EV = 4
                Costante_Flow_A_A = 67.08
                Costante_Flow_EV_1 = 67.08
                Costante_Flow_EV_2 = 753.5641

                ' Doubling the flow over CostanteDP2 multiplies each path by 2^1.85 ≈ 3.6. For
                ' pack 2 at 134.17 Nm3/h and 7 bar g, each path gives about 114 × 3.6 ≈ 411.
                CostanteDP1 = 114
                CostanteDP2 = 67.0853
                CostanteDP3 = 5

            Case 3
                Numero_Canali_Aria_A_A_lato_caldo = 8
                Numero_Canali_Aria_A_A_lato_freddo = 8
                Numero_Canali_Aria_EV = 8
                Numero_Canali_Freon_EV = 7
                Costante_Flow_A_A = 167.7133
                Costante_Flow_EV_1 = 167.7133
                Costante_Flow_EV_2 = 1496.688

                CostanteDP1 = 207
                CostanteDP2 = 167.7133
                CostanteDP3 = 8

            Case 4
                Numero_Canali_Aria_A_A_lato_caldo = 15
                Numero_Canali_Aria_A_A_lato_freddo = 15
                Numero_Canali_Aria_EV = 15
                Numero_Canali_Freon_EV = 14
                Costante_Flow_A_A = 335.42
                Costante_Flow_EV_1 = 335.42
                Costante_Flow_EV_2 = 1987.36

                CostanteDP1 = 171
                CostanteDP2 = 335.42
                CostanteDP3 = 15

                ' This case does not exit, so the shared block after End Select overwrites these
                ' values and everything derived from them. Pack 4 therefore ends with a 70 mm
                ' width, a 160 mm depth and a 17 mm air hole, and its final pass section is 0.0029
                ' × 0.07 × 15 ≈ 0.003045 m2.
                ALTEZZA_Turbolatore = 0.0029 '(2.9 mm)
                LARGHEZZA_Turbolatore = 0.082 '(82 mm)
                profondita_Turbolatore = 0.152 '(152 mm)
                Altezza_Intaglio_Piastre = 0.02 '(20 mm)
                Diametro_Fori_Aria_Piastre = 0.022 '(22 mm)
                Diametro_Foro_Aria_tra_i_due_blocchi = 0.0172 '(17.2 mm)
                ' Pass section = fin height × width × channels. Example: 0.0029 × 0.082 × 15 ≈
                ' 0.00357 m2.
                Sez_Pass_Canali_Aria_A_A_lato_caldo = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_A_A_lato_caldo
                Sez_Pass_Canali_Aria_A_A_lato_freddo = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_A_A_lato_freddo
                Sez_Pass_Canali_Aria_EV = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_EV
                Sez_Pass_Canali_Freon_EV = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Freon_EV 'Canali con freon
                Passo_Alette = 0.00446 '(4.46 mm)

                ' The useful depth of 70 mm, not the 152 mm fin depth, is what enters the exchange
                ' areas.
                profondita_UtileTurbolatore_ARIA = 0.07 ' (70 mm)
                ' Plates between hot and cold channels. Example: 0.082 × 0.07 × 29 ≈ 0.166 m2.
                A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette = LARGHEZZA_Turbolatore * profondita_UtileTurbolatore_ARIA * (Numero_Canali_Aria_A_A_lato_caldo + Numero_Canali_Aria_A_A_lato_freddo - 1)
                A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette = A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette
                A_A_Lato_Caldo_Efficienza_Sup_Alettata = 0.7
                ' Twice the plain area times 0.7 efficiency. Example: 0.166 × 2 × 0.7 ≈ 0.233 m2.
                A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio = (A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette + A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette) * A_A_Lato_Caldo_Efficienza_Sup_Alettata
                A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette = Diametro_Foro_Aria_tra_i_due_blocchi * A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio * (Sez_Pass_Canali_Aria_A_A_lato_caldo + Sez_Pass_Canali_Aria_A_A_lato_freddo - 1)
                A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette = A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette
                A_A_Lato_Freddo_Efficienza_Sup_Alettata = 0.7
                A_A_Lato_Freddo_Superficie_alettata_totale_di_scambio = (A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette + A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette) * A_A_Lato_Freddo_Efficienza_Sup_Alettata
                ' The evaporator plain area counts air plus refrigerant channels minus one. In
                ' this case it gives 0.082 × 0.07 × 28 ≈ 0.161 m2, before the shared block
                ' recomputes it with the 70 mm width as about 0.137 m2.
                EV_Superf_Utile_di_scambio_senza_alette = LARGHEZZA_Turbolatore * profondita_UtileTurbolatore_ARIA * (Numero_Canali_Aria_EV + Numero_Canali_Freon_EV - 1)

            Case 5
                ' Pack 5 repeats pack 4's channel counts and flow references; only CostanteDP1
                ' differs.
                Numero_Canali_Aria_A_A_lato_caldo = 15
                Numero_Canali_Aria_A_A_lato_freddo = 15
                Numero_Canali_Aria_EV = 15
                Numero_Canali_Freon_EV = 14
                Costante_Flow_A_A = 335.42
                Costante_Flow_EV_1 = 335.42
                Costante_Flow_EV_2 = 1987.36

                ' With CostanteDP1 at 100 instead of 171, pack 5 reports about 58% of pack 4's
                ' pressure drop at the same flow and pressure, before the size correction is
                ' applied.
                CostanteDP1 = 100
                CostanteDP2 = 335.42
                CostanteDP3 = 15

                ALTEZZA_Turbolatore = 0.0029 '(2.9 mm)
                LARGHEZZA_Turbolatore = 0.082 '(82 mm)
                profondita_Turbolatore = 0.152 '(152 mm)
                Altezza_Intaglio_Piastre = 0.02 '(20 mm)
                Diametro_Fori_Aria_Piastre = 0.022 '(22 mm)
                Diametro_Foro_Aria_tra_i_due_blocchi = 0.0172 '(17.2 mm)
                ' Example: 0.0029 × 0.082 × 15 ≈ 0.00357 m2 for each air side, and 0.0029 × 0.082
                ' × 14 ≈ 0.00333 m2 for the refrigerant. Pack 5 keeps these values.
                Sez_Pass_Canali_Aria_A_A_lato_caldo = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_A_A_lato_caldo
                Sez_Pass_Canali_Aria_A_A_lato_freddo = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_A_A_lato_freddo
                Sez_Pass_Canali_Aria_EV = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_EV
                Sez_Pass_Canali_Freon_EV = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Freon_EV 'Canali con freon
                Passo_Alette = 0.00446 '(4.46 mm)

                profondita_UtileTurbolatore_ARIA = 0.07 ' (70 mm)
                A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette = LARGHEZZA_Turbolatore * profondita_UtileTurbolatore_ARIA * (Numero_Canali_Aria_A_A_lato_caldo + Numero_Canali_Aria_A_A_lato_freddo - 1)
                A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette = A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette
                A_A_Lato_Caldo_Efficienza_Sup_Alettata = 0.7
                A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio = (A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette + A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette) * A_A_Lato_Caldo_Efficienza_Sup_Alettata
                A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette = Diametro_Foro_Aria_tra_i_due_blocchi * A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio * (Sez_Pass_Canali_Aria_A_A_lato_caldo + Sez_Pass_Canali_Aria_A_A_lato_freddo - 1)
                A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette = A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette
                A_A_Lato_Freddo_Efficienza_Sup_Alettata = 0.7
                A_A_Lato_Freddo_Superficie_alettata_totale_di_scambio = (A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette + A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette) * A_A_Lato_Freddo_Efficienza_Sup_Alettata
                ' 0.082 × 0.07 × 28 ≈ 0.161 m2 of plain evaporator area, which pack 5 keeps
                ' because of the early exit below.
                EV_Superf_Utile_di_scambio_senza_alette = LARGHEZZA_Turbolatore * profondita_UtileTurbolatore_ARIA * (Numero_Canali_Aria_EV + Numero_Canali_Freon_EV - 1)
                ' Pack 5 leaves here, so the shared block below does not replace its 82 mm values.
                Exit Sub
        End Select
        ' Runs for every pack value except 5. Example for pack 1: section is 0.0029 × 0.07 × 2 =
        ' 0.000406 m2.
        ALTEZZA_Turbolatore = 0.0029 '(2.9 mm)
        ' This width of 70 mm equals the useful depth set below. Every plain area in this block is
        ' therefore 0.0049 m2 times its plate count.
        LARGHEZZA_Turbolatore = 0.07 '(70 mm)
        profondita_Turbolatore = 0.16 '(160 mm)
        Altezza_Intaglio_Piastre = 0.02 '(20 mm)
        ' Fin depth and air-hole diameter differ from pack 5 (160 against 152 mm, 17 against 22
        ' mm). The diameter between the two blocks is 17.2 mm in every pack.
        Diametro_Fori_Aria_Piastre = 0.017 '(17 mm)
        Diametro_Foro_Aria_tra_i_due_blocchi = 0.0172 '(17.2 mm)
        Sez_Pass_Canali_Aria_A_A_lato_caldo = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_A_A_lato_caldo
        Sez_Pass_Canali_Aria_A_A_lato_freddo = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_A_A_lato_freddo
        Sez_Pass_Canali_Aria_EV = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Aria_EV
        ' Refrigerant section for pack 3: 0.0029 × 0.07 × 7 ≈ 0.00142 m2.
        Sez_Pass_Canali_Freon_EV = ALTEZZA_Turbolatore * LARGHEZZA_Turbolatore * Numero_Canali_Freon_EV 'Canali con freon
        Passo_Alette = 0.00446 '(4.46 mm)

        profondita_UtileTurbolatore_ARIA = 0.07 ' (70 mm)
        ' Example for pack 3: 0.0049 × (8 + 8 − 1) = 0.0735 m2.
        A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette = LARGHEZZA_Turbolatore * profondita_UtileTurbolatore_ARIA * (Numero_Canali_Aria_A_A_lato_caldo + Numero_Canali_Aria_A_A_lato_freddo - 1)
        A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette = A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette
        A_A_Lato_Caldo_Efficienza_Sup_Alettata = 0.7
        ' Pack 3 total: (0.0735 + 0.0735) × 0.7 ≈ 0.103 m2.
        A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio = (A_A_Lato_Caldo_Superf_Utile_di_scambio_senza_alette + A_A_Lato_Caldo_Superf_Utile_di_scambio_sole_alette) * A_A_Lato_Caldo_Efficienza_Sup_Alettata
        A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette = Diametro_Foro_Aria_tra_i_due_blocchi * A_A_Lato_Caldo_Superficie_alettata_totale_di_scambio * (Sez_Pass_Canali_Aria_A_A_lato_caldo + Sez_Pass_Canali_Aria_A_A_lato_freddo - 1)
        A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette = A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette
        A_A_Lato_Freddo_Efficienza_Sup_Alettata = 0.7
        A_A_Lato_Freddo_Superficie_alettata_totale_di_scambio = (A_A_Lato_Freddo_Superf_Utile_di_scambio_senza_alette + A_A_Lato_Freddo_Superf_Utile_di_scambio_sole_alette) * A_A_Lato_Freddo_Efficienza_Sup_Alettata
        ' Pack 1: 0.0049 × (2 + 1 − 1) = 0.0098 m2. Pack 4: 0.0049 × 28 ≈ 0.137 m2.
        EV_Superf_Utile_di_scambio_senza_alette = LARGHEZZA_Turbolatore * profondita_UtileTurbolatore_ARIA * (Numero_Canali_Aria_EV + Numero_Canali_Freon_EV - 1)
    End Sub

    ''' <summary>
    ''' Loads everything that depends on size and frequency: IdModello, model name, correction
    ''' factors, heat-transfer constants, compressor and pack number. An unlisted index changes none
    ''' of these, but the frequency, connection and dimension copies below still run.
    ''' </summary>
    Public Sub MODELLI_SPL(ByVal indice)
        ' indice has no declared type, so it is an Object compared by value. Calcola_SPL passes it
        ' the same Integer that it later gives to Valori_Primo_Tentativo_SPL, which keeps the
        ' model data and the starting guesses on one size.
        Select Case indice
            Case 2
                IdModello = 0
                ' A brand not listed leaves Modello as it was. Branches that set a name only at 50
                ' Hz keep the previous name at 60 Hz.
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS2"
                        Else
                            Modello = "SPL 002"
                        End If

                    ' For this brand both frequencies get the same name, so HERTZ50 does not
                    ' change the result here.
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPL 002"
                        Else
                            Modello = "SPL 002"
                        End If

                    ' A comma list in Case matches any one of its strings, so the regional
                    ' variants of a brand share one name.
                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC12"
                        Else
                            Modello = "DRD5"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-12"
                        Else
                            Modello = "ASD5"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F2HS"
                        Else
                            Modello = "F5HS"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            ' At 50 Hz this brand gets an empty name for size 2. The empty string
                            ' overwrites any earlier value rather than keeping it.
                            Modello = ""
                        Else
                            Modello = "SRS-5"
                        End If
                End Select

                ' Correction factors per frequency. At 60 Hz they also depend on SCELTA_INIZIALE
                ' being exactly "CAGI". CorrezionePortata scales the converged flow and
                ' CorrezionePerditeDiCarico the summed pressure drop.
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.483
                    CorrezionePotenzaAssorbita = 1.5
                    ' Example: a converged 100 Nm3/h is reported as about 99.17 Nm3/h at 50 Hz for
                    ' this size.
                    CorrezionePortata = 0.9917355371900827
                    CorrezionePerditeDiCarico = 0.9
                Else
                    ' At 60 Hz the pressure-drop correction is set before the SCELTA_INIZIALE
                    ' test, and neither inner branch changes it.
                    CorrezionePerditeDiCarico = 0.95
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 0.38
                        CorrezionePotenzaAssorbita = 1.95
                        ' The parentheses are plain grouping. The value is 1, so the converged
                        ' flow is not scaled at 60 Hz for this size.
                        CorrezionePortata = (1)
                    Else
                        CorrezionePotenzaResa = 0.415
                        CorrezionePotenzaAssorbita = 1.95
                        CorrezionePortata = (1)
                    End If
                End If

                ' The compressor key goes, together with the two saturation temperatures, into
                ' ComprPResa and ComprPAss in the update. Size 2 has its own key, while sizes 4 to
                ' 18 share another.
                COMPRESSORE = "EMBRACO EMT37HDP"
                Modello_Pacco = 1
                ' BETA sets the condenser temperature rise. The h values are the interface
                ' coefficients at the pack's reference flow. The Coeff_KS values multiply the
                ' available KS.
                BETA_teorico_cal_h_x_K = 24
                ' coeff_BETA_sperimentale is 1 in every size, so the BETA used in the update
                ' equals the value set on the line before.
                coeff_BETA_sperimentale = 1
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 2.75
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 2.75
                ' Example: with a Ks_Unit of 2.39 from the pack 1 case in the update, 1.2 × 2.39 ×
                ' 3 plates gives about 8.6 available on the air-air side.
                Coeff_KS_Disponibile_A_A = 1.2

                ' In every size the outlet-side h is four times the inlet-side h: here 13.3125 × 4
                ' = 53.25.
                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 13.3125
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 53.25
                ' 0.6 is the lowest evaporator multiplier of all sizes. The available evaporator
                ' KS rises in direct proportion to this value.
                Coeff_KS_Disponibile_EV = 0.6

            Case 4
                ' IdModello values are not contiguous: 0 to 6, then 8, 10, and so on up to 18.
                IdModello = 1
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS4"
                        Else
                            Modello = "SPE 004"
                        End If

                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 004"
                        Else
                            Modello = "SPE 004"
                        End If

                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC24"
                        Else
                            Modello = "DRD10"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-24"
                        Else
                            Modello = "ASD10"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F4HS"
                        Else
                            Modello = "F10HS"
                        End If

                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii004"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-4"
                        Else
                            Modello = "SRS-10"
                        End If
                End Select


                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.95
                    CorrezionePotenzaAssorbita = 1.05
                    CorrezionePortata = (1)

                    ' At 50 Hz the summed drop is raised by 1%; at 60 Hz it is left as computed.
                    CorrezionePerditeDiCarico = 1.01
                Else
                    CorrezionePerditeDiCarico = 1
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 0.65
                        CorrezionePotenzaAssorbita = 1.7
                        ' 1/1.01 turns a converged 100 Nm3/h into about 99.01.
                        CorrezionePortata = (1 / 1.01)
                    Else
                        CorrezionePotenzaResa = 1.015
                        CorrezionePotenzaAssorbita = 1.05
                        ' Example: 0.99585 × 100 ≈ 99.59 Nm3/h at 60 Hz when SCELTA_INIZIALE does
                        ' not match.
                        CorrezionePortata = 0.9958506224066389
                    End If
                End If

                BETA_teorico_cal_h_x_K = 24
                coeff_BETA_sperimentale = 1

                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 3
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 3
                ' 2 is the largest air-air multiplier of any size.
                Coeff_KS_Disponibile_A_A = 2

                ' 7 and 28 keep the four-to-one ratio between the two evaporator sides.
                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 7
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 28
                Coeff_KS_Disponibile_EV = 0.9

                COMPRESSORE = "GL45TG230-1-50R134a"

                Modello_Pacco = 1
            Case 6
                IdModello = 2
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS6"
                        Else
                            Modello = "SPE 007"
                        End If

                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 007"
                        Else
                            Modello = "SPE 007"
                        End If

                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC36"
                        Else
                            Modello = "DRD15"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-36"
                        Else
                            Modello = "ASD15"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F6HS"
                        Else
                            Modello = "F15HS"
                        End If

                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii006"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-6"
                        Else
                            Modello = "SRS-15"
                        End If
                End Select


                ' For this size, and likewise for sizes 9, 12, 18, 24 and 30, all three frequency
                ' branches set the same correction factors. Only the brand name varies with
                ' frequency.
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.875
                    CorrezionePortata = 1

                    CorrezionePerditeDiCarico = 1
                Else
                    CorrezionePerditeDiCarico = 1
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.875
                        CorrezionePortata = 1
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.875
                        CorrezionePortata = 1
                    End If
                End If


                BETA_teorico_cal_h_x_K = 24
                coeff_BETA_sperimentale = 1

                ' Example at pack 1's reference flow of 33.5427 Nm3/h: h of 3.95 on both sides
                ' gives a Ks_Unit of 1.975. With the 1.88 multiplier and 3 plates, that is about
                ' 11.1 available.
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 3.95
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 3.95
                Coeff_KS_Disponibile_A_A = 1.88

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 13.3125
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 53.25
                Coeff_KS_Disponibile_EV = 1

                COMPRESSORE = "GL45TG230-1-50R134a"
                Modello_Pacco = 1
            Case 9
                IdModello = 3
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS9"
                        Else
                            Modello = "SPE 009"
                        End If

                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 009"
                        Else
                            Modello = "SPE 009"
                        End If


                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC54"
                        Else
                            Modello = "DRD25"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-54"
                        Else
                            Modello = "ASD25"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F9HS"
                        Else
                            Modello = "F25HS"
                        End If

                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii009"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-9"
                        Else
                            Modello = "SRS-25"
                        End If
                End Select


                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.9
                    CorrezionePortata = 1

                    ' A factor of 0.87: a summed 200 becomes 174, reported as Dp 17.4.
                    CorrezionePerditeDiCarico = 0.87
                Else
                    CorrezionePerditeDiCarico = 0.87
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.9
                        CorrezionePortata = 1
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.9
                        CorrezionePortata = 1
                    End If
                End If


                BETA_teorico_cal_h_x_K = 24
                coeff_BETA_sperimentale = 1

                ' Pack 2's reference flow is 67.08, so h of 6.1 holds at 67.08 Nm3/h. At 100 Nm3/h
                ' it scales by (100/67.08)^0.8 ≈ 1.376, to about 8.39.
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 6.1
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 6.1
                Coeff_KS_Disponibile_A_A = 1.1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 8.0625
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 32.25
                Coeff_KS_Disponibile_EV = 1

                COMPRESSORE = "GL45TG230-1-50R134a"

                ' Size 9 is the only size on pack 2.
                Modello_Pacco = 2
            Case 12
                IdModello = 4
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS12"
                        Else
                            Modello = "SPE 014"
                        End If

                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 014"
                        Else
                            Modello = "SPE 014"
                        End If

                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC72"
                        Else
                            Modello = "DRD35"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-72"
                        Else
                            Modello = "ASD35"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F12HS"
                        Else
                            Modello = "F35HS"
                        End If

                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii012"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-12"
                        Else
                            Modello = "SRS-35"
                        End If
                End Select

                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.9375
                    ' 1.05 raises the converged flow: 80 Nm3/h is reported as 84.
                    CorrezionePortata = 1.05

                    CorrezionePerditeDiCarico = 1.028
                Else
                    CorrezionePerditeDiCarico = 1.028
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.9375
                        CorrezionePortata = 1.05
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.9375
                        CorrezionePortata = 1.05
                    End If
                End If

                ' BETA rises with size: 24 up to size 9, 40.7 for sizes 12 and 18, 73.2 for 24 to
                ' 40, 133.6 for 50 and 60, and 240 for 80 and 100. With 1 kW rejected, 40.7 gives
                ' a condenser rise of 860/40.7 ≈ 21.1 K.
                BETA_teorico_cal_h_x_K = 40.7
                coeff_BETA_sperimentale = 1

                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 15.6
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 15.6
                Coeff_KS_Disponibile_A_A = 1.2

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 8.0625
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 32.25
                Coeff_KS_Disponibile_EV = 1

                COMPRESSORE = "GL45TG230-1-50R134a"

                ' Sizes 12 and 18 share pack 3 but differ in h, KS multipliers and pressure-drop
                ' correction.
                Modello_Pacco = 3

            Case 18
                IdModello = 5
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS18"
                        Else
                            Modello = "SPE 018"
                        End If

                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 018"
                        Else
                            Modello = "SPE 018"
                        End If

                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC108"
                        Else
                            Modello = "DRD50"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-108"
                        Else
                            Modello = "ASD50"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F18HS"
                        Else
                            Modello = "F50HS"
                        End If

                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii018"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-18"
                        Else
                            Modello = "SRS-50"
                        End If
                End Select

                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 1
                    CorrezionePortata = 1

                    CorrezionePerditeDiCarico = 0.928
                Else
                    CorrezionePerditeDiCarico = 0.928
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 1
                        CorrezionePortata = 1
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 1
                        CorrezionePortata = 1
                    End If
                End If


                BETA_teorico_cal_h_x_K = 40.7
                coeff_BETA_sperimentale = 1

                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 38.8
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 38.8
                Coeff_KS_Disponibile_A_A = 1


                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 8.375
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 33.5
                ' 1.22 is the largest evaporator multiplier of any size.
                Coeff_KS_Disponibile_EV = 1.22

                COMPRESSORE = "GL45TG230-1-50R134a"

                Modello_Pacco = 3

            Case 24
                IdModello = 6
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS22"
                        Else
                            Modello = "SPE 026"
                        End If

                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 026"
                        Else
                            Modello = "SPE 026"
                        End If

                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC144"
                        Else
                            Modello = "DRD75"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-144"
                        Else
                            Modello = "ASD75"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F24HS"
                        Else
                            Modello = "F75HS"
                        End If

                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii024"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-24"
                        Else
                            Modello = "SRS-75"
                        End If
                End Select

                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.75
                    CorrezionePortata = 1

                    CorrezionePerditeDiCarico = 1.104
                Else
                    CorrezionePerditeDiCarico = 1.104
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.75
                        CorrezionePortata = 1
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.75
                        CorrezionePortata = 1
                    End If
                End If


                BETA_teorico_cal_h_x_K = 73.2
                coeff_BETA_sperimentale = 1

                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 8.29
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 8.29
                Coeff_KS_Disponibile_A_A = 1.16

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 8.375
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 33.5
                Coeff_KS_Disponibile_EV = 1.2

                COMPRESSORE = "GP12TG230-1-50R134a"

                Modello_Pacco = 4

            Case 30
                IdModello = 8
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS30"
                        Else
                            Modello = "SPE 032"
                        End If

                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 032"
                        Else
                            Modello = "SPE 032"
                        End If

                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC182"
                        Else
                            Modello = "DRD100"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-182"
                        Else
                            Modello = "ASD100"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F30HS"
                        Else
                            Modello = "F100HS"
                        End If

                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii030"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-30"
                        Else
                            Modello = "SRS-100"
                        End If
                End Select

                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.795
                    CorrezionePortata = 1

                    CorrezionePerditeDiCarico = 1.09
                Else
                    CorrezionePerditeDiCarico = 1.09
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.795
                        CorrezionePortata = 1
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.795
                        CorrezionePortata = 1
                    End If
                End If


                BETA_teorico_cal_h_x_K = 73.2
                coeff_BETA_sperimentale = 1

                ' h of 17 holds at pack 4's reference of 335.42 Nm3/h. At 167 Nm3/h, this size's
                ' starting flow at 25 °C, it drops by (167/335.42)^0.8 ≈ 0.573, to about 9.7.
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 17
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 17
                Coeff_KS_Disponibile_A_A = 1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 8.375
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 33.5
                Coeff_KS_Disponibile_EV = 1

                COMPRESSORE = "GP12TG230-1-50R134a"

                Modello_Pacco = 4

            Case 40
                IdModello = 10
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS40"
                        Else
                            Modello = "SPE 040"
                        End If

                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 040"
                        Else
                            Modello = "SPE 040"
                        End If

                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC182"
                        Else
                            Modello = "DRD100"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-182"
                        Else
                            Modello = "ASD100"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F30HS"
                        Else
                            Modello = "F100HS"
                        End If

                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii030"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-30"
                        Else
                            Modello = "SRS-100"
                        End If
                End Select

                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.775
                    CorrezionePortata = 1

                    CorrezionePerditeDiCarico = 1.08
                Else
                    ' At 60 Hz, 0.935 is set first and then both inner branches replace it with
                    ' 1.08. Both frequencies therefore end with 1.08.
                    CorrezionePerditeDiCarico = 0.935
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.775
                        CorrezionePortata = 1
                        CorrezionePerditeDiCarico = 1.08
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.775
                        CorrezionePortata = 1
                        CorrezionePerditeDiCarico = 1.08
                    End If
                End If


                BETA_teorico_cal_h_x_K = 73.2
                coeff_BETA_sperimentale = 1

                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 25.3
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 25.3
                Coeff_KS_Disponibile_A_A = 1.09

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 10.2
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 40.8
                Coeff_KS_Disponibile_EV = 1

                COMPRESSORE = "GP12TG230-1-50R134a"

                Modello_Pacco = 4

            Case 50
                IdModello = 12
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS50"
                        Else
                            Modello = "SPE 052"
                        End If

                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 052"
                        Else
                            Modello = "SPE 052"
                        End If

                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC300"
                        Else
                            Modello = "DRD150"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-300"
                        Else
                            Modello = "ASD150"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F49HS"
                        Else
                            Modello = "F150HS"
                        End If

                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii049"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-52"
                        Else
                            Modello = "SRS-150"
                        End If
                End Select

                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.86
                    CorrezionePortata = 1
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.86
                        CorrezionePortata = 1
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.86
                        CorrezionePortata = 1
                    End If
                End If

                ' Set in its own block after the other factors; both frequencies get 0.734.
                If HERTZ50 = 1 Then
                    CorrezionePerditeDiCarico = 0.734
                Else
                    CorrezionePerditeDiCarico = 0.734
                End If


                BETA_teorico_cal_h_x_K = 133.6
                coeff_BETA_sperimentale = 1

                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 25.5
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 25.5
                Coeff_KS_Disponibile_A_A = 1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 10.2
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 40.8
                Coeff_KS_Disponibile_EV = 1


                COMPRESSORE = "GP16RG230-1-50R134a"

                ' Pack 5 gives this size the 82 mm geometry and a CostanteDP1 of 100.
                Modello_Pacco = 5

            Case 60
                IdModello = 14
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS60"
                        Else
                            Modello = "SPE 062"
                        End If

                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 062"
                        Else
                            Modello = "SPE 062"
                        End If

                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC360"
                        Else
                            Modello = "DRD175"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-360"
                        Else
                            Modello = "ASD175"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F59HS"
                        Else
                            Modello = "F175HS"
                        End If

                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii059"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-60"
                        Else
                            Modello = "SRS-175"
                        End If
                End Select

                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 1.055
                    CorrezionePortata = 1

                    CorrezionePerditeDiCarico = 0.725
                Else
                    ' At 60 Hz the pressure-drop correction is written inside both inner branches,
                    ' with the same 0.725 as at 50 Hz.
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 1.055
                        CorrezionePortata = 1
                        CorrezionePerditeDiCarico = 0.725
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 1.055
                        CorrezionePortata = 1
                        CorrezionePerditeDiCarico = 0.725
                    End If
                End If


                BETA_teorico_cal_h_x_K = 133.6
                coeff_BETA_sperimentale = 1

                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 39.5
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 39.5
                Coeff_KS_Disponibile_A_A = 1.1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 10.2
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 40.8
                Coeff_KS_Disponibile_EV = 0.98


                COMPRESSORE = "GP16RG230-1-50R134a"

                Modello_Pacco = 5

            Case 80
                IdModello = 16
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS80"
                        Else
                            Modello = "SPE 082"
                        End If

                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 080"
                        Else
                            Modello = "SPE 080"
                        End If

                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC360"
                        Else
                            Modello = "DRD175"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-360"
                        Else
                            Modello = "ASD175"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F59HS"
                        Else
                            Modello = "F175HS"
                        End If

                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii059"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-60"
                        Else
                            Modello = "SRS-175"
                        End If
                End Select

                If HERTZ50 = 1 Then 'mancano i valori dei coefficienti di correzione da prendere dal Secop e quindi metto quelli della 60
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.79
                    CorrezionePortata = 0.992

                    ' 0.3268 is the smallest pressure-drop correction of all sizes: a summed 300
                    ' becomes about 98.0, reported as Dp 9.8.
                    CorrezionePerditeDiCarico = 0.3268
                Else
                    ' As for size 40, 1 is set first and then replaced by 0.3268 in both inner
                    ' branches. Both frequencies end with 0.3268, while the flow factor differs
                    ' (0.992 at 50 Hz, 0.997 at 60 Hz).
                    CorrezionePerditeDiCarico = 1
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.785
                        CorrezionePortata = 0.997

                        CorrezionePerditeDiCarico = 0.3268
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.785
                        CorrezionePortata = 0.997

                        CorrezionePerditeDiCarico = 0.3268
                    End If
                End If


                ' Example with 3 kW rejected: 2580/240 = 10.75 K above ambient.
                BETA_teorico_cal_h_x_K = 240
                coeff_BETA_sperimentale = 1

                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 13.24
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 13.24
                Coeff_KS_Disponibile_A_A = 1.1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 10.2
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 40.8
                Coeff_KS_Disponibile_EV = 0.98


                ' Sizes 80 and 100 share this compressor key.
                COMPRESSORE = "GS34TB230-1-50R134a"

                Modello_Pacco = 5

            Case 100
                IdModello = 18
                Select Case (BRAND)
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            Modello = "DS80"
                        Else
                            Modello = "SPE 080"
                        End If

                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            Modello = "SPE 100"
                        Else
                            Modello = "SPE 100"
                        End If

                    Case "DH_US", "DH_EU", "DH_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "CRDC360"
                        Else
                            Modello = "DRD175"
                        End If

                    Case "TORNETOR_EU", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            Modello = "AS K-360"
                        Else
                            Modello = "ASD175"
                        End If

                    Case "TALSANOR_EU", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            Modello = "F59HS"
                        Else
                            Modello = "F175HS"
                        End If

                    Case "CHAMPION"
                        If HERTZ50 = 1 Then
                            Modello = "CRDii059"
                        End If

                    Case "BELRANOR_US", "BELRANOR_EU"
                        If HERTZ50 = 1 Then
                            Modello = "SRS-60"
                        Else
                            Modello = "SRS-175"
                        End If
                End Select

                If HERTZ50 = 1 Then 'mancano i valori dei coefficienti di correzione da prendere dal Secop e quindi metto quelli della 60
                    CorrezionePotenzaResa = 1
                    CorrezionePotenzaAssorbita = 0.79
                    CorrezionePortata = 0.9965

                    CorrezionePerditeDiCarico = 0.3268
                Else
                    CorrezionePerditeDiCarico = 1
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.79
                        CorrezionePortata = 0.9965

                        CorrezionePerditeDiCarico = 0.3268
                    Else
                        CorrezionePotenzaResa = 1
                        CorrezionePotenzaAssorbita = 0.79
                        CorrezionePortata = 0.9965

                        CorrezionePerditeDiCarico = 0.3268
                    End If
                End If


                BETA_teorico_cal_h_x_K = 240
                coeff_BETA_sperimentale = 1

                ' 22.425 against 13.24 for size 80. All other heat-transfer and pack data for the
                ' two sizes are equal.
                h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 22.425
                h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 22.425
                Coeff_KS_Disponibile_A_A = 1.1

                h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim = 10.2
                h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim = 40.8
                Coeff_KS_Disponibile_EV = 0.98

                COMPRESSORE = "GS34TB230-1-50R134a"

                Modello_Pacco = 5
        End Select

        ' If both flags are 1, the 60 Hz one wins; if neither is set, Freq keeps its earlier
        ' value. Freq must be set before CaratteristicheSPL, which reads it.
        If HERTZ50 = 1 Then Freq = "50Hz"
        If HERTZ60 = 1 Then Freq = "60Hz"
        ' Used as a multiplier on compressor capacity and power in the update.
        N_Compressori = 1

        CaratteristicheSPL(indice)

        ' Copied as they stand; nothing in this module sets DimPeso or the other dimension values.
        PESO = DimPeso
        ALTEZZA = DimAltezza
        LARGHEZZA = DimLarghezza
        PROFONDITA = DimProfondità

        ' Read after CaratteristicheSPL has run, so they carry this call's connection and supply.
        ' For an unlisted index they repeat the previous size's text.
        AIRCON = AttacchiAria
        ALIMENTAZIONE = Alim
        ' The refrigerant is fixed for every size.
        REFRIGERANTE = "R134a"

    End Sub
    ''' <summary>
    ''' One pass over all balances using the current unknowns: flow, evaporator pressure, condensing
    ''' pressure and evaporator air inlet temperature. It ends with four needed-over-available
    ''' ratios, where 1 means the two sides agree.
    ''' </summary>
    Public Sub Aggiornamento_Calcolo_SPL()

        ' Converts Nm3/h at 0 °C to m3/min at 20 °C. Example: 60 Nm3/h gives 1 × 293/273 ≈ 1.073
        ' m3/min.
        Portata_Aria_m3_min = Portata_Aria_Nm3_h / 60 * 293 / 273
        ' Uses 1.293 kg per Nm3, so 100 Nm3/h is 129.3 kg/h.
        Portata_Aria_kg_h = Portata_Aria_Nm3_h * Ro_Aria
        ' The extra parentheses around the temperature pass a copy of it. The function therefore
        ' cannot write back into the module-wide variable, even if its parameter is ByRef.
        Entalpia_Aria_ingresso_dryer_kcal_Nm3 = Entalpia_specifica((Temperatura_Aria_ingresso_dryer_C), Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_IN, "aria")
        ' Must run before the evaporator inlet enthalpy, which reads Umidità_Relativa_INevap.
        CalcolaUmiditàRelativaIN_EVAP()
        Entalpia_Aria_ingresso_evaporatore_kcal_Nm3 = Entalpia_specifica((Temperatura_Aria_ingresso_evaporatore_C), Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_INevap, "aria")
        ' The evaporator outlet state is taken at the condensate temperature.
        ' Umidità_Relativa_OUTevap is read as it stands; nothing in this module sets it.
        Entalpia_Aria_uscita_evaporatore_kcal_Nm3 = Entalpia_specifica((Temperatura_Aria_scarico_condensa_C), Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap, "aria")

        ' Heat the hot stream gives up between the dryer inlet and the evaporator inlet. The cold
        ' stream must take up the same amount.
        Q_A_A_in_kcal_h = Portata_Aria_Nm3_h * (Entalpia_Aria_ingresso_dryer_kcal_Nm3 - Entalpia_Aria_ingresso_evaporatore_kcal_Nm3)
        ' The divisor is heat per Nm3 per kelvin of moist air, since kcal/h ÷ Nm3/h ÷ divisor
        ' gives °C. The outlet is therefore the cold-side temperature rise added to the condensate
        ' temperature.
        Temperatura_Aria_uscita_dryer_C = Q_A_A_in_kcal_h / Portata_Aria_Nm3_h / (0.31032 + 0.00046 * Umidità_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap)) + Temperatura_Aria_scarico_condensa_C
        ' 0.2388458966 turns kJ into kcal, and 1.293 kg/Nm3 makes the value per Nm3.
        Entalpia_Aria_uscita_dryer_kcal_Nm3 = Cp_Aria(Temperatura_Aria_uscita_dryer_C, Pressione_Aria_ingresso_dryer_bar_g) * 0.2388458966 * Ro_Aria * Temperatura_Aria_uscita_dryer_C + (0.595 + (Temperatura_Aria_uscita_dryer_C * 4.6) / 10000) * Umidità_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap)
        ' Cold-side gain from the evaporator outlet to the dryer outlet, the counterpart of
        ' Q_A_A_in_kcal_h. None of the four ratios below reads it.
        Q_A_A_OUT_kcal_h = Portata_Aria_Nm3_h * (Entalpia_Aria_uscita_dryer_kcal_Nm3 - Entalpia_Aria_uscita_evaporatore_kcal_Nm3)
        ' The same product as the numerator of KS_EV_calcolato below. The compressor ratio at the
        ' end divides it by capacity.
        Q_evaporatore_kcal_h = Portata_Aria_Nm3_h * (Entalpia_Aria_ingresso_evaporatore_kcal_Nm3 - Entalpia_Aria_uscita_evaporatore_kcal_Nm3)


        ' Saturation temperatures from the two pressure unknowns. The evaporator one feeds the
        ' evaporator log mean; the condenser one sets MTDcond_C; both feed the compressor curves.
        Dim T_S_Evaporatore = T_SaturazioneR134a(Pressione_ingresso_evaporatore_bara, RefString)
        Dim T_S_Condensatore = T_SaturazioneR134a(Pressione_mand_compress_bara, RefString)

        ' Actual condenser MTD is saturation at discharge pressure minus ambient. It is compared
        ' with MTDcalc at the end.
        MTDcond_C = T_S_Condensatore - Temperatura_Ambiente_C 'MTD Reale Condensatore
        ' Keeps the hot-side temperature difference positive so the logarithm below is defined.
        ' The outlet enthalpy and Q_A_A_OUT above were computed with the value from before this
        ' clamp.
        If Temperatura_Aria_uscita_dryer_C >= Temperatura_Aria_ingresso_dryer_C Then
            Temperatura_Aria_uscita_dryer_C = Temperatura_Aria_ingresso_dryer_C - 10
        End If
        ' Counterflow log mean with ends (evaporator inlet − condensate temperature) and (dryer
        ' inlet − dryer outlet). Example: hot 35→28 °C, cold 3→25 °C gives ends 22 and 7, so
        ' (22−7)/ln(22/7) ≈ 13.1 K. Equal ends give 0/0 and a NaN.
        Dim Log_MTD_A_A = ((Temperatura_Aria_ingresso_evaporatore_C - Temperatura_Aria_scarico_condensa_C - Temperatura_Aria_ingresso_dryer_C + Temperatura_Aria_uscita_dryer_C) / Math.Log((Temperatura_Aria_ingresso_evaporatore_C - Temperatura_Aria_scarico_condensa_C) / (Temperatura_Aria_ingresso_dryer_C - Temperatura_Aria_uscita_dryer_C)))
        ' Log mean against the saturation temperature, which must stay below the condensate
        ' temperature or the log argument turns negative. Example: air 25 → 3 °C with saturation
        ' at −2 °C gives 22/ln(27/5) ≈ 13.0 K.
        Dim Log_MTD_Evaporatore = (Temperatura_Aria_ingresso_evaporatore_C - Temperatura_Aria_scarico_condensa_C) / (Math.Log((Temperatura_Aria_ingresso_evaporatore_C - T_S_Evaporatore) / (Temperatura_Aria_scarico_condensa_C - T_S_Evaporatore)))
        ' Required KS is duty divided by the log mean.
        Dim KS_A_A_calcolato = (Q_A_A_in_kcal_h / Log_MTD_A_A)
        ' Example: an evaporator duty of 1000 kcal/h with a log mean of 13.0 K needs a KS of about
        ' 76.9.
        Dim KS_EV_calcolato = (((Portata_Aria_Nm3_h * (Entalpia_Aria_ingresso_evaporatore_kcal_Nm3 - Entalpia_Aria_uscita_evaporatore_kcal_Nm3)) / Log_MTD_Evaporatore))


        ' N_Compressori is 1 for every size, set in MODELLI_SPL.
        Resa_frig_compress_Calcolata_kW = N_Compressori * ComprPResa(COMPRESSORE, T_S_Evaporatore, T_S_Condensatore)
        ' Capacity and power are read at the same pair of saturation temperatures. Changing either
        ' pressure unknown moves both values, and with them the evaporator h, the condenser load
        ' and the compressor ratio.
        Pot_ass_compress_Calcolata_kW = N_Compressori * ComprPAss(COMPRESSORE, T_S_Evaporatore, T_S_Condensatore)

        ' The experimental h applies at Costante_Flow_A_A and scales with flow^0.8. Example for
        ' pack 1: 67.09 Nm3/h is twice 33.5427, the factor is 2^0.8 ≈ 1.741, so h = 2.75 becomes
        ' 4.79.
        Dim hAA_Lingr = 1 / h_A_A_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim / (Portata_Aria_Nm3_h / Costante_Flow_A_A) ^ 0.8
        ' Both air-air sides use the same flow reference, and every size gives them equal h.
        ' hAA_Lingr and hAA_Luscita are therefore always equal.
        Dim hAA_Luscita = 1 / h_A_A_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim / (Portata_Aria_Nm3_h / Costante_Flow_A_A) ^ 0.8
        ' The two sides act in series. With both sides at 4.79, Ks_Unit = 4.79/2 ≈ 2.39.
        Dim Ks_Unit_A_A As Double = 1 / (hAA_Lingr + hAA_Luscita)

        ' Multiplied by the plate count, hot + cold − 1: 3 for pack 1, 29 for packs 4 and 5.
        Dim KS_A_A_disponibile = ((Coeff_KS_Disponibile_A_A * Ks_Unit_A_A) * (Numero_Canali_Aria_A_A_lato_caldo + Numero_Canali_Aria_A_A_lato_freddo - 1))

        ' Example for pack 1 at its reference flow of 33.5427 Nm3/h: the factor is 1, so hEV_Lingr
        ' is 1/13.3125 ≈ 0.0751.
        Dim hEV_Lingr = 1 / h_EV_per_S_Interfaccia_Lato_Ingresso_con_NominalFlow_sperim / (Portata_Aria_Nm3_h / Costante_Flow_EV_1) ^ 0.8
        ' The refrigerant side scales with compressor capacity in kcal/h (kW × 860), not with air
        ' flow. So it moves with the evaporating and condensing temperatures.
        Dim hEV_Luscita = 1 / h_EV_per_S_Interfaccia_Lato_Uscita_con_NominalFlow_sperim / (Resa_frig_compress_Calcolata_kW * 860 / Costante_Flow_EV_2) ^ 0.8
        ' Continuing the example with capacity × 860 at Costante_Flow_EV_2: hEV_Luscita is 1/53.25
        ' ≈ 0.0188, so Ks_Unit_EV ≈ 1/0.0939 ≈ 10.65.
        Dim Ks_Unit_EV As Double = 1 / (hEV_Lingr + hEV_Luscita)

        ' Multiplied by the evaporator plate count, air + refrigerant − 1: 2 for pack 1, 28 for
        ' packs 4 and 5. For size 2: 0.6 × 10.65 × 2 ≈ 12.8.
        Dim KS_EV_Disponibile = ((Coeff_KS_Disponibile_EV * Ks_Unit_EV) * (Numero_Canali_Aria_EV + Numero_Canali_Freon_EV - 1))

        ' The condenser rejects capacity plus absorbed power.
        QCondCalc_kW = Resa_frig_compress_Calcolata_kW + Pot_ass_compress_Calcolata_kW
        BETA_cal_h_x_K = BETA_teorico_cal_h_x_K * coeff_BETA_sperimentale
        ' Condensing temperature needed to reject QCondCalc through BETA. Example: 2 kW with BETA
        ' 240 gives 1720/240 ≈ 7.2 K above ambient. MTDcalc is that same rise.
        TC_calc_C = ((QCondCalc_kW * 860 / BETA_cal_h_x_K) + Temperatura_Ambiente_C)
        MTDcalc_C = TC_calc_C - Temperatura_Ambiente_C

        ' Specific humidities at the three air states (dryer inlet, evaporator inlet, and
        ' evaporator outlet at the condensate temperature) are written out here. None of them
        ' enters the four ratios.
        Umidità_specifica_ingresso_dryer_gr_Nm3 = Umidità_specifica(Temperatura_Aria_ingresso_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_IN)
        Umidità_specifica_ingresso_evaporatore_gr_Nm3 = Umidità_specifica(Temperatura_Aria_ingresso_evaporatore_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_INevap)
        Umidità_specifica_uscita_evaporatore_gr_Nm3 = Umidità_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap)

        ' Each path is CostanteDP1 × (flow/CostanteDP2)^1.85 × (channels/CostanteDP3)^1.85 ×
        ' 8/(p+1). CostanteDP3 equals the channel count in every pack, so the middle factor is 1,
        ' and at 7 bar g the last factor is also 1. Example: pack 5 at 335.42 Nm3/h and 7 bar g
        ' gives 100 for each term.
        Dim PERDITE_lato_caldo_A_A = (CostanteDP1 * ((Portata_Aria_Nm3_h / CostanteDP2) ^ 1.85) * ((Numero_Canali_Aria_A_A_lato_caldo / CostanteDP3) ^ 1.85) * (8 / (Pressione_Aria_ingresso_dryer_bar_g + 1)))
        Dim PERDITE_lato_freddo_A_A = (CostanteDP1 * ((Portata_Aria_Nm3_h / CostanteDP2) ^ 1.85) * ((Numero_Canali_Aria_A_A_lato_freddo / CostanteDP3) ^ 1.85) * (8 / (Pressione_Aria_ingresso_dryer_bar_g + 1)))
        ' The evaporator air path uses the same constants as the air-air paths.
        Dim PERDITE_lato_caldo_EV = (CostanteDP1 * ((Portata_Aria_Nm3_h / CostanteDP2) ^ 1.85) * ((Numero_Canali_Aria_EV / CostanteDP3) ^ 1.85) * (8 / (Pressione_Aria_ingresso_dryer_bar_g + 1)))

        ' Only the three air paths are summed; the refrigerant channels have no pressure-drop
        ' term.
        Perdite_di_Carico_Totali = PERDITE_lato_caldo_A_A + PERDITE_lato_freddo_A_A + PERDITE_lato_caldo_EV

        ' The correction applies to the sum. Example: 300 × 0.734 = 220.2, which Dp later reports
        ' as 22.02.
        Perdite_di_Carico_Totali = CorrezionePerditeDiCarico * Perdite_di_Carico_Totali

        ' Ratios are rounded to 14 decimals before the error check.
        ARIA_ARIA_KS_necess_KS_disp = Math.Round(KS_A_A_calcolato / KS_A_A_disponibile, 14)
        ' A ratio above 1 means the needed evaporator KS exceeds what the exchanger offers at the
        ' current flow and capacity.
        EVAPORATORE_KS_necess_KS_disp = Math.Round(KS_EV_calcolato / KS_EV_Disponibile, 14)
        ' Actual over needed condenser rise. Calcola_SPL hands this ratio, together with the
        ' discharge pressure, to Converge_SPL_MTD_calc.
        CONDENSATORE_MTDreale_MTDcalc = Math.Round(MTDcond_C / MTDcalc_C, 14)
        ' Evaporator duty in kW (kcal/h ÷ 860) compared with compressor capacity.
        COMPRESSORE_Qevap_Resa_calcolata = Math.Round((Q_evaporatore_kcal_h / 860 / Resa_frig_compress_Calcolata_kW), 14)


    End Sub
    ''' <summary>
    ''' Rates one size (indice 2, 4, 6 ... 100) at the current inputs. It loads the model data,
    ''' iterates the four balances, and on convergence corrects the flow and checks the pressure
    ''' drop against the limit.
    ''' </summary>
    Public Sub Calcola_SPL(ByVal indice As Integer, Optional ByVal T_Ambiente_ As Double = 0, Optional ByVal Par1 As Boolean = False)


        Dim Umidità_Relativa_IN As Double = 0

        ' PRSC is the inlet pressure in bar g. The limit check after convergence reads it directly
        ' again.
        Pressione_Aria_ingresso_dryer_bar_g = PRSC
        Temperatura_Aria_ingresso_dryer_C = T_Ingr_Dryer
        ' DWPC becomes the condensate temperature, which the update uses as the evaporator air
        ' outlet and as the cold end of both log means.
        Temperatura_Aria_scarico_condensa_C = DWPC
        ' T_Ambiente is the global ambient, and it stays in force for the balances when Par1 is
        ' False.
        Temperatura_Ambiente_C = T_Ambiente

        ' With Par1, the given ambient replaces T_Ambiente in the balances, and the dryer inlet
        ' starts 10 °C above it.
        If Par1 = True Then
            ' T_Ambiente_ defaults to 0. Par1 True without a value therefore runs the balances at
            ' a 0 °C ambient with a 10 °C dryer inlet.
            Temperatura_Ambiente_C = T_Ambiente_

            'Calcolo valori di primo tentativo
            Temperatura_Aria_ingresso_dryer_C = T_Ambiente_ + 10 ' temperatura aria attraverso il Dryer

            ' This takes the global T_Ambiente, not the parameter.
            T_Asp_Compr_Aria = T_Ambiente

        End If
        UR = UR
        UMREL = UMREL

        ' Order matters. MODELLI_SPL sets Modello_Pacco and the per-size coefficients, the
        ' geometry reads Modello_Pacco, and the first guesses are chosen by the size index.
        MODELLI_SPL(indice)
        Caratteristiche_geometriche_pacchi_SWEP(Modello_Pacco)
        Valori_Primo_Tentativo_SPL(indice)


        ' Runs once before the first update. The update itself recomputes only the
        ' evaporator-inlet humidity, through CalcolaUmiditàRelativaIN_EVAP.
        CalcolaUmiditàRelativaIN()
        ' The update always runs twice in a row, here and after every adjustment below. Keep the
        ' pairs intact when reordering steps.
        Aggiornamento_Calcolo_SPL()
        Aggiornamento_Calcolo_SPL()

        ' Must follow the update pair, so that err1 to err4 reflect the ratios just computed.
        CalcolaErrore_SPL()
        ' Tolerance is 0.01 on all four errors. The empty branch means the first guesses already
        ' close, so the loop is skipped.
        If err1 <= 0.01 And err2 <= 0.01 And err3 <= 0.01 And err4 <= 0.01 Then ' RACCHIUDI PREV.VARIABILI

        Else
            ' At most ten rounds. Each round adjusts one unknown for every balance still out of
            ' tolerance: evaporator pressure for err1, condensing pressure for err2, evaporator
            ' air inlet temperature for err3, airflow for err4. After ten rounds the loop ends
            ' even if not converged, and ControlloConvergenza decides.
            For contatore As Integer = 1 To 10

                ' An empty Then branch: a balance already within tolerance is left alone this
                ' round.
                If err1 <= 0.01 Then    'EV
                Else
                    ' After each adjustment, the update pair and the error check must follow at
                    ' once, so the next balance tests fresh values.
                    Converge_SPL_EVAPORATORE(EVAPORATORE_KS_necess_KS_disp, Pressione_ingresso_evaporatore_bara, 0.1, 0.001, 1, 3, 1000, 1000)
                    Aggiornamento_Calcolo_SPL()
                    Aggiornamento_Calcolo_SPL()

                    CalcolaErrore_SPL()
                End If


                If err2 <= 0.01 Then    'Cond
                Else
                    ' The condenser call differs from the others in its third argument, 1 instead
                    ' of 0.1. Each of the four calls also has its own sixth argument: 3, 10, 20
                    ' and 2.
                    Converge_SPL_MTD_calc(CONDENSATORE_MTDreale_MTDcalc, Pressione_mand_compress_bara, 1, 0.001, 1, 10, 1000, 1000)
                    Aggiornamento_Calcolo_SPL()
                    Aggiornamento_Calcolo_SPL()

                    CalcolaErrore_SPL()
                End If


                If err3 <= 0.01 Then    'Aria Aria
                Else
                    ' Moving the evaporator air inlet temperature changes both Q_A_A_in_kcal_h and
                    ' Q_evaporatore_kcal_h, so this step also shifts the evaporator and compressor
                    ' ratios.
                    Converge_SPL_ARIA_ARIA(ARIA_ARIA_KS_necess_KS_disp, Temperatura_Aria_ingresso_evaporatore_C, 0.1, 0.001, 1, 20, 1000, 1000)
                    Aggiornamento_Calcolo_SPL()
                    Aggiornamento_Calcolo_SPL()

                    CalcolaErrore_SPL()
                End If


                If err4 <= 0.01 Then    'Compressore
                Else
                    ' Airflow enters every h scaling, every duty and every pressure-drop term, so
                    ' this step moves all four ratios at once.
                    Converge_SPL_COMPRESSORE(COMPRESSORE_Qevap_Resa_calcolata, Portata_Aria_Nm3_h, 0.1, 0.001, 1, 2, 1000, 1000)
                    Aggiornamento_Calcolo_SPL()
                    Aggiornamento_Calcolo_SPL()

                    CalcolaErrore_SPL()
                End If


                ' Tested once per round, after all four steps. A step late in the round can push
                ' an earlier balance back out, and the next round then picks it up.
                If err1 <= 0.01 And err2 <= 0.01 And err3 <= 0.01 And err4 <= 0.01 Then
                    ' contatore is local to the For, so the number of rounds used is not kept
                    ' after the loop.
                    Exit For
                End If

            Next
        End If
        '**********************************************************


        ControlloConvergenza()
        ' The flow correction, the output copy and the pressure-drop check run only on
        ' convergence. Otherwise Flow and the other outputs keep what they held before this call.
        If ConvergenzaRaggiunta = True Then

            'Applico la funzione di correzione della Portata Portata
            Portata_Aria_Nm3_h = Portata_Aria_Nm3_h * CorrezionePortata

            Trasposizione_variabili_output_SPL()

            'Nuova routine di calcolo delle Perdite di carico dall'analisi sperimentali Dp = f(Flow) SRS 25-40 su prove con PFC +AD

            Dim MaxAllowableDp As Double

            ' The limit is 15% of PRSC × 100, capped at 60, in the same units as Dp. PRSC 3 gives
            ' 45; PRSC 7 would give 105, so 60 is used.
            If (0.15 * PRSC * 100 > 60) Then
                MaxAllowableDp = 60
            Else
                MaxAllowableDp = 0.15 * PRSC * 100
            End If

            ' Same value Trasposizione_variabili_output_SPL has just written, computed again here
            ' before the check.
            Dp = Perdite_di_Carico_Totali / 10
            ' Above the limit there are two paths. Automatic mode tries to lower Flow to fit.
            ' Manual mode rejects the result straight away.
            If Dp > MaxAllowableDp Then
                ' Any value of automatico other than 1 takes the manual branch.
                If automatico = 1 Then
                    Dim FlowVsDeltaP As Double
                    ' Flow is scaled by (limit / Dp)^0.5123. Example: Dp 80 against a limit of 60
                    ' gives 0.75^0.5123 ≈ 0.863, so 100 Nm3/h becomes 86.3 Nm3/h.
                    FlowVsDeltaP = Flow * (MaxAllowableDp / Dp) ^ 0.5122950819672131
                    ' A cut larger than 15% is refused. Example: Dp 90 against 60 gives
                    ' (0.667)^0.5123 ≈ 0.812, an 18.8% cut, so the result is marked incoherent.
                    ' When the cut is accepted, only Flow changes; Dp and the other outputs keep
                    ' their values from the uncut run.
                    If (Flow - FlowVsDeltaP) / Flow > 0.15 Then
                        ' This sub only ever sets DatiCoerenti to False and never sets it back to
                        ' True.
                        DatiCoerenti = False
                        Exit Sub
                    Else
                        Flow = FlowVsDeltaP
                    End If
                Else
                    ' Flow and the other outputs have already been written by the transposition
                    ' above. They keep the over-limit result even though DatiCoerenti is now
                    ' False.
                    DatiCoerenti = False
                    Exit Sub
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Starting values for the iteration. An index not listed here sets nothing and leaves the
    ''' previous values in place.
    ''' </summary>
    Public Sub Valori_Primo_Tentativo_SPL(indice)


        ' indice has no declared type. Sizes absent from this list keep whatever unknowns the
        ' previous run left, and the iteration starts from those.
        Select Case indice
            Case 2 'SPL 002
                ' Flow guess is nominal × (1.3 − 0.012 × T_Ambiente): factor 1.0 at 25 °C, 0.82 at
                ' 40 °C. It reads T_Ambiente, not the Par1 ambient.
                Portata_Aria_Nm3_h = 11.2 * (1.3 - 0.012 * T_Ambiente)
                ' Evaporator pressure guesses are fixed per size, between 2.23 and 3.07 bara, and
                ' do not depend on ambient.
                Pressione_ingresso_evaporatore_bara = 2.23
                ' Discharge pressure guess is a scale times a cubic in ambient. At 25 °C the cubic
                ' is ≈ 0.972, giving ≈ 8.30 bara for this size.
                Pressione_mand_compress_bara = 8.54 * (10 ^ -6 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0148 * (T_Ambiente) + 0.4612)
                ' Evaporator air inlet starts 10 K below T_Ingr_Dryer, which is read directly, not
                ' the Par1 value.
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 4 'SPL 004
                ' Example at 35 °C: the factor is 1.3 − 0.42 = 0.88, so 22 × 0.88 = 19.36 Nm3/h.
                ' The factor reaches 0 at about 108.3 °C and turns negative above that.
                Portata_Aria_Nm3_h = 22 * (1.3 - 0.012 * T_Ambiente) ' calcolata approssimando il grafico col metodo logaritmico
                Pressione_ingresso_evaporatore_bara = 2.62 'approssimando grafico valore fisso
                ' At 25 °C: 9.55 × 0.972 ≈ 9.28 bara.
                Pressione_mand_compress_bara = 9.55 * (10 ^ -6 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0148 * (T_Ambiente) + 0.4612)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 6 'SPL 006
                Portata_Aria_Nm3_h = 33 * (1.3 - 0.012 * T_Ambiente) 'approssimando il grafico mediante curve polinomiali
                Pressione_ingresso_evaporatore_bara = 2.66 'approssimando grafico valore fisso
                Pressione_mand_compress_bara = 10.99 * (10 ^ -6 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0148 * (T_Ambiente) + 0.4612)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 9 'SPL 009
                Portata_Aria_Nm3_h = 50 * (1.3 - 0.012 * T_Ambiente) ' calcolata approssimando il grafico col metodo logaritmico
                Pressione_ingresso_evaporatore_bara = 2.93 'approssimando grafico valore fisso
                Pressione_mand_compress_bara = 9.43 * (10 ^ -6 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0148 * (T_Ambiente) + 0.4612)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 12 'SPL 012
                Portata_Aria_Nm3_h = 67 * (1.3 - 0.012 * T_Ambiente) ' calcolata approssimando il grafico col metodo logaritmico
                Pressione_ingresso_evaporatore_bara = 3.07 'approssimando grafico valore fisso
                Pressione_mand_compress_bara = 10.09 * (10 ^ -6 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0148 * (T_Ambiente) + 0.4612)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 18 'SPL 018
                Portata_Aria_Nm3_h = 100 * (1.3 - 0.012 * T_Ambiente) 'approssimando il grafico mediante curve polinomiali
                Pressione_ingresso_evaporatore_bara = 2.89 'approssimando grafico valore fisso
                ' Sizes 18 and up use a second cubic, ≈ 1.024 at 25 °C. So 12.24 gives ≈ 12.53
                ' bara.
                Pressione_mand_compress_bara = 12.24 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * (T_Ambiente) + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 24 'SPL 024
                Portata_Aria_Nm3_h = 134 * (1.3 - 0.012 * T_Ambiente) 'approssimando il grafico mediante curve polinomiali
                Pressione_ingresso_evaporatore_bara = 2.84 'approssimando grafico valore fisso
                ' At 25 °C: 11.27 × 1.024 ≈ 11.54 bara.
                Pressione_mand_compress_bara = 11.27 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * (T_Ambiente) + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 30 'SPL 030
                Portata_Aria_Nm3_h = 167 * (1.3 - 0.012 * T_Ambiente) ' calcolata approssimando il grafico col metodo logaritmico
                Pressione_ingresso_evaporatore_bara = 2.81 'approssimando grafico valore fisso
                Pressione_mand_compress_bara = 11.92 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * (T_Ambiente) + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 40 'SPL 040
                Portata_Aria_Nm3_h = 223 * (1.3 - 0.012 * T_Ambiente) ' calcolata approssimando il grafico col metodo logaritmico
                Pressione_ingresso_evaporatore_bara = 3 'approssimando grafico valore fisso
                Pressione_mand_compress_bara = 10.8 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * (T_Ambiente) + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 50 'SPL 050
                Portata_Aria_Nm3_h = 280 * (1.3 - 0.012 * T_Ambiente) 'approssimando il grafico mediante curve polinomiali
                Pressione_ingresso_evaporatore_bara = 2.9 'approssimando grafico valore fisso
                Pressione_mand_compress_bara = 11 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * (T_Ambiente) + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 60 'SPL 060
                Portata_Aria_Nm3_h = 335 * (1.3 - 0.012 * T_Ambiente) ' calcolata approssimando il grafico col metodo logaritmico
                Pressione_ingresso_evaporatore_bara = 2.9 'approssimando grafico valore fisso
                Pressione_mand_compress_bara = 11.7 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * (T_Ambiente) + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 80 'SPL 080
                ' Sizes 80 and 100 start from the same values as size 60.
                Portata_Aria_Nm3_h = 335 * (1.3 - 0.012 * T_Ambiente) ' calcolata approssimando il grafico col metodo logaritmico
                Pressione_ingresso_evaporatore_bara = 2.9 'approssimando grafico valore fisso
                Pressione_mand_compress_bara = 11.7 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * (T_Ambiente) + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case 100 'SPL 100
                Portata_Aria_Nm3_h = 335 * (1.3 - 0.012 * T_Ambiente) ' calcolata approssimando il grafico col metodo logaritmico
                Pressione_ingresso_evaporatore_bara = 2.9 'approssimando grafico valore fisso
                Pressione_mand_compress_bara = 11.7 * (0.0000005 * T_Ambiente ^ 3 + 0.0002 * T_Ambiente ^ 2 + 0.0139 * (T_Ambiente) + 0.5438)
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
        End Select
    End Sub
    ''' <summary>
    ''' Same input copies as the start of Calcola_SPL, without the Par1 override.
    ''' </summary>
    Public Sub Passaggio_variabili_input_SPL()
        Pressione_Aria_ingresso_dryer_bar_g = PRSC
        Temperatura_Aria_ingresso_dryer_C = T_Ingr_Dryer
        Temperatura_Aria_scarico_condensa_C = DWPC
        Temperatura_Ambiente_C = T_Ambiente
        UR = UR
        UMREL = UMREL


    End Sub
    ''' <summary>
    ''' Copies results to the output names. Pass and QEV are in kcal/h (kW × 860). Call it after any
    ''' flow correction, since Flow and TOTCOND take the current flow.
    ''' </summary>
    Public Sub Trasposizione_variabili_output_SPL()

        ' Flow is the value that the automatic pressure-drop path in Calcola_SPL may later cut.
        ' Portata_Aria_Nm3_h is left unchanged by that cut.
        Flow = Portata_Aria_Nm3_h
        ' These are the values from the last update. The dryer outlet is the clamped one if the
        ' clamp fired in that update.
        T_Ingr_Evap = Temperatura_Aria_ingresso_evaporatore_C
        T_Uscita_Dryer = Temperatura_Aria_uscita_dryer_C
        Pass = Pot_ass_compress_Calcolata_kW * 860
        ' QAA is the hot-side duty, taken from the inlet enthalpies, not Q_A_A_OUT_kcal_h.
        QAA = Q_A_A_in_kcal_h
        ' QEV is compressor capacity, not the air-side Q_evaporatore_kcal_h. The two agree only as
        ' far as the compressor ratio reached 1.
        QEV = Resa_frig_compress_Calcolata_kW * 860
        ' UID and UUE are read as they stand; nothing in this module sets them.
        TOTCOND = Flow * (UID - UUE)
        Dp = Perdite_di_Carico_Totali / 10
    End Sub

End Module
