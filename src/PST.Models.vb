Partial Module PST

    ''' <summary>
    ''' Sets the data for one dryer size from indice, BRAND, HERTZ50, HERTZ60, AIR and
    ''' SCELTA_INIZIALE, all read from shared state. Results go to shared fields such as Modello,
    ''' COMPRESSORE, the Correzione factors, the dimensions and BETA, so anything a branch does not
    ''' assign keeps its earlier value.
    ''' </summary>
    Public Sub MODELLI_PST(ByVal indice As Object, ByVal TEV As Object, ByVal MODCP As Object, ByVal PA() As Object, ByVal PR() As Object)

        ' These are reset on every call and no branch below changes them, so each size starts from
        ' Corr_Resa 1 and bubble temperature 0.
        Corr_Resa = 1
        Temp_Bubble_mandata_compress_C = 0

        ' A size with no Case here assigns nothing, so Modello, COMPRESSORE, Tipo_Pacco and the
        ' BETA inputs keep the values from the previous call.
        Select Case indice
            ' For size 75 the frequency changes only Modello. The compressor and the three BETA
            ' inputs are the same in both branches below, so the product at the end gives BETA = 1
            ' × 559 × 1 = 559 at either frequency.
            Case 75
                ' A label not listed leaves Modello unchanged from the previous call. HERTZ50 = 1
                ' picks the 50 Hz name and any other value picks the 60 Hz one.
                Select Case BRAND
                    ' At 60 Hz this label and LANROTEC both end up as "PST 070", so Modello alone
                    ' cannot tell the two labels apart in that case.
                    Case "PRISAVEL" : If HERTZ50 = 1 Then Modello = "DS75" Else Modello = "PST 070" 'new_name 07_11_2016
                    Case "LANROTEC" : If HERTZ50 = 1 Then Modello = "PST 075" Else Modello = "PST 070"
                    ' A comma list in Case matches when BRAND equals any one of the listed
                    ' strings, so the US and AUS variants of a label share its names at both
                    ' frequencies.
                    Case "DH_US", "DH", "DH_AUS" : If HERTZ50 = 1 Then Modello = "CRD0455" Else Modello = "DRD0200"
                    Case "TORNETOR", "TORNETOR_US" : If HERTZ50 = 1 Then Modello = "AS0455" Else Modello = "ASD0200"
                    Case "BELRANOR", "BELRANOR_US" : If HERTZ50 = 1 Then Modello = "SRL-75" Else Modello = "SRL-200"
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS" : If HERTZ50 = 1 Then Modello = "F76HS" Else Modello = "F200HS"
                    ' This label uses the same name at either frequency.
                    Case "CHAMPION" : Modello = "CRDii075"
                    Case "SOLVOTIA_BRAMERIX" : If HERTZ50 = 1 Then Modello = "GDD76HS" Else Modello = "GDD200HS"

                End Select


                ' Across every size Tipo_Pacco n is paired with Tipo_Scambiatore "HXn", so the two
                ' are changed together.
                Tipo_Pacco = 2
                Tipo_Scambiatore = "HX2"
                Numero_Scambiatori = 1
                ' Both branches assign the same compressor, so HERTZ50 has no effect on
                ' COMPRESSORE for size 75. Size 95 is the only size whose compressor changes with
                ' frequency.
                If HERTZ50 = 1 Then COMPRESSORE = "MLZ021400-3-50R513a" Else COMPRESSORE = "MLZ021400-3-50R513a" '060918
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 559  '070918
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 559  '096918
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 1
                End If
                ' N_Dryer is 1 for every single unit. Only the twin sizes 2400, 3000 and 3600 set
                ' it to 2, further down in this Select.
                N_Dryer = 1
            ' Size 95 keeps the pack and exchanger of size 75. It is the one size whose compressor
            ' and BETA inputs both depend on HERTZ50.
            Case 95

                Select Case BRAND
                    Case "PRISAVEL" : If HERTZ50 = 1 Then Modello = "DS95" Else Modello = "PST 095" 'new_name 07_11_2016
                    Case "LANROTEC" : If HERTZ50 = 1 Then Modello = "PST 095" Else Modello = "PST 090"
                    ' As for size 75, the DH group and the TORNETOR group carry the same number in
                    ' their names and differ only in the prefix.
                    Case "DH_US", "DH", "DH_AUS" : If HERTZ50 = 1 Then Modello = "CRD0570" Else Modello = "DRD0250"
                    Case "TORNETOR", "TORNETOR_US" : If HERTZ50 = 1 Then Modello = "AS0570" Else Modello = "ASD0250"
                    Case "BELRANOR", "BELRANOR_US" : If HERTZ50 = 1 Then Modello = "SRL-95" Else Modello = "SRL-250"
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS" : If HERTZ50 = 1 Then Modello = "F95HS" Else Modello = "F250HS"
                    ' As for size 75, CHAMPION gets one name at both frequencies, so HERTZ50 is
                    ' not read for this label.
                    Case "CHAMPION" : Modello = "CRDii095"
                    Case "SOLVOTIA_BRAMERIX" : If HERTZ50 = 1 Then Modello = "GDD095HS" Else Modello = "GDD250HS"

                End Select

                Tipo_Pacco = 2
                Tipo_Scambiatore = "HX2"
                Numero_Scambiatori = 1
                ' The 50 Hz unit takes EMBRACO J7238GP and the 60 Hz unit takes MTZ18. MTZ18 is
                ' also the compressor that size 115 sets for its labels.
                If HERTZ50 = 1 Then COMPRESSORE = "EMBRACO J7238GP" Else COMPRESSORE = "MTZ18"

                If HERTZ50 = 1 Then
                    ' At 50 Hz the base value comes from FunzLanrotec_Condensatori.BetaCond(2)
                    ' instead of a constant, so a change to that entry also changes this size.
                    BETA_teorico_cal_h_x_K = FunzLanrotec_Condensatori.BetaCond(2)
                    ' At 50 Hz the end product is BETA = 0.8 × BetaCond(2) × 1, so BETA scales
                    ' directly with that table entry.
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    ' The product taken at the end of the method gives BETA = 0.8 × 265 × 1.05 =
                    ' 222.6 for this size at 60 Hz.
                    BETA_teorico_cal_h_x_K = 265
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1.05
                End If

                N_Dryer = 1

            Case 115
                ' Size 115 is only offered under the DH and TORNETOR labels. For any other label
                ' nothing in this block runs, yet the "W" suffix, the 115 correction factors and
                ' the manifold values below are still applied.
                If BRAND = "DH_US" OrElse BRAND = "DH" OrElse BRAND = "DH_AUS" OrElse BRAND = "TORNETOR_US" OrElse BRAND = "TORNETOR" Then
                    ' This inner Select repeats the label test of the guard, so exactly one of its
                    ' two Cases runs. A DH group label gives DRD0265 and a TORNETOR group label
                    ' gives ASD0265. Neither gets a separate 50 Hz name.
                    Select Case BRAND
                        Case "DH_US", "DH", "DH_AUS" : Modello = "DRD0265"
                        Case "TORNETOR_US", "TORNETOR" : Modello = "ASD0265"
                    End Select


                    ' Size 115 moves to pack 3 and HX3, the same pack that sizes 120 and 140 use.
                    Tipo_Pacco = 3
                    Tipo_Scambiatore = "HX3"
                    Numero_Scambiatori = 1
                    ' Nothing in this block tests HERTZ50, so size 115 gets the same compressor
                    ' and BETA inputs at 50 and 60 Hz.
                    COMPRESSORE = "MTZ18"

                    ' With the two factors below, the product at the end gives BETA = 0.9 × 485 ×
                    ' 1.05 = 458.325.
                    BETA_teorico_cal_h_x_K = 485  '070918

                    coeff_BETA_teorico = 0.9

                    fatt_corr_cond = 1.05

                    ' N_Dryer, the pack, the compressor and the BETA inputs are set only inside
                    ' this guard. A size 115 call for any other label therefore keeps all of them
                    ' from the previous call, and BETA at the end is built from those carried-over
                    ' values.
                    N_Dryer = 1
                End If


            ' From size 120 up, Modello no longer depends on BRAND. Every label gets the same PSE
            ' name, with the frequency only in the suffix.
            Case 120
                If HERTZ50 = 1 Then Modello = "PSE120-50Hz" Else Modello = "PSE120-60Hz"
                Tipo_Pacco = 3
                Tipo_Scambiatore = "HX3"
                Numero_Scambiatori = 1
                If HERTZ50 = 1 Then COMPRESSORE = "MLZ021400-3-50R513a" Else COMPRESSORE = "MLZ021400-3-50R513a"
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 559 ' 060918
                    coeff_BETA_teorico = 1
                    ' With fatt_corr_cond 0.55 the final BETA for size 120 is 1 × 559 × 0.55 =
                    ' 307.45 at either frequency.
                    fatt_corr_cond = 0.55

                Else
                    BETA_teorico_cal_h_x_K = 559
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.55

                End If

                N_Dryer = 1
            ' Size 140 keeps the pack, compressor and base BETA of size 120. Only the coefficient
            ' and the condenser factor change, giving BETA = 0.8 × 559 × 0.8 = 357.76 at either
            ' frequency.
            Case 140
                If HERTZ50 = 1 Then Modello = "PSE140-50Hz" Else Modello = "PSE140-60Hz"
                Tipo_Pacco = 3
                Tipo_Scambiatore = "HX3"
                Numero_Scambiatori = 1
                If HERTZ50 = 1 Then COMPRESSORE = "MLZ021400-3-50R513a" Else COMPRESSORE = "MLZ021400-3-50R513a"
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 559
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 0.8
                Else
                    BETA_teorico_cal_h_x_K = 559
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 0.8
                End If
                N_Dryer = 1
            ' Size 180 is the only size with pack 4 and HX4. Its BETA is 1 × 691.44 × 0.8 =
            ' 553.152 at either frequency.
            Case 180
                If HERTZ50 = 1 Then Modello = "PSE180-50Hz" Else Modello = "PSE180-60Hz"
                Tipo_Pacco = 4
                Tipo_Scambiatore = "HX4"
                Numero_Scambiatori = 1

                If HERTZ50 = 1 Then COMPRESSORE = "MLZ026400-3-50R513a" Else COMPRESSORE = "MLZ026400-3-50R513a"
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 691.44
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.8
                Else
                    BETA_teorico_cal_h_x_K = 691.44 '990418
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.8
                End If
                N_Dryer = 1
            ' BETA for size 220 is 0.8 × 980 × 1 = 784 at both frequencies. Sizes 260, 300 and 350
            ' end with the same three inputs and so with the same 784.
            Case 220
                If HERTZ50 = 1 Then Modello = "PSE220-50Hz" Else Modello = "PSE220-60Hz"
                ' Pack 5 with HX5 is used only by sizes 220, 260, 300 and 350.
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                Numero_Scambiatori = 1

                If HERTZ50 = 1 Then COMPRESSORE = "MLZ030400-3-50R513a" Else COMPRESSORE = "MLZ030400-3-50R513a"
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 980    'caloria/(oraxK)
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 980   'caloria/oraxK
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                End If
                ' NPC and Sup_Cond are set only for sizes 220 and above; smaller sizes keep
                ' whatever values they already held.
                NPC = 20
                ' Sup_Cond is 0.031 for sizes 220 to 300, 0.063 for 350 to 750 and 0.06 from 900
                ' up.
                Sup_Cond = 0.031
                N_Dryer = 1

            Case 260
                ' indice is concatenated into the name, so size 260 at 50 Hz gives "PSE260-50Hz".
                If HERTZ50 = 1 Then Modello = "PSE" & indice & "-50Hz" Else Modello = "PSE" & indice & "-60Hz"

                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                Numero_Scambiatori = 1
                If HERTZ50 = 1 Then COMPRESSORE = "ZR40K3" Else COMPRESSORE = "ZR40K3"
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 739    'caloria/(oraxK)
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 739   'caloria/oraxK
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1.05
                End If
                NPC = 20
                Sup_Cond = 0.031
                N_Dryer = 1
                ' These assignments run after the ZR40K3 settings above in the same Case. For size
                ' 260 the values left set are therefore pack 5, compressor MLZ038400-3-50R513a,
                ' BETA_teorico_cal_h_x_K 980, coeff_BETA_teorico 0.8 and fatt_corr_cond 1, at
                ' either frequency.
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                Numero_Scambiatori = 1
                If HERTZ50 = 1 Then COMPRESSORE = "MLZ038400-3-50R513a" Else COMPRESSORE = "MLZ038400-3-50R513a"
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 980 '070918
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 980 '070918
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                End If
                NPC = 20
                Sup_Cond = 0.031
                N_Dryer = 1
            ' Size 300 repeats the settings of size 220 except for Modello and the compressor,
            ' MLZ045400-3-50R513a.
            Case 300
                ' Because indice is concatenated, this line and the 260 line need no per-size
                ' literal. For size 300 at 60 Hz the result is "PSE300-60Hz".
                If HERTZ50 = 1 Then Modello = "PSE" & indice & "-50Hz" Else Modello = "PSE" & indice & "-60Hz"
                Tipo_Pacco = 5
                Tipo_Scambiatore = "HX5"
                Numero_Scambiatori = 1
                If HERTZ50 = 1 Then COMPRESSORE = "MLZ045400-3-50R513a" Else COMPRESSORE = "MLZ045400-3-50R513a"
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 980
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 980 '070918
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                End If

                NPC = 20
                Sup_Cond = 0.031
                N_Dryer = 1
            ' Size 350 keeps pack 5 and the BETA of 784 from sizes 220 to 300. It takes the larger
            ' NPC 24 and Sup_Cond 0.063 used by the sizes above it.
            Case 350
                If HERTZ50 = 1 Then Modello = "PSE" & indice & "-50Hz" Else Modello = "PSE" & indice & "-60Hz"
                Numero_Scambiatori = 1
                Tipo_Scambiatore = "HX5"
                Tipo_Pacco = 5
                ' Sizes 350 and 460 share compressor MLZ058400-3-50R513a.
                If HERTZ50 = 1 Then COMPRESSORE = "MLZ058400-3-50R513a" Else COMPRESSORE = "MLZ058400-3-50R513a"
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 980
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 980
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                End If
                BETA_teorico_cal_h_x_K = BETA_teorico_cal_h_x_K
                Pressione_mand_compress_bara = Pressione_mand_compress_bara
                Pressione_mand_compress_bara = Pressione_mand_compress_bara
                ' NPC is 20 for sizes 220 to 300, 24 for 350 to 630, 30 for 750, 60 for 900 to
                ' 1500 and 70 for 1800 and 3600.
                NPC = 24
                Sup_Cond = 0.063
                N_Dryer = 1
            ' Pack numbering restarts here. Sizes 460, 520, 750, 900, 1500 and 1800 use pack 1,
            ' while 630 and 1200 use pack 2.
            Case 460


                If HERTZ50 = 1 Then Modello = "PSE460-50Hz" Else Modello = "PSE460-60Hz"
                ' From 460 up this method assigns no BETA_teorico_cal_h_x_K, coeff_BETA_teorico or
                ' fatt_corr_cond. The BETA product at the end uses whatever values they hold at
                ' that point.
                Tipo_Pacco = 1
                Numero_Scambiatori = 1
                Tipo_Scambiatore = "HX1"
                If HERTZ50 = 1 Then COMPRESSORE = "MLZ058400-3-50R513a" Else COMPRESSORE = "MLZ058400-3-50R513a"
                NPC = 24
                Sup_Cond = 0.063
                N_Dryer = 1
            ' Size 520 differs from 460 only in Modello and in the compressor MLZ066400-3-50R513a.
            Case 520
                If HERTZ50 = 1 Then Modello = "PSE" & indice & "-50Hz" Else Modello = "PSE" & indice & "-60Hz"

                Tipo_Pacco = 1
                Tipo_Scambiatore = "HX1"
                Numero_Scambiatori = 1
                If HERTZ50 = 1 Then COMPRESSORE = "MLZ066400-3-50R513a" Else COMPRESSORE = "MLZ066400-3-50R513a"
                NPC = 24
                Sup_Cond = 0.063
                N_Dryer = 1
            ' Size 630 is the largest size with a single exchanger. From 750 the count rises to
            ' two.
            Case 630
                If HERTZ50 = 1 Then Modello = "PSE630-50Hz" Else Modello = "PSE630-60Hz"
                Tipo_Pacco = 2
                Tipo_Scambiatore = "HX2"
                Numero_Scambiatori = 1
                If HERTZ50 = 1 Then COMPRESSORE = "MLZ076400-3-50R513a" Else COMPRESSORE = "MLZ076400-3-50R513a"
                NPC = 24
                Sup_Cond = 0.063
                N_Dryer = 1

            Case 750
                If HERTZ50 = 1 Then Modello = "PSE750-50Hz" Else Modello = "PSE750-60Hz"
                Tipo_Pacco = 1
                Tipo_Scambiatore = "HX1"
                ' Sizes 750 to 1200 use two exchangers, and 1500 and 1800 use three, each of the
                ' type in Tipo_Scambiatore.
                Numero_Scambiatori = 2
                ' From size 750 up the compressors come from the SY series. As below 750, each is
                ' the same at 50 and 60 Hz.
                If HERTZ50 = 1 Then COMPRESSORE = "SY185400-3-50R513a" Else COMPRESSORE = "SY185400-3-50R513a"
                NPC = 30
                Sup_Cond = 0.063
                N_Dryer = 1

            ' Size 900 keeps the two HX1 exchangers of size 750. It raises NPC to 60 and lowers
            ' Sup_Cond to 0.06.
            Case 900
                If HERTZ50 = 1 Then Modello = "PSE900-50Hz" Else Modello = "PSE900-60Hz"
                Tipo_Pacco = 1
                Tipo_Scambiatore = "HX1"
                Numero_Scambiatori = 2
                If HERTZ50 = 1 Then COMPRESSORE = "SY240400-3-50R513a" Else COMPRESSORE = "SY240400-3-50R513a"
                NPC = 60
                Sup_Cond = 0.06
                N_Dryer = 1

            ' This Case also handles the twin 2400, so every setting below, including pack 2 and
            ' two HX2 exchangers, describes each of its two units. Only Modello and N_Dryer tell
            ' the twin apart from size 1200.
            Case 1200, 2400
                If HERTZ50 = 1 Then Modello = "PSE1200-50Hz" Else Modello = "PSE1200-60Hz"
                Tipo_Pacco = 2
                Tipo_Scambiatore = "HX2"
                Numero_Scambiatori = 2

                If HERTZ50 = 1 Then COMPRESSORE = "SY240400-3-50R513a" Else COMPRESSORE = "SY240400-3-50R513a"
                NPC = 60
                Sup_Cond = 0.06
                N_Dryer = 1
                ' In a single-line If, all statements after Then that are joined by a colon belong
                ' to it, so N_Dryer becomes 2 only when indice is 2400. The twin's name has no
                ' frequency suffix and replaces the PSE1200 name set above. The "W" for water
                ' cooling is still appended after this Select.
                If indice = 2400 Then Modello = "PST 2400T" : N_Dryer = 2
            Case 1500, 3000
                If HERTZ50 = 1 Then Modello = "PSE1500-50Hz" Else Modello = "PSE1500-60Hz"
                Tipo_Pacco = 1
                Tipo_Scambiatore = "HX1"
                Numero_Scambiatori = 3
                ' SY300400-3-50R513a is used only by sizes 1500 and 3000. Size 1200 shares its
                ' SY240400 compressor with size 900.
                If HERTZ50 = 1 Then COMPRESSORE = "SY300400-3-50R513a" Else COMPRESSORE = "SY300400-3-50R513a"
                NPC = 60
                Sup_Cond = 0.06
                N_Dryer = 1
                ' The 3000 twin follows the same pattern: its name becomes "PST 3000T" and N_Dryer
                ' becomes 2, both only when indice is 3000.
                If indice = 3000 Then Modello = "PST 3000T" : N_Dryer = 2
            Case 1800, 3600
                ' For 3600 this first builds "PSE3600-50Hz" or "PSE3600-60Hz". The twin line below
                ' then replaces that name with "PST 3600T".
                If HERTZ50 = 1 Then Modello = "PSE" & indice & "-50Hz" Else Modello = "PSE" & indice & "-60Hz"
                Tipo_Pacco = 1
                Tipo_Scambiatore = "HX1"
                Numero_Scambiatori = 3
                If HERTZ50 = 1 Then COMPRESSORE = "SY380400-3-50R513a" Else COMPRESSORE = "SY380400-3-50R513a"
                NPC = 70
                Sup_Cond = 0.06
                N_Dryer = 1
                If indice = 3600 Then Modello = "PST 3600T" : N_Dryer = 2
        End Select


        ' This runs after every size and label branch, so a water-cooled unit (AIR = 0) always
        ' ends in "W". For example "PSE220-50Hz" becomes "PSE220-50HzW" and "DS75" becomes
        ' "DS75W".
        If AIR = 0 Then Modello = Modello & "W"


        ' The twins 2400, 3000 and 3600 share the correction factors of their single unit.
        Select Case indice
            ' Size 75 is the only size whose correction factors depend on BRAND. Every other Case
            ' in this Select ignores the label.
            Case 75
                ' The two-letter prefix test covers DH, DH_US and DH_AUS together, plus any label
                ' starting with "ZA".
                If Left(BRAND, 2) = "DH" Or Left(BRAND, 2) = "ZA" Then
                    If HERTZ50 = 1 Then
                        ' At 50 Hz the DH group differs from the other labels in all four factors.
                        ' For example, CorrezionePotenzaResa is 0.91 here and 0.9 in the Else
                        ' block.
                        CorrezionePotenzaResa = 0.91
                        CorrezionePotenzaAssorbita = 0.89
                        CorrezionePortata = 0.9975882481911861
                        CorrezionePerditeDiCarico = 0.8496732026143792
                    Else
                        ' The CAGI choice only changes the factors at 60 Hz and is ignored at 50
                        ' Hz. Its values here are the same for both label groups.
                        If SCELTA_INIZIALE = "CAGI" Then
                            CorrezionePotenzaResa = 0.875
                            CorrezionePotenzaAssorbita = 1.37
                            CorrezionePortata = 1.0090817356205852 '05_10_2016
                            CorrezionePerditeDiCarico = 0.903225806451613 'NUOVO NON MODIFICARE 08_11_2017   05_10_2016
                        Else
                            ' Outside CAGI, the 60 Hz factors differ between the DH group and the
                            ' other labels.
                            CorrezionePotenzaResa = 0.857
                            CorrezionePotenzaAssorbita = 1.24
                            CorrezionePortata = 1.0191701043436059
                            CorrezionePerditeDiCarico = 0.9577015163607342  'NUOVO NON MODIFICARE 08_11_2017   05_10_2016

                        End If
                    End If

                Else
                    ' The 50 Hz factors for the other labels do not read SCELTA_INIZIALE.
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.9
                        CorrezionePotenzaAssorbita = 0.86
                        CorrezionePortata = 0.9866257399693049
                        CorrezionePerditeDiCarico = 0.885
                    Else
                        If SCELTA_INIZIALE = "CAGI" Then
                            CorrezionePotenzaResa = 0.875
                            CorrezionePotenzaAssorbita = 1.37
                            CorrezionePortata = 1.0090817356205852 '05_10_2016
                            CorrezionePerditeDiCarico = 0.903225806451613 'NUOVO NON MODIFICARE 08_11_2017   05_10_2016
                        Else
                            CorrezionePotenzaResa = 0.88
                            CorrezionePotenzaAssorbita = 1.245
                            CorrezionePortata = 0.9933774834437086
                            CorrezionePerditeDiCarico = 0.9104704097116844
                        End If
                    End If
                End If
            ' Size 95 factors ignore BRAND. As for size 75, SCELTA_INIZIALE = "CAGI" changes them
            ' only at 60 Hz.
            Case 95
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.79
                    CorrezionePotenzaAssorbita = 0.86
                    CorrezionePortata = 0.9945908218461001
                    CorrezionePerditeDiCarico = 0.89
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 0.725
                        CorrezionePotenzaAssorbita = 0.9
                        CorrezionePortata = 1.0036130068245686
                        CorrezionePerditeDiCarico = 0.6666666666666667
                    Else
                        CorrezionePotenzaResa = 0.68
                        CorrezionePotenzaAssorbita = 0.93
                        CorrezionePortata = 0.996309963099631
                        CorrezionePerditeDiCarico = 0.8833100883310088
                    End If
                End If
            ' These factors apply to every label, including those for which the size 115 branch in
            ' the first Select set nothing.
            Case 115
                ' Size 115 factors depend only on the CAGI choice, not on frequency or label.
                If SCELTA_INIZIALE = "CAGI" Then
                    CorrezionePotenzaResa = 0.6
                    CorrezionePotenzaAssorbita = 0.7
                    CorrezionePortata = 0.9756995581737848
                    CorrezionePerditeDiCarico = 0.7291666666666666
                Else

                    CorrezionePotenzaResa = 0.68
                    CorrezionePotenzaAssorbita = 0.97
                    CorrezionePortata = 1.0045130295530644
                    CorrezionePerditeDiCarico = 0.8421052631578948

                End If
            ' For size 120 the two frequencies differ only in CorrezionePortata:
            ' 1.0012515644555695 at 50 Hz and 1 at 60 Hz. Size 140 follows the same pattern.
            Case 120
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.84
                    CorrezionePotenzaAssorbita = 0.9924242424242424
                    CorrezionePortata = 1.0012515644555695
                    CorrezionePerditeDiCarico = 0.71
                Else
                    CorrezionePotenzaResa = 0.84
                    CorrezionePotenzaAssorbita = 0.9924242424242424

                    CorrezionePortata = 1

                    CorrezionePerditeDiCarico = 0.71
                End If
            Case 140
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1.02
                    CorrezionePotenzaAssorbita = 0.995
                    CorrezionePortata = 0.9971509971509972
                    CorrezionePerditeDiCarico = 0.71   'new 061018
                Else
                    CorrezionePotenzaResa = 1.02
                    CorrezionePotenzaAssorbita = 0.995
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 0.71   'new 061018
                End If

            ' Unlike sizes 120 and 140, size 180 also changes CorrezionePotenzaResa and
            ' CorrezionePerditeDiCarico with frequency, while CorrezionePotenzaAssorbita stays
            ' 0.985.
            Case 180
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.965
                    CorrezionePotenzaAssorbita = 0.985
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 0.89
                Else
                    CorrezionePotenzaResa = 0.968
                    CorrezionePotenzaAssorbita = 0.985
                    CorrezionePortata = 0.9882115577889447
                    CorrezionePerditeDiCarico = 0.874
                End If

            ' For sizes 220, 260 and 300 both branches hold the same four values, so frequency has
            ' no effect on their factors.
            Case 220
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.89
                    CorrezionePotenzaAssorbita = 1.03
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 0.83

                Else
                    CorrezionePotenzaResa = 0.89
                    CorrezionePotenzaAssorbita = 1.03
                    CorrezionePortata = 1
                    CorrezionePerditeDiCarico = 0.83
                End If

            Case 260
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.955
                    CorrezionePotenzaAssorbita = 0.989
                    CorrezionePortata = 0.9961
                    CorrezionePerditeDiCarico = 0.853
                Else
                    CorrezionePotenzaResa = 0.955
                    CorrezionePotenzaAssorbita = 0.989
                    CorrezionePortata = 0.9961
                    CorrezionePerditeDiCarico = 0.853
                End If
            Case 300
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.931
                    CorrezionePotenzaAssorbita = 0.954
                    CorrezionePortata = 1.0033
                    CorrezionePerditeDiCarico = 0.853

                Else
                    CorrezionePotenzaResa = 0.931
                    CorrezionePotenzaAssorbita = 0.954
                    CorrezionePortata = 1.0033
                    CorrezionePerditeDiCarico = 0.853
                End If
            Case 350
                ' From size 350 up the factors also depend on AIR. The air and water branches
                ' share CorrezionePotenzaResa and CorrezionePotenzaAssorbita and differ only in
                ' the flow and pressure-drop factors.
                If AIR = 1 Then
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.905
                        CorrezionePotenzaAssorbita = 0.898
                        CorrezionePortata = 0.996
                        CorrezionePerditeDiCarico = 0.876
                    Else
                        CorrezionePotenzaResa = 0.905
                        CorrezionePotenzaAssorbita = 0.898
                        CorrezionePortata = 0.996
                        CorrezionePerditeDiCarico = 0.876
                    End If
                Else
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.905
                        CorrezionePotenzaAssorbita = 0.898
                        ' The water-cooled flow factor is the air-cooled one times a per-size
                        ' multiplier, here 0.996 × 0.96 = 0.95616. Size 460 uses 0.998 × 0.973 =
                        ' 0.971054, 520 uses 0.997 × 0.96 = 0.95712 and 1800 uses 0.995 × 0.94 =
                        ' 0.9353, so a change to the air value alone breaks the pair's ratio.
                        CorrezionePortata = 0.95616
                        CorrezionePerditeDiCarico = 0.8139398759456421
                    Else
                        CorrezionePotenzaResa = 0.905
                        CorrezionePotenzaAssorbita = 0.898
                        CorrezionePortata = 0.95616
                        CorrezionePerditeDiCarico = 0.8139398759456421
                    End If
                End If
            ' For sizes 460 and 520, as for 350, each AIR branch has the same values at 50 and 60
            ' Hz. Only AIR changes the flow and pressure-drop factors.
            Case 460
                If AIR = 1 Then
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.915
                        CorrezionePotenzaAssorbita = 0.902
                        CorrezionePortata = 0.998
                        CorrezionePerditeDiCarico = 0.6
                    Else
                        CorrezionePotenzaResa = 0.915
                        CorrezionePotenzaAssorbita = 0.902
                        CorrezionePortata = 0.998
                        CorrezionePerditeDiCarico = 0.6
                    End If
                Else
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.915
                        CorrezionePotenzaAssorbita = 0.902
                        CorrezionePortata = 0.971054
                        CorrezionePerditeDiCarico = 0.5711554995173974
                    Else
                        CorrezionePotenzaResa = 0.915
                        CorrezionePotenzaAssorbita = 0.902
                        CorrezionePortata = 0.971054
                        CorrezionePerditeDiCarico = 0.5711554995173974
                    End If
                End If
            Case 520
                If AIR = 1 Then
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.92
                        CorrezionePotenzaAssorbita = 1.026
                        CorrezionePortata = 0.997
                        CorrezionePerditeDiCarico = 0.65
                    Else
                        CorrezionePotenzaResa = 0.92
                        CorrezionePotenzaAssorbita = 1.026
                        CorrezionePortata = 0.997
                        CorrezionePerditeDiCarico = 0.65
                    End If
                Else
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.92
                        CorrezionePotenzaAssorbita = 1.026
                        CorrezionePortata = 0.95712
                        CorrezionePerditeDiCarico = 0.6039508211925426
                    Else
                        CorrezionePotenzaResa = 0.92
                        CorrezionePotenzaAssorbita = 1.026
                        CorrezionePortata = 0.95712
                        CorrezionePerditeDiCarico = 0.6039508211925426
                    End If
                End If
            ' From size 630 to 1500 the air-cooled flow factor is higher at 60 Hz. The
            ' water-cooled factor follows it with the same per-size multiplier at both
            ' frequencies, here 0.947: 0.989 × 0.947 = 0.936583 at 50 Hz and 1.013 × 0.947 =
            ' 0.959311 at 60 Hz.
            Case 630
                If AIR = 1 Then
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 1.002
                        CorrezionePotenzaAssorbita = 0.873
                        CorrezionePortata = 0.989
                        CorrezionePerditeDiCarico = 0.5875
                    Else


                        CorrezionePotenzaResa = 1.002
                        CorrezionePotenzaAssorbita = 0.873
                        CorrezionePortata = 1.013
                        CorrezionePerditeDiCarico = 0.616
                    End If
                Else
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 1.002
                        CorrezionePotenzaAssorbita = 0.873
                        CorrezionePortata = 0.9365829999999999
                        CorrezionePerditeDiCarico = 0.5326449736870119
                    Else
                        CorrezionePotenzaResa = 1.002
                        CorrezionePotenzaAssorbita = 0.873
                        CorrezionePortata = 0.9593109999999998
                        CorrezionePerditeDiCarico = 0.5584839213467223
                    End If
                End If
            ' Size 750 uses the multiplier 0.95, so 1.007 × 0.95 = 0.95665 at 50 Hz and 1.02 ×
            ' 0.95 = 0.969 at 60 Hz.
            Case 750
                If AIR = 1 Then
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.731
                        CorrezionePotenzaAssorbita = 0.844
                        CorrezionePortata = 1.007
                        CorrezionePerditeDiCarico = 0.943
                    Else


                        CorrezionePotenzaResa = 0.731
                        CorrezionePotenzaAssorbita = 0.844
                        CorrezionePortata = 1.02
                        CorrezionePerditeDiCarico = 0.965
                    End If
                Else
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.731
                        CorrezionePotenzaAssorbita = 0.844
                        CorrezionePortata = 0.9566499999999999
                        CorrezionePerditeDiCarico = 0.8598331447884742
                    Else
                        CorrezionePotenzaResa = 0.731
                        CorrezionePotenzaAssorbita = 0.844
                        CorrezionePortata = 0.969
                        CorrezionePerditeDiCarico = 0.8798928788132319
                    End If
                End If
            ' For size 900 the multiplier is 0.928, so 1.018 × 0.928 = 0.944704 at 50 Hz.
            ' CorrezionePotenzaAssorbita also differs by frequency here, 0.8115 against 0.8118.
            Case 900
                If AIR = 1 Then
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.657
                        CorrezionePotenzaAssorbita = 0.8115
                        CorrezionePortata = 1.018
                        CorrezionePerditeDiCarico = 0.915
                    Else
                        CorrezionePotenzaResa = 0.657
                        CorrezionePotenzaAssorbita = 0.8118
                        CorrezionePortata = 1.028
                        CorrezionePerditeDiCarico = 0.93
                    End If
                Else
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.657
                        CorrezionePotenzaAssorbita = 0.8115
                        CorrezionePortata = 0.9447040000000001
                        CorrezionePerditeDiCarico = 0.7998479780099353
                    Else
                        CorrezionePotenzaResa = 0.657
                        CorrezionePotenzaAssorbita = 0.8118
                        CorrezionePortata = 0.953984
                        CorrezionePerditeDiCarico = 0.8129602399445245
                    End If
                End If
            ' The twin 2400 takes exactly the 1200 factors. The water-cooled multiplier here is
            ' 0.9123, giving 1.02 × 0.9123 = 0.930546 and 1.04 × 0.9123 = 0.948792.
            Case 1200, 2400
                If AIR = 1 Then
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.86037
                        CorrezionePotenzaAssorbita = 0.791
                        CorrezionePortata = 1.02
                        CorrezionePerditeDiCarico = 0.633
                    Else

                        CorrezionePotenzaResa = 0.8575
                        CorrezionePotenzaAssorbita = 0.791
                        CorrezionePortata = 1.04
                        CorrezionePerditeDiCarico = 0.6572

                    End If
                Else
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.86037
                        CorrezionePotenzaAssorbita = 0.791
                        CorrezionePortata = 0.930546
                        CorrezionePerditeDiCarico = 0.536601058185568
                    Else

                        CorrezionePotenzaResa = 0.8575
                        CorrezionePotenzaAssorbita = 0.791
                        CorrezionePortata = 0.9487920000000001
                        CorrezionePerditeDiCarico = 0.5571156642015092
                    End If
                End If
            ' Sizes 1500 and 3000 use the multiplier 0.97: 1.027 × 0.97 = 0.99619 and 1.042 × 0.97
            ' = 1.01074, so the 60 Hz water-cooled factor is above 1.
            Case 1500, 3000
                If AIR = 1 Then
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.8262
                        CorrezionePotenzaAssorbita = 0.8684
                        CorrezionePortata = 1.027
                        CorrezionePerditeDiCarico = 0.703
                    Else

                        CorrezionePotenzaResa = 0.8258
                        CorrezionePotenzaAssorbita = 0.867
                        CorrezionePortata = 1.042
                        CorrezionePerditeDiCarico = 0.7213

                    End If
                Else
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.8262
                        CorrezionePotenzaAssorbita = 0.8684
                        CorrezionePortata = 0.9961899999999999
                        CorrezionePerditeDiCarico = 0.6654944633977927
                    Else

                        CorrezionePotenzaResa = 0.8258
                        CorrezionePotenzaAssorbita = 0.867
                        CorrezionePortata = 1.01074
                        CorrezionePerditeDiCarico = 0.6828181457309075

                    End If
                End If
            ' For sizes 1800 and 3600 the factors no longer change with frequency, only with AIR.
            Case 1800, 3600

                If AIR = 1 Then
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.868
                        CorrezionePotenzaAssorbita = 0.8105
                        CorrezionePortata = 0.995
                        CorrezionePerditeDiCarico = 0.52
                    Else

                        CorrezionePotenzaResa = 0.868
                        CorrezionePotenzaAssorbita = 0.8105
                        CorrezionePortata = 0.995
                        CorrezionePerditeDiCarico = 0.52

                    End If
                Else
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.868
                        CorrezionePotenzaAssorbita = 0.8105
                        CorrezionePortata = 0.9352999999999999
                        CorrezionePerditeDiCarico = 0.4651933310515089
                    Else

                        CorrezionePotenzaResa = 0.868
                        CorrezionePotenzaAssorbita = 0.8105
                        CorrezionePortata = 0.9352999999999999
                        CorrezionePerditeDiCarico = 0.4651933310515089
                    End If
                End If
        End Select
        ' Both Coeff_corr values are reset to 1 on every call, after the size-specific factors,
        ' whatever the size.
        Coeff_corr_CEps_A_A_disp = 1
        Coeff_corr_CEvap_disp = 1
        ' '#####################################################################
        ' '# COLLETTORI AMMISSIONE E USCITA PER IL CALCOLO DELLE DIMENSIONI DEL RECUPERATORE
        ' '####################################################################

        If indice < 220 Then


            'MODELLI FINO A PSE 180

            inLetArManif_lato_1_m2 = 0.022461260000000004
            ' Manifold geometry has only two sets: sizes below 220 share these values and 220 and
            ' above share the next ones. Any indice, including one with no Case above, gets one of
            ' the two.
            inLetArManif_lato_2_m2 = 0.019981290000000002

            ' At the 220 boundary ArConn_m2 rises from about 0.00257 to about 0.00407 m². Both
            ' manifold widths go from 0.09843 to about 0.1669 m.
            ArConn_m2 = 0.0025652066129310796
            ' Within each set the inlet and outlet widths hold the same value.
            LarghcollettoreSboccoLato1_m = 0.09843
            LarghcollettoreUscitaLato2_m = 0.09843
        ElseIf indice >= 220 Then


            'MODELLI DA PSE 220
            inLetArManif_lato_1_m2 = 0.03808648434782609
            ' In both sets the side 2 inlet area is smaller than the side 1 area. Here they are
            ' about 0.0339 and 0.0381 m².
            inLetArManif_lato_2_m2 = 0.033881317826086964

            ArConn_m2 = 0.004071504079052367
            LarghcollettoreSboccoLato1_m = 0.16690304347826088
            LarghcollettoreUscitaLato2_m = 0.16690304347826088
        End If


        ' These calls follow the size selection and the manifold values, so whatever they read of
        ' Tipo_Pacco, Tipo_Scambiatore and the manifold areas already belongs to this size.
        Caratteristiche_Pacco_Scambiatore()
        Costanti_Comuni()

        ' Freq follows HERTZ50 and HERTZ60 separately. If neither is 1, Freq keeps its earlier
        ' value, and if both are, "60Hz" wins. The branches above test only HERTZ50.
        If HERTZ50 = 1 Then Freq = "50Hz"
        If HERTZ60 = 1 Then Freq = "60Hz"

        ' The copies below come after this call, so they take the Dim, Attacchi and Alim values as
        ' they stand once it returns.
        CaratteristichePST(indice)

        ' These copies overwrite the output fields on every call. PESO, the three dimensions,
        ' AIRCON and ALIMENTAZIONE are copied for every size, whatever values CaratteristichePST
        ' left in their sources.
        PESO = DimPeso
        ALTEZZA = DimAltezza
        LARGHEZZA = DimLarghezza
        PROFONDITA = DimProfondità
        AIRCON = AttacchiAria
        ' Air-cooled units leave WATCON as it was; only water-cooled ones copy the water
        ' connections.
        If AIR = 0 Then
            WATCON = AttacchiAcqua
        End If
        ALIMENTAZIONE = Alim

        'sposto le due variabili quì sotto dal sub "pst" perchè ho la variabile Lunghezza_circuiti_aria_lato_1_mm
        'che lette da db sono scritte "a caso" dopo quelle già scritte sottoforma di costante nelle funzioni
        Altezza_circuiti_evap_Lato_aria_mm = Lunghezza_circuiti_aria_lato_1_mm - Lunghezza_circuiti_A_A_lato_1_mm
        'BETA (non hx4 ma totale) viene utilizzato di sotto
        BETA = coeff_BETA_teorico * BETA_teorico_cal_h_x_K * fatt_corr_cond
    End Sub


End Module
