' Rates a PST dryer at one operating point, working entirely on module-level state: the flows,
' temperatures, pressures, humidities, exchanger geometry, COMPRESSORE, indice, AIR, HERTZ50, TCC
' and TAC must already be set before the call. Aggiornamento_Calcolo_PST first finds the
' enthalpies and heat duties of the air-air exchanger and the evaporator, then the refrigerant
' saturation temperatures and the needed and available effectiveness of both exchangers. Next come
' the compressor capacity and power, then the condenser: a pressure-dependent coefficient when
' air-cooled, CondAcqua_PST when water-cooled. It then chains the air-side pressure drops, each
' later stage taking the pressure left after the earlier ones. It ends by storing four rounded
' ratios that compare the needed quantities with the available ones.
Partial Module PST

    ''' <summary>
    ''' The order matters: each enthalpy is computed before the duty that uses it, and the dryer
    ''' outlet temperature before its enthalpy. All results go to module variables; nothing is
    ''' returned.
    ''' </summary>
    Sub Aggiornamento_Calcolo_PST()

        ' Slope in BETA units per bar of the linear interpolation between the 11 and 14 bara
        ' points.
        Dim m As Double

        ' Nm³/h at 0 °C to m³/min at 20 °C: divide by 60, then scale by 293/273. For example, 600
        ' Nm³/h gives 10 × 1.0733 = 10.73 m³/min.
        Portata_Aria_m3_min = Portata_Aria_Nm3_h / 60 * 293 / 273
        Portata_Aria_kg_h = Portata_Aria_Nm3_h * Ro_Aria

        'calcolo entalpie in ingresso alla sezione di lavoro

        Entalpia_Aria_ingresso_dryer_kcal_Nm3 = Entalpia_specifica(Temperatura_Aria_ingresso_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_IN, "aria")
        ' Runs before the next line, whose evaporator-inlet enthalpy takes
        ' Umidità_Relativa_INevap.
        CalcolaUmiditàRelativaIN_EVAP()
        Entalpia_Aria_ingresso_evaporatore_kcal_Nm3 = Entalpia_specifica(Temperatura_Aria_ingresso_evaporatore_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_INevap, "aria")
        ' The air leaves the evaporator at the condensate drain temperature, with humidity
        ' Umidità_Relativa_OUTevap.
        Entalpia_Aria_uscita_evaporatore_kcal_Nm3 = Entalpia_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap, "aria")

        'calcolo potenza termica ingresso e uscita scambio aria-aria
        Q_A_A_in_kcal_h = Portata_Aria_Nm3_h * (Entalpia_Aria_ingresso_dryer_kcal_Nm3 - Entalpia_Aria_ingresso_evaporatore_kcal_Nm3)
        ' The heat the hot air gives up in the air-air exchanger warms the cold air coming back
        ' from the drain. Outlet = drain temperature + Q / flow / (0.31032 + 4.6e-4 × specific
        ' humidity after the evaporator). For example, Q / flow = 6.2 kcal/Nm³ with humidity near
        ' 0 adds about 20 °C.
        Temperatura_Aria_uscita_dryer_C = Q_A_A_in_kcal_h / Portata_Aria_Nm3_h / (0.31032 + 4.6 / 10000 * Umidità_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap)) + Temperatura_Aria_scarico_condensa_C
        ' Cp is scaled by 0.2388458966 (1 / 4.1868, kJ to kcal) and by Ro_Aria to give a per-Nm³
        ' figure, plus a vapour term in the outlet humidity.
        Entalpia_Aria_uscita_dryer_kcal_Nm3 = Cp_Aria(Temperatura_Aria_uscita_dryer_C, Pressione_Aria_ingresso_dryer_bar_g) * 0.2388458966 * Ro_Aria * Temperatura_Aria_uscita_dryer_C + (0.595 + Temperatura_Aria_uscita_dryer_C * 4.6 / 10000) * Umidità_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap)
        Q_A_A_OUT_kcal_h = Portata_Aria_Nm3_h * (Entalpia_Aria_uscita_dryer_kcal_Nm3 - Entalpia_Aria_uscita_evaporatore_kcal_Nm3)

        'calcolo della potenza termica scambiata tra aria e refrigerante in evap e cond
        Q_evaporatore_kcal_h = Portata_Aria_Nm3_h * (Entalpia_Aria_ingresso_evaporatore_kcal_Nm3 - Entalpia_Aria_uscita_evaporatore_kcal_Nm3)

        ' Dew and bubble are taken from the same pressure with the same function, so they are
        ' equal and their mean below equals both.
        Temp_Dew_aspiraz_compress_C = T_SaturazioneR134a(Pressione_ingresso_evaporatore_bara, RefString)
        Temp_Bubble_aspiraz_compress_C = T_SaturazioneR134a(Pressione_ingresso_evaporatore_bara, RefString)
        TempIngresso_evap_C = Temp_Bubble_aspiraz_compress_C
        Temp_media_aspiraz_tra_Dew_e_Bubble_C = (Temp_Dew_aspiraz_compress_C + Temp_Bubble_aspiraz_compress_C) / 2

        ' Approach of the evaporator: drain air temperature minus refrigerant inlet temperature.
        ATD_evaporatore_C = Temperatura_Aria_scarico_condensa_C - TempIngresso_evap_C

        ' Air-cooled condenser: the bubble point sits at the discharge pressure minus the
        ' condenser drop.
        If AIR = 1 Then

            Temp_Dew_mandata_compress_C = T_SaturazioneR134a(Pressione_mand_compress_bara, RefString)
            Temp_Bubble_mandata_compress_C = T_SaturazioneR134a(Pressione_mand_compress_bara - dp_condensatore_bar, RefString)
            Temp_Media_Mandata_tra_Dew_e_Bubble_C = (Temp_Dew_mandata_compress_C + Temp_Bubble_mandata_compress_C) / 2

        Else

            ' Water-cooled: the entered condensing temperature is used as both the mean and the
            ' bubble temperature, and the discharge dew temperature is not set here.
            Temp_Media_Mandata_tra_Dew_e_Bubble_C = TCC : Temp_Bubble_mandata_compress_C = TCC

        End If

        ' Real mean temperature difference of the condenser; it is the denominator of
        ' CONDENSATORE_MTDcalc_MTDreale at the end.
        MTDcond_C = Temp_Media_Mandata_tra_Dew_e_Bubble_C - Temperatura_Ambiente_C

        'calcolo delta T ingresso scambiatori
        DTi_A_A_C = Temperatura_Aria_ingresso_dryer_C - Temperatura_Aria_scarico_condensa_C
        ' Largest possible drop across the evaporator: air inlet minus refrigerant inlet.
        Dti_evaporatore_C = Temperatura_Aria_ingresso_evaporatore_C - TempIngresso_evap_C

        ' calcolo dell'epsilon necessario kcal/h*°C
        Epsilon_necessario_A_A_kcal_h_C = (Temperatura_Aria_uscita_dryer_C - Temperatura_Aria_scarico_condensa_C) / DTi_A_A_C
        Epsilon_necessario_Evaporatore_kcal_h_C = (Temperatura_Aria_ingresso_evaporatore_C - Temperatura_Aria_scarico_condensa_C) / Dti_evaporatore_C

        'calcolo dell'epsilon disponibile(tenendo conto del numero di scambiatori)
        Epsilon_A_A_disponibile_kcal_h_C = Coeff_corr_CEps_A_A_disp * CEpsilon(NC_aria_A_A_più_in_evap, 0.0001, Conf1_A_A, Conf2_A_A, _
        Config_A_A, Larghezza_circuiti_mm / 1000, Lunghezza_circuiti_A_A_lato_1_mm / 1000, Altezza_circuiti_A_A_lato_2_mm / 1000, 0, 0, 0, 0, _
        Portata_Aria_Nm3_h, Temperatura_Aria_ingresso_dryer_C, Temperatura_Aria_ingresso_evaporatore_C, Temperatura_Aria_scarico_condensa_C, _
        Temperatura_Aria_uscita_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, 0, 0, 0, 0, Numero_Scambiatori, Deflusso_A_A, Surriscaldamento_C, fcAa, fcEvap)
        ' The evaporator's air-side height is what is left of the air-side length after the
        ' air-air part.
        Altezza_circuiti_evap_Lato_aria_mm = Lunghezza_circuiti_aria_lato_1_mm - Lunghezza_circuiti_A_A_lato_1_mm
        ' The evaporator duty is passed in kW: kcal/h × 4186.8 / 3600 / 1000.
        Epsilon_Evaporatore_disponibile_kcal_h_C = Coeff_corr_CEvap_disp * CEpsilon(NC_aria_A_A_più_in_evap, 0.0001, Conf1_Evap, Conf2_Evap, Config_Evap, _
                                                                                    Larghezza_circuiti_mm / 1000, Altezza_circuiti_evap_Lato_aria_mm / 1000, Altezza_circuiti_evap_Lato_Refr_mm / 1000, Inletfreon_mm / 1000, _
                                                                                    Outletfreon_mm / 1000, Inletfreonopen_mm / 1000, Outletfreonopen_mm / 1000, _
                                                                                    Portata_Aria_Nm3_h, Temperatura_Aria_ingresso_evaporatore_C, Temperatura_Aria_scarico_condensa_C, 0, 0, Pressione_Aria_ingresso_dryer_bar_g, _
                                                                                    Q_evaporatore_kcal_h * 4186.8 / 3600 / 1000, Temp_Bubble_mandata_compress_C, Temp_media_aspiraz_tra_Dew_e_Bubble_C, Temp_Bubble_aspiraz_compress_C, _
                                                                                    Numero_Scambiatori, Deflusso_Evap, Surriscaldamento_C, fcAa, fcEvap)

        ' Velocity through the demister face: Nm³/s over the area in m² (mm² / 1e6), divided by
        ' the absolute pressure in bar. For example, 3600 Nm³/h through 200 × 500 mm at 7 bar g
        ' gives 1 / 0.1 / 8 = 1.25 m/s.
        velocità_demister_Nm_s = Portata_Aria_Nm3_h / 3600 / altezza_demister_mm / larghezza_demister_mm / (Pressione_Aria_ingresso_dryer_bar_g + 1) * 1000000

        'CALCOLO RESA FRIGORIFERA E POT ASSORBITA E POTENZA CONDENSATORE
        Resa_frig_compress_Calcolata_kW = ComprPResa(COMPRESSORE, Temp_media_aspiraz_tra_Dew_e_Bubble_C, Temp_Media_Mandata_tra_Dew_e_Bubble_C)
        ' Both compressor figures use the same mean suction and discharge temperatures, so they
        ' follow the cooling choice made above.
        Pot_ass_compress_Calcolata_kW = ComprPAss(COMPRESSORE, Temp_media_aspiraz_tra_Dew_e_Bubble_C, Temp_Media_Mandata_tra_Dew_e_Bubble_C)
        ' The factor 1000*3600/4186.8 = 859.85 turns kW into kcal/h, so 2 kW adds about 1720 kcal/h.
        Q_condensatore_kcal_h = Q_evaporatore_kcal_h + Pot_ass_compress_Calcolata_kW * 1000 * 3600 / 4186.8

        ' Air-cooled only: the condenser coefficient depends on the size indice. It is linear in
        ' discharge pressure between 11 and 14 bara and held at the end values outside that range.
        ' For a size not listed here, the three values are left as they were.
        If AIR = 1 Then

            ' Sizes 460, 520 and 630 share the range 662 to 1359 with correction 1. At 12.5 bara:
            ' m = 697 / 3 = 232.33, so BETA = 232.33 × 1.5 + 662 = 1010.5.
            If indice = 460 Then

                If Pressione_mand_compress_bara >= 14 Then

                    BETA_teorico_cal_h_x_K = 1359
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 1

                ElseIf Pressione_mand_compress_bara <= 11 Then

                    BETA_teorico_cal_h_x_K = 662
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 1

                Else

                    m = (1359 - 662) / (14 - 11)
                    BETA_teorico_cal_h_x_K = m * (Pressione_mand_compress_bara - 11) + 662
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 1
                    BETA_teorico_cal_h_x_K = BETA_teorico_cal_h_x_K

                End If

            End If

            If indice = 520 Then

                If Pressione_mand_compress_bara >= 14 Then

                    BETA_teorico_cal_h_x_K = 1359
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 1

                ElseIf Pressione_mand_compress_bara <= 11 Then

                    BETA_teorico_cal_h_x_K = 662
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 1

                Else

                    m = (1359 - 662) / (14 - 11)
                    BETA_teorico_cal_h_x_K = m * (Pressione_mand_compress_bara - 11) + 662
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 1
                    BETA_teorico_cal_h_x_K = BETA_teorico_cal_h_x_K

                End If

            End If

            If indice = 630 Then

                If Pressione_mand_compress_bara >= 14 Then

                    BETA_teorico_cal_h_x_K = 1359
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 1

                ElseIf Pressione_mand_compress_bara <= 11 Then

                    BETA_teorico_cal_h_x_K = 662
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 1

                Else

                    m = (1359 - 662) / (14 - 11)
                    BETA_teorico_cal_h_x_K = m * (Pressione_mand_compress_bara - 11) + 662
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 1
                    BETA_teorico_cal_h_x_K = BETA_teorico_cal_h_x_K

                End If

            End If

            ' Sizes 750 and 900, and all larger sizes below, use correction 0.75; these two share
            ' the range 900 to 2373.
            If indice = 750 Then

                If Pressione_mand_compress_bara >= 14 Then

                    BETA_teorico_cal_h_x_K = 2373
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75

                ElseIf Pressione_mand_compress_bara <= 11 Then

                    BETA_teorico_cal_h_x_K = 900
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75

                Else

                    m = (2373 - 900) / (14 - 11)
                    BETA_teorico_cal_h_x_K = m * (Pressione_mand_compress_bara - 11) + 900
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75
                    BETA_teorico_cal_h_x_K = BETA_teorico_cal_h_x_K

                End If

            End If

            If indice = 900 Then

                If Pressione_mand_compress_bara >= 14 Then

                    BETA_teorico_cal_h_x_K = 2373
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75

                ElseIf Pressione_mand_compress_bara <= 11 Then

                    BETA_teorico_cal_h_x_K = 900
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75

                Else

                    m = (2373 - 900) / (14 - 11)
                    BETA_teorico_cal_h_x_K = m * (Pressione_mand_compress_bara - 11) + 900
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75
                    BETA_teorico_cal_h_x_K = BETA_teorico_cal_h_x_K

                End If

            End If

            ' This block applies only at 50 Hz, but the next block sets the same values for these
            ' sizes whatever HERTZ50 is, so the frequency does not change the outcome.
            If indice = 1200 Or indice = 2400 Then

                If HERTZ50 = 1 Then

                    If Pressione_mand_compress_bara >= 14 Then

                        BETA_teorico_cal_h_x_K = 2373
                        coeff_BETA_teorico = 1
                        fatt_corr_cond = 0.75

                    ElseIf Pressione_mand_compress_bara <= 11 Then

                        BETA_teorico_cal_h_x_K = 900
                        coeff_BETA_teorico = 1
                        fatt_corr_cond = 0.75

                    Else

                        m = (2373 - 900) / (14 - 11)
                        BETA_teorico_cal_h_x_K = m * (Pressione_mand_compress_bara - 11) + 900
                        coeff_BETA_teorico = 1
                        fatt_corr_cond = 0.75
                        BETA_teorico_cal_h_x_K = BETA_teorico_cal_h_x_K

                    End If

                End If

            End If

            If indice = 1200 Or indice = 2400 Then

                If Pressione_mand_compress_bara >= 14 Then

                    BETA_teorico_cal_h_x_K = 2373
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75

                ElseIf Pressione_mand_compress_bara <= 11 Then

                    BETA_teorico_cal_h_x_K = 900
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75

                Else

                    m = (2373 - 900) / (14 - 11)
                    BETA_teorico_cal_h_x_K = m * (Pressione_mand_compress_bara - 11) + 900
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75
                    BETA_teorico_cal_h_x_K = BETA_teorico_cal_h_x_K

                End If

            End If

            ' Sizes 1500/3000 and 1800/3600 share the range 2638 to 5366.
            If indice = 1500 Or indice = 3000 Then

                If Pressione_mand_compress_bara >= 14 Then

                    BETA_teorico_cal_h_x_K = 5366
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75

                ElseIf Pressione_mand_compress_bara <= 11 Then

                    BETA_teorico_cal_h_x_K = 2638
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75

                Else

                    m = (5366 - 2638) / (14 - 11)
                    BETA_teorico_cal_h_x_K = m * (Pressione_mand_compress_bara - 11) + 2638
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75
                    BETA_teorico_cal_h_x_K = BETA_teorico_cal_h_x_K

                End If

            End If

            If indice = 1800 Or indice = 3600 Then

                If Pressione_mand_compress_bara >= 14 Then

                    BETA_teorico_cal_h_x_K = 5366
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75

                ElseIf Pressione_mand_compress_bara <= 11 Then

                    BETA_teorico_cal_h_x_K = 2638
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75

                Else

                    m = (5366 - 2638) / (14 - 11)
                    BETA_teorico_cal_h_x_K = m * (Pressione_mand_compress_bara - 11) + 2638
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.75
                    BETA_teorico_cal_h_x_K = BETA_teorico_cal_h_x_K

                End If

            End If

        End If

        ' Air-cooled: the condenser duty is compressor capacity plus absorbed power. The
        ' condensing temperature above ambient is duty × 860 / BETA. For example, 10 kW with BETA
        ' 2000 × 0.75 = 1500 gives 8600 / 1500 = 5.73 K.
        If AIR = 1 Then

            QCondCalc_kW = Resa_frig_compress_Calcolata_kW + Pot_ass_compress_Calcolata_kW
            BETA_cal_h_x_K = BETA_teorico_cal_h_x_K * coeff_BETA_teorico * fatt_corr_cond
            TC_calc_C = QCondCalc_kW * 860 / BETA_cal_h_x_K + Temperatura_Ambiente_C
            MTDcalc_C = TC_calc_C - Temperatura_Ambiente_C
            ' The coefficient the condenser would need for the real mean temperature difference.
            BETA_reale_cal_h_x_K = Q_condensatore_kcal_h / (Temp_Media_Mandata_tra_Dew_e_Bubble_C - Temperatura_Ambiente_C)

        Else

            ' Water-cooled: the same duty, in kcal/h (× 860), goes to CondAcqua_PST with the
            ' condensing and water temperatures, together with NPC, WH2O, DPAC and TUSAC.
            Dim ao As Double = Resa_frig_compress_Calcolata_kW + Pot_ass_compress_Calcolata_kW
            ao *= 860
            CondAcqua_PST(TCC, ao, TAC, NPC, WH2O, DPAC, TUSAC)

        End If


        ' Specific humidities at the dryer inlet, the evaporator inlet and the evaporator outlet,
        ' at the same temperatures and humidities as the enthalpies above.
        Umidità_specifica_ingresso_dryer_gr_Nm3 = Umidità_specifica(Temperatura_Aria_ingresso_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_IN)
        Umidità_specifica_ingresso_evaporatore_gr_Nm3 = Umidità_specifica(Temperatura_Aria_ingresso_evaporatore_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_INevap)
        Umidità_specifica_uscita_evaporatore_gr_Nm3 = Umidità_specifica(Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Umidità_Relativa_OUTevap)


        ' Side 1 is taken at the inlet pressure: first the drop from the connection to the
        ' manifold, then the entry into the passages at the inlet temperature.
        Dp_connessione_meno_collettore_mbar = DeltaPinlet_new(Portata_Aria_Nm3_h, Temperatura_Aria_ingresso_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, Numero_Scambiatori, inLetArManif_lato_1_m2, ArConn_m2)
        Dp_imbocco_lato1_mbar = DeltaPimbocco_new(NC_aria_A_A_più_in_evap, Larghezza_circuiti_mm / 1000, Altezza_circuiti_A_A_lato_2_mm / 1000, Portata_Aria_Nm3_h, Temperatura_Aria_ingresso_dryer_C, Pressione_Aria_ingresso_dryer_bar_g, Numero_Scambiatori, 1, inLetArManif_lato_1_m2)


        ''''ho modificato la Funz core con il tipo di scambiatore , se aria aria è = 1 allora aria aria ,altro aria evaporatore

        Dp_core_lato1_mbar = DpdistribCore_New(NC_aria_A_A_più_in_evap, Larghezza_circuiti_mm / 1000, 0, Lunghezza_circuiti_aria_lato_1_mm / 1000, Portata_Aria_Nm3_h, (Temperatura_Aria_ingresso_dryer_C + Temperatura_Aria_scarico_condensa_C) / 2, _
                                             Pressione_Aria_ingresso_dryer_bar_g, Numero_Scambiatori, 1, Tipo_Scambiatore)
        ' Side 1 ends at the drain temperature; its exit opens into a collector of width
        ' LarghcollettoreSboccoLato1_m.
        Dp_sbocco_lato1_mbar = DeltaPSbocco_new(NC_aria_A_A_più_in_evap, Larghezza_circuiti_mm / 1000, Altezza_circuiti_A_A_lato_2_mm / 1000, Portata_Aria_Nm3_h, Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g, Numero_Scambiatori, 1, LarghcollettoreSboccoLato1_m)
        Dp_imbocco_più_core_più_sbocco_lato1_mbar = Dp_imbocco_lato1_mbar + Dp_core_lato1_mbar + Dp_sbocco_lato1_mbar
        ' Drop from the inlet connection to the demister chamber. Everything after it is computed
        ' at the inlet pressure minus this drop in bar (mbar / 1000). For example, 7 bar g with
        ' 150 mbar lost gives 6.85.
        Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar = Dp_connessione_meno_collettore_mbar + Dp_imbocco_lato1_mbar + Dp_core_lato1_mbar + Dp_sbocco_lato1_mbar
        Dp_demister_mbar = DeltaPDemister(Portata_Aria_Nm3_h, Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g - Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar / 1000, Numero_Scambiatori, LarghcollettoreSboccoLato1_m, Larghezza_circuiti_mm / 1000, inLetArManif_lato_2_m2, coefficiente_demister, altezza_demister_mm / 1000, larghezza_demister_mm / 1000, profondità_demister_mm / 1000)
        ' Side 2 starts at the pressure left after side 1 and the demister.
        Dp_imbocco_lato2_mbar = DeltaPimbocco_new(NC_aria_A_A_più_in_evap, Larghezza_circuiti_mm / 1000, Altezza_circuiti_A_A_lato_2_mm / 1000, Portata_Aria_Nm3_h, Temperatura_Aria_scarico_condensa_C, Pressione_Aria_ingresso_dryer_bar_g - (Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar + Dp_demister_mbar) / 1000, Numero_Scambiatori, 2, inLetArManif_lato_2_m2)

        ' Side 2 core is taken at the mean of the drain and outlet temperatures.
        Dp_core_lato2_mbar = DpdistribCore_New(NC_aria_A_A_più_in_evap, 0, Altezza_circuiti_A_A_lato_2_mm / 1000, Larghezza_circuiti_mm / 1000, Portata_Aria_Nm3_h, (Temperatura_Aria_scarico_condensa_C + Temperatura_Aria_uscita_dryer_C) / 2, _
        Pressione_Aria_ingresso_dryer_bar_g - (Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar + Dp_demister_mbar) / 1000, Numero_Scambiatori, 2, Tipo_Scambiatore)


        Dp_sbocco_lato2_mbar = DeltaPSbocco_new(NC_aria_A_A_più_in_evap, Larghezza_circuiti_mm / 1000, Altezza_circuiti_A_A_lato_2_mm / 1000, Portata_Aria_Nm3_h, Temperatura_Aria_uscita_dryer_C, Pressione_Aria_ingresso_dryer_bar_g - (Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar + Dp_demister_mbar) / 1000, Numero_Scambiatori, 2, LarghcollettoreUscitaLato2_m)
        Dp_imbocco_più_core_più_sbocco_lato2_mbar = Dp_imbocco_lato2_mbar + Dp_core_lato2_mbar + Dp_sbocco_lato2_mbar
        ' Drop from the side-2 collector to the outlet connection.
        Dp_outlet_mbar = DeltaPoutLet(NC_aria_A_A_più_in_evap, ArConn_m2, LarghcollettoreUscitaLato2_m, Altezza_circuiti_A_A_lato_2_mm / 1000, Portata_Aria_Nm3_h, Temperatura_Aria_uscita_dryer_C, _
        Pressione_Aria_ingresso_dryer_bar_g - (Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar + Dp_demister_mbar) / 1000, Numero_Scambiatori)
        Dp_totale_lato2_dalla_camera_demister_alla_connessdi_uscita_mbar = Dp_imbocco_più_core_più_sbocco_lato2_mbar + Dp_outlet_mbar

        '''''''sommatoria totale
        Totale_mbar = Dp_totale_lato_1_dalla_connessione_di_ingresso_alla_camera_demister_mbar + Dp_demister_mbar + Dp_totale_lato2_dalla_camera_demister_alla_connessdi_uscita_mbar
        ' Same sum as Totale_mbar but without the connection-to-manifold drop.
        Totale_per_progetto_mbar = Dp_imbocco_lato1_mbar + Dp_core_lato1_mbar + Dp_sbocco_lato1_mbar + Dp_demister_mbar + Dp_imbocco_lato2_mbar + Dp_core_lato2_mbar + Dp_sbocco_lato2_mbar + Dp_outlet_mbar


        ' Each ratio is needed over available, rounded to 14 decimals; above 1, the need exceeds
        ' what the model offers.
        ARIA_ARIA_e_necess_e_disp = Math.Round(Epsilon_necessario_A_A_kcal_h_C / Epsilon_A_A_disponibile_kcal_h_C, 14)
        EVAPORATORE_e_necess_e_disp = Math.Round(Epsilon_necessario_Evaporatore_kcal_h_C / Epsilon_Evaporatore_disponibile_kcal_h_C, 14)
        CONDENSATORE_MTDcalc_MTDreale = Math.Round(MTDcalc_C / MTDcond_C, 14)
        ' The evaporator duty in kW (kcal/h / 860) over the compressor's calculated capacity.
        COMPRESSORE_Qevap_Resa_calcolata = Math.Round(Q_evaporatore_kcal_h / 860 / Resa_frig_compress_Calcolata_kW, 14)


    End Sub


End Module
