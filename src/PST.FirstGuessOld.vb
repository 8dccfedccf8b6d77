' Fills four PST module variables with starting values chosen by a size code: Portata_Aria_Nm3_h,
' Pressione_ingresso_evaporatore_bara, Pressione_mand_compress_bara and
' Temperatura_Aria_ingresso_evaporatore_C. Each recognised code gives a fixed evaporator pressure,
' a cubic polynomial in T_Ambiente for the other pressure, and a flow. The flow is either a
' constant or, for codes 300 and above when AIR is 1, a straight line falling with T_Ambiente.
' T_Ambiente, T_Ingr_Dryer, AIR and DWPC are read from module state, so they must be set before
' the call. Results come back only through these variables.
Imports System.Threading.Thread


Partial Module PST

#Region "Routines di calcolo"
    ''' <summary>
    ''' The method returns nothing. Its only effects are the assignments in the matched case and the
    ''' final adjustment, so repeated calls with unchanged module state give the same values.
    ''' </summary>
    Public Sub Valori_Primo_Tentativo_OLD(ByVal indice As Object)
        ' indice is typed Object, so each comparison with an Integer constant is resolved at run
        ' time. A value that matches no case assigns nothing, leaving all four variables as they
        ' were, and the equality check after End Select still runs on the old temperature.
        Select Case indice
            Case Is = 40
                Portata_Aria_Nm3_h = 225
                Pressione_ingresso_evaporatore_bara = 5.76
                ' Cubic fit in T_Ambiente. For example, at 25 it gives 0.00001*15625 + 0.002*625 +
                ' 0.2624*25 + 11.034 = 0.15625 + 1.25 + 6.56 + 11.034 = 19.00025.
                Pressione_mand_compress_bara = (10 ^ (-5)) * (T_Ambiente ^ 3) + 0.002 * (T_Ambiente ^ 2) + 0.2624 * T_Ambiente + 11.034
                ' Every matched case sets this temperature 10 below T_Ingr_Dryer, so an inlet of
                ' 35 gives 25.
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 50
                Portata_Aria_Nm3_h = 273
                Pressione_ingresso_evaporatore_bara = 5.65
                ' This is the only case whose cubic term is negative. The parentheses apply the
                ' minus to the whole 6*10^-6 product.
                Pressione_mand_compress_bara = -(6 * 10 ^ (-6)) * (T_Ambiente ^ 3) + 0.0034 * (T_Ambiente ^ 2) + 0.2449 * T_Ambiente + 13.28
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 60
                Portata_Aria_Nm3_h = 330
                Pressione_ingresso_evaporatore_bara = 5.3
                Pressione_mand_compress_bara = (3 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0015 * (T_Ambiente ^ 2) + 0.247 * T_Ambiente + 9.488
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 75
                Portata_Aria_Nm3_h = 425
                Pressione_ingresso_evaporatore_bara = 5.73
                Pressione_mand_compress_bara = (3 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0017 * (T_Ambiente ^ 2) + 0.2266 * T_Ambiente + 9.584
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 95
                Portata_Aria_Nm3_h = 535
                Pressione_ingresso_evaporatore_bara = 5.6
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0028 * (T_Ambiente ^ 2) + 0.2254 * T_Ambiente + 11.158
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 115
                Portata_Aria_Nm3_h = 600
                Pressione_ingresso_evaporatore_bara = 5.7
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0023 * (T_Ambiente ^ 2) + 0.2509 * T_Ambiente + 9.3113
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            ' Code 120 reuses the evaporator pressure and polynomial of code 115 exactly; only the
            ' flow differs, 650 against 600.
            Case Is = 120
                Portata_Aria_Nm3_h = 650
                Pressione_ingresso_evaporatore_bara = 5.7
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0023 * (T_Ambiente ^ 2) + 0.2509 * T_Ambiente + 9.3113
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 140
                Portata_Aria_Nm3_h = 745
                Pressione_ingresso_evaporatore_bara = 5.67
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0019 * (T_Ambiente ^ 2) + 0.2692 * T_Ambiente + 9.9707
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 180
                Portata_Aria_Nm3_h = 960
                Pressione_ingresso_evaporatore_bara = 5.55
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0024 * (T_Ambiente ^ 2) + 0.2439 * T_Ambiente + 9.2133
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 220
                ' Only AIR equal to 1 takes the first branch; any other value, including 0, takes
                ' the constant. For 220 and 260 both branches are constants, and from 300 upward
                ' the AIR = 1 branch depends on T_Ambiente.
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = 1177
                Else
                    Portata_Aria_Nm3_h = 1229
                End If
                Pressione_ingresso_evaporatore_bara = 5.86
                Pressione_mand_compress_bara = (10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0025 * (T_Ambiente ^ 2) + 0.2253 * T_Ambiente + 8.521
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 260
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = 1398
                Else
                    Portata_Aria_Nm3_h = 1433
                End If
                Pressione_ingresso_evaporatore_bara = 5.82
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0019 * (T_Ambiente ^ 2) + 0.2471 * T_Ambiente + 8.621
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 300
                If AIR = 1 Then
                    ' The flow falls as T_Ambiente rises. At 25 it is -18.489*25 + 2245.5 =
                    ' 1783.275, against the fixed 1669 when AIR is not 1.
                    Portata_Aria_Nm3_h = -18.489 * T_Ambiente + 2245.5
                Else
                    Portata_Aria_Nm3_h = 1669
                End If
                Pressione_ingresso_evaporatore_bara = 5.76
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0022 * (T_Ambiente ^ 2) + 0.2556 * T_Ambiente + 9.492
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 350
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -24.759 * T_Ambiente + 2719.2
                Else
                    Portata_Aria_Nm3_h = 1955
                End If
                Pressione_ingresso_evaporatore_bara = 5.73
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0023 * (T_Ambiente ^ 2) + 0.2368 * T_Ambiente + 9.3447
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 460
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -33.598 * T_Ambiente + 3586.4
                Else
                    Portata_Aria_Nm3_h = 2551
                End If
                Pressione_ingresso_evaporatore_bara = 5.83
                Pressione_mand_compress_bara = (10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0024 * (T_Ambiente ^ 2) + 0.238 * T_Ambiente + 9.364
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 520
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -37.43 * T_Ambiente + 4057.2
                Else
                    Portata_Aria_Nm3_h = 2932
                End If
                Pressione_ingresso_evaporatore_bara = 5.78
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0022 * (T_Ambiente ^ 2) + 0.2428 * T_Ambiente + 10.273
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 630
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -44.671 * T_Ambiente + 4893.4
                Else
                    Portata_Aria_Nm3_h = 3488
                End If
                Pressione_ingresso_evaporatore_bara = 5.75
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0021 * (T_Ambiente ^ 2) + 0.2424 * T_Ambiente + 9.26
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 750
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -53.785 * T_Ambiente + 5863.9
                Else
                    Portata_Aria_Nm3_h = 4227
                End If
                Pressione_ingresso_evaporatore_bara = 5.78
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0025 * (T_Ambiente ^ 2) + 0.2392 * T_Ambiente + 10.391
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 900
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -65.113 * T_Ambiente + 7007.8
                Else
                    Portata_Aria_Nm3_h = 5069
                End If
                Pressione_ingresso_evaporatore_bara = 5.73
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0024 * (T_Ambiente ^ 2) + 0.2466 * T_Ambiente + 10.397
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            ' Each item in the comma list is a separate equality test, so 1200 and 2400 share
            ' every value below. The same holds for 1500 with 3000 and 1800 with 3600.
            Case Is = 1200, 2400
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -74.962 * T_Ambiente + 8483.1
                Else
                    Portata_Aria_Nm3_h = 6662
                End If
                Pressione_ingresso_evaporatore_bara = 5.76
                ' 1.8*10^-3 equals 0.0018, so this polynomial has the same form as the other
                ' cases.
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 1.8 * 10 ^ (-3) * (T_Ambiente ^ 2) + 0.2631 * T_Ambiente + 9.6307
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 1500, 3000
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -94.976 * T_Ambiente + 10641
                Else
                    Portata_Aria_Nm3_h = 8320
                End If
                Pressione_ingresso_evaporatore_bara = 5.76
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.002 * (T_Ambiente ^ 2) + 0.2651 * T_Ambiente + 9.7063
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
            Case Is = 1800, 3600
                If AIR = 1 Then
                    Portata_Aria_Nm3_h = -125.72 * T_Ambiente + 13178
                Else
                    Portata_Aria_Nm3_h = 9906
                End If
                Pressione_ingresso_evaporatore_bara = 5.75
                Pressione_mand_compress_bara = (2 * 10 ^ (-5)) * (T_Ambiente ^ 3) + 0.0019 * (T_Ambiente ^ 2) + 0.2505 * T_Ambiente + 10.066
                Temperatura_Aria_ingresso_evaporatore_C = T_Ingr_Dryer - 10
        End Select
        ' Exact Double equality. With T_Ingr_Dryer 13 and DWPC 3, the temperature of 3 becomes 4,
        ' while 3.0000001 would be left unchanged. The adjustment runs once, so the result can
        ' still equal DWPC only if DWPC changes afterwards.
        If Temperatura_Aria_ingresso_evaporatore_C = DWPC Then
            Temperatura_Aria_ingresso_evaporatore_C = Temperatura_Aria_ingresso_evaporatore_C + 1
        End If
    End Sub

#End Region

End Module
