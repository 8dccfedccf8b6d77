''' <summary>
''' Estimates the thermal and hydraulic performance of plate-fin heat exchangers whose sides carry
''' air or refrigerant. Polynomial fits give the R407C liquid enthalpy and latent heat, and a
''' pressure conversion feeds a bubble-point routine. A family of functions gives air-side pressure
''' drops for the inlet, inlet nozzle, core, outlet, demister and outlet connection. Each drop is
''' built from the mass flux, computed as Flow/Nscamb times Ro_Aria over a flow area divided by
''' 3600, and a density recomputed from Pressione and Temp. CEpsilon builds fin geometry,
''' heat-transfer coefficients, fin efficiencies and UA, then returns an ε-NTU result. Bad choices
''' of side or configuration only show a MsgBox, and the calculation carries on.
''' </summary>
Module FunzLanrotec_Alette
    ''' <summary>
    ''' Returns a fourth-degree polynomial in alfa = 1 - Temperatura/359.2. The value assigned to
    ''' alfa on the line before the last assignment is overwritten, so only Temperatura divided by
    ''' 359.2 matters. Example: Temperatura = 0 gives alfa = 1 and 2733.8 - 11187 + 17386 + 12622 -
    ''' 3889 = 17665.8.
    ''' </summary>
    Function Entalpia_Liquido_R407C(ByVal Temperatura)
        Dim alfa = Temperatura
        alfa = alfa + 273.15
        alfa = 1 - Temperatura / 359.2
        Return 2733.8 * alfa ^ 4 - 11187 * alfa ^ 3 + 17386 * alfa ^ 2 + 12622 * alfa - 3889
    End Function
    Function Temp_Refrig_Inlet_R407C(ByVal Pressione)
        Dim p, ua, ub As Double
        ' Dividing the natural logarithm by Math.Log(10) gives the base-10 logarithm, so Pressione
        ' = 10 gives p = 1. Pressione must be positive or Math.Log yields NaN or -Infinity.
        p = Math.Log(Pressione) / Math.Log(10)
        ' BUBBLER407C receives the log-pressure together with RefString, and its result is
        ' returned unchanged.
        Return BUBBLER407C(p, RefString)
    End Function
    ''' <summary>
    ''' Returns a cubic in the same alfa = 1 - Temperatura/359.2 used for the liquid enthalpy.
    ''' Example: Temperatura = 0 gives 2461.5 - 7561 + 7974.8 - 2694.1 = 181.2. CEpsilon combines
    ''' this with Entalpia_Liquido_R407C to get the refrigerant's enthalpy rise.
    ''' </summary>
    Function Calore_Latente_R407C(ByVal Temperatura) As Double
        Dim alfa = Temperatura
        alfa = alfa + 273.15
        alfa = 1 - Temperatura / 359.2
        Return 2461.5 * alfa ^ 3 - 7561 * alfa ^ 2 + 7974.8 * alfa - 2694.1
    End Function

    ''' <summary>
    ''' Inlet pressure drop as the sum of two velocity-head terms. The first is an area-change term
    ''' through the manifold area InletArManif, weighted by 1 - (InletArManif/inLetArConn_m2)^2. The
    ''' second is a loss of 0.5 velocity heads through the connection area. Both terms use the flow
    ''' per exchanger, Flow/Nscamb, and are divided by 100.
    ''' </summary>
    Function DeltaPinlet_new(ByVal Flow, ByVal Temp, ByVal Pressione, ByVal Nscamb, ByVal InletArManif, ByVal inLetArConn_m2)
        Dim rho
        ' Ideal-gas density with molar mass 29 and gas constant 0.08314, adding 1 to Pressione and
        ' 273.15 to Temp. Example: Pressione = 0, Temp = 20 gives 29/(0.08314*293.15) ≈ 1.19. The
        ' same expression recurs in every pressure-drop function here.
        rho = (Pressione + 1) * 29 / (0.08314 * (Temp + 273.15))
        ' Flow/Nscamb*Ro_Aria/area/3600 is a mass flux, and squaring it over 2*rho gives a
        ' velocity head. If the connection area is smaller than the manifold area, the first term
        ' turns negative.
        DeltaPinlet_new = ((Flow / Nscamb * Ro_Aria / InletArManif / 3600) ^ 2 / (2 * rho)) * (1 - (InletArManif / inLetArConn_m2) ^ 2) / 100 _
            + ((Flow / Nscamb * Ro_Aria / inLetArConn_m2 / 3600) ^ 2 / (2 * rho)) * 0.5 / 100
    End Function

    ''' <summary>
    ''' Pressure drop where air enters the fin channels from the manifold, using a contraction
    ''' coefficient XX and a momentum factor N. Lato selects which side's channel count and length
    ''' are used.
    ''' </summary>
    Function DeltaPimbocco_new(ByVal np, ByVal Largh, ByVal Altezza2, ByVal Flow, ByVal Temp, ByVal Pressione, ByVal Nscamb, ByVal Lato, ByVal InletArManif)
        Dim reynoldsa, Th, Tx, tc, SID, AREA1, HOVEL, OVEL, DegF, muAIR, HAA, ArManif, rho, N, XX, PSI, DiamJet
        Dim Tki = 0.00025
        Dim Tk2i = 0.00025
        Th = 0.0032
        Dim tk = 0.002
        Dim Tk2 = 0.002
        Tx = 0.0032
        tc = 0.0006096
        If Lato = 1 Then
            ' Free cross-section of one channel from the fin pitch tk and the height Th, both
            ' reduced by the fin thickness Tki. With the constants above, 0.00175 * 0.00295 =
            ' 5.1625e-6. OVEL is the hydraulic diameter 4A/P = 2.065e-5/0.0094 ≈ 0.0022.
            AREA1 = (tk - Tki) * (Th - Tki)
            OVEL = 4 * AREA1 / (2 * (tk - Tki) + 2 * (Th - Tki))
            ' Total free-flow area: Largh/tk channels per layer times np layers. For example,
            ' Largh = 0.5 and np = 10 give 2500 channels, about 0.0129 in total. Side 2 uses np +
            ' 1 layers and Altezza2 instead.
            HOVEL = AREA1 * Largh / tk * np
        ElseIf Lato = 2 Then
            AREA1 = (Tk2 - Tk2i) * (Th - Tk2i)
            OVEL = 4 * AREA1 / (2 * (Tk2 - Tk2i) + 2 * (Th - Tk2i))
            HOVEL = AREA1 * Altezza2 / Tk2 * (np + 1)
        Else
            ' Any Lato other than 1 or 2 only shows this message. AREA1, OVEL and HOVEL stay unset
            ' for the divisions that follow.
            MsgBox("scegliere come lato o 1 o 2!")
        End If
        ArManif = InletArManif
        rho = (Pressione + 1) * 29 / (0.08314 * (Temp + 273.15))
        ' Temp converted to degrees Rankine (°F + 460). The viscosity and HAA correlations below
        ' take that scale.
        DegF = Temp * 1.8 + 32 + 460
        muAIR = (0.00068215 + (3.0283 * 10 ^ -5) * DegF - (7.2874 * 10 ^ -9) * DegF ^ 2 + (1.1185 * 10 ^ -12) * DegF ^ 3) * 1.49
        HAA = (DegF ^ 0.5 / (614.51 + 656260 / DegF - 212850000 / DegF ^ 2 + 24148000000 / DegF ^ 3)) * 3.6
        ' Reynolds is called with the velocity (flow per exchanger over free area), the hydraulic
        ' diameter, Ro_Aria and HAA, in that order. The same argument pattern is used throughout
        ' the module.
        reynoldsa = FunzLanrotec_ConvezioneForzata.Reynolds(Flow / Nscamb / HOVEL, OVEL, Ro_Aria, HAA)
        ' With the fixed constants, Tx/OVEL ≈ 0.0032/0.0022 ≈ 1.46, which is below 8, so SID
        ' becomes 10^20. N then reduces to about 1 + 0.28665e-4 + 0.207193e-2 ≈ 1.0021 whenever
        ' the Reynolds number exceeds 1000.
        If Tx / OVEL < 8 Then
            SID = 10 ^ 20
        Else
            SID = reynoldsa
        End If
        ' At a Reynolds number of 1000 or less, N is fixed at 1.39 whatever the value of SID.
        If reynoldsa <= 1000 Then
            N = 1.39
        Else
            N = 0.28665 * SID ^ (-0.2) + 0.207193 * SID ^ (-0.1) + 1
        End If
        ' XX is a contraction coefficient: 0.617 plus 4th-, 5th- and 6th-power terms in
        ' DiamJet/ArManif.
        XX = 0.617 + 1.724065 * (DiamJet / ArManif) ^ 4 - 3.763194 * (DiamJet / ArManif) ^ 5 _
            + 2.422129 * (DiamJet / ArManif) ^ 6
        ' Example: XX = 0.617 and N = 1.0021 give (1 - 1.234 + 0.380689*1.0042)/0.380689 ≈ 0.39.
        ' XX must not be zero.
        PSI = (1 - 2 * XX + XX ^ 2 * (2 * N - 1)) / (XX ^ 2)
        ' The velocity head in the channels is multiplied by the area-ratio term 1 -
        ' (HOVEL/ArManif)^2 plus PSI, then divided by 100 like the other drops.
        Return ((Flow / Nscamb * Ro_Aria / HOVEL / 3600) ^ 2 / (2 * rho)) * _
            (1 - (HOVEL / ArManif) ^ 2 + PSI) / 100
    End Function

    ''' <summary>
    ''' Frictional drop along the fin channels of length LUNGH. It uses a Fanning-type factor a*Re^b
    ''' chosen by Scamb, multiplied by 4*LUNGH/OVEL and the velocity head.
    ''' </summary>
    Function DpdistribCore_New(ByVal np, ByVal Largh, ByVal Altezza2, ByVal LUNGH, ByVal Flow, ByVal Temp, ByVal Pressione, ByVal Nscamb, ByVal Lato, ByVal Scamb)
        Dim Deltap, AREA1, HOVEL, OVEL, TA, muair, HAA, rho, Re, Th, tk, Tk2, Tx, tc
        Dim Tki = 0.00025
        Dim Tk2i = 0.00025
        Th = 0.0032
        tk = 0.002
        Tk2 = 0.002
        Tx = 0.0032
        tc = 0.0006096
        ' Both halves of this average are the same expression, so rho equals the single density
        ' used elsewhere.
        rho = ((Pressione + 1) * 29 / (0.08314 * (Temp + 273.15)) + (Pressione + 1) * 29 / (0.08314 * (Temp + 273.15))) / 2
        TA = Temp * 1.8 + 32 + 460
        muair = (0.00068215 + (3.0283 * 10 ^ -5) * TA - (7.2874 * 10 ^ -9) * TA ^ 2 + (1.1185 * 10 ^ -12) * TA ^ 3) * 1.49
        HAA = (TA ^ 0.5 / (614.51 + 656260 / TA - 212850000 / TA ^ 2 + 24148000000 / TA ^ 3)) * 3.6
        ' Unlike the other pressure-drop functions, this Select has no Case Else. A Lato other
        ' than 1 or 2 shows no message and leaves the geometry unset.
        Select Case Lato
            Case 1
                AREA1 = (tk - Tki) * (Th - Tki)
                OVEL = 4 * AREA1 / (2 * (tk - Tki) + 2 * (Th - Tki))
                HOVEL = AREA1 * Largh / tk * np
            Case 2
                AREA1 = (Tk2 - Tk2i) * (Th - Tk2i)
                OVEL = 4 * AREA1 / (2 * (Tk2 - Tk2i) + 2 * (Th - Tk2i))
                HOVEL = AREA1 * Altezza2 / Tk2 * (np + 1)
        End Select
        Re = FunzLanrotec_ConvezioneForzata.Reynolds(Flow / Nscamb / HOVEL, OVEL, Ro_Aria, HAA)
        ' HX2, HX3 and HX5 share the coefficients 0.1274 and -0.0386. Only HX1 and HX4 differ. The
        ' Scamb comparison is case-sensitive and untrimmed.
        Select Case Scamb
            Case "HX1"
                ' Example: Re = 1000 gives 1000^-0.2413 ≈ 0.189, so the factor for HX1 is 0.6077 *
                ' 0.189 ≈ 0.115.
                DpdistribCore_New = ((Flow / Nscamb * Ro_Aria / HOVEL / 3600) ^ 2 / (2 * rho)) * (0.6077 * Re ^ (-0.2413) * 4 * LUNGH / OVEL) / 100
            Case "HX2"
                DpdistribCore_New = ((Flow / Nscamb * Ro_Aria / HOVEL / 3600) ^ 2 / (2 * rho)) * (0.1274 * Re ^ (-0.0386) * 4 * LUNGH / OVEL) / 100
            Case "HX3"
                DpdistribCore_New = ((Flow / Nscamb * Ro_Aria / HOVEL / 3600) ^ 2 / (2 * rho)) * (0.1274 * Re ^ (-0.0386) * 4 * LUNGH / OVEL) / 100
            Case "HX4"
                DpdistribCore_New = ((Flow / Nscamb * Ro_Aria / HOVEL / 3600) ^ 2 / (2 * rho)) * (0.1388 * Re ^ (-0.0596) * 4 * LUNGH / OVEL) / 100
            Case "HX5"
                DpdistribCore_New = ((Flow / Nscamb * Ro_Aria / HOVEL / 3600) ^ 2 / (2 * rho)) * (0.1274 * Re ^ (-0.0386) * 4 * LUNGH / OVEL) / 100
            ' An unknown Scamb shows the message, and the function returns its default value
            ' because it was never assigned.
            Case Else
                MsgBox("scegliere come scambiatore HX1 o HX2 o HX3 o HX4 o HX5!")
        End Select

    End Function

    ''' <summary>
    ''' Outlet drop from the channels into the outlet manifold. It reuses the inlet's channel
    ''' geometry and N-factor logic and replaces the contraction coefficient with an expansion term.
    ''' </summary>
    Function DeltaPSbocco_new(ByVal np, ByVal Largh, ByVal Altezza2, ByVal Flow, ByVal Temp, ByVal Pressione, ByVal Nscamb, ByVal Lato, ByVal LarghManifOutlet)
        Dim SIB, AREA1, HOVEL, OVEL, TA, muair, HAA, AREAMANIFOUT, rho, NB, XB, Th, tk, Tk2, Tx, tc
        Dim Tki = 0.00025
        Dim Tk2i = 0.00025
        Th = 0.0032
        tk = 0.002
        Tk2 = 0.002
        Tx = 0.0032
        tc = 0.0006096
        If Lato = 1 Then
            AREA1 = (tk - Tki) * (Th - Tki)
            OVEL = 4 * AREA1 / (2 * (tk - Tki) + 2 * (Th - Tki))
            HOVEL = AREA1 * Largh / tk * np
        ElseIf Lato = 2 Then
            AREA1 = (Tk2 - Tk2i) * (Th - Tk2i)
            OVEL = 4 * AREA1 / (2 * (Tk2 - Tk2i) + 2 * (Th - Tk2i))
            HOVEL = AREA1 * Altezza2 / Tk2 * (np + 1)
        Else
            MsgBox("scegliere come lato o 1 o 2!")
        End If
        ' Outlet manifold cross-section: the outlet width times the side's span, Largh for side 1
        ' and Altezza2 for side 2.
        If Lato = 1 Then
            AREAMANIFOUT = LarghManifOutlet * Largh
        ElseIf Lato = 2 Then
            AREAMANIFOUT = Altezza2 * LarghManifOutlet
        Else
            MsgBox("scegliere o lato 1 o 2!")
        End If
        rho = (Pressione + 1) * 29 / (0.08314 * (Temp + 273.15))
        TA = Temp * 1.8 + 32 + 460
        muair = (0.00068215 + (3.0283 * 10 ^ -5) * TA - (7.2874 * 10 ^ -9) * TA ^ 2 + (1.1185 * 10 ^ -12) * TA ^ 3) * 1.49
        HAA = (TA ^ 0.5 / (614.51 + 656260 / TA - 212850000 / TA ^ 2 + 24148000000 / TA ^ 3)) * 3.6

        Dim Re = FunzLanrotec_ConvezioneForzata.Reynolds(Flow / Nscamb / HOVEL, OVEL, Ro_Aria, HAA)
        ' Same SID/NB rule as DeltaPimbocco_new. With these constants NB is about 1.0021 above Re
        ' 1000 and 1.39 at or below it.
        If Tx / OVEL < 8 Then
            SIB = 10 ^ 20
        Else
            SIB = Re
        End If
        If Re <= 1000 Then
            NB = 1.39
        Else
            NB = 0.28665 * SIB ^ (-0.2) + 0.207193 * SIB ^ (-0.1) + 1
        End If

        ' Substituting XB, the factor in the result reduces to 2σ² - 2·NB·σ, where σ =
        ' HOVEL/AREAMANIFOUT. Example: σ = 0.5 and NB = 1.0021 give XB ≈ 0.2479 and a factor of ≈
        ' -0.502. The returned drop is negative whenever σ < NB.
        XB = 1 - 2 * NB * (HOVEL / AREAMANIFOUT) + (HOVEL / AREAMANIFOUT) ^ 2
        DeltaPSbocco_new = ((Flow / Nscamb * Ro_Aria / HOVEL / 3600) ^ 2 / (2 * rho)) * ((HOVEL / AREAMANIFOUT) ^ 2 - 1 + XB) / 100
    End Function

    ''' <summary>
    ''' Sums two drops. One is an expansion from the side-2 inlet manifold area into
    ''' LarghcollettoreSboccoLato1_m × Largh. The other is the demister loss, coefficiente_demister
    ''' × SPLssDem velocity heads based on the face area AletezzaDem × LarghDem.
    ''' </summary>
    Function DeltaPDemister(ByVal Flow, ByVal Temp, ByVal Pressione, ByVal Nscamb, ByVal LarghcollettoreSboccoLato1_m, ByVal Largh, ByVal inLetArManifLato2, ByVal coefficiente_demister, ByVal AletezzaDem, ByVal LarghDem, ByVal SPLssDem)
        Dim rho
        rho = (Pressione + 1) * 29 / (0.08314 * (Temp + 273.15))
        DeltaPDemister = ((Flow / Nscamb * Ro_Aria / inLetArManifLato2 / 3600) ^ 2 / (2 * rho)) * (1 - (inLetArManifLato2 / (LarghcollettoreSboccoLato1_m * Largh)) ^ 2) / 100 _
                + coefficiente_demister * SPLssDem * (Flow / Nscamb * Ro_Aria / (AletezzaDem * LarghDem) / 3600) ^ 2 / (2 * rho) / 100
    End Function

    ''' <summary>
    ''' Drop at the outlet connection: one velocity head through ArConn_m2 times (1 -
    ''' (ArConn_m2/AOUT)^2 + 1.5). Example: an area ratio of 0.5 gives a factor of 2.25.
    ''' </summary>
    Function DeltaPoutLet(ByVal np, ByVal ArConn_m2, ByVal LarghcollettoreUscitaLato2_m, ByVal Altezza2, ByVal Flow, ByVal Temp, ByVal Pressione, ByVal Nscamb)
        Dim AOUT = LarghcollettoreUscitaLato2_m * Altezza2
        Dim rho
        rho = (Pressione + 1) * 29 / (0.08314 * (Temp + 273.15))
        DeltaPoutLet = ((Flow / Nscamb * Ro_Aria / ArConn_m2 / 3600) ^ 2 / (2 * rho)) * (1 - (ArConn_m2 / AOUT) ^ 2 + 1.5) / 100
    End Function

    ''' <summary>
    ''' Computes an ε-NTU result for one of four Config strings. Sides 1 and 2 each have a fin type
    ''' (conF1 and conF2: "RLF" or "OSF"), and Deflusso ("C" or "X") picks the flow arrangement. The
    ''' work runs in order: geometry, fin counts and areas, heat-transfer coefficients, fin
    ''' efficiencies, resistances, UA and effectiveness. Each step depends on variables set by the
    ''' one before.
    ''' </summary>
    Function CEpsilon(ByVal np, ByVal Ff, ByVal conF1, ByVal conF2, ByVal Config, ByVal Largh, ByVal LUNGH1, ByVal LUNGH2, ByVal inLetFreon, ByVal outLetFreon, ByVal inLetFreonOp, ByVal outLetFreonOp, ByVal Flow,
                      ByVal Temp1in, ByVal Temp1out, ByVal Temp2in, ByVal Temp2out, ByVal Pressione, ByVal Qevap, ByVal TBubblecond, ByVal TMidevap, ByVal TBubbleevap, ByVal Nscamb, ByVal Deflusso, ByVal Sottoraffred, ByVal fcAa, ByVal fcEvap)
        Dim Tki, Tk2i, Th, tk, Tk2, Tx, tc
        Dim AREA1, AREA2, HOVEL1, HOVEL2, Nfin1, Nfin2, Aprim1, Aprim2, OVEL1, OVEL2
        Dim TA, muair, HAA, DeltaH, ReAria, TBubbleSott, hLiqCond, hLatEvap, hLiqEvap, GasM, HA, HB
        Dim Zg, Zw, AFin1, AFin2, Eff1, Eff2, Fig, Fiw, R1, R2
        Dim Wa = "ARIA"
        Th = 0.0032
        Tx = 0.0032
        tc = 0.0006096
        ' Trimming lets Config values with stray spaces still match the Case strings. It is
        ' repeated before each Select Case.
        Config = Trim(Config)
        Dim Tmedia, CA, CB, UA, NTU, Cr
        ' Every listed case assigns the same pitches and thicknesses. A Config not listed leaves
        ' tk, Tki, Tk2 and Tk2i unset, and the later Selects show the configuration message.
        Select Case Config
            Case "ainlet1-aoutlet2", "ainlet2-aoutlet1"
                tk = 0.002
                Tki = 0.0002
                Tk2 = 0.002
                Tk2i = 0.0002
            Case "air1-refr2"
                tk = 0.002
                Tki = 0.0002
                Tk2 = 0.002
                Tk2i = 0.0002
            Case "air2-refr1"
                tk = 0.002
                Tki = 0.0002
                Tk2 = 0.002
                Tk2i = 0.0002
        End Select

        'geometria lato 1
        If conF1 = "RLF" Then
            ' Takes the smaller of two candidate areas. With these constants, Tx*(Th-Tki) = 9.6e-6
            ' and 2*(tk/2-Tki)*(Th-2*Tki) = 4.48e-6, so AREA1 = 4.48e-6.
            If Tx * (Th - Tki) <= 2 * (tk / 2 - Tki) * (Th - 2 * Tki) Then
                AREA1 = Tx * (Th - Tki)
            Else
                AREA1 = 2 * (tk / 2 - Tki) * (Th - 2 * Tki)
            End If
            OVEL1 = 4 * AREA1 / (2 * (tk - Tki) + 2 * (Th - Tki))
            ' For RLF the channel pitch is 2*Tx across Largh. OSF uses tk. Both multiply by np
            ' layers.
            HOVEL1 = AREA1 * Largh / (2 * Tx) * np
        ElseIf conF1 = "OSF" Then
            AREA1 = (tk - Tki) * (Th - Tki)
            OVEL1 = 4 * AREA1 / (2 * (tk - Tki) + 2 * (Th - Tki))
            HOVEL1 = AREA1 * Largh / tk * np
        Else
            MsgBox("scegliere come configurazione o OSF o RLF!")
        End If

        'geometria lato 2
        If conF2 = "RLF" Then
            If Tx * (Th - Tk2i) <= 2 * (Tk2 / 2 - Tk2i) * (Th - 2 * Tk2i) Then
                AREA2 = Tx * (Th - Tk2i)
            Else
                AREA2 = 2 * (Tk2 / 2 - Tk2i) * (Th - 2 * Tk2i)
            End If
            OVEL2 = 4 * AREA2 / (2 * (Tk2 - Tk2i) + 2 * (Th - Tk2i))
            ' Side 2 has np + 1 layers. Deflusso "C" spans the channels across Largh and "X"
            ' across LUNGH2. For RLF, any other Deflusso leaves HOVEL2 unset.
            If Deflusso = "C" Then HOVEL2 = AREA2 * Largh / (2 * Tx) * (np + 1)
            If Deflusso = "X" Then HOVEL2 = AREA2 * LUNGH2 / (2 * Tx) * (np + 1)
        ElseIf conF2 = "OSF" Then
            AREA2 = (Tk2 - Tk2i) * (Th - Tk2i)
            OVEL2 = 4 * AREA2 / (2 * (Tk2 - Tk2i) + 2 * (Th - Tk2i))
            If Deflusso = "C" Then
                HOVEL2 = AREA2 * Largh / Tk2 * (np + 1)
            Else
                HOVEL2 = AREA2 * LUNGH2 / Tk2 * (np + 1)
            End If
        Else
            MsgBox("scegliere come configurazione o OSF o RLF!")
        End If

        'numero di alette
        If conF1 = "RLF" Then
            ' Fin count: the length across the fins divided by the pitch, times the number of
            ' layers. RLF counts along LUNGH1 and OSF along Largh.
            Nfin1 = LUNGH1 / tk * np
        ElseIf conF1 = "OSF" Then
            Nfin1 = Largh * np / tk
        Else
            MsgBox("scegliere come configurazione o OSF o RLF!")
        End If

        If conF2 = "RLF" Then
            If Deflusso = "C" Then Nfin2 = LUNGH2 / Tk2 * (np + 1)
            If Deflusso = "X" Then Nfin2 = Largh * (np + 1) / Tk2
        ElseIf conF2 = "OSF" Then
            If Deflusso = "C" Then Nfin2 = Largh * (np + 1) / Tk2
            If Deflusso = "X" Then Nfin2 = LUNGH2 * (np + 1) / Tk2
        Else
            MsgBox("scegliere come configurazione o OSF o RLF!")
        End If

        'superficie alettata
        If conF1 = "RLF" Then
            ' Fin area is two faces per fin, each (Th - thickness) high and as long as the length
            ' not used in the fin count.
            AFin1 = Nfin1 * Largh * 2 * (Th - Tki)
        ElseIf conF1 = "OSF" Then
            AFin1 = Nfin1 * LUNGH1 * 2 * (Th - Tki)
        Else
            MsgBox("scegliere come configurazione o OSF o RLF per il lato 1!")
        End If

        If conF2 = "RLF" Then
            If Deflusso = "C" Then AFin2 = Nfin2 * Largh * 2 * (Th - Tk2i)
            If Deflusso = "X" Then AFin2 = Nfin2 * LUNGH2 * 2 * (Th - Tk2i)
        ElseIf conF2 = "OSF" Then
            If Deflusso = "X" Then AFin2 = Nfin2 * Largh * 2 * (Th - Tk2i)
            If Deflusso = "C" Then AFin2 = Nfin2 * LUNGH2 * 2 * (Th - Tk2i)
        Else
            MsgBox("scegliere come configurazione o OSF o RLF per il lato 1!")
        End If

        'superficie non alettata
        Config = Trim(Config)
        ' Primary, unfinned area. For air/air the "C" case counts only the parting surfaces and
        ' shows a message. "X" adds terms for bars and sheets.
        Select Case Config
            Case "ainlet1-aoutlet2", "ainlet2-aoutlet1"
                If conF1 = "RLF" Then
                    If Deflusso = "C" Then
                        Aprim1 = Nfin1 * 2 * (tk - Tki) * Largh
                        MsgBox("il calcolo della totale superficie non alettata è approssimato!")
                    End If
                    If Deflusso = "X" Then Aprim1 = Nfin1 * 2 * (tk - Tki) * Largh + (Th + 2 * tc) * (np + 1) * Largh + np * Th * LUNGH2 * 2
                ElseIf conF1 = "OSF" Then
                    If Deflusso = "C" Then
                        MsgBox("il calcolo della totale superficie non alettata è approssimato!")
                        Aprim1 = Nfin1 * 2 * (tk - Tki) * LUNGH1
                    End If
                    If Deflusso = "X" Then Aprim1 = Nfin1 * 2 * (tk - Tki) * LUNGH1 + (Th + 2 * tc) * (np + 1) * Largh + np * Th * LUNGH2 * 2
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
                If conF2 = "RLF" Then
                    If Deflusso = "C" Then
                        Aprim2 = Nfin2 * 2 * (Tk2 - Tk2i) * Largh
                        MsgBox("il calcolo della totale superficie alettata è approssimato!")
                    End If
                    If Deflusso = "X" Then Aprim2 = Nfin2 * 2 * (Tk2 - Tk2i) * LUNGH2 + (Th + 2 * tc) * LUNGH2 * 2 * np + Th * Largh * (np + 1)
                ElseIf conF2 = "OSF" Then
                    If Deflusso = "C" Then
                        Aprim2 = Nfin2 * 2 * (Tk2 - Tk2i) * LUNGH2
                        MsgBox("il calcolo della totale superficie alettata è approssimato!")
                    End If
                    If Deflusso = "X" Then Aprim2 = Nfin2 * 2 * (Tk2 - Tk2i) * Largh + (Th + 2 * tc) * LUNGH2 * 2 * np + Th * Largh * (np + 1)
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
            ' With a refrigerant side, the primary area also includes terms with the refrigerant
            ' inlet and outlet lengths (inLetFreon, outLetFreon and their Op counterparts).
            Case "air1-refr2", "air2-refr1"
                If conF1 = "RLF" Then
                    Aprim1 = Nfin1 * 2 * (tk - Tki) * Largh + (Th + 2 * tc) * Largh * (np + 1) _
                        + (Th + 2 * tc) * (np + 1) * (LUNGH2 + outLetFreonOp + inLetFreonOp) + np * Th * (inLetFreon + outLetFreon)
                ElseIf conF1 = "OSF" Then
                    Aprim1 = Nfin1 * 2 * (tk - Tki) * LUNGH1 + (Th + 2 * tc) * Largh * (np + 1) _
                        + (Th + 2 * tc) * (np + 1) * (LUNGH2 + outLetFreonOp + inLetFreonOp) + np * Th * (inLetFreon + outLetFreon)
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
                If conF2 = "RLF" Then
                    Aprim2 = Nfin2 * 2 * (Tk2 - Tk2i) * Largh + Th * Largh * (np + 1) + (Th + 2 * tc) * (outLetFreon + inLetFreon) * np _
                        + (np + 1) * Th * (LUNGH2 + inLetFreonOp + outLetFreonOp) + 2 * Largh * (inLetFreonOp + outLetFreonOp) * np
                ElseIf conF2 = "OSF" Then
                    Aprim2 = Nfin2 * 2 * (Tk2 - Tk2i) * LUNGH2 + Th * Largh * (np + 1) + (Th + 2 * tc) * (outLetFreon + inLetFreon) * np _
                        + (np + 1) * Th * (LUNGH2 + inLetFreonOp + outLetFreonOp) + 2 * Largh * (inLetFreonOp + outLetFreonOp) * np
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
            Case Else
                MsgBox("Scegliere tra le configurazioni:" & vbCr & " air2-refr1" & vbCr & " air1-refr2" & vbCr & " ainlet1-aoutlet2" & vbCr & " ainlet2-aoutlet1!")
        End Select

        'coefficienti di scambio
        Config = Trim(Config)
        ' Convective coefficients. Air properties are evaluated at the mean of that side's inlet
        ' and outlet temperatures, and each side is recomputed with its own mean.
        Select Case Config
            Case "ainlet1-aoutlet2", "ainlet2-aoutlet1"
                Tmedia = (Temp1in + Temp1out) / 2
                TA = Tmedia * 1.8 + 32 + 460
                muair = (0.00068215 + (3.0283 * 10 ^ -5) * TA - (7.2874 * 10 ^ -9) * TA ^ 2 + (1.1185 * 10 ^ -12) * TA ^ 3) * 1.49
                HAA = (TA ^ 0.5 / (614.51 + 656260 / TA - 212850000 / TA ^ 2 + 24148000000 / TA ^ 3)) * 3.6
                If conF1 = "RLF" Then
                    ' Colburn-type form h = j·G·cp/Pr^(2/3), where j = 0.41·Re^-0.339 for RLF.
                    ' Cp_Aria×1000/4186.8 changes the specific heat from per-kJ to per-kcal units.
                    HA = 0.41 * FunzLanrotec_ConvezioneForzata.Reynolds(Flow / Nscamb / HOVEL1, OVEL1, Ro_Aria, HAA) ^ (-0.339) * Ro_Aria * Flow / Nscamb / HOVEL1 _
                        * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                        / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    ' The moisture correction is applied to side 1 only when side 1 is the air
                    ' inlet (ainlet1-aoutlet2). DeltaH is 0.595 times the humidity drop over the
                    ' enthalpy drop between Temp1in and Temp1out, so those enthalpies must differ.
                    If Config = "ainlet1-aoutlet2" Then
                        DeltaH = (FunzLanrotec_Gas.Umidità_specifica(Temp1in, Pressione, 100) - FunzLanrotec_Gas.Umidità_specifica(Temp1out, Pressione, 100)) * 0.595 _
                            / (FunzLanrotec_Gas.Entalpia_specifica(Temp1in, Pressione, 100, Wa) - FunzLanrotec_Gas.Entalpia_specifica(Temp1out, Pressione, 100, Wa))
                        ' The two branches meet at the threshold. At DeltaH = 0.02366 both give ≈
                        ' 1.0934, and DeltaH = 0 gives a factor of 1.
                        If DeltaH > 0.02366 Then
                            HA = HA * (1.0711 + 0.8845 * DeltaH + 2.4516 * DeltaH ^ 2)
                        Else
                            HA = HA * (0.021 + 0.0829 * DeltaH) / 0.021
                        End If
                    End If
                ElseIf conF1 = "OSF" Then
                    ReAria = FunzLanrotec_ConvezioneForzata.Reynolds(Flow / Nscamb / HOVEL1, OVEL1, Ro_Aria, HAA)
                    ' OSF uses three j correlations split at Re 500 and 1500, and each boundary
                    ' value belongs to the lower band. A NaN Reynolds number matches no band, and
                    ' HA keeps its previous value.
                    If ReAria > 1500 Then
                        HA = 0.2286 * ReAria ^ (-0.368) * Ro_Aria * (Flow / Nscamb / HOVEL1) * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                            / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    End If
                    If ReAria <= 1500 And ReAria > 500 Then
                        HA = 0.0601 * ReAria ^ (-0.1853) * Ro_Aria * (Flow / Nscamb / HOVEL1) * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                            / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    End If
                    If ReAria <= 500 Then
                        HA = 0.5301 * ReAria ^ (-0.536) * Ro_Aria * (Flow / Nscamb / HOVEL1) * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                            / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    End If
                    If Config = "ainlet1-aoutlet2" Then
                        DeltaH = (FunzLanrotec_Gas.Umidità_specifica(Temp1in, Pressione, 100) - FunzLanrotec_Gas.Umidità_specifica(Temp1out, Pressione, 100)) * 0.595 _
                            / (FunzLanrotec_Gas.Entalpia_specifica(Temp1in, Pressione, 100, Wa) - FunzLanrotec_Gas.Entalpia_specifica(Temp1out, Pressione, 100, Wa))
                        If DeltaH > 0.02366 Then
                            HA = HA * (1.0711 + 0.8845 * DeltaH + 2.4516 * DeltaH ^ 2)
                        Else
                            HA = HA * (0.021 + 0.0829 * DeltaH) / 0.021
                        End If
                    End If
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
                ' fcAa scales the final air coefficient on each air side.
                HA = HA * fcAa

                ' Side 2 is recomputed with its own mean temperature. Its moisture correction
                ' applies only for ainlet2-aoutlet1.
                Tmedia = (Temp2in + Temp2out) / 2
                TA = Tmedia * 1.8 + 32 + 460
                muair = (0.00068215 + (3.0283 * 10 ^ -5) * TA - (7.2874 * 10 ^ -9) * TA ^ 2 + (1.1185 * 10 ^ -12) * TA ^ 3) * 1.49
                HAA = (TA ^ 0.5 / (614.51 + 656260 / TA - 212850000 / TA ^ 2 + 24148000000 / TA ^ 3)) * 3.6
                If conF2 = "RLF" Then
                    HB = 0.41 * FunzLanrotec_ConvezioneForzata.Reynolds(Flow / Nscamb / HOVEL2, OVEL2, Ro_Aria, HAA) ^ (-0.339) * Ro_Aria * Flow / Nscamb / HOVEL2 _
                        * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                        / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    If Config = "ainlet2-aoutlet1" Then
                        DeltaH = (FunzLanrotec_Gas.Umidità_specifica(Temp2in, Pressione, 100) - FunzLanrotec_Gas.Umidità_specifica(Temp2out, Pressione, 100)) * 0.595 _
                            / (FunzLanrotec_Gas.Entalpia_specifica(Temp2in, Pressione, 100, Wa) - FunzLanrotec_Gas.Entalpia_specifica(Temp2out, Pressione, 100, Wa))
                        If DeltaH > 0.02366 Then
                            HB = HB * (1.0711 + 0.8845 * DeltaH + 2.4516 * DeltaH ^ 2)
                        Else
                            HB = HB * (0.021 + 0.0829 * DeltaH) / 0.021
                        End If
                    End If
                ElseIf conF2 = "OSF" Then
                    ReAria = FunzLanrotec_ConvezioneForzata.Reynolds(Flow / Nscamb / HOVEL2, OVEL2, Ro_Aria, HAA)
                    If ReAria > 1500 Then
                        HB = 0.2286 * ReAria ^ (-0.368) * Ro_Aria * (Flow / Nscamb / HOVEL2) * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                            / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    End If
                    If ReAria <= 1500 And ReAria > 500 Then
                        HB = 0.0601 * ReAria ^ (-0.1853) * Ro_Aria * (Flow / Nscamb / HOVEL2) * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                            / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    End If
                    If ReAria <= 500 Then
                        HB = 0.5301 * ReAria ^ (-0.536) * Ro_Aria * (Flow / Nscamb / HOVEL2) * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                            / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    End If
                    If Config = "ainlet2-aoutlet1" Then
                        DeltaH = (FunzLanrotec_Gas.Umidità_specifica(Temp2in, Pressione, 100) - FunzLanrotec_Gas.Umidità_specifica(Temp2out, Pressione, 100)) * 0.595 _
                            / (FunzLanrotec_Gas.Entalpia_specifica(Temp2in, Pressione, 100, Wa) - FunzLanrotec_Gas.Entalpia_specifica(Temp2out, Pressione, 100, Wa))
                        If DeltaH > 0.02366 Then
                            HB = HB * (1.0711 + 0.8845 * DeltaH + 2.4516 * DeltaH ^ 2)
                        Else
                            HB = HB * (0.021 + 0.0829 * DeltaH) / 0.021
                        End If
                    End If
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
                HB = HB * fcAa

            ' Here side 1 is air and its moisture correction is applied unconditionally. Side 2 is
            ' refrigerant and its coefficient comes from the R407C flow.
            Case "air1-refr2"
                Tmedia = (Temp1in + Temp1out) / 2
                TA = Tmedia * 1.8 + 32 + 460
                muair = (0.00068215 + (3.0283 * 10 ^ -5) * TA - (7.2874 * 10 ^ -9) * TA ^ 2 + (1.1185 * 10 ^ -12) * TA ^ 3) * 1.49
                HAA = (TA ^ 0.5 / (614.51 + 656260 / TA - 212850000 / TA ^ 2 + 24148000000 / TA ^ 3)) * 3.6
                If conF1 = "RLF" Then
                    HA = 0.41 * FunzLanrotec_ConvezioneForzata.Reynolds(Flow / Nscamb / HOVEL1, OVEL1, Ro_Aria, HAA) ^ (-0.339) * Ro_Aria * Flow / Nscamb / HOVEL1 _
                        * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                        / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    DeltaH = (FunzLanrotec_Gas.Umidità_specifica(Temp1in, Pressione, 100) - FunzLanrotec_Gas.Umidità_specifica(Temp1out, Pressione, 100)) * 0.595 _
                        / (FunzLanrotec_Gas.Entalpia_specifica(Temp1in, Pressione, 100, Wa) - FunzLanrotec_Gas.Entalpia_specifica(Temp1out, Pressione, 100, Wa))
                    If DeltaH > 0.02366 Then
                        HA = HA * (1.0711 + 0.8845 * DeltaH + 2.4516 * DeltaH ^ 2)
                    Else
                        HA = HA * (0.021 + 0.0829 * DeltaH) / 0.021
                    End If
                ElseIf conF1 = "OSF" Then
                    ReAria = FunzLanrotec_ConvezioneForzata.Reynolds(Flow / Nscamb / HOVEL1, OVEL1, Ro_Aria, HAA)
                    If ReAria > 1500 Then
                        HA = 0.2286 * ReAria ^ (-0.368) * Ro_Aria * (Flow / Nscamb / HOVEL1) * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                            / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    End If
                    If ReAria <= 1500 And ReAria > 500 Then
                        HA = 0.0601 * ReAria ^ (-0.1853) * Ro_Aria * (Flow / Nscamb / HOVEL1) * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                            / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    End If
                    If ReAria <= 500 Then
                        HA = 0.5301 * ReAria ^ (-0.536) * Ro_Aria * (Flow / Nscamb / HOVEL1) * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                            / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    End If
                    DeltaH = (FunzLanrotec_Gas.Umidità_specifica(Temp1in, Pressione, 100) - FunzLanrotec_Gas.Umidità_specifica(Temp1out, Pressione, 100)) * 0.595 _
                        / (FunzLanrotec_Gas.Entalpia_specifica(Temp1in, Pressione, 100, Wa) - FunzLanrotec_Gas.Entalpia_specifica(Temp1out, Pressione, 100, Wa))
                    If DeltaH > 0.02366 Then
                        HA = HA * (1.0711 + 0.8845 * DeltaH + 2.4516 * DeltaH ^ 2)
                    Else
                        HA = HA * (0.021 + 0.0829 * DeltaH) / 0.021
                    End If
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
                HA = HA * fcAa
                If conF2 = "RLF" Then
                    ' TBubblecond is a ByVal parameter, so subtracting the subcooling changes only
                    ' the local copy.
                    TBubblecond = TBubblecond - Sottoraffred
                    hLiqCond = Entalpia_Liquido_R407C(TBubblecond)
                    hLatEvap = Calore_Latente_R407C(TMidevap)
                    hLiqEvap = Entalpia_Liquido_R407C(TBubbleevap)
                    ' Refrigerant mass flow per exchanger: Qevap divided by the enthalpy rise
                    ' (latent heat plus evaporator liquid enthalpy minus subcooled condenser
                    ' liquid enthalpy). The ×3600/0.4536 turns a per-second kilogram rate into
                    ' pounds per hour.
                    GasM = Qevap / (hLatEvap + hLiqEvap - hLiqCond) * 3600 / 0.4536 / Nscamb
                    ' The coefficient grows with the square root of the mass flux, with HOVEL2
                    ' converted to square feet by dividing by 0.09290304. Example: a 4× larger
                    ' GasM doubles HB.
                    HB = 1.615 * (GasM / (HOVEL2 / 0.09290304)) ^ 0.5 * 4.88
                    HB = HB * fcEvap
                Else
                    ' Only RLF is accepted on the refrigerant side. Any other choice leaves HB
                    ' unset.
                    MsgBox("Per l'evaporatore scegliere la configurazione RLF!")
                End If

            ' Mirror of air1-refr2: side 2 is air with an unconditional moisture correction, and
            ' side 1 is the R407C side.
            Case "air2-refr1"
                Tmedia = (Temp2in + Temp2out) / 2
                TA = Tmedia * 1.8 + 32 + 460
                muair = (0.00068215 + (3.0283 * 10 ^ -5) * TA - (7.2874 * 10 ^ -9) * TA ^ 2 + (1.1185 * 10 ^ -12) * TA ^ 3) * 1.49
                HAA = (TA ^ 0.5 / (614.51 + 656260 / TA - 212850000 / TA ^ 2 + 24148000000 / TA ^ 3)) * 3.6
                If conF2 = "RLF" Then
                    HB = 0.41 * FunzLanrotec_ConvezioneForzata.Reynolds(Flow / Nscamb / HOVEL2, OVEL2, Ro_Aria, HAA) ^ (-0.339) * Ro_Aria * Flow / Nscamb / HOVEL2 _
                        * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                        / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    DeltaH = (FunzLanrotec_Gas.Umidità_specifica(Temp2in, Pressione, 100) - FunzLanrotec_Gas.Umidità_specifica(Temp2out, Pressione, 100)) * 0.595 _
                        / (FunzLanrotec_Gas.Entalpia_specifica(Temp2in, Pressione, 100, Wa) - FunzLanrotec_Gas.Entalpia_specifica(Temp2out, Pressione, 100, Wa))
                    If DeltaH > 0.02366 Then
                        HB = HB * (1.0711 + 0.8845 * DeltaH + 2.4516 * DeltaH ^ 2)
                    Else
                        HB = HB * (0.021 + 0.0829 * DeltaH) / 0.021
                    End If
                ElseIf conF2 = "OSF" Then
                    ReAria = FunzLanrotec_ConvezioneForzata.Reynolds(Flow / Nscamb / HOVEL2, OVEL2, Ro_Aria, HAA)
                    If ReAria > 1500 Then
                        HB = 0.2286 * ReAria ^ (-0.368) * Ro_Aria * (Flow / Nscamb / HOVEL2) * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                            / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    End If
                    If ReAria <= 1500 And ReAria > 500 Then
                        HB = 0.0601 * ReAria ^ (-0.1853) * Ro_Aria * (Flow / Nscamb / HOVEL2) * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                            / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    End If
                    If ReAria <= 500 Then
                        HB = 0.5301 * ReAria ^ (-0.536) * Ro_Aria * (Flow / Nscamb / HOVEL2) * (FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8) _
                            / FunzLanrotec_ConvezioneForzata.Prandtl(FunzLanrotec_Gas.Cp_Aria(Tmedia, Pressione) * 1000 / 4186.8, HAA, muair) ^ (2 / 3)
                    End If
                    DeltaH = (FunzLanrotec_Gas.Umidità_specifica(Temp2in, Pressione, 100) - FunzLanrotec_Gas.Umidità_specifica(Temp2out, Pressione, 100)) * 0.595 _
                        / (FunzLanrotec_Gas.Entalpia_specifica(Temp2in, Pressione, 100, Wa) - FunzLanrotec_Gas.Entalpia_specifica(Temp2out, Pressione, 100, Wa))
                    If DeltaH > 0.02366 Then
                        HB = HB * (1.0711 + 0.8845 * DeltaH + 2.4516 * DeltaH ^ 2)
                    Else
                        HB = HB * (0.021 + 0.0829 * DeltaH) / 0.021
                    End If
                Else
                    MsgBox("scegliere come configurazione o OSF o RLF!")
                End If
                HB = HB * fcAa
                If conF1 = "RLF" Then
                    ' Subcooling lowers the condenser liquid temperature before its enthalpy is taken.
                    TBubbleSott = TBubblecond - Sottoraffred
                    hLiqCond = Entalpia_Liquido_R407C(TBubbleSott)
                    hLatEvap = Calore_Latente_R407C(TMidevap)
                    hLiqEvap = Entalpia_Liquido_R407C(TBubbleevap)
                    GasM = Qevap / (hLatEvap + hLiqEvap - hLiqCond) * 3600 / 0.4536 / Nscamb
                    ' Same refrigerant correlation as in air1-refr2, applied to side 1's free-flow
                    ' area HOVEL1.
                    HA = 1.615 * (GasM / (HOVEL1 / 0.09290304)) ^ 0.5 * 4.88
                    HA = HA * fcEvap
                Else
                    MsgBox("Per l'evaporatore scegliere la configurazione RLF!")
                End If
            Case Else
                MsgBox("Scegliere tra le configurazioni:" & vbCr & " air2-refr1" & vbCr & " air1-refr2" & vbCr & " ainlet1-aoutlet2" & vbCr & " ainlet2-aoutlet1!")
        End Select

        'efficienza delle alette
        Zg = (2 * HA / 143.04 / Tki) ^ 0.5 * (Th - 2 * Tki) / 2
        ' Fin parameter for each side: the square root of 2h/(143.04·thickness) times half the fin
        ' height less two thicknesses.
        Zw = (2 * HB / 143.04 / Tk2i) ^ 0.5 * (Th - 2 * Tk2i) / 2
        ' The exponential ratio is tanh(Z), so the fin efficiency is tanh(Z)/Z. Example: Z = 1
        ' gives 0.7616. Z = 0 (zero coefficient) divides zero by zero.
        Fig = ((Math.Exp(Zg) - Math.Exp(-Zg)) / (Math.Exp(Zg) + Math.Exp(-Zg))) / Zg
        Fiw = ((Math.Exp(Zw) - Math.Exp(-Zw)) / (Math.Exp(Zw) + Math.Exp(-Zw))) / Zw
        ' Overall surface efficiency. Example: Fig = 0.7616 with fins at 80% of the area gives 1 -
        ' 0.2384*0.8 ≈ 0.809.
        Eff1 = 1 - (1 - Fig) * AFin1 / (AFin1 + Aprim1)
        Eff2 = 1 - (1 - Fiw) * AFin2 / (AFin2 + Aprim2)

        'resistenze termiche
        If Config = "ainlet1-aoutlet2" Or Config = "ainlet2-aoutlet1" Or Config = "air1-refr2" Then R1 = 1 / (Eff1 * (AFin1 + Aprim1)) * (1 / HA + Ff)
        ' Air sides add the fouling resistance Ff to 1/h. The lines after this one overwrite R1 or
        ' R2 for the refrigerant side without Ff, so their order matters.
        If Config = "ainlet1-aoutlet2" Or Config = "ainlet2-aoutlet1" Or Config = "air2-refr1" Then R2 = 1 / (Eff2 * (AFin2 + Aprim2)) * (1 / HB + Ff)
        If Config = "air2-refr1" Then R1 = 1 / (Eff1 * (AFin1 + Aprim1)) * (1 / HA)
        If Config = "air1-refr2" Then R2 = 1 / (Eff2 * (AFin2 + Aprim2)) * (1 / HB)

        ' The returned quantity differs by case. ainlet1-aoutlet2 and air1-refr2 return the
        ' effectiveness alone, while ainlet2-aoutlet1 and air2-refr1 return the effectiveness
        ' multiplied by CA.
        Select Case Config
            Case "ainlet1-aoutlet2"
                CA = FunzLanrotec_Gas.Cp_Aria((Temp2in + Temp2out) / 2, Pressione) * Ro_Aria * 1000 / 4186.8 * Flow / Nscamb
                ' CB is the humid-air capacity rate on the side being cooled: flow times enthalpy
                ' drop over temperature drop. Temp1in must differ from Temp1out.
                CB = Flow / Nscamb * (FunzLanrotec_Gas.Entalpia_specifica(Temp1in, Pressione, 100, Wa) - FunzLanrotec_Gas.Entalpia_specifica(Temp1out, Pressione, 100, Wa)) / (Temp1in - Temp1out)
                ' UA adds the two side resistances and a wall-conduction term, tc over a plate
                ' area based on the mean of LUNGH1 and LUNGH2, Largh, 2·np, and the factor
                ' 96·1.49.
                UA = 1 / (R1 + R2 + tc / ((LUNGH1 + LUNGH2) / 2 * Largh * 2 * np * 96 * 1.49))
                NTU = UA / CA
                Cr = CA / CB
                ' Standard counterflow ε-NTU relation, with Cr = CA/CB. Example: NTU = 1 and Cr =
                ' 0.5 give 0.3935/0.6967 ≈ 0.565. Cr = 1 divides zero by zero.
                If Deflusso = "C" Then CEpsilon = (1 - Math.Exp(-NTU * (1 - Cr))) / (1 - Cr * Math.Exp(-NTU * (1 - Cr)))
                ' Standard approximate relation for crossflow with both streams unmixed.
                If Deflusso = "X" Then CEpsilon = 1 - Math.Exp(1 / (NTU ^ (-0.22) * Cr) * (Math.Exp(-NTU ^ 0.78 * Cr) - 1))
            Case "ainlet2-aoutlet1"
                CA = FunzLanrotec_Gas.Cp_Aria((Temp1in + Temp1out) / 2, Pressione) * Ro_Aria * 1000 / 4186.8 * Flow / Nscamb
                CB = Flow / Nscamb * (FunzLanrotec_Gas.Entalpia_specifica(Temp2in, Pressione, 100, Wa) - FunzLanrotec_Gas.Entalpia_specifica(Temp2out, Pressione, 100, Wa)) / (Temp2in - Temp2out)
                UA = 1 / (R1 + R2 + tc / ((LUNGH1 + LUNGH2) / 2 * Largh * 2 * np * 96 * 1.49))
                NTU = UA / CA
                Cr = CA / CB
                If Deflusso = "C" Then CEpsilon = (1 - Math.Exp(-NTU * (1 - Cr))) / (1 - Cr * Math.Exp(-NTU * (1 - Cr))) * CA
                If Deflusso = "X" Then CEpsilon = (1 - Math.Exp(1 / (NTU ^ (-0.22) * Cr) * (Math.Exp(-NTU ^ 0.78 * Cr) - 1))) * CA
            Case "air2-refr1"
                CA = Flow / Nscamb * (FunzLanrotec_Gas.Entalpia_specifica(Temp2in, Pressione, 100, Wa) - FunzLanrotec_Gas.Entalpia_specifica(Temp2out, Pressione, 100, Wa)) / (Temp2in - Temp2out)
                UA = 1 / (R1 + R2 + tc / ((LUNGH1 + LUNGH2) / 2 * Largh * 2 * np * 96 * 1.49))
                NTU = UA / CA
                ' With an evaporating refrigerant side, the capacity ratio is taken as zero, so ε
                ' = 1 - e^-NTU. Example: NTU = 1 gives ≈ 0.632, here multiplied by CA.
                CEpsilon = (1 - Math.Exp(-NTU)) * CA
            Case "air1-refr2"
                CA = Flow / Nscamb * (FunzLanrotec_Gas.Entalpia_specifica(Temp1in, Pressione, 100, Wa) - FunzLanrotec_Gas.Entalpia_specifica(Temp1out, Pressione, 100, Wa)) / (Temp1in - Temp1out)
                UA = 1 / (R1 + R2 + tc / ((LUNGH1 + LUNGH2) / 2 * Largh * 2 * np * 96 * 1.49))
                NTU = UA / CA
                ' Same Cr = 0 relation, returned without the CA factor.
                CEpsilon = 1 - Math.Exp(-NTU)
            Case Else
                MsgBox("Scegliere tra le configurazioni:" & vbCr & " air2-refr1" & vbCr & " air1-refr2" & vbCr & " ainlet1-aoutlet2" & vbCr & " ainlet2-aoutlet1!")
        End Select
    End Function
End Module
