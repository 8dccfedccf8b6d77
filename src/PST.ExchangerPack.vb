' Loads the fixed correction factors, counts and manifold dimensions for the selected exchanger
' pack into shared module fields. The single routine branches on Tipo_Pacco and assigns each
' parameter to a module-level variable. It then copies the same value into Numero_Riga at a fixed
' index, so each named field and its indexed slot end up matching. Tipo_Pacco has to be set before
' the call.
Partial Module PST

#Region "Caratteristiche Pacco Scambiatore"
    ''' <summary>
    ''' The Numero_Riga slots written here are 81 and 82 for the two factors, 162 to 164 for the
    ''' counts, and 186 to 190 for the areas and widths. Any change to a field should keep its
    ''' paired slot in step.
    ''' </summary>
    Public Sub Caratteristiche_Pacco_Scambiatore()

        ' Only values 1 to 5 are handled. With no Case Else, any other Tipo_Pacco leaves every
        ' field and slot holding whatever it had before.
        Select Case Tipo_Pacco
            Case 1 'KFC-L
                fcAa = 1.15
                Numero_Riga(81) = fcAa
                fcEvap = 0.7
                Numero_Riga(82) = fcEvap
                ' In every case the first count is one less than the other two, which are equal:
                ' 19, 20, 20 here and 8, 9, 9 for type 3.
                NC_aria_A_A_più_in_evap = 19
                Numero_Riga(162) = NC_aria_A_A_più_in_evap
                NC_aria_A_A_out = 20
                Numero_Riga(163) = NC_aria_A_A_out
                NC_R407c_evap = 20
                Numero_Riga(164) = NC_R407c_evap

                ' Across all cases the side 2 inlet area is about 0.89 times side 1 (0.03389 /
                ' 0.03809 here). The side 1 area is about 0.228 times the collector width (0.03809
                ' / 0.16690).
                inLetArManif_lato_1_m2 = 0.03808648434782609
                Numero_Riga(186) = inLetArManif_lato_1_m2
                inLetArManif_lato_2_m2 = 0.033881317826086964
                Numero_Riga(187) = inLetArManif_lato_2_m2
                ArConn_m2 = 0.004071504079052367
                Numero_Riga(188) = ArConn_m2
                ' The side 2 width is set equal to the side 1 width in every case.
                LarghcollettoreSboccoLato1_m = 0.16690304347826088
                Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                LarghcollettoreUscitaLato2_m = 0.16690304347826088
                Numero_Riga(190) = LarghcollettoreUscitaLato2_m

            ' Type 2 assigns exactly the same values as type 1, so a change meant for both must be
            ' made in each block.
            Case 2 'KFC-XL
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
                inLetArManif_lato_1_m2 = 0.03808648434782609
                Numero_Riga(186) = inLetArManif_lato_1_m2
                inLetArManif_lato_2_m2 = 0.033881317826086964
                Numero_Riga(187) = inLetArManif_lato_2_m2
                ArConn_m2 = 0.004071504079052367
                Numero_Riga(188) = ArConn_m2

                LarghcollettoreSboccoLato1_m = 0.16690304347826088
                Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                LarghcollettoreUscitaLato2_m = 0.16690304347826088
                Numero_Riga(190) = LarghcollettoreUscitaLato2_m

            Case 3 'Unità-Interna-Mini-(Scambiatore-da-0,02m2)
                ' For this smaller pack fcAa is the only factor below 1.
                fcAa = 0.99
                Numero_Riga(81) = fcAa
                fcEvap = 0.75
                Numero_Riga(82) = fcEvap
                NC_aria_A_A_più_in_evap = 8
                Numero_Riga(162) = NC_aria_A_A_più_in_evap
                NC_aria_A_A_out = 9
                Numero_Riga(163) = NC_aria_A_A_out
                NC_R407c_evap = 9
                Numero_Riga(164) = NC_R407c_evap

                inLetArManif_lato_1_m2 = 0.01660180086956522
                Numero_Riga(186) = inLetArManif_lato_1_m2
                inLetArManif_lato_2_m2 = 0.014768779565217393
                Numero_Riga(187) = inLetArManif_lato_2_m2
                ArConn_m2 = 0.0025652066129310796
                Numero_Riga(188) = ArConn_m2
                LarghcollettoreSboccoLato1_m = 0.07275260869565219
                Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                LarghcollettoreUscitaLato2_m = 0.07275260869565219
                Numero_Riga(190) = LarghcollettoreUscitaLato2_m

            Case 4 'Unità-Interna-GRANDE
                fcAa = 1.06
                Numero_Riga(81) = fcAa
                ' Unlike the other types, fcEvap here equals fcAa (1.06).
                fcEvap = 1.06
                Numero_Riga(82) = fcEvap
                NC_aria_A_A_più_in_evap = 11
                Numero_Riga(162) = NC_aria_A_A_più_in_evap
                NC_aria_A_A_out = 12
                Numero_Riga(163) = NC_aria_A_A_out
                NC_R407c_evap = 12
                Numero_Riga(164) = NC_R407c_evap

                inLetArManif_lato_1_m2 = 0.022461260000000004
                Numero_Riga(186) = inLetArManif_lato_1_m2
                inLetArManif_lato_2_m2 = 0.019981290000000002
                Numero_Riga(187) = inLetArManif_lato_2_m2
                ' Reuses the type 3 connection area even though the manifold areas and widths are
                ' larger.
                ArConn_m2 = 0.0025652066129310796
                Numero_Riga(188) = ArConn_m2
                LarghcollettoreSboccoLato1_m = 0.09843
                Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                LarghcollettoreUscitaLato2_m = 0.09843
                Numero_Riga(190) = LarghcollettoreUscitaLato2_m

            ' The values are identical to types 1 and 2.
            Case 5 'Pacco tipo KFC_L scarico laterale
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

                inLetArManif_lato_1_m2 = 0.03808648434782609
                Numero_Riga(186) = inLetArManif_lato_1_m2
                inLetArManif_lato_2_m2 = 0.033881317826086964
                Numero_Riga(187) = inLetArManif_lato_2_m2
                ArConn_m2 = 0.004071504079052367
                Numero_Riga(188) = ArConn_m2
                LarghcollettoreSboccoLato1_m = 0.16690304347826088
                Numero_Riga(189) = LarghcollettoreSboccoLato1_m
                LarghcollettoreUscitaLato2_m = 0.16690304347826088
                Numero_Riga(190) = LarghcollettoreUscitaLato2_m

        End Select
    End Sub
#End Region

End Module
