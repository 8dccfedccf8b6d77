Option Strict Off
Imports System
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Reflection
Imports System.Math
Imports PdfSharp
Imports PdfSharp.Drawing
Partial Module PST

#Region "Modelli PST"


    ''' <summary>
    ''' Sets the module-wide selection state for one dryer size given by indice; nothing is returned
    ''' and every result lands in shared fields. The work runs in a fixed order: model name,
    ''' compressor, pack and condenser data, then the rating correction factors, then manifold
    ''' geometry, then the dependent routines and dimension copies, and BETA last. TEV, MODCP, PA
    ''' and PR are not read anywhere in this routine.
    ''' </summary>
    Public Sub MODELLI_PST_OLD(ByVal indice As Object, ByVal TEV As Object, ByVal MODCP As Object, ByVal PA() As Object, ByVal PR() As Object)

        'ROUTINE PER LA FISSAZIONE DELLE CARATTERISTICHE DEI SINGOLI MODELLI DI PST

        Corr_Resa = 1.0
        ' Both values are reset on every call so a previous selection cannot leak into this one;
        ' nothing later in this routine changes them.
        Temp_Bubble_mandata_compress_C = 0

        ' Only the sizes listed below match. For any other indice no case runs, so MODELLO,
        ' COMPRESSORE, the pack fields, the BETA inputs and N_Dryer keep whatever an earlier call
        ' left, while the blocks after this one still run.
        Select Case indice

            ' Size 75 is the smallest listed. It uses the HX2 pack with one exchanger, a different
            ' compressor at each frequency, and a 60 Hz BETA of 181.125. Sizes 75 and 95 are the
            ' only ones that take the HX2 pack.
            Case 75
                ' Brand labels are compared as whole strings, which is why each suffixed variant
                ' is listed on its own. A brand that appears in no case leaves MODELLO unchanged.
                ' HERTZ50 = 1 picks the 50 Hz name; any other value gets the 60 Hz name.
                Select Case BRAND
                    ' Each of the eight brand groups gets its own pair of names at this size: one
                    ' for 50 Hz and one for 60 Hz. The only exception is the group that keeps one
                    ' name at both frequencies.
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS75"
                        Else
                            MODELLO = "PST 070"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 075"
                        Else
                            MODELLO = "PST 070"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD0455"
                        Else
                            MODELLO = "DRD0200"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS0455"
                        Else
                            MODELLO = "ASD0200"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-75"
                        Else
                            MODELLO = "SRL-200"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"

                        If HERTZ50 = 1 Then
                            MODELLO = "F76HS"
                        Else
                            MODELLO = "F200HS"
                        End If
                    ' CHAMPION gets the same name at both frequencies, at every size.
                    Case "CHAMPION"
                        MODELLO = "CRDii075"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD76HS"
                        Else
                            MODELLO = "GDD200HS"
                        End If
                End Select
                ' TIPO_SCAMBIATORE is always "HX" followed by the TIPO_PACCO number at every size,
                ' so the two must be changed together.
                TIPO_PACCO = 2
                TIPO_SCAMBIATORE = "HX2"
                ' Every size up to 420 fits a single exchanger pack. Numero_Scambiatori is written
                ' in every branch that runs, so a value left by an earlier, larger size cannot
                ' carry over here.
                Numero_Scambiatori = 1
                ' The compressor is chosen only from HERTZ50, so HERTZ60 has no effect on it. At
                ' this size the 50 Hz and 60 Hz compressors differ.
                If HERTZ50 = 1 Then
                    COMPRESSORE = "EMBRACO T7223GF"
                Else
                    COMPRESSORE = "CARLYLE EBB100111A"
                End If
                ' At 50 Hz the theoretical condenser value is read from the BetaCond table by
                ' index; at 60 Hz it is a fixed number here. The three values are multiplied into
                ' BETA at the end, so at 60 Hz this size gives 1.15 × 150 × 1.05 = 181.125.
                If HERTZ50 = 1 Then
                    ' At 50 Hz the middle BETA term is entry 2 of the BetaCond table, which 95
                    ' also uses. With the coefficient 0.8 and a condenser factor of 1, BETA at 50
                    ' Hz here comes out as 0.8 times that table entry.
                    BETA_teorico_cal_h_x_K = BetaCond(2)
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    ' At 60 Hz all three BETA inputs are literals, so this size's 60 Hz BETA does
                    ' not depend on the BetaCond table. The coefficient 1.15 here is the only one
                    ' above 1 in the routine.
                    BETA_teorico_cal_h_x_K = 150
                    coeff_BETA_teorico = 1.15
                    fatt_corr_cond = 1.05
                End If
                ' Single-unit sizes use N_Dryer = 1; only 2400, 3000 and 3600 set 2.
                N_Dryer = 1

            ' Size 95 keeps the HX2 single-exchanger layout of 75, with a different compressor at
            ' each frequency. Its 50 Hz BETA inputs are the same as those at 75, so the two sizes
            ' rate alike at 50 Hz and differ at 60 Hz: 222.6 against 181.125.
            Case 95
                ' The brand lookup follows the same eight-group pattern as at 75. A label outside
                ' these groups leaves MODELLO as the previous call set it, while the pack,
                ' compressor and BETA fields below are still set for 95.
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS95"
                        Else
                            MODELLO = "PST 095"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 095"
                        Else
                            MODELLO = "PST 090"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD0570"
                        Else
                            MODELLO = "DRD0250"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS0570"
                        Else
                            MODELLO = "ASD0250"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-95"
                        Else
                            MODELLO = "SRL-250"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F95HS"
                        Else
                            MODELLO = "F250HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii095"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD095HS"
                        Else
                            MODELLO = "GDD250HS"
                        End If
                End Select
                TIPO_PACCO = 2
                TIPO_SCAMBIATORE = "HX2"
                Numero_Scambiatori = 1
                ' As at 75, the two frequencies use different compressors here. From 140 upward
                ' they match except at 220.
                If HERTZ50 = 1 Then
                    COMPRESSORE = "EMBRACO J7238GP"
                Else
                    COMPRESSORE = "MTZ18"
                End If
                ' At 60 Hz, BETA = 0.8 × 265 × 1.05 = 222.6.
                If HERTZ50 = 1 Then
                    ' This is the same table entry, coefficient and factor as at 75. Changing the
                    ' 50 Hz data for one of these two sizes does not change the other, because
                    ' each branch holds its own copy.
                    BETA_teorico_cal_h_x_K = BetaCond(2)
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 265
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1.05
                End If
                ' N_Dryer is assigned in every branch that completes. Only the 115 jump can skip
                ' it.
                N_Dryer = 1

            ' This size exists only for the DH and TORNETOR families, with one name per family
            ' whatever the frequency, and the same compressor and condenser data at 50 and 60 Hz.
            Case 115
                ' Only two brand groups are matched at this size. Every assignment after this
                ' Select depends on that match, unlike every other size, where the unit data is
                ' set whatever the brand.
                Select Case BRAND
                    Case "DH_US", "DH", "DH_AUS"
                        MODELLO = "DRD0265"
                    Case "TORNETOR_US", "TORNETOR"
                        MODELLO = "ASD0265"
                    Case Else
                        ' For any other brand the jump skips every assignment in this case, so
                        ' pack, compressor, BETA inputs and N_Dryer keep their previous values.
                        ' The correction factors further down are still set for 115 whatever the
                        ' brand.
                        GoTo Fine115
                End Select
                ' Size 115 uses the HX3 pack, like 120 and 140. It has one compressor for both
                ' frequencies and literal BETA inputs whatever HERTZ50 holds. At 50 Hz this gives
                ' the same 458.325 as at 60 Hz, because there is no frequency test in this branch.
                TIPO_PACCO = 3
                TIPO_SCAMBIATORE = "HX3"
                Numero_Scambiatori = 1
                COMPRESSORE = "MTZ18"
                ' BETA = 0.9 × 485 × 1.05 = 458.325, the same 60 Hz result as sizes 120, 140 and
                ' 180.
                BETA_teorico_cal_h_x_K = 485
                coeff_BETA_teorico = 0.9
                fatt_corr_cond = 1.05
                N_Dryer = 1
' The label is the last statement of the 115 branch. Jumping to it therefore ends the branch and
' control goes on to End Select; it does not fall into Case 120.
Fine115:

            ' Size 120 moves to the HX3 pack with one exchanger. It has different compressors at
            ' 50 and 60 Hz and its 50 Hz BETA term comes from BetaCond entry 3. Its 60 Hz BETA is
            ' 0.9 × 485 × 1.05 = 458.325.
            Case 120
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS120"
                        Else
                            MODELLO = "PST 120"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 120"
                        Else
                            MODELLO = "PST 130"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD0720"
                        Else
                            MODELLO = "DRD0325"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS0720"
                        Else
                            MODELLO = "ASD0325"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-120"
                        Else
                            MODELLO = "SRL-325"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F120HS"
                        Else
                            MODELLO = "F325HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii120"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD120HS"
                        Else
                            MODELLO = "GDD325HS"
                        End If
                End Select
                ' TIPO_PACCO and TIPO_SCAMBIATORE are set as a pair with matching digits. A pack
                ' routine that reads only one of them will see a consistent value only if both
                ' lines are edited together.
                TIPO_PACCO = 3
                TIPO_SCAMBIATORE = "HX3"
                Numero_Scambiatori = 1
                ' This is the last size below 220 where the 50 Hz and 60 Hz compressors differ.
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR22K3"
                Else
                    COMPRESSORE = "MTZ18"
                End If
                ' The 60 Hz constants here (485, 0.9, 1.05) are the same as those used at 115, 140
                ' and 180.
                If HERTZ50 = 1 Then
                    ' At 50 Hz sizes 120, 140 and 180 all read BetaCond entry 3. Sizes 120 and 140
                    ' both apply 0.8 and 1, so their 50 Hz BETA is equal.
                    BETA_teorico_cal_h_x_K = BetaCond(3)
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 485
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1.05
                End If
                N_Dryer = 1

            ' Size 140 repeats the 120 pack, exchanger count and BETA inputs at both frequencies.
            ' Its unit data differs from 120 only in the 60 Hz compressor, while its correction
            ' factors further down differ at every combination.
            Case 140
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS140"
                        Else
                            MODELLO = "PST 140"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 140"
                        Else
                            MODELLO = "PST 150"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD0840"
                        Else
                            MODELLO = "DRD0400"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS0840"
                        Else
                            MODELLO = "ASD0400"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-140"
                        Else
                            MODELLO = "SRL-400"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F140HS"
                        Else
                            MODELLO = "F400HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii140"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD140HS"
                        Else
                            MODELLO = "GDD400HS"
                        End If
                End Select
                TIPO_PACCO = 3
                TIPO_SCAMBIATORE = "HX3"
                Numero_Scambiatori = 1
                ' Both frequencies use the same compressor at this size, as they do at every size
                ' from 180 upward except 220.
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR22K3"
                Else
                    COMPRESSORE = "ZR22K3"
                End If
                If HERTZ50 = 1 Then
                    ' This block is identical to the one at 120. The 50 Hz result is 0.8 ×
                    ' BetaCond(3) and the 60 Hz result is 458.325.
                    BETA_teorico_cal_h_x_K = BetaCond(3)
                    coeff_BETA_teorico = 0.8
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 485
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1.05
                End If
                N_Dryer = 1

            ' Size 180 is the only size that uses the HX4 pack. It keeps one exchanger and one
            ' compressor for both frequencies, and its 60 Hz BETA inputs match 120 and 140.
            Case 180
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS180"
                        Else
                            MODELLO = "PST 180"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 180"
                        Else
                            MODELLO = "PST 175"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD1080"
                        Else
                            MODELLO = "DRD0500"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS1080"
                        Else
                            MODELLO = "ASD0500"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-180"
                        Else
                            MODELLO = "SRL-500"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F180HS"
                        Else
                            MODELLO = "F500HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii180"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD180HS"
                        Else
                            MODELLO = "GDD500HS"
                        End If
                End Select

                ' The 50 Hz condenser factor of 0.9 here is the only 50 Hz value other than 1;
                ' every 60 Hz size uses 1.05.
                TIPO_PACCO = 4
                ' The HX4 type appears only here. A pack routine that reads this string or
                ' TIPO_PACCO = 4 is reached only through size 180.
                TIPO_SCAMBIATORE = "HX4"
                Numero_Scambiatori = 1
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR28K3"
                Else
                    COMPRESSORE = "ZR28K3"
                End If
                ' At 50 Hz this size applies 1 × BetaCond(3) × 0.9, which is 0.9 times the table
                ' entry. That is 1.125 times the 50 Hz BETA of 120 and 140 (0.9 / 0.8), although
                ' all three read the same entry.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = BetaCond(3)
                    coeff_BETA_teorico = 1
                    fatt_corr_cond = 0.9
                Else
                    BETA_teorico_cal_h_x_K = 485
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1.05
                End If
                N_Dryer = 1

            ' Size 220 is the first size with the HX5 pack, the NPC and Sup_Cond fields, and the
            ' larger manifold geometry. Its correction factors are also the first to split on AIR.
            Case 220
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS220"
                        Else
                            MODELLO = "PST 220"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 220"
                        Else
                            MODELLO = "PST 250"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD1320"
                        Else
                            MODELLO = "DRD0700"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS1320"
                        Else
                            MODELLO = "ASD0700"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-220"
                        Else
                            MODELLO = "SRL-700"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F220HS"
                        Else
                            MODELLO = "F700HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii220"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD220HS"
                        Else
                            MODELLO = "GDD700HS"
                        End If

                End Select


                ' From 220 upward the HX5 pack is used and NPC and Sup_Cond are assigned. Smaller
                ' sizes never set these two fields, so they keep earlier values. This threshold
                ' matches the manifold switch further down.
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                Numero_Scambiatori = 1
                ' This is the only size from 140 upward whose 60 Hz compressor differs from its 50
                ' Hz one.
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR28K3"
                Else
                    COMPRESSORE = "ZR40K3"
                End If
                ' Both frequencies use 739 here. At 50 Hz BETA = 0.77 × 739 × 1 = 569.03; at 60 Hz
                ' BETA = 0.9 × 739 × 1.05 = 698.355.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 739
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 739
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1.05
                End If
                ' NPC and Sup_Cond are written only in branches from 220 upward. Below 220 they
                ' keep whatever an earlier, larger selection left. Anything that reads them for a
                ' small size therefore depends on the call history.
                NPC = 34
                Sup_Cond = 0.031
                N_Dryer = 1


            ' Size 260 keeps the 220 pack, exchanger count, NPC and Sup_Cond. It uses one
            ' compressor for both frequencies and literal BETA inputs at both frequencies.
            Case 260
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS260"
                        Else
                            MODELLO = "PST 260"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 260"
                        Else
                            MODELLO = "PST 280"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD1560"
                        Else
                            MODELLO = "DRD0800"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS1560"
                        Else
                            MODELLO = "ASD0800"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-260"
                        Else
                            MODELLO = "SRL-800"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F260HS"
                        Else
                            MODELLO = "F800HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii260"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD260HS"
                        Else
                            MODELLO = "GDD800HS"
                        End If

                End Select
                ' Across the HX5 sizes the pack string and number stay the same; only the
                ' exchanger count, compressor, NPC and Sup_Cond vary with size.
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                Numero_Scambiatori = 1
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR40K3"
                Else
                    COMPRESSORE = "ZR40K3"
                End If
                ' Both frequencies give the same coeff_BETA_teorico here, so BETA differs only by
                ' the condenser factor: 665.1 at 50 Hz and 698.355 at 60 Hz.
                If HERTZ50 = 1 Then
                    ' A 60 Hz BETA that is exactly 1.05 times the 50 Hz value holds at every size
                    ' where the two frequencies share the other two inputs. Here that is 665.1 ×
                    ' 1.05 = 698.355.
                    BETA_teorico_cal_h_x_K = 739
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 739
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1.05
                End If
                NPC = 34
                Sup_Cond = 0.031
                N_Dryer = 1


            ' Size 300 keeps one HX5 exchanger. It uses BetaCond entry 6 at 50 Hz and literal
            ' inputs at 60 Hz, and it raises NPC to 50.
            Case 300
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS300"
                        Else
                            MODELLO = "PST 300"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 300"
                        Else
                            MODELLO = "PST 340"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD1810"
                        Else
                            MODELLO = "DRD1000"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS1810"
                        Else
                            MODELLO = "ASD1000"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-300"
                        Else
                            MODELLO = "SRL-1000"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F300HS"
                        Else
                            MODELLO = "F1000HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii300"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD300HS"
                        Else
                            MODELLO = "GDD1000HS"
                        End If
                End Select
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                Numero_Scambiatori = 1
                ' The compressor is the same at both frequencies, so only BETA and the correction
                ' factors separate the two frequencies at this size.
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR48KC"
                Else
                    COMPRESSORE = "ZR48KC"
                End If
                ' The 50 Hz value comes from table entry 6, while 60 Hz uses 1106, giving BETA =
                ' 0.77 × 1106 × 1.05 = 894.201.
                If HERTZ50 = 1 Then
                    ' Unlike most sizes, the coefficient here is larger at 50 Hz (0.9) than at 60
                    ' Hz (0.77). The two frequencies therefore cannot be related by the 1.05
                    ' factor alone.
                    BETA_teorico_cal_h_x_K = BetaCond(6)
                    coeff_BETA_teorico = 0.9
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 1106
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If

                ' NPC is 50 only at 300 and 350. It is 34 at 220 and 260 and returns to 34 from
                ' 460, so NPC does not rise steadily with size. Each branch sets it explicitly.
                NPC = 50
                Sup_Cond = 0.031
                N_Dryer = 1


            ' Size 350 is the last single-exchanger size. It uses one compressor for both
            ' frequencies, BetaCond entry 8 at 50 Hz, and 1374 with 0.74 at 60 Hz.
            Case 350
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS350"
                        Else
                            MODELLO = "PST 350"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 350"
                        Else
                            MODELLO = "PST 390"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD2100"
                        Else
                            MODELLO = "DRD1200"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS2100"
                        Else
                            MODELLO = "ASD1200"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-350"
                        Else
                            MODELLO = "SRL-1200"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F350HS"
                        Else
                            MODELLO = "F1200HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii350"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD350HS"
                        Else
                            MODELLO = "GDD1200HS"
                        End If
                End Select

                ' These three assignments are in a different order from the other sizes. They are
                ' independent field writes, so the order has no effect.
                Numero_Scambiatori = 1
                TIPO_SCAMBIATORE = "HX5"
                TIPO_PACCO = 5
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR61KC"
                Else
                    COMPRESSORE = "ZR61KC"
                End If
                ' At 60 Hz, BETA = 0.74 × 1374 × 1.05 = 1067.598.
                If HERTZ50 = 1 Then
                    ' The 50 Hz side reads table entry 8 with coefficient 0.77. The 60 Hz side
                    ' uses 1374, which 460 then uses at both frequencies.
                    BETA_teorico_cal_h_x_K = BetaCond(8)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 1374
                    coeff_BETA_teorico = 0.74
                    fatt_corr_cond = 1.05
                End If

                NPC = 50
                Sup_Cond = 0.031
                N_Dryer = 1

            ' Size 460 is the first with two exchangers. It keeps the 350 compressor and 60 Hz
            ' BETA inputs, and also uses them at 50 Hz. NPC returns to 34 and Sup_Cond doubles to
            ' 0.063.
            Case 460
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS460"
                        Else
                            MODELLO = "PST 460"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 460"
                        Else
                            MODELLO = "PST 490"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD2760"
                        Else
                            MODELLO = "DRD1400"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS2760"
                        Else
                            MODELLO = "ASD1400"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-460"
                        Else
                            MODELLO = "SRL-1400"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F460HS"
                        Else
                            MODELLO = "F1400HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii460"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD460HS"
                        Else
                            MODELLO = "GDD1400HS"
                        End If
                End Select
                TIPO_PACCO = 5
                ' From 460 upward more than one exchanger pack is fitted: 2 at 460 and 520, 2 or 3
                ' at 630, 3 at 750 and 900, 4 at 1200, 5 at 1500 and 6 at 1800.
                Numero_Scambiatori = 2
                TIPO_SCAMBIATORE = "HX5"
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR61KC"
                Else
                    COMPRESSORE = "ZR61KC"
                End If
                ' Both frequencies use 1374 and 0.74, so BETA is 1016.76 at 50 Hz and 1067.598 at
                ' 60 Hz.
                If HERTZ50 = 1 Then
                    ' This is the same BETA pair as the 350 60 Hz side. At 50 Hz: 0.74 × 1374 × 1
                    ' = 1016.76. At 60 Hz: × 1.05 = 1067.598, equal to the 350 60 Hz result.
                    BETA_teorico_cal_h_x_K = 1374
                    coeff_BETA_teorico = 0.74
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 1374
                    coeff_BETA_teorico = 0.74
                    fatt_corr_cond = 1.05
                End If
                ' NPC falls back to 34 while Sup_Cond rises from 0.031 to 0.063. The two fields
                ' are set independently per size and do not move together.
                NPC = 34
                Sup_Cond = 0.063
                N_Dryer = 1

            ' Size 520 keeps two exchangers, NPC 34 and Sup_Cond 0.063. It uses one compressor for
            ' both frequencies, and its BETA inputs differ between the frequencies.
            Case 520
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS520"
                        Else
                            MODELLO = "PST 520"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 520"
                        Else
                            MODELLO = "PST 560"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD3120"
                        Else
                            MODELLO = "DRD1600"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS3120"
                        Else
                            MODELLO = "ASD1600"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-520"
                        Else
                            MODELLO = "SRL-1600"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F520HS"
                        Else
                            MODELLO = "F1600HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii520"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD520HS"
                        Else
                            MODELLO = "GDD1600HS"
                        End If
                End Select
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                Numero_Scambiatori = 2
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR72KC"
                Else
                    COMPRESSORE = "ZR72KC"
                End If
                ' At 50 Hz this size keeps the 460 values (1374, 0.74). At 60 Hz it moves to 1910
                ' and 0.77, so BETA = 0.77 × 1910 × 1.05 = 1544.235.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = 1374
                    coeff_BETA_teorico = 0.74
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 1910
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If

                ' These are the same NPC and Sup_Cond values as at 460 and 630.
                NPC = 34
                Sup_Cond = 0.063
                N_Dryer = 1


            ' At size 630 the exchanger count depends on HERTZ50. The BETA inputs come from
            ' BetaCond entry 10 at both frequencies, and NPC and Sup_Cond stay at 34 and 0.063.
            Case 630
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS630"
                        Else
                            MODELLO = "PST 630"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 630"
                        Else
                            MODELLO = "PST 700"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD3780"
                        Else
                            MODELLO = "DRD2000"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS3780"
                        Else
                            MODELLO = "ASD2000"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-630"
                        Else
                            MODELLO = "SRL-2000"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F630HS"
                        Else
                            MODELLO = "F2000HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii630"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD630HS"
                        Else
                            MODELLO = "GDD2000HS"
                        End If

                End Select
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                ' This is the only size where the exchanger count depends on the mains frequency.
                If HERTZ50 = 1 Then
                    Numero_Scambiatori = 2
                Else
                    Numero_Scambiatori = 3
                End If
                ' This compressor test has the same outcome on both branches; only the exchanger
                ' count above differs by frequency.
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR90KC"
                Else
                    COMPRESSORE = "ZR90KC"
                End If
                ' Both frequencies read table entry 10 here, so they differ only by the 1.05
                ' condenser factor.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = BetaCond(10)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = BetaCond(10)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If

                ' This is the last size with NPC 34. From 750 it is 62.
                NPC = 34
                Sup_Cond = 0.063
                N_Dryer = 1


            ' Size 750 uses three exchangers at both frequencies. Its BETA inputs are identical to
            ' those at 630, so the two sizes have equal BETA at each frequency and differ in
            ' compressor, exchanger count and NPC.
            Case 750
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS750"
                        Else
                            MODELLO = "PST 750"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 750"
                        Else
                            MODELLO = "PST 840"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD4500"
                        Else
                            MODELLO = "DRD2400"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS4500"
                        Else
                            MODELLO = "ASD2400"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-750"
                        Else
                            MODELLO = "SRL-2400"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F750HS"
                        Else
                            MODELLO = "F2400HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii750"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD750HS"
                        Else
                            MODELLO = "GDD2400HS"
                        End If

                End Select
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                Numero_Scambiatori = 3
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR11M3"
                Else
                    COMPRESSORE = "ZR11M3"
                End If
                ' This is the same as 630: 0.77 × BetaCond(10) at 50 Hz, and that product × 1.05
                ' at 60 Hz.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = BetaCond(10)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = BetaCond(10)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If

                ' NPC rises to 62 from this size on while Sup_Cond stays at 0.063.
                NPC = 62
                Sup_Cond = 0.063
                N_Dryer = 1


            ' Size 900 keeps three exchangers, NPC 62 and Sup_Cond 0.063. At 50 Hz it still reads
            ' BetaCond entry 10, and at 60 Hz it moves to the literal 3325.
            Case 900
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS900"
                        Else
                            MODELLO = "PST 900"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 900"
                        Else
                            MODELLO = "PST 1020"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD5420"
                        Else
                            MODELLO = "DRD3000"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS5420"
                        Else
                            MODELLO = "ASD3000"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-900"
                        Else
                            MODELLO = "SRL-3000"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F900HS"
                        Else
                            MODELLO = "F3000HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii900"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD900HS"
                        Else
                            MODELLO = "GDD3000HS"
                        End If

                End Select
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                Numero_Scambiatori = 3
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR16M3"
                Else
                    COMPRESSORE = "ZR16M3"
                End If
                ' At 50 Hz sizes 630, 750 and 900 all yield 0.77 × BetaCond(10). Only at 60 Hz
                ' does 900 step up to 2688.2625.
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = BetaCond(10)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    ' At 60 Hz, BETA = 0.77 × 3325 × 1.05 = 2688.2625.
                    BETA_teorico_cal_h_x_K = 3325
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If

                NPC = 62
                Sup_Cond = 0.063
                N_Dryer = 1

            ' Size 1200 uses four exchangers. Its 50 Hz BETA term comes from BetaCond entry 19,
            ' and its 60 Hz inputs are the same as those at 900. Size 2400 copies this unit data.
            Case 1200
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS1200"
                        Else
                            MODELLO = "PST 1200"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 1200"
                        Else
                            MODELLO = "PST 1320"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD7200"
                        Else
                            MODELLO = "DRD3800"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS7200"
                        Else
                            MODELLO = "ASD3800"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-1200"
                        Else
                            MODELLO = "SRL-3800"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F1210HS"
                        Else
                            MODELLO = "F3800HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii1200"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD1210HS"
                        Else
                            MODELLO = "GDD3800HS"
                        End If
                End Select
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                ' The exchanger count rises by one per size from here: 4 at 1200, 5 at 1500 and 6
                ' at 1800. The paired sizes 2400, 3000 and 3600 repeat 4, 5 and 6.
                Numero_Scambiatori = 4
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR19M3"
                Else
                    COMPRESSORE = "ZR19M3"
                End If
                If HERTZ50 = 1 Then
                    ' Table entries are fixed per size rather than computed from indice. Entry 19
                    ' is used here while 1500 and 1800 read 14 and 15, so adding or moving a size
                    ' means choosing its entry by hand.
                    BETA_teorico_cal_h_x_K = BetaCond(19)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 3325
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If
                NPC = 62
                Sup_Cond = 0.063
                N_Dryer = 1

            ' Size 1500 uses five exchangers and one compressor for both frequencies. It reads
            ' BetaCond entry 14 at both frequencies and sets NPC 100 and Sup_Cond 0.06. Size 3000
            ' repeats all of this.
            Case 1500
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS1500"
                        Else
                            MODELLO = "PST 1500"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 1500"
                        Else
                            MODELLO = "PST 1650"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD9000"
                        Else
                            MODELLO = "DRD5000"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS9000"
                        Else
                            MODELLO = "ASD5000"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-1500"
                        Else
                            MODELLO = "SRL-5000"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F1500HS"
                        Else
                            MODELLO = "F5000HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii1500"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD1500HS"
                        Else
                            MODELLO = "GDD5000HS"
                        End If
                End Select
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                ' From 1500 upward NPC is 100 and Sup_Cond is 0.06. These values are shared with
                ' the paired size 3000.
                Numero_Scambiatori = 5
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR250KCE"
                Else
                    COMPRESSORE = "ZR250KCE"
                End If
                If HERTZ50 = 1 Then
                    ' Both branches read entry 14 with 0.77, so at this size the 60 Hz BETA is
                    ' exactly 1.05 times the 50 Hz BETA.
                    BETA_teorico_cal_h_x_K = BetaCond(14)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = BetaCond(14)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If

                ' Sup_Cond 0.06 is slightly below the 0.063 used from 460 to 1200, while NPC rises
                ' from 62 to 100.
                NPC = 100
                Sup_Cond = 0.06
                N_Dryer = 1

            ' Size 1800 is the largest single unit, with six exchangers. It reads BetaCond entry
            ' 15 at 50 Hz and uses 5018 at 60 Hz, and size 3600 repeats it.
            Case 1800
                Select Case BRAND
                    Case "PRISAVEL"
                        If HERTZ50 = 1 Then
                            MODELLO = "DS1800"
                        Else
                            MODELLO = "PST 1800"
                        End If
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 1800"
                        Else
                            MODELLO = "PST 1980"
                        End If
                    Case "DH_US", "DH", "DH_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "CRD10800"
                        Else
                            MODELLO = "DRD6000"
                        End If
                    Case "TORNETOR", "TORNETOR_US"
                        If HERTZ50 = 1 Then
                            MODELLO = "AS10800"
                        Else
                            MODELLO = "ASD6000"
                        End If
                    Case "BELRANOR_US", "BELRANOR"
                        If HERTZ50 = 1 Then
                            MODELLO = "SRL-1800"
                        Else
                            MODELLO = "SRL-6000"
                        End If
                    Case "TALSANOR", "TALSANOR_US", "TALSANOR_AUS"
                        If HERTZ50 = 1 Then
                            MODELLO = "F1800HS"
                        Else
                            MODELLO = "F6000HS"
                        End If
                    Case "CHAMPION"
                        MODELLO = "CRDii1800"
                    Case "SOLVOTIA_DENVER"
                        If HERTZ50 = 1 Then
                            MODELLO = "GDD1800HS"
                        Else
                            MODELLO = "GDD6000HS"
                        End If
                End Select
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                Numero_Scambiatori = 6
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR310KCE"
                Else
                    COMPRESSORE = "ZR310KCE"
                End If
                If HERTZ50 = 1 Then
                    ' At 50 Hz the result is 0.77 × BetaCond(15) × 1. It depends on that table
                    ' entry, unlike the 60 Hz side, which is fixed at 4057.053.
                    BETA_teorico_cal_h_x_K = BetaCond(15)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    ' At 60 Hz, BETA = 0.77 × 5018 × 1.05 = 4057.053.
                    BETA_teorico_cal_h_x_K = 5018
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If

                NPC = 100
                Sup_Cond = 0.06
                N_Dryer = 1

            ' 2400 repeats the 1200 unit data (pack, four exchangers, compressor, BETA inputs,
            ' NPC, Sup_Cond) with N_Dryer = 2. The correction block below also treats 1200 and
            ' 2400 as one case, so changes to 1200 have to be repeated here. Only LANROTEC gets a
            ' model name; any other brand leaves MODELLO unchanged.
            Case 2400
                ' This name lookup has a single brand. For any other label MODELLO keeps its
                ' earlier value, while the unit data below is still set for 2400.
                Select Case BRAND
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 2400"
                        Else
                            MODELLO = "PST 2640"
                        End If

                End Select
                ' The pack, exchanger count, compressor, BETA inputs, NPC and Sup_Cond below are
                ' line-for-line the same as at 1200. BETA for 2400 therefore equals BETA for 1200
                ' at each frequency.
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                Numero_Scambiatori = 4
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR19M3"
                Else
                    COMPRESSORE = "ZR19M3"
                End If
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = BetaCond(19)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 3325
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If

                NPC = 62
                Sup_Cond = 0.063
                ' N_Dryer = 2 is the only field that sets this size apart from 1200 in this
                ' routine. Anything that scales output by the number of dryers has to read it from
                ' here.
                N_Dryer = 2

            ' 3000 repeats the 1500 unit data with N_Dryer = 2 and shares its correction case.
            ' Only LANROTEC is named.
            Case 3000
                ' The single-brand lookup matches the one at 2400. Only one label gets a name; any
                ' other label leaves MODELLO unchanged.
                Select Case BRAND
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 3000"
                        Else
                            MODELLO = "PST 3300"
                        End If

                End Select
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                Numero_Scambiatori = 5
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR250KCE"
                Else
                    COMPRESSORE = "ZR250KCE"
                End If
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = BetaCond(14)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = BetaCond(14)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If

                NPC = 100
                Sup_Cond = 0.06
                ' The unit data matches size 1500. The doubled dryer count is what sets 3000 apart
                ' from 1500.
                N_Dryer = 2

            ' 3600 repeats the 1800 unit data with N_Dryer = 2 and shares its correction case.
            ' Only LANROTEC is named.
            Case 3600
                ' The single-brand lookup matches the one at 2400 and 3000.
                Select Case BRAND
                    Case "LANROTEC"
                        If HERTZ50 = 1 Then
                            MODELLO = "PST 3600"
                        Else
                            MODELLO = "PST 3960"
                        End If

                End Select
                TIPO_PACCO = 5
                TIPO_SCAMBIATORE = "HX5"
                Numero_Scambiatori = 6
                If HERTZ50 = 1 Then
                    COMPRESSORE = "ZR310KCE"
                Else
                    COMPRESSORE = "ZR310KCE"
                End If
                If HERTZ50 = 1 Then
                    BETA_teorico_cal_h_x_K = BetaCond(15)
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1
                Else
                    BETA_teorico_cal_h_x_K = 5018
                    coeff_BETA_teorico = 0.77
                    fatt_corr_cond = 1.05
                End If

                NPC = 100
                Sup_Cond = 0.06
                ' The unit data matches size 1800. The doubled dryer count is what sets 3600 apart
                ' from 1800.
                N_Dryer = 2

        End Select

        'FINE ROUTINE PER LA FISSAZIONE DELLE CARATTERISTICHE DEI 
        'SINGOLI MODELLI DI PST

        Select Case indice

            ' The four rating multipliers are chosen by size, frequency, cooling type and rating
            ' standard. A size not listed here leaves all four at their previous values.
            ' SCELTA_INIZIALE = "CAGI" is checked only on the 60 Hz side, except at 115. The long
            ' decimals are kept to full precision because they feed directly into the rated
            ' output.
            Case 75
                ' The two-letter prefix test catches DH, DH_US and DH_AUS as well as any label
                ' starting "ZA"; 75 is the only size that splits factors this way. In the 60 Hz
                ' CAGI branch both brand groups get identical values.
                If Left(BRAND, 2) = "DH" Or Left(BRAND, 2) = "ZA" Then
                    ' The 50 Hz branch comes first. HERTZ50 is compared with 1, so any other
                    ' value, including 0, takes the 60 Hz factors, just as in the first block.
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.91
                        CorrezionePotenzaAssorbita = 0.89
                        CorrezionePortata = 0.9975882481911861
                        CorrezionePerditeDiCarico = 0.8496732026143792
                    Else
                        ' In the 60 Hz CAGI branch both brand groups get identical values. A
                        ' change to one of these four lines has to be copied to the matching CAGI
                        ' lines in the other brand branch to keep them equal.
                        If SCELTA_INIZIALE = "CAGI" Then
                            CorrezionePotenzaResa = 0.875
                            CorrezionePotenzaAssorbita = 1.37
                            CorrezionePortata = 1.0090817356205852
                            CorrezionePerditeDiCarico = 0.903225806451613
                        Else
                            CorrezionePotenzaResa = 0.857
                            CorrezionePotenzaAssorbita = 1.24
                            CorrezionePortata = 1.0191701043436059
                            CorrezionePerditeDiCarico = 0.9577015163607342
                        End If

                    End If
                Else
                    ' Every brand that does not begin with those two letters takes this branch.
                    ' For example, a 75 at 50 Hz for any other brand gives PotenzaResa 0.9 and
                    ' PerditeDiCarico 0.885, against 0.91 and 0.8496732026143792 for the prefixed
                    ' group.
                    If HERTZ50 = 1 Then
                        CorrezionePotenzaResa = 0.9
                        CorrezionePotenzaAssorbita = 0.86
                        CorrezionePortata = 0.9866257399693049
                        CorrezionePerditeDiCarico = 0.885
                    Else
                        If SCELTA_INIZIALE = "CAGI" Then
                            CorrezionePotenzaResa = 0.875
                            CorrezionePotenzaAssorbita = 1.37
                            CorrezionePortata = 1.0090817356205852
                            CorrezionePerditeDiCarico = 0.903225806451613
                        Else
                            CorrezionePotenzaResa = 0.88
                            CorrezionePotenzaAssorbita = 1.245
                            CorrezionePortata = 0.9933774834437086
                            CorrezionePerditeDiCarico = 0.9104704097116844
                        End If
                    End If
                End If

            ' Sizes 95 to 180 have no brand or cooling-type split, only frequency and rating
            ' standard.
            Case 95
                ' At 50 Hz the rating standard is not tested. SCELTA_INIZIALE changes the factors
                ' only on the 60 Hz side.
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.79
                    CorrezionePotenzaAssorbita = 0.86
                    CorrezionePortata = 0.9945908218461001
                    CorrezionePerditeDiCarico = 0.89
                Else
                    ' For example, a 95 at 60 Hz with SCELTA_INIZIALE = "CAGI" gives PotenzaResa
                    ' 0.725 and PerditeDiCarico 0.6666666666666667. Any other value of
                    ' SCELTA_INIZIALE gives 0.68 and 0.8833100883310088.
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
            ' 115 has no frequency test, so the same factors apply at 50 and 60 Hz and only the
            ' rating standard changes them.
            Case 115
                ' Size 115 is the only size where the CAGI test runs at 50 Hz too.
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

            Case 120
                ' Size 120 sets one fixed factor set at 50 Hz and chooses between CAGI and the
                ' other standard at 60 Hz. It has no brand or AIR test.
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 0.83
                    CorrezionePotenzaAssorbita = 0.87
                    CorrezionePortata = 1.0012515644555695
                    CorrezionePerditeDiCarico = 0.82
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 0.796
                        CorrezionePotenzaAssorbita = 0.87
                        CorrezionePortata = 0.989345509893455
                        CorrezionePerditeDiCarico = 0.7142857142857143
                    Else
                        CorrezionePotenzaResa = 0.81
                        CorrezionePotenzaAssorbita = 0.96
                        CorrezionePortata = 0.9955328653477984
                        CorrezionePerditeDiCarico = 0.8658008658008658
                    End If
                End If

            Case 140
                ' The 50 Hz PotenzaResa of 1.045 here is above 1, unlike the 0.79 and 0.83 of 95
                ' and 120.
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1.045
                    CorrezionePotenzaAssorbita = 0.82
                    CorrezionePortata = 0.9970326409495549
                    CorrezionePerditeDiCarico = 0.83
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 0.822
                        CorrezionePotenzaAssorbita = 0.99
                        CorrezionePortata = 0.9972575417601595
                        CorrezionePerditeDiCarico = 0.9178743961352658
                    Else
                        CorrezionePotenzaResa = 0.87
                        CorrezionePotenzaAssorbita = 0.94
                        CorrezionePortata = 1.004352192835621
                        CorrezionePerditeDiCarico = 0.8717310087173101
                    End If
                End If
            Case 180
                ' At 50 Hz this size uses PerditeDiCarico 1.277777777777778, the first value above
                ' 1 in this block.
                If HERTZ50 = 1 Then
                    CorrezionePotenzaResa = 1.08
                    CorrezionePotenzaAssorbita = 0.78
                    CorrezionePortata = 1.0063361908311592
                    CorrezionePerditeDiCarico = 1.277777777777778
                Else
                    If SCELTA_INIZIALE = "CAGI" Then
                        CorrezionePotenzaResa = 0.83
                        CorrezionePotenzaAssorbita = 0.875
                        CorrezionePortata = 1.002004008016032
                        CorrezionePerditeDiCarico = 0.8235294117647058
                    Else
                        CorrezionePotenzaResa = 0.81
                        CorrezionePotenzaAssorbita = 0.89
                        CorrezionePortata = 0.9982886480319453
                        CorrezionePerditeDiCarico = 0.9122006841505131
                    End If

                End If
            ' From 220 on the factors also depend on cooling. AIR = 1 takes the air-cooled set;
            ' any other value takes the water-cooled set.
            Case 220
                ' From this size on, each of the three frequency and standard paths splits again
                ' on AIR, giving up to six factor sets per size. At 50 Hz here the air and water
                ' sets share PerditeDiCarico 0.82.
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 1.02
                        CorrezionePotenzaAssorbita = 1.07
                        CorrezionePortata = 0.994275384151853
                        CorrezionePerditeDiCarico = 0.82
                    Else
                        CorrezionePotenzaResa = 0.97
                        CorrezionePotenzaAssorbita = 1.0
                        CorrezionePortata = 1.0007581501137226
                        CorrezionePerditeDiCarico = 0.82
                    End If
                Else
                    ' Both CAGI sets here share PerditeDiCarico 0.8270676691729324 and differ in
                    ' the other three factors.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.73
                            CorrezionePotenzaAssorbita = 0.98
                            CorrezionePortata = 0.992063492063492
                            CorrezionePerditeDiCarico = 0.8270676691729324
                        Else
                            CorrezionePotenzaResa = 0.6
                            CorrezionePotenzaAssorbita = 1.04
                            CorrezionePortata = 0.9912206173888416
                            CorrezionePerditeDiCarico = 0.8270676691729324
                        End If
                    Else
                        ' AIR is compared with 1, so AIR = 0 and any other value both land in the
                        ' second set of each pair.
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.69
                            CorrezionePotenzaAssorbita = 0.925
                            CorrezionePortata = 1.0004668845461215
                            CorrezionePerditeDiCarico = 0.8559201141226819
                        Else
                            CorrezionePotenzaResa = 0.673
                            CorrezionePotenzaAssorbita = 1.035
                            CorrezionePortata = 0.9919322840894061
                            CorrezionePerditeDiCarico = 0.8415147265077139
                        End If
                    End If
                End If
            Case 260
                ' Size 260 follows the 220 layout: frequency first, then the CAGI test on the 60
                ' Hz side only, then AIR.
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 0.9
                        CorrezionePotenzaAssorbita = 0.99
                        CorrezionePortata = 0.9969325153374233
                        CorrezionePerditeDiCarico = 0.85
                    Else
                        CorrezionePotenzaResa = 0.85
                        CorrezionePotenzaAssorbita = 1.025
                        CorrezionePortata = 1.0003847633705272
                        CorrezionePerditeDiCarico = 0.858085808580858
                    End If
                Else
                    ' For example, a water-cooled 260 at 60 Hz rated to CAGI gives PotenzaResa 0.7
                    ' and PotenzaAssorbita 1.035. The same unit under the other standard gives
                    ' 0.77 and 1.035.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.86
                            CorrezionePotenzaAssorbita = 0.957
                            CorrezionePortata = 0.9987515605493134
                            CorrezionePerditeDiCarico = 0.8771929824561404
                        Else
                            CorrezionePotenzaResa = 0.7
                            CorrezionePotenzaAssorbita = 1.035
                            CorrezionePortata = 0.9871668311944719
                            CorrezionePerditeDiCarico = 0.8742857142857143
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.81
                            CorrezionePotenzaAssorbita = 0.975
                            CorrezionePortata = 1.0047245978111357
                            CorrezionePerditeDiCarico = 0.8625646923519263
                        Else
                            CorrezionePotenzaResa = 0.77
                            CorrezionePotenzaAssorbita = 1.035
                            CorrezionePortata = 0.995142755597678
                            CorrezionePerditeDiCarico = 0.8625646923519263
                        End If
                    End If
                End If
            Case 300
                If HERTZ50 = 1 Then
                    ' The brand split applies only at 50 Hz. Labels must match exactly, so
                    ' TALSANOR_US, TALSANOR_AUS and every DH, TORNETOR, PRISAVEL and
                    ' SOLVOTIA_DENVER label take the Case Else values.
                    Select Case BRAND
                        ' In this group, air-cooled units get PotenzaResa 0.96 and
                        ' PotenzaAssorbita 0.85, the same as Case Else. The two branches differ
                        ' for air cooling only in Portata.
                        Case "LANROTEC", "CHAMPION", "TALSANOR", "BELRANOR_US", "BELRANOR"
                            If AIR = 1 Then
                                CorrezionePotenzaResa = 0.96
                                CorrezionePotenzaAssorbita = 0.85
                                CorrezionePortata = 0.996401882092444
                                CorrezionePerditeDiCarico = 0.85
                            Else
                                CorrezionePotenzaResa = 0.875
                                CorrezionePotenzaAssorbita = 1.01
                                CorrezionePortata = 1.0049129075480125
                                CorrezionePerditeDiCarico = 0.8534136546184738
                            End If
                        ' Every brand label outside the five listed above comes here, including
                        ' labels not matched anywhere in the first block.
                        Case Else
                            If AIR = 1 Then
                                CorrezionePotenzaResa = 0.96
                                CorrezionePotenzaAssorbita = 0.85
                                CorrezionePortata = 1.0019374481040686
                                CorrezionePerditeDiCarico = 0.85
                            Else
                                CorrezionePotenzaResa = 0.88
                                CorrezionePotenzaAssorbita = 1.01
                                CorrezionePortata = 0.9985105091851934
                                CorrezionePerditeDiCarico = 0.7843137254901962
                            End If
                    End Select

                Else
                    ' The 60 Hz side has no brand split at this size; only the standard and AIR
                    ' choose the factors.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.96
                            CorrezionePotenzaAssorbita = 0.88
                            CorrezionePortata = 0.9975062344139651
                            CorrezionePerditeDiCarico = 0.7865168539325843
                        Else
                            CorrezionePotenzaResa = 0.785
                            CorrezionePotenzaAssorbita = 1.01
                            CorrezionePortata = 1.0026067776218168
                            CorrezionePerditeDiCarico = 0.8295454545454545
                        End If
                    Else
                        ' Both sets under the non-CAGI standard share PerditeDiCarico
                        ' 0.7818608287724785.
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.89
                            CorrezionePotenzaAssorbita = 0.893
                            CorrezionePortata = 1.0039864166543628
                            CorrezionePerditeDiCarico = 0.7818608287724785
                        Else
                            CorrezionePotenzaResa = 0.84
                            CorrezionePotenzaAssorbita = 1.01
                            CorrezionePortata = 0.9957048028114017
                            CorrezionePerditeDiCarico = 0.7818608287724785
                        End If
                    End If
                End If
            Case 350
                ' Size 350 has no brand split at either frequency. Frequency, standard and AIR
                ' fully decide its factors.
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 0.86
                        CorrezionePotenzaAssorbita = 0.89
                        CorrezionePortata = 0.9931425868999764
                        CorrezionePerditeDiCarico = 0.88
                    Else
                        CorrezionePotenzaResa = 0.79
                        CorrezionePotenzaAssorbita = 1.023
                        CorrezionePortata = 1.0009055812401697
                        CorrezionePerditeDiCarico = 0.8440366972477065
                    End If
                Else
                    ' The 60 Hz PerditeDiCarico values at this size are near 0.24 on both
                    ' standards. The 50 Hz values are 0.88 and 0.8440366972477065.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.92
                            CorrezionePotenzaAssorbita = 0.915
                            CorrezionePortata = 1.003092869681518
                            CorrezionePerditeDiCarico = 0.2433862433862434
                        Else
                            CorrezionePotenzaResa = 0.75
                            CorrezionePotenzaAssorbita = 1.027
                            CorrezionePortata = 0.9972575417601596
                            CorrezionePerditeDiCarico = 0.24281984334203657
                        End If

                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.8
                            CorrezionePotenzaAssorbita = 0.91
                            CorrezionePortata = 1.000042736869097
                            CorrezionePerditeDiCarico = 0.23640661938534277
                        Else
                            CorrezionePotenzaResa = 0.764
                            CorrezionePotenzaAssorbita = 1.0
                            CorrezionePortata = 0.9933353143439319
                            CorrezionePerditeDiCarico = 0.23323615160349856
                        End If
                    End If
                End If
            Case 460
                ' At 50 Hz the air-cooled set has PotenzaResa 1.05 and PerditeDiCarico 1.12, both
                ' above 1.
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 1.05
                        CorrezionePotenzaAssorbita = 0.9
                        CorrezionePortata = 0.9981555820765976
                        CorrezionePerditeDiCarico = 1.12
                    Else
                        CorrezionePotenzaResa = 0.97
                        CorrezionePotenzaAssorbita = 0.995
                        CorrezionePortata = 1.0002899391127864
                        CorrezionePerditeDiCarico = 0.9251471825063078
                    End If
                Else
                    ' Both CAGI sets share PerditeDiCarico 1.0381679389312977 and differ in the
                    ' other three factors.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 1.0
                            CorrezionePotenzaAssorbita = 0.883
                            CorrezionePortata = 0.9996429846483399
                            CorrezionePerditeDiCarico = 1.0381679389312977
                        Else
                            CorrezionePotenzaResa = 0.785
                            CorrezionePotenzaAssorbita = 1.005
                            CorrezionePortata = 1.002434483746241
                            CorrezionePerditeDiCarico = 1.0381679389312977
                        End If

                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.94
                            CorrezionePotenzaAssorbita = 0.89
                            CorrezionePortata = 0.9974554707379135
                            CorrezionePerditeDiCarico = 1.033210332103321
                        Else
                            CorrezionePotenzaResa = 0.87
                            CorrezionePotenzaAssorbita = 1.005
                            CorrezionePortata = 0.99942210286569
                            CorrezionePerditeDiCarico = 0.9629629629629629
                        End If
                    End If
                End If
            Case 520
                ' Size 520 has the same branch layout as 460, with its own values at every leaf.
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 1.06
                        CorrezionePotenzaAssorbita = 0.838
                        CorrezionePortata = 0.9985278115598797
                        CorrezionePerditeDiCarico = 1.1842105263157894
                    Else
                        CorrezionePotenzaResa = 0.945
                        CorrezionePotenzaAssorbita = 0.986
                        CorrezionePortata = 1.0017659335366833
                        CorrezionePerditeDiCarico = 0.9265387160820648
                    End If
                Else
                    ' For example, an air-cooled 520 at 60 Hz rated to CAGI gives PotenzaResa 0.93
                    ' and PotenzaAssorbita 0.922. The same unit under the other standard gives
                    ' 0.885 and 0.938.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.93
                            CorrezionePotenzaAssorbita = 0.922
                            CorrezionePortata = 0.9999375039060059
                            CorrezionePerditeDiCarico = 1.023391812865497
                        Else
                            CorrezionePotenzaResa = 0.79
                            CorrezionePotenzaAssorbita = 1.007
                            CorrezionePortata = 0.9964501463536152
                            CorrezionePerditeDiCarico = 1.0174418604651163
                        End If

                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.885
                            CorrezionePotenzaAssorbita = 0.938
                            CorrezionePortata = 0.9965890553166247
                            CorrezionePerditeDiCarico = 0.9620826259196377
                        Else
                            CorrezionePotenzaResa = 0.863
                            CorrezionePotenzaAssorbita = 1.0
                            CorrezionePortata = 0.9996132448754945
                            CorrezionePerditeDiCarico = 0.9675583380762663
                        End If
                    End If
                End If
            Case 630
                ' Here, too, the factor sets do not depend on the exchanger count, even though 630
                ' fits 2 exchangers at 50 Hz and 3 at 60 Hz.
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 1.035
                        CorrezionePotenzaAssorbita = 0.895
                        CorrezionePortata = 1.0015632866113775
                        CorrezionePerditeDiCarico = 1.1770031688546854
                    Else
                        CorrezionePotenzaResa = 0.97
                        CorrezionePotenzaAssorbita = 0.992
                        CorrezionePortata = 1.0011653776883145
                        CorrezionePerditeDiCarico = 0.9049773755656108
                    End If
                Else
                    ' All four 60 Hz sets at this size have PerditeDiCarico above 2, while both 50
                    ' Hz sets are near 0.9 or 1.18.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.96
                            CorrezionePotenzaAssorbita = 0.94
                            CorrezionePortata = 1.0032605969400552
                            CorrezionePerditeDiCarico = 2.288135593220339
                        Else
                            CorrezionePotenzaResa = 0.77
                            CorrezionePotenzaAssorbita = 1.008
                            CorrezionePortata = 0.9962640099626401
                            CorrezionePerditeDiCarico = 2.2583333333333333
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.92
                            CorrezionePotenzaAssorbita = 0.88
                            CorrezionePortata = 0.9966540898412471
                            CorrezionePerditeDiCarico = 2.18978102189781
                        Else
                            CorrezionePotenzaResa = 0.84
                            CorrezionePotenzaAssorbita = 1.008
                            CorrezionePortata = 0.998834692858332
                            CorrezionePerditeDiCarico = 2.2004889975550124
                        End If

                    End If
                End If
            Case 750
                ' At 50 Hz the air-cooled set has PotenzaResa 1.0, so at that combination this
                ' factor leaves the output unscaled.
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 1.0
                        CorrezionePotenzaAssorbita = 0.846
                        CorrezionePortata = 1.0008896797153024
                        CorrezionePerditeDiCarico = 1.1428571428571428
                    Else
                        CorrezionePotenzaResa = 0.889
                        CorrezionePotenzaAssorbita = 0.995
                        CorrezionePortata = 0.9990453566591923
                        CorrezionePerditeDiCarico = 0.8534850640113798
                    End If
                Else
                    ' The 60 Hz CAGI air-cooled set is the only one at this size with PotenzaResa
                    ' above 1 (1.05).
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 1.05
                            CorrezionePotenzaAssorbita = 0.83
                            CorrezionePortata = 0.9863554167351637
                            CorrezionePerditeDiCarico = 0.9257142857142858
                        Else
                            CorrezionePotenzaResa = 0.77
                            CorrezionePotenzaAssorbita = 1.011
                            CorrezionePortata = 1.0033025375193345
                            CorrezionePerditeDiCarico = 0.9647058823529412
                        End If
                    Else
                        ' Both non-CAGI sets share PerditeDiCarico 0.906515580736544.
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.974
                            CorrezionePotenzaAssorbita = 0.816
                            CorrezionePortata = 0.9972101857897547
                            CorrezionePerditeDiCarico = 0.906515580736544
                        Else
                            CorrezionePotenzaResa = 0.845
                            CorrezionePotenzaAssorbita = 1.011
                            CorrezionePortata = 0.9977036978383086
                            CorrezionePerditeDiCarico = 0.906515580736544
                        End If
                    End If
                End If
            Case 900
                If HERTZ50 = 1 Then
                    ' This is the same brand list as at 300, again only at 50 Hz; any label not
                    ' matched exactly takes the Case Else values.
                    Select Case BRAND
                        ' The brand split at this size works like the one at 300, but here the two
                        ' branches differ in PotenzaResa and PotenzaAssorbita as well as in
                        ' Portata.
                        Case "LANROTEC", "CHAMPION", "TALSANOR", "BELRANOR_US", "BELRANOR"
                            If AIR = 1 Then
                                CorrezionePotenzaResa = 0.925
                                CorrezionePotenzaAssorbita = 0.723
                                CorrezionePortata = 0.9963651124600993
                                CorrezionePerditeDiCarico = 1.1352418558736426
                            Else
                                CorrezionePotenzaResa = 0.774
                                CorrezionePotenzaAssorbita = 0.993
                                CorrezionePortata = 0.9985207100591716
                                CorrezionePerditeDiCarico = 0.7928642220019821
                            End If
                        ' For example, a water-cooled 900 at 50 Hz for a brand outside the listed
                        ' five gives PotenzaResa 0.77 and PerditeDiCarico 0.9027081243731193. The
                        ' listed five get 0.774 and 0.7928642220019821.
                        Case Else
                            If AIR = 1 Then
                                CorrezionePotenzaResa = 0.938
                                CorrezionePotenzaAssorbita = 0.83
                                CorrezionePortata = 0.9980664763833901
                                CorrezionePerditeDiCarico = 1.1307767944936087
                            Else
                                CorrezionePotenzaResa = 0.77
                                CorrezionePotenzaAssorbita = 0.993
                                CorrezionePortata = 1.0082220320696453
                                CorrezionePerditeDiCarico = 0.9027081243731193
                            End If


                    End Select

                Else
                    ' The 60 Hz side has no brand split. Both non-CAGI sets share PerditeDiCarico
                    ' 0.8778625954198473.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.87
                            CorrezionePotenzaAssorbita = 0.877
                            CorrezionePortata = 0.9940028494748352
                            CorrezionePerditeDiCarico = 0.9067164179104478
                        Else
                            CorrezionePotenzaResa = 0.696
                            CorrezionePotenzaAssorbita = 1.01
                            CorrezionePortata = 1.002171371304493
                            CorrezionePerditeDiCarico = 0.9242424242424242
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.8
                            CorrezionePotenzaAssorbita = 0.862
                            CorrezionePortata = 0.9917355371900827
                            CorrezionePerditeDiCarico = 0.8778625954198473
                        Else
                            CorrezionePotenzaResa = 0.745
                            CorrezionePotenzaAssorbita = 1.01
                            CorrezionePortata = 0.9988575159131712
                            CorrezionePerditeDiCarico = 0.8778625954198473
                        End If
                    End If
                End If

            ' Each two-unit size shares the factors of the single unit it repeats, so 1200 and
            ' 2400 always rate with the same multipliers.
            Case 1200, 2400
                ' Because 2400 shares this case, any edit to these factors changes the rating of
                ' both sizes.
                If HERTZ50 = 1 Then
                    Select Case BRAND
                        ' This brand list is narrower than the one at 300 and 900: LANROTEC and
                        ' CHAMPION fall to Case Else here.
                        Case "TALSANOR", "BELRANOR_US", "BELRANOR"
                            If AIR = 1 Then
                                CorrezionePotenzaResa = 0.945
                                CorrezionePotenzaAssorbita = 0.9425
                                CorrezionePortata = 0.9993530359133894
                                CorrezionePerditeDiCarico = 1.0
                            Else
                                CorrezionePotenzaResa = 0.839
                                CorrezionePotenzaAssorbita = 0.929
                                CorrezionePortata = 0.9980316597820964
                                CorrezionePerditeDiCarico = 1.0
                            End If

                        ' For water cooling both brand branches share PotenzaAssorbita 0.929 and
                        ' Portata 0.9980316597820964. They differ in PotenzaResa (0.849 against
                        ' 0.839) and PerditeDiCarico (0.8910891089108911 against 1.0).
                        Case Else
                            If AIR = 1 Then
                                CorrezionePotenzaResa = 0.925
                                CorrezionePotenzaAssorbita = 0.776
                                CorrezionePortata = 1.0029531398005238
                                CorrezionePerditeDiCarico = 1.15
                            Else
                                CorrezionePotenzaResa = 0.849
                                CorrezionePotenzaAssorbita = 0.929
                                CorrezionePortata = 0.9980316597820964
                                CorrezionePerditeDiCarico = 0.8910891089108911
                            End If

                    End Select
                Else
                    ' At 60 Hz both water-cooled sets use PotenzaAssorbita 0.9435. Both non-CAGI
                    ' sets share PerditeDiCarico 0.9465020576131687.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.93
                            CorrezionePotenzaAssorbita = 0.79
                            CorrezionePortata = 0.9974538677586162
                            CorrezionePerditeDiCarico = 0.966804979253112
                        Else
                            CorrezionePotenzaResa = 0.71
                            CorrezionePotenzaAssorbita = 0.9435
                            CorrezionePortata = 1.0022947274022103
                            CorrezionePerditeDiCarico = 0.9665271966527197
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.86
                            CorrezionePotenzaAssorbita = 0.759
                            CorrezionePortata = 1.0000883916507772
                            CorrezionePerditeDiCarico = 0.9465020576131687
                        Else
                            CorrezionePotenzaResa = 0.777
                            CorrezionePotenzaAssorbita = 0.9435
                            CorrezionePortata = 0.9996844430419691
                            CorrezionePerditeDiCarico = 0.9465020576131687
                        End If
                    End If
                End If
            ' 1500 and 3000 share one factor set.
            Case 1500, 3000
                ' Sizes 1500 and 3000 have no brand split at either frequency. The factors depend
                ' only on frequency, standard and AIR.
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 0.88
                        CorrezionePotenzaAssorbita = 0.85
                        CorrezionePortata = 0.9999222282711344
                        CorrezionePerditeDiCarico = 0.9940357852882703
                    Else
                        CorrezionePotenzaResa = 0.805
                        CorrezionePotenzaAssorbita = 1.021
                        CorrezionePortata = 0.9983361064891847
                        CorrezionePerditeDiCarico = 0.9415262636273538
                    End If
                Else
                    ' For example, a water-cooled 1500 or 3000 at 60 Hz rated to CAGI gives
                    ' PotenzaResa 0.715 and PotenzaAssorbita 1.0345.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.94
                            CorrezionePotenzaAssorbita = 0.784
                            CorrezionePortata = 0.9977849174831872
                            CorrezionePerditeDiCarico = 1.0150375939849625
                        Else
                            CorrezionePotenzaResa = 0.715
                            CorrezionePotenzaAssorbita = 1.0345
                            CorrezionePortata = 0.9956589270779401
                            CorrezionePerditeDiCarico = 1.0111940298507462
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.821
                            CorrezionePotenzaAssorbita = 0.829
                            CorrezionePortata = 0.9965372845868901
                            CorrezionePerditeDiCarico = 0.9807928075194116
                        Else
                            CorrezionePotenzaResa = 0.737
                            CorrezionePotenzaAssorbita = 1.035
                            CorrezionePortata = 0.9994144844434575
                            CorrezionePerditeDiCarico = 0.9724473257698542
                        End If
                    End If
                End If

            ' 1800 and 3600 share one factor set.
            Case 1800, 3600
                ' At 50 Hz the air-cooled PerditeDiCarico of 1.3339920948616601 is the highest 50
                ' Hz value in the block.
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        CorrezionePotenzaResa = 0.85
                        CorrezionePotenzaAssorbita = 0.875
                        CorrezionePortata = 0.9968433294567203
                        CorrezionePerditeDiCarico = 1.3339920948616601
                    Else
                        CorrezionePotenzaResa = 0.765
                        CorrezionePotenzaAssorbita = 1.0
                        CorrezionePortata = 0.9977366160099773
                        CorrezionePerditeDiCarico = 1.0390895596239484
                    End If
                Else
                    ' Both water-cooled 60 Hz sets use PotenzaAssorbita 1.0152, and they differ in
                    ' the other three factors.
                    If SCELTA_INIZIALE = "CAGI" Then
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.917
                            CorrezionePotenzaAssorbita = 0.7974
                            CorrezionePortata = 1.0010511036588419
                            CorrezionePerditeDiCarico = 1.150943396226415
                        Else
                            CorrezionePotenzaResa = 0.68
                            CorrezionePotenzaAssorbita = 1.0152
                            CorrezionePortata = 1.001318402563375
                            CorrezionePerditeDiCarico = 1.1660377358490566
                        End If
                    Else
                        If AIR = 1 Then
                            CorrezionePotenzaResa = 0.797
                            CorrezionePotenzaAssorbita = 0.855
                            CorrezionePortata = 0.9905613180802454
                            CorrezionePerditeDiCarico = 1.0904684975767367
                        Else
                            CorrezionePotenzaResa = 0.7
                            CorrezionePotenzaAssorbita = 1.0152
                            CorrezionePortata = 0.9994111213931185
                            CorrezionePerditeDiCarico = 1.1508425811755036
                        End If

                    End If

                End If

        End Select

        ' Both are reset to 1 on every call before the pack routine runs; nothing later in this
        ' routine changes them.
        Coeff_corr_CEps_A_A_disp = 1
        ' These two are set after the correction block and before the pack routine. A size with no
        ' matching case still gets them reset.
        Coeff_corr_CEvap_disp = 1

        ' There are only two manifold geometries, and they switch at 220, the same size where the
        ' HX5 pack with NPC and Sup_Cond begins. Is < 220 and Is >= 220 together cover every
        ' numeric indice, so these fields are always set, even when the earlier blocks matched
        ' nothing.
        Select Case indice

            ' indice is declared As Object, so under Option Strict Off these range tests are
            ' late-bound comparisons against the integer 220.
            Case Is < 220
                ' In both geometries the side 1 inlet area is larger than the side 2 area. The
                ' values are kept unrounded, as in the correction block.
                inLetArManif_lato_1_m2 = 0.022461260000000004
                inLetArManif_lato_2_m2 = 0.019981290000000002
                ' The connection area rises from about 0.00257 to about 0.00407 at 220, while the
                ' two widths rise from 0.09843 to 0.16690304347826088.
                ArConn_m2 = 0.0025652066129310796
                ' Within each geometry the side 1 and side 2 widths are equal, so both lines must
                ' change together to keep them matching.
                LarghcollettoreSboccoLato1_m = 0.09843
                LarghcollettoreUscitaLato2_m = 0.09843
            Case Is >= 220

                ' These values go with the HX5 sizes, which all sit at 220 or above. A new size
                ' below 220 would receive the smaller geometry even if it used HX5.
                inLetArManif_lato_1_m2 = 0.03808648434782609
                inLetArManif_lato_2_m2 = 0.033881317826086964
                ArConn_m2 = 0.004071504079052367
                LarghcollettoreSboccoLato1_m = 0.16690304347826088
                LarghcollettoreUscitaLato2_m = 0.16690304347826088
        End Select

        ' This is called only once every size-dependent field above holds its value for this
        ' indice.
        Caratteristiche_Pacco_Scambiatore()

        ' The three routines run in a fixed order: the pack routine, then this one, then
        ' CaratteristichePST after Freq is set. The copies below rely on the last of them having
        ' run.
        Costanti_Comuni()

        ' The two flags are tested separately. If both are 1, "60Hz" wins because it is checked
        ' second; if neither is 1, Freq keeps its old value. The selections above read only
        ' HERTZ50, so HERTZ60 has no effect on the model, compressor or factors.
        If (HERTZ50 = 1) Then
            ' Freq is assigned before CaratteristichePST runs, so anything read from Freq from
            ' this point on sees the value chosen in this call.
            Freq = "50Hz"
        End If

        If (HERTZ60 = 1) Then
            Freq = "60Hz"
        End If

        ' The same indice is passed on unchanged, so this call sees the same size that chose every
        ' field above.
        CaratteristichePST(indice)

        ' The dimension, connection and supply fields are copied only after
        ' CaratteristichePST(indice) has run, so they take whatever that call leaves in the Dim
        ' fields, AttacchiAria, AttacchiAcqua and Alim.
        PESO = DimPeso

        ' Each copy is a plain assignment with no unit conversion. The public fields hold exactly
        ' what the Dim fields held after the call.
        ALTEZZA = DimAltezza

        LARGHEZZA = DimLarghezza


        PROFONDITA = DimProfondità
        ' AIRCON is copied on every call, whatever AIR holds.
        AIRCON = AttacchiAria
        ' WATCON is set only when AIR = 0, so an air-cooled selection leaves it at its previous
        ' value. The correction factors test AIR = 1 instead, so any AIR value other than 0 or 1
        ' gets water-cooled factors but no water connection.
        If AIR = 0 Then
            WATCON = AttacchiAcqua
        End If
        ' ALIMENTAZIONE is copied unconditionally, like AIRCON. Neither side length used in the
        ' next line is assigned in this routine, so the height reflects what the calls above or
        ' earlier code left in them.
        ALIMENTAZIONE = Alim
        ' This is the air-side evaporator circuit height, found as the total air-side circuit
        ' length minus the air-to-air part. For instance, 650 mm minus 150 mm gives 500 mm.
        Altezza_circuiti_evap_Lato_aria_mm = Lunghezza_circuiti_aria_lato_1_mm - Lunghezza_circuiti_A_A_lato_1_mm

        ' BETA is computed last as the product of the three values set in the first block. For
        ' example, size 220 at 60 Hz gives 0.9 × 739 × 1.05 = 698.355. At 50 Hz many sizes take
        ' their middle term from BetaCond, so the result there depends on that table's contents.
        BETA = coeff_BETA_teorico * BETA_teorico_cal_h_x_K * fatt_corr_cond

    End Sub

#End Region

End Module
