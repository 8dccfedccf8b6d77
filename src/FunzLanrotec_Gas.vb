''' <summary>
''' Holds per-gas property constants and computes the specific enthalpy of moist gas from
''' temperature, pressure and relative humidity. Entalpia_specifica maps a gas name to a specific
''' heat and a density, then adds a humidity term taken from Umidità_specifica. For the air group
''' the specific heat comes from Cp_Aria, which evaluates a quartic in temperature for two tabulated
''' pressure rows and interpolates linearly between them. Pressure is passed between the functions
''' in bar, and each function rescales it by about 1.0197 only for its own arithmetic.
''' </summary>
Module FunzLanrotec_Gas
    ''' <summary>
    ''' Air has a density and Ft constants but no Cp constant, because its specific heat comes from
    ''' the Cp_Aria function, which varies with temperature and pressure.
    ''' </summary>
    Public Const Ro_Aria As Double = 1.293
    Public Const Ft1_Aria As Double = 0.209
    Public Const Ft2_Aria As Double = 1.84
    Public Const Ft3_Aria As Double = -2.25
    Public Const Ro_P_Aria As Integer = 0

    Public Const Cp_Azoto As Double = 0.249
    Public Const Ro_Azoto As Double = 1.25
    Public Const Ft1_Azoto As Double = 0.209
    Public Const Ft2_Azoto As Double = 1.84
    Public Const Ft3_Azoto As Double = -2.25
    Public Const Ro_P_Azoto As Integer = 0

    Public Const Cp_Argon As Double = 0.124
    Public Const Ro_Argon As Double = 1.78
    Public Const Ft1_Argon As Double = 0.153
    Public Const Ft2_Argon As Double = 1.11
    Public Const Ft3_Argon As Double = -1.13
    Public Const Ro_P_Argon As Integer = 0

    Public Const Cp_Elio As Double = 1.246
    Public Const Ro_Elio As Double = 0.179
    Public Const Ft1_Elio As Double = 0.238
    Public Const Ft2_Elio As Double = 1.03
    Public Const Ft3_Elio As Double = -2.4
    Public Const Ro_P_Elio As Integer = 0

    Public Const Cp_Etano As Double = 0.47
    Public Const Ro_Etano As Double = 1.36
    Public Const Ft1_Etano As Double = 0.3
    Public Const Ft2_Etano As Double = 9.1
    Public Const Ft3_Etano As Double = 18.4
    Public Const Ro_P_Etano As Double = 2.77

    Public Const Cp_Etilene As Double = 0.418
    Public Const Ro_Etilene As Double = 1.26
    Public Const Ft1_Etilene As Double = 0.25
    Public Const Ft2_Etilene As Double = 7.75
    Public Const Ft3_Etilene As Double = -5.61
    Public Const Ro_P_Etilene As Double = 1.93

    Public Const Cp_Propano As Double = 0.44
    Public Const Ro_Propano As Double = 2.02
    Public Const Ft1_Propano As Double = 0.376
    Public Const Ft2_Propano As Double = 14.6
    Public Const Ft3_Propano As Double = -8.3
    Public Const Ro_P_Propano As Double = 6.53

    Public Const Cp_Ossigeno As Double = 0.218
    Public Const Ro_Ossigeno As Double = 1.43
    Public Const Ft1_Ossigeno As Double = 0.209
    Public Const Ft2_Ossigeno As Double = 1.84
    Public Const Ft3_Ossigeno As Double = -2.25
    Public Const Ro_P_Ossigeno As Integer = 0

    Public Const Cp_Idrogeno As Double = 3.4049
    Public Const Ro_Idrogeno As Double = 0.08987
    Public Const Ft1_Idrogeno As Double = 0.31
    Public Const Ft2_Idrogeno As Double = 3.6
    Public Const Ft3_Idrogeno As Double = -6.2
    Public Const Ro_P_Idrogeno As Integer = 0

    Public Const Cp_CO As Double = 0.2496
    Public Const Ro_CO As Double = 1.25
    Public Const Ft1_CO As Double = 0.209
    Public Const Ft2_CO As Double = 1.84
    Public Const Ft3_CO As Double = -2.25
    Public Const Ro_P_CO As Integer = 0

    Public Const Cp_CO2 As Double = 0.212
    Public Const Ro_CO2 As Double = 1.98
    Public Const Ft1_CO2 As Double = 0.215
    Public Const Ft2_CO2 As Double = 3.88
    Public Const Ft3_CO2 As Double = -0.8
    Public Const Ro_P_CO2 As Double = 1.68

    Public Const Cp_Acetilene As Double = 0.4205
    Public Const Ro_Acetilene As Double = 1.17
    Public Const Ft1_Acetilene As Double = 0.225
    Public Const Ft2_Acetilene As Double = 6.84
    Public Const Ft3_Acetilene As Double = -3.6
    Public Const Ro_P_Acetilene As Integer = 0

    Public Const Cp_Ammoniaca As Double = 0.5188
    Public Const Ro_Ammoniaca As Double = 0.771
    Public Const Ft1_Ammoniaca As Double = 0.2
    Public Const Ft2_Ammoniaca As Double = 5.94
    Public Const Ft3_Ammoniaca As Double = -5.25
    Public Const Ro_P_Ammoniaca As Double = 9.62

    Public Const Cp_GasNaturale As Double = 0.5718
    Public Const Ro_GasNaturale As Double = 0.717
    Public Const Ft1_GasNaturale As Double = 0.25
    Public Const Ft2_GasNaturale As Double = 5.56
    Public Const Ft3_GasNaturale As Double = -0.63
    ''' <summary>
    ''' Ro_P_ values are declared Integer when whole and Double otherwise, and natural gas is the
    ''' only gas with a whole nonzero value.
    ''' </summary>
    Public Const Ro_P_GasNaturale As Integer = 1
    ''' <summary>
    ''' Determina il valore numerico della Entalpia Specifica Umida di una miscela 
    ''' di Gas 'Ideale' (solitamente assimilabile ad Aria) in KJ/Kg*K. 
    ''' Unitaà di Misura di Input: [°C - bar - %U - KJ/Kg*K]
    ''' </summary>
    ''' <param name="Temperatura">Temperatura di Riferimento in °C</param>
    ''' <param name="Pressione">Pressione in Bar</param>
    ''' <param name="Umidità_Relativa">Umidità Relativa in %</param>
    ''' <param name="Tipo_Gas">Parametro di Tipo String che definisce la tipologia di Gas.</param>
    Public Function Entalpia_specifica(ByVal Temperatura As Double, ByVal Pressione As Double, ByVal Umidità_Relativa As Double, ByVal Tipo_Gas As String) As Double
        ' Ro has no type and is therefore an Object. When Tipo_Gas matches no case, Cp stays 0 and
        ' Ro stays Nothing, so the first term of the result is zero and only the humidity term
        ' remains.
        Dim Cp As Double
        Dim Ro

        ' The scaled pressure is never used directly here, because every later use divides by the
        ' same factor. Cp_Aria and Umidità_specifica therefore still receive the caller's bar
        ' value.
        Pressione = Pressione * 1.019715766

        ' Upper-casing makes gas names case-insensitive, so "aria", "Air" and "AIR" all select the
        ' first branch. Apart from case, a name must match exactly, including underscores.
        Tipo_Gas = UCase(Tipo_Gas)
        Select Case Tipo_Gas
            ' Nitrogen and oxygen names share the air branch, so they take Cp from Cp_Aria and the
            ' density Ro_Aria rather than their own constants.
            Case "AIR", "ARIA", "NITROGEN", "N2", "N", "AZOTO", "OXYGEN", "O2", "O", "OSSIGENO"
                Cp = Cp_Aria(Temperatura, Pressione / 1.019715766)
                ' Cp_Aria returns kJ/kg·K, and 0.2388458966 is the kJ-to-kcal ratio, so the air
                ' value is rescaled by that factor.
                Cp = Cp * 0.2388458966
                Ro = Ro_Aria
            Case "ARGON", "AR"
                Cp = Cp_Argon
                Ro = Ro_Argon
            Case "ELIO", "HE", "HELIUM"
                Cp = Cp_Elio
                Ro = Ro_Elio

            Case "ETANO", "ETHANE"
                Cp = Cp_Etano
                Ro = Ro_Etano

            Case "ETILENE", "ETHILENE"
                Cp = Cp_Etilene
                Ro = Ro_Etilene
            Case "PROPANO", "PROPANE"
                Cp = Cp_Propano
                Ro = Ro_Propano
            Case "IDROGENO", "HYDROGEN", "H2"
                Cp = Cp_Idrogeno
                Ro = Ro_Idrogeno
            Case "MONOSSIDO", "CO", "MONOXIDE", "MONOSSIDO_DI_CARBONIO", "CARBON_MONOXIDE", "MONOSSIDODICARBONIO", "CARBONMONOXIDE"
                Cp = Cp_CO
                ' Uses the literal 1.25, which equals Ro_CO.
                Ro = 1.25
            Case "ANIDRIDE", "CO2", "ANIDRIDE_CARBONICA", "CARBON_DIOXIDE", "ANIDRIDECARBONICA", "CARBONDIOXIDE"
                Cp = Cp_CO2
                Ro = Ro_CO2
            Case "ACETILENE"
                Cp = Cp_Acetilene
                Ro = Ro_Acetilene
            Case "AMMONIACA", "AMMONIA", "NH3"
                Cp = Cp_Ammoniaca
                Ro = Ro_Ammoniaca
            Case "GAS_NATURALE", "GASNATURALE", "CH4", "METANO", "METHANE", "NATURAL_GAS", "NATURALGAS"
                Cp = Cp_GasNaturale
                Ro = Ro_GasNaturale

        End Select

        ' The first term is Cp·Ro·T, and the second multiplies a factor linear in temperature by
        ' the humidity content. At 20 °C that factor is 0.595 + 20 × 0.00046 = 0.6042.
        Return ((Cp * Ro) * Temperatura) + ((0.595 + Temperatura * 4.6 / 10000) * Umidità_specifica(Temperatura, Pressione / 1.019715766, Umidità_Relativa))
    End Function

    ''' <summary>
    ''' Determina il valore numerico del Contenuto di Umidità dell'aria in funzione della temperatura e delle condizioni ambiente. 
    ''' Unitaà di Misura di Input: [°C - bar - %U]
    ''' </summary>
    ''' <param name="Temperatura">Temperatura di Riferimento in °C</param>
    ''' <param name="Pressione">Pressione in Bar</param>
    ''' <param name="Umidità_Relativa">Umidità Relativa in %</param>
    Function Umidità_specifica(ByVal Temperatura, ByVal Pressione, ByVal Umidità_Relativa) As Double

        ' The scaled pressure is used only in the final denominator.
        Pressione = Pressione * 1.019715766

        ' T is the absolute temperature in kelvin. Pws first holds 647.27 − T and is then
        ' overwritten by an exponent built from that difference.
        Dim T As Double = 273.15 + Temperatura
        Dim Pws As Double = 647.27 - T
        ' Because the leading factor is −Pws/T, the exponent is negative below 647.27 K and
        ' approaches zero as T approaches that value.
        Pws = (-Pws / T) * ((3.2437814 + (Pws * 5.86826 / 1000) + (Pws ^ 3 * 1.1702379 / 100000000)) / (1 + (Pws * 2.1878462 / 1000)))

        ' c is log10(218.167), so the next line yields 218.167 × 10^exponent.
        Dim c As Double = Math.Log(218.167) / Math.Log(10)

        ' With the exponent at 0, that is at T = 647.27 K, this gives exactly 218.167.
        Pws = 10 ^ (Pws + c)
        ' Relative humidity arrives as a percentage: 50 becomes 0.5, and 0 makes the returned
        ' content 0.
        Umidità_Relativa = Umidità_Relativa * 0.01
        Pws = Pws * Umidità_Relativa
        ' The result rises with the partial pressure and falls as the scaled pressure grows. The
        ' denominator reaches zero when the partial pressure equals the scaled pressure plus 1.
        Return (804.4 * Pws) / (Pressione + 1 - Pws)


    End Function

    ''' <summary>
    ''' Determina il valore numerico del Calore specifico Costante dell'aria Secco come gas Ideale in KJ/Kg*K(tabella azoto). 
    ''' Unitaà di Misura di Input: [°C - bar - %U - KJ/Kg*K]
    ''' </summary>
    ''' <param name="Temperatura">Temperatura di Riferimento in °C</param>
    ''' <param name="Pressione">Pressione in Bar</param>
    Public Function Cp_Aria(ByVal Temperatura, ByVal Pressione) As Double
        ' Entalpias holds the interpolated specific heat that the function returns.
        Dim Entalpias As Double
        ' Bounds 7 and 6 give indices 0 to 7 and 0 to 6, and row 0 and column 0 stay zero. Each
        ' used row holds a pressure key in column 1 and, in columns 2 to 6, the coefficients of a
        ' quartic in temperature, from the constant term up to the fourth power.
        Dim Cp(7, 6) As Double

        Cp(1, 1) = 0
        Cp(1, 2) = 1.004844875
        Cp(1, 3) = -0.000008576102068000001
        Cp(1, 4) = -0.0000001680278253
        Cp(1, 5) = 0.000000009737745256000001
        Cp(1, 6) = -0.00000000003044731971

        Cp(2, 1) = 19
        Cp(2, 2) = 1.042249917
        Cp(2, 3) = -0.00002335100636
        Cp(2, 4) = -0.00000204619149
        Cp(2, 5) = 0.000000019529465
        Cp(2, 6) = -0.00000000004882366179

        Cp(3, 1) = 59
        Cp(3, 2) = 1.114070663
        Cp(3, 3) = -0.000587522169
        Cp(3, 4) = 0.000002020308595
        Cp(3, 5) = -0.000000004148315629
        Cp(3, 6) = 0.000000000004267832257600001

        Cp(4, 1) = 99
        Cp(4, 2) = 1.171343474
        Cp(4, 3) = -0.00043821728279999997
        Cp(4, 4) = -0.00000778115535
        Cp(4, 5) = 0.0000000733253901
        Cp(4, 6) = -0.0000000001773558258

        Cp(5, 1) = 139
        Cp(5, 2) = 1.23380027
        Cp(5, 3) = -0.00101130076
        Cp(5, 4) = -0.0000030868923449999997
        Cp(5, 5) = 0.00000005154032971
        Cp(5, 6) = -0.0000000001454159931

        Cp(6, 1) = 179
        Cp(6, 2) = 1.267880258
        Cp(6, 3) = -0.0010431196199999998
        Cp(6, 4) = -0.00000186836604
        Cp(6, 5) = 0.00000003081819746
        Cp(6, 6) = -0.00000000007602833328

        Cp(7, 1) = 219
        Cp(7, 2) = 1.291546833
        Cp(7, 3) = -0.0009476695940000001
        Cp(7, 4) = -0.00000374138291
        Cp(7, 5) = 0.000000037683827280000005
        Cp(7, 6) = -0.00000000007967871676999999
        ' The input is compared with the pressure keys after scaling by 1.01971, so the key 19
        ' corresponds to about 18.63 bar.
        Pressione = Pressione * 1.01971

        Dim ColonnaMin As Integer
        Dim Cp_Temp As Double
        Dim Cp1, Cp2, P1, P2, Cp1Temp As Double
        ' Select Case takes the first match, so the exact-pressure cases must stay ahead of the
        ' ranges. Otherwise a pressure equal to a row boundary would fall into the range that ends
        ' there. Values below 0 or above 219 extrapolate from the nearest pair of rows.
        Select Case Pressione
            Case Cp(1, 1)
                ' An exact key match still goes through the interpolation, but with a weight of
                ' zero, so the result equals that row's polynomial. For example, Pressione 0 at 0
                ' °C returns 1.004844875.
                ColonnaMin = 1
                Cp1Temp = P1
            Case Cp(2, 1)
                ColonnaMin = 2
                Cp1Temp = P1
            Case Cp(3, 1)
                ColonnaMin = 3
                Cp1Temp = P1
            Case Cp(4, 1)
                ColonnaMin = 4
                Cp1Temp = P1
            Case Cp(5, 1)
                ColonnaMin = 5
                Cp1Temp = P1
            Case Cp(6, 1)
                ColonnaMin = 6
                Cp1Temp = P1
            ' An exact 219 picks row 6, because the interpolation reads row ColonnaMin+1 and a 7
            ' would make it read row 8, past the array bound. The weight is then 1, so the result
            ' equals row 7's polynomial.
            Case Cp(7, 1)
                ColonnaMin = 6
                Cp1Temp = P1
            Case Cp(1, 1) To Cp(2, 1)
                ColonnaMin = 1
                Cp1Temp = P2
            ' A scaled pressure of 39 lies halfway between 19 and 59, so at 0 °C the result is
            ' 1.042249917 + 0.5 × (1.114070663 − 1.042249917), about 1.07816.
            Case Cp(2, 1) To Cp(3, 1)
                ColonnaMin = 2
                Cp1Temp = P2
            Case Cp(3, 1) To Cp(4, 1)
                ColonnaMin = 3
                Cp1Temp = P2
            Case Cp(4, 1) To Cp(5, 1)
                ColonnaMin = 4
                Cp1Temp = P2
            Case Cp(5, 1) To Cp(6, 1)
                ColonnaMin = 5
                Cp1Temp = P2
            Case Cp(6, 1) To Cp(7, 1)
                ColonnaMin = 6
                Cp1Temp = P2
            Case Is < Cp(1, 1)
                ColonnaMin = 1
            Case Else
                ColonnaMin = 6
        End Select

        ' Temperatures above 200 are capped, so 250 °C gives the same specific heat as 200 °C.
        ' Negative temperatures are not limited.
        If Temperatura > 200 Then Temperatura = 200
        If Temperatura > 200 And Cp1Temp = P1 Then
            Dim Temperatura1 As Double = 200
        Else
            Dim Temperatura1 As Double = Temperatura
            P1 = Cp(ColonnaMin, 2) + Cp(ColonnaMin, 3) * Temperatura1 + Cp(ColonnaMin, 4) * Temperatura1 ^ 2 + Cp(ColonnaMin, 5) * Temperatura1 ^ 3 + Cp(ColonnaMin, 6) * Temperatura1 ^ 4
            Cp1 = P1
        End If

        If Temperatura > 200 And Cp1Temp = P2 Then

            Dim Temperatura1 As Double = 200
        Else
            Dim Temperatura1 As Double = Temperatura
            ' P1 and P2 evaluate the same quartic in temperature for the adjacent rows ColonnaMin
            ' and ColonnaMin+1.
            P1 = Cp(ColonnaMin, 2) + Cp(ColonnaMin, 3) * Temperatura1 + Cp(ColonnaMin, 4) * Temperatura1 ^ 2 + Cp(ColonnaMin, 5) * Temperatura1 ^ 3 + Cp(ColonnaMin, 6) * Temperatura1 ^ 4
            P2 = Cp(ColonnaMin + 1, 2) + Cp(ColonnaMin + 1, 3) * Temperatura1 + Cp(ColonnaMin + 1, 4) * Temperatura1 ^ 2 + Cp(ColonnaMin + 1, 5) * Temperatura1 ^ 3 + Cp(ColonnaMin + 1, 6) * Temperatura1 ^ 4
            ' The denominator is the gap between the two pressure keys, 19 for rows 1 and 2 and 40
            ' for every other pair, so it is never zero.
            Entalpias = ((P2 - P1) / (Cp(ColonnaMin + 1, 1) - Cp(ColonnaMin, 1))) * (Pressione - Cp(ColonnaMin, 1)) + P1
        End If
        Return Entalpias
    End Function
End Module
