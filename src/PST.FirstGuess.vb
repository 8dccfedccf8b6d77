' Seeds the module-level working variables of PST with starting values chosen by the value of
' indice. First it sets three defaults: a fixed evaporator inlet pressure, a compressor discharge
' pressure that is a cubic in T_Ambiente, and an evaporator air inlet temperature taken from
' T_Ingr_Dryer. The Select Case then overrides the air flow, and for the five smallest index
' values it also overrides both pressures. T_Ambiente, T_Ingr_Dryer, AIR and DWPC are read here,
' so they must hold their values before the call.
Imports DryRating.Costanti
Imports DryRating.Utility

Partial Module PST

    ''' <summary>
    ''' indice is matched exactly against the listed values. When no Case matches,
    ''' Portata_Aria_Nm3_h is not assigned, so it keeps whatever it held before the call; the three
    ''' defaults set first still apply.
    ''' </summary>
    Public Sub Valori_Primo_Tentativo(indice)
        Pressione_ingresso_evaporatore_bara = 3.5
        ' Worked example: at T_Ambiente = 25 this gives -1.5625 + 16.3125 + 1.3125 + 0.562 =
        ' 16.6245. Every case from 120 upward keeps this value and the 3.5 set above.
        Pressione_mand_compress_bara = -0.0001 * T_Ambiente ^ 3 + 0.0261 * T_Ambiente ^ 2 + 0.0525 * T_Ambiente + 0.562                                                    'valore calcolato
        Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

        Select Case indice

            Case 40
                Portata_Aria_Nm3_h = 225
                Pressione_ingresso_evaporatore_bara = 5.76
                ' The first five cases replace both default pressures with their own values, each
                ' using a cubic in T_Ambiente with its own coefficients.
                Pressione_mand_compress_bara = 10 ^ -5 * T_Ambiente ^ 3 + 0.002 * T_Ambiente ^ 2 + 0.2624 * T_Ambiente + 11.034
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 50
                Portata_Aria_Nm3_h = 273
                Pressione_ingresso_evaporatore_bara = 5.65
                Pressione_mand_compress_bara = -6 * 10 ^ -6 * T_Ambiente ^ 3 + 3.4 * 10 ^ -3 * T_Ambiente ^ 2 + 0.2449 * T_Ambiente + 13.28                                     'valore calcolato,s11 =D1^2*E11 ok
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 60
                Portata_Aria_Nm3_h = 330
                Pressione_ingresso_evaporatore_bara = 5.3
                Pressione_mand_compress_bara = 3 * 10 ^ -5 * T_Ambiente ^ 3 + 1.5 * 10 ^ -3 * T_Ambiente ^ 2 + 0.247 * T_Ambiente + 9.488
                                                                                                    'valore calcolato,s11 =D1^2*E11 ok
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 75
                Portata_Aria_Nm3_h = 425
                Pressione_ingresso_evaporatore_bara = 5.73
                Pressione_mand_compress_bara = 3 * 10 ^ -5 * T_Ambiente ^ 3 + 1.7 * 10 ^ -3 * T_Ambiente ^ 2 + 0.2266 * T_Ambiente + 9.584
                                                                                                    'valore calcolato,s11 =D1^2*E11 ok
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 95
                Portata_Aria_Nm3_h = 535
                Pressione_ingresso_evaporatore_bara = 5.6
                Pressione_mand_compress_bara = 2 * 10 ^ -5 * T_Ambiente ^ 3 + 0.0028 * T_Ambiente ^ 2 + 0.2254 * T_Ambiente + 11.158
                                                                                                    'valore calcolato,s11 =D1^2*E11 ok
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            Case 115
                Portata_Aria_Nm3_h = 600
                Pressione_ingresso_evaporatore_bara = 5.7
                Pressione_mand_compress_bara = 2 * 10 ^ -5 * T_Ambiente ^ 3 + 0.0023 * T_Ambiente ^ 2 + 0.2509 * T_Ambiente + 9.3113                                                 'valore calcolato,s11 =D1^2*E11 ok
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10

            ' From here to the end, each case sets only the air flow, so the pressures and the
            ' inlet temperature stay at the defaults from the top of the Sub.
            Case 120
                Portata_Aria_Nm3_h = 650

            Case 140
                Portata_Aria_Nm3_h = 745

            Case 180
                Portata_Aria_Nm3_h = 960

            Case 220
                ' When AIR equals 1, one flow is used; any other value of AIR selects the
                ' alternative flow.
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = 1177
                Else
                    Portata_Aria_Nm3_h = 1229

                End If


            Case 260
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = 1398
                Else
                    Portata_Aria_Nm3_h = 1433

                End If


            Case 300
                If AIR = 1 Then
                    ' With AIR = 1, the flow falls linearly as T_Ambiente rises. At 25 it is
                    ' 2245.5 - 462.225 = 1783.275, compared with the fixed 1669 for other AIR
                    ' values.
                    Portata_Aria_Nm3_h = -18.489 * T_Ambiente + 2245.5
                Else
                    Portata_Aria_Nm3_h = 1669

                End If


            Case 350
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -24.759 * T_Ambiente + 2719.2
                Else
                    Portata_Aria_Nm3_h = 1955

                End If


            Case 460
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -33.598 * T_Ambiente + 3586.4
                Else
                    Portata_Aria_Nm3_h = 2551


                End If


            Case 520
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -37.43 * T_Ambiente + 4057.2
                Else
                    Portata_Aria_Nm3_h = 2932


                End If


            Case 630
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -44.671 * T_Ambiente + 4893.4
                Else
                    Portata_Aria_Nm3_h = 3488


                End If


            Case 750
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -53.785 * T_Ambiente + 5863.9
                Else
                    Portata_Aria_Nm3_h = 4227


                End If


            Case 900
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -65.113 * T_Ambiente + 7007.8
                Else
                    Portata_Aria_Nm3_h = 5069

                End If


            ' Each of the last three cases pairs two index values that receive identical flows.
            Case 1200, 2400
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -74.962 * T_Ambiente + 8483.1
                Else
                    Portata_Aria_Nm3_h = 6662

                End If


            Case 1500, 3000
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -94.976 * T_Ambiente + 10641
                Else
                    Portata_Aria_Nm3_h = 8320

                End If


            Case 1800, 3600
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -125.72 * T_Ambiente + 13178
                Else
                    Portata_Aria_Nm3_h = 9906
                End If

        End Select

        ' This is an exact equality test. The inlet temperature is raised by one degree only when
        ' it equals DWPC exactly, so the two never leave this Sub equal; a value that merely comes
        ' close to DWPC is left unchanged.
        If Temperatura_Aria_ingresso_evaporatore_C = DWPC Then
            Temperatura_Aria_ingresso_evaporatore_C += 1
        End If
    End Sub

End Module
