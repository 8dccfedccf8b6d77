''' <summary>
''' The routines share state through variables declared outside them. COMP1 fills COMPRESSORE, PR
''' and PA; RESAFRIG reads PR and PA and writes PRESA and Pass; ENTALPIA writes W and g. COMP1 has
''' to run before RESAFRIG for the chosen model.
''' </summary>
Module FunzioniPerAlgoritmi


    ''' <summary>
    ''' Declared without As, so Tensione is Object and holds whatever type is assigned to it.
    ''' </summary>
    Public Tensione
    '******************************************************
    'IL PRIMO TROVATO 
    '******************************************************
    Public Sub ENTALPIA(ByVal T, ByVal P, ByVal U)
        ' The parameters have no type, so T, P and U arrive as Object and all arithmetic here is
        ' late-bound. U scales W linearly, and UmRelatOut reports the same ratio × 100. Nothing is
        ' returned; the results go to W and g.
        Dim TR, X, X1, PO
        ' TR is T moved onto the absolute scale by adding 273.15, which reads T in degrees
        ' Celsius. At T = 20 it is 293.15, the value that divides X in X1. UmRelatOut repeats this
        ' step on its own T, so the two routines agree only when both are given T on the same
        ' scale.
        TR = 273.15 + T
        ' X is how far TR lies below 647.27. It runs from 374.12 at T = 0 down to 274.12 at T =
        ' 100, and reaches zero at T = 374.12. At that point X1 is 0 and PO equals 218.167. Above
        ' it X is negative, X1 turns positive, and PO climbs past 218.167.
        X = 647.27 - TR
        ' At T = 20 the X^3 term adds 0.52 of the 5.84 numerator; the ^ operator always works in
        ' Double.
        X1 = -X / TR * ((3.2437814 + X * 5.86826 / 1000 + X ^ 3 * 1.1702379 / 100000000.0) / (1 + X * 2.1878462 / 1000))
        ' Math.Log(a)/Math.Log(10) is the base-10 logarithm of a.
        Dim LogBase As Double = Math.Log(218.167) / Math.Log(10)
        ' LogBase is the base-10 log of 218.167, so PO = 218.167 × 10^X1. At T = 20: X = 354.12,
        ' the bracket is 5.8415/1.7748 = 3.2914, X1 = −1.2080 × 3.2914 = −3.9760, and PO =
        ' 10^(−1.6372) ≈ 0.02306. At T = 100, PO comes to about 1.00. W below divides by P + 1 −
        ' PO, so with P = 0 the denominator reaches zero near T = 100 and turns negative beyond
        ' it.
        PO = 10 ^ (X1 + LogBase)

        ' VAPORE ACQUEO CONTENUTO NELL'ARIA SECCA   
        W = (804.4 * U * PO) / (P + 1 - PO)

        ' UASP is an upper bound only. W = 18.985 from the example is kept when UASP is larger and
        ' replaced when UASP is smaller. A negative W, which appears once PO exceeds P + 1, passes
        ' through unchanged.
        If UASP < W Then W = UASP

        ' Worked values at T = 20, P = 0, U = 1: W = 804.4 × 0.02306/0.97694 = 18.985, and g =
        ' 0.31032 × 20 + (0.595 + 0.0092) × 18.985 = 6.206 + 11.471 = 17.68. With U = 0.5, W
        ' halves to 9.49. W and g are shared variables that each call overwrites.
        g = 0.31032 * T + (0.595 + (T * 4.6) / 10000) * W

    End Sub

    ''' <summary>
    ''' Single keeps about seven significant digits of the percentage H × 100.
    ''' </summary>
    Public UmRelOut As Single
    '*******************************************************************
    '******************************************************************
    Public Sub UmRelatOut(ByVal T, ByVal P, ByVal x, ByVal H)
        ' T, P and x take the same units as T, P and W in ENTALPIA. The percentage comes back in
        ' UmRelOut.
        Dim TR, TX, X1, PO
        ' PTOT, like TR, TX, X1 and PO, is declared without As, so it is Object. Every expression
        ' that uses these names is resolved at run time, just as in ENTALPIA.
        Dim PTOT
        ' P is scaled by 1.019715766 before the 1 is added, while ENTALPIA adds 1 to P as given.
        ' So the two formulas round-trip exactly only when P is 0.
        PTOT = P * 1.019715766
        ' Named TX because Visual Basic names ignore case, and X would collide with the parameter
        ' x.
        TR = 273.15 + T : TX = 647.27 - TR
        ' This is the same saturation correlation as in ENTALPIA, with the divisions folded into
        ' the constants (5.86826/1000 = 0.00586826). A change to one copy must be made in the
        ' other, or the humidity here no longer inverts W.
        X1 = -TX / TR * ((3.2437814 + TX * 0.00586826 + TX ^ 3 * 1.1702379E-08) / (1 + TX * 0.0021878462))
        ' Only the inline base-10 logarithm differs from the PO line in ENTALPIA, so the same T
        ' gives the same PO. With P = 0, H exceeds 1 and UmRelOut exceeds 100 exactly when x is
        ' larger than the W that ENTALPIA gives for U = 1 at that T: H > 1 means x > PO·(x +
        ' 804.4), that is x > 804.4·PO/(1 − PO).
        PO = 10 ^ (X1 + (Math.Log(218.167) / Math.Log(10)))
        ' H is passed ByVal, so this assignment never reaches the caller; the result leaves only
        ' through UmRelOut. H is the vapour partial pressure x·(PTOT+1)/(x+804.4) divided by PO,
        ' which inverts the W formula in ENTALPIA. With T = 20, P = 0 and x = 18.985 it gives
        ' 18.985/(0.02306 × 823.385) = 1.00, so UmRelOut = 100. With x = 9.49 it gives about 50.6.
        H = ((x / PO) * (PTOT + 1)) / (x + 804.4) : UmRelOut = H * 100
    End Sub

    '*******************************************************************
    '******************************************************************
    Public Sub RESAFRIG(ByVal TEV, ByVal TCC)

        '   RAFFREDDAMENTO PROGETTUALE

        If (GammaDryer) = "SGB" Then
            ' Capacity and power use the same nine-term surface in TEV and TCC: constant, TEV,
            ' TEV², TCC, TCC², TEV·TCC, TEV²·TCC, TCC²·TEV and TCC²·TEV². The terms are weighted
            ' by PR(1..9) for capacity and PA(1..9) for power, then multiplied by 0.86. COMP1 must
            ' have loaded PR and PA before this runs. Example with model 19 at TEV = 0, TCC = 40:
            ' the bracket is 10742.31 − 88.846 × 40 = 7188.46, and × 0.86 gives 6182.1 before any
            ' range factor.
            PRESA = R4 * 0.86 * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) _
                        + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))

            ' SGB, PSH and VHT all use this same form: R4 × polynomial × CorrezionePotenzaResa.
            PRESA = PRESA * CorrezionePotenzaResa

        End If


        ' The range tests are separate Ifs, not ElseIf. Since the names differ, at most one block
        ' runs, and the order of the blocks does not change the result.
        If (GammaDryer) = "NGB" Then
            ' NGB evaluates the same nine-term bracket over the same PR entries as the SGB block.
            ' For equal inputs, NGB's PRESA therefore differs from SGB's only by the factor RC.
            PRESA = R4 * 0.86 * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) _
                        + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
            ' NGB adds RC on top of the SGB form. With R4 = 2 and RC = 0.9, the model-19 example
            ' gives 6182.1 × 2 × 0.9 = 11127.8 before CorrezionePotenzaResa.
            PRESA = PRESA * CorrezionePotenzaResa * RC

        End If

        ' PSH uses R4, the polynomial and CorrezionePotenzaResa, with no RC. The PSH, SGB and VHT
        ' blocks are separate copies of one formula, so a change meant for all three has to be
        ' made in each of them.
        If (GammaDryer) = "PSH" Then
            PRESA = R4 * 0.86 * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) _
                        + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
            PRESA = PRESA * CorrezionePotenzaResa
        End If

        ' PGN stacks three factors on the polynomial. With R4 = 1, RC = 0.9, Corr_Resa = 0.95 and
        ' CorrezionePotenzaResa = 1, the model-19 figure of 6182.1 becomes 6182.1 × 0.9 × 0.95 =
        ' 5285.7.
        If (GammaDryer) = "PGN" Then
            PRESA = R4 * 0.86 * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) _
                        + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
            ' PGN is the only range that also applies Corr_Resa; the order of the factors does not
            ' matter.
            PRESA = PRESA * CorrezionePotenzaResa * RC * Corr_Resa
        End If

        ' QSR capacity scales with NComp. NComp = 2 turns the model-19 example into 2 × 6182.1 =
        ' 12364.2, and NComp = 0 makes PRESA 0. The same NComp multiplies Pass later, so for QSR
        ' the ratio PRESA/Pass stays the ratio of the PR bracket to the PA bracket.
        If (GammaDryer) = "QSR" Then
            ' QSR multiplies by NComp instead of R4 and skips CorrezionePotenzaResa. It is also
            ' the one range whose Pass is multiplied, by the same NComp further down.
            PRESA = NComp * 0.86 * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) _
                        + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
        End If

        ' With CorrezionePotenzaResa = 1, LCD's PRESA over Pass is simply the PR bracket over the
        ' PA bracket. For model 19 at TEV = 0, TCC = 40 that is 7188.46/2247.27 = 3.20.
        If (GammaDryer) = "LCD" Then
            ' LCD takes neither R4 nor NComp, so it is the single-compressor polynomial times the
            ' correction only.
            PRESA = 0.86 * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) _
                        + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
            PRESA = PRESA * CorrezionePotenzaResa
        End If

        ' VHT gives the same PRESA as SGB and PSH for equal PR, R4 and CorrezionePotenzaResa. No
        ' later line of this routine singles out any of these three ranges; only PGV and QSR are
        ' tested again.
        If (GammaDryer) = "VHT" Then
            PRESA = R4 * 0.86 * (PR(1) + TEV * PR(2) + TEV ^ 2 * PR(3) + TCC * PR(4) + TCC ^ 2 * PR(5) _
                        + TEV * TCC * PR(6) + TEV ^ 2 * TCC * PR(7) + TCC ^ 2 * TEV * PR(8) + TCC ^ 2 * TEV ^ 2 * PR(9))
            PRESA = PRESA * CorrezionePotenzaResa
        End If

        ' Ranges other than the seven above, PGV among them, leave PRESA holding whatever an
        ' earlier call set. The 1.2 below is still applied to that value unless the range is PGV.
        ' Capacity and power get the same 1.2, so their ratio does not depend on frequency. PGV is
        ' never scaled.
        If (HERTZ60 = 1 And GammaDryer <> "PGV") Then PRESA = PRESA * 1.2

        '    POTENZA ASSORBITA PROGETTUALE

        Pass = 0.86 * (PA(1) + TEV * PA(2) + TEV ^ 2 * PA(3) + TCC * PA(4) + TCC ^ 2 * PA(5) _
                        + TEV * TCC * PA(6) + TEV ^ 2 * TCC * PA(7) + TCC ^ 2 * TEV * PA(8) + TCC ^ 2 * TEV ^ 2 * PA(9))


        ' Pass takes none of R4, RC, Corr_Resa or CorrezionePotenzaResa. For every range except
        ' QSR it stays the figure for one compressor, even when PRESA was multiplied by R4. Model
        ' 17 at TEV = 0, TCC = 40: (876.92 + 18.4615 × 40) × 0.86 = 1389.2.
        If (GammaDryer) = "QSR" Then Pass = Pass * NComp

        ' The test is HERTZ60 = 1, so any other value, 60 included, leaves power unscaled. With
        ' HERTZ60 = 1 the model-17 figure of 1389.2 becomes 1389.2 × 1.2 = 1667.1.
        If (HERTZ60 = 1 And GammaDryer <> "PGV") Then Pass = Pass * 1.2

    End Sub
    '*******************************************************************

    'i = 13           COMPRESSORE EMBRACO PICCOLO PER CRIOSTATO 50Hz

    Public Sub COMP1(ByVal MODCP)
        ' No Case Else: a code that is not listed (2 or lower, 8, 12, 14, 15, 43 to 45, 47 to 49,
        ' 83 or higher) changes nothing. COMPRESSORE, PR and PA then keep the previous model's
        ' values, and RESAFRIG goes on rating that model. RESAFRIG reads only indices 1 to 9, and
        ' no case touches index 0.
        Select Case MODCP
            ' Coefficients of order 1E-15 and below add nothing measurable. PR(5) × 40² here is
            ' about −1.3E-11, against thousands from the other terms.
            Case 3
                ' COMPRESSORE receives the model string. Every listed case assigns it together
                ' with all nine PR and all nine PA entries, so choosing a listed code replaces the
                ' previous model completely and no coefficient survives from an earlier call.
                COMPRESSORE = "MANEUROP MTZ 28 JE"
                ' At TEV = 0 only PR(1), PR(4) and PR(5) contribute. For this model at TCC = 40
                ' the bracket is 10462.78 − 4314.22 = 6148.56, and × 0.86 gives 5287.8 before R4
                ' or any other factor.
                PR(1) = 10462.7795031
                PR(2) = 517.979813665
                PR(3) = 9.49285714286
                PR(4) = -107.855590062
                PR(5) = -7.95548167138E-15
                PR(6) = -5.33959627329
                PR(7) = -0.0978571428571
                PR(8) = -3.93851262232E-16
                PR(9) = -7.21799126003E-18
                ' Power at TEV = 0, TCC = 40 is (730.43 + 27.3913 × 40) × 0.86 = 1826.09 × 0.86 =
                ' 1570.4. PA(5), PA(8) and PA(9) are too small to count.
                PA(1) = 730.434782609
                PA(2) = 17.3913043478
                PA(3) = -0.695652173913
                PA(4) = 27.3913043478
                PA(5) = -1.3874399676E-15
                PA(6) = 0.652173913043
                PA(7) = -0.260869565217
                PA(8) = -3.30342849429E-17
                PA(9) = 1.32137139772E-18
            Case 4
                COMPRESSORE = "MANEUROP MT 36 JG"
                ' These entries obey PR(6)/PR(2) = PR(7)/PR(3) = PR(4)/PR(1) = −0.00525 and
                ' PR(8)/PR(2) = PR(9)/PR(3) = PR(5)/PR(1) ≈ −3.571E-05. Capacity therefore equals
                ' (11493.11 + 475.15·TEV + 5.2452·TEV²) × (1 − 0.00525·TCC − 3.571E-05·TCC²). At
                ' TEV = 0, TCC = 40 that is 11493.11 × 0.73286 = 8422.8.
                PR(1) = 11493.1129477
                PR(2) = 475.151515152
                PR(3) = 5.24517906336
                PR(4) = -60.3388429752
                PR(5) = -0.410468319559
                PR(6) = -2.49454545455
                PR(7) = -0.0275371900826
                PR(8) = -0.0169696969697
                PR(9) = -0.000187327823691
                ' Power also factors, as (1730.65 + 23.871·TEV) × (1 + 0.0067568·TCC +
                ' 0.00013514·TCC²); the TEV² entries are below 1E-15. At TEV = 0, TCC = 40 the
                ' bracket is 1730.65 × 1.48649 = 2572.6, or 2212.4 after × 0.86.
                PA(1) = 1730.64516129
                PA(2) = 23.8709677419
                PA(3) = -8.28190562724E-16
                PA(4) = 11.6935483871
                PA(5) = 0.233870967742
                PA(6) = 0.161290322581
                PA(7) = -5.59588218057E-18
                PA(8) = 0.00322580645161
                PA(9) = -1.11917643611E-19
            Case 5
                COMPRESSORE = "MANEUROP MT 64 HM"
                ' At TEV = 0, TCC = 40 capacity is 21004.94 − 7132.99 + 160.83 = 14032.78, or
                ' 12068.2 after × 0.86. PR(5) is positive, so at TEV = 0 the slope in TCC flattens
                ' as TCC rises: it is −178.32 at TCC = 0 and −170.28 at TCC = 40.
                PR(1) = 21004.9397198
                PR(2) = 949.818181818
                PR(3) = 14.6387748452
                PR(4) = -178.324861518
                PR(5) = 0.100521342457
                PR(6) = -8.06363636364
                PR(7) = -0.124278266536
                PR(8) = 0.00454545454545
                PR(9) = 7.0055392636E-05
                ' Power factors as (700 + 11.4286·TEV − 0.2857·TEV²) × (1 + 0.15333·TCC −
                ' 0.00066667·TCC²). At TEV = 0, TCC = 40 the second factor is 1 + 6.1333 − 1.0667
                ' = 6.0667, so the bracket is 4246.7 and Pass is 3652.1 before any HERTZ60
                ' scaling.
                PA(1) = 700
                PA(2) = 11.4285714286
                PA(3) = -0.285714285714
                PA(4) = 107.333333333
                PA(5) = -0.466666666667
                PA(6) = 1.75238095238
                PA(7) = -0.0438095238095
                PA(8) = -0.00761904761905
                PA(9) = 0.000190476190476
            ' To the digits shown, the PR and PA values for code 6 agree with those of code 23, so
            ' the two codes rate almost identically. At TEV = 0, TCC = 40 both give a capacity
            ' bracket of 21309.87 and a power bracket of 6148.65.
            Case 6
                COMPRESSORE = "MANEUROP MT 200 HSS"
                PR(1) = 36559.86842
                PR(2) = 1668.16886
                PR(3) = 25.97149123
                PR(4) = -445.460526
                PR(5) = 1.605263158
                PR(6) = -20.3256579
                PR(7) = -0.31644737
                PR(8) = 0.073245614
                PR(9) = 0.0011403509
                PA(1) = 3216.216216
                PA(2) = 45.94594595
                PA(3) = -1.83783784
                PA(4) = 63.85135135
                PA(5) = 0.236486486
                PA(6) = 0.9121621622
                PA(7) = -0.03648647
                PA(8) = 0.003378378
                PA(9) = -0.000135135
            ' Code 7 likewise matches code 24 to the shown digits. At TEV = 0, TCC = 40 the
            ' capacity bracket is 44536.91 − 18040.27 + 1288.59 = 27785.24, or 23895.3 after ×
            ' 0.86. The power bracket is 8076.14, or 6945.5.
            Case 7
                COMPRESSORE = "MANEUROP MT 250 HUU"
                PR(1) = 44536.9127
                PR(2) = 1985.60402
                PR(3) = 33.4026845
                PR(4) = -451.00671
                PR(5) = 0.80536913
                PR(6) = -20.107382
                PR(7) = -0.338255
                PR(8) = 0.03590604
                PR(9) = 0.00060403
                PA(1) = 2441.62436
                PA(2) = 32.9949238
                PA(3) = -0.2639593
                PA(4) = 159.64467
                PA(5) = -0.4695431
                PA(6) = 2.15736041
                PA(7) = -0.0172588
                PA(8) = -0.00634518
                PA(9) = 5.076E-05
            ' PR for code 9 matches code 25, but PA does not. PA(1) is negative, so at TEV = TCC =
            ' 0 Pass is 0.86 × −92.74 = −79.8. At TEV = 0, TCC = 40 the power bracket is −92.74 +
            ' 12056.45 − 2225.81 = 9737.90, against 10103.23 for code 25.
            Case 9
                COMPRESSORE = "MANEUROP MT 320 HWW"
                PR(1) = 57463.63635
                PR(2) = 2558.181817
                PR(3) = 45.81818181
                PR(4) = -627.75401
                PR(5) = 1.60962567
                PR(6) = -27.946524
                PR(7) = -0.50053476
                PR(8) = 0.07165775
                PR(9) = 0.00128342
                PA(1) = -92.7419363
                PA(2) = -1.53225808
                PA(3) = 0.01612903
                PA(4) = 301.4112
                PA(5) = -1.39112903
                PA(6) = 4.97983871
                PA(7) = -0.05241935
                PA(8) = -0.02298387
                PA(9) = 0.00024194
            Case 10
                COMPRESSORE = "MANEUROP MT 22 JC4"
                ' At TEV = 0, TCC = 40, capacity is 6666.47 − 1251.19 − 625.59 = 4789.69, or
                ' 4119.1 after × 0.86. Power is 1011.76 + 235.29 + 188.24 = 1435.29, or 1234.4.
                PR(1) = 6666.469193
                PR(2) = 355.5450236
                PR(3) = 3.23222749
                PR(4) = -31.2796208
                PR(5) = -0.39099526
                PR(6) = -1.66824644
                PR(7) = -0.01516588
                PR(8) = -0.02085308
                PR(9) = -0.00018957
                PA(1) = 1011.764705
                PA(2) = 11.06617647
                PA(3) = 0.316377647
                PA(4) = 5.88235285
                PA(5) = 0.11764706
                PA(6) = 0.06433824
                PA(7) = -0.00183824
                PA(8) = 0.00128676
                PA(9) = 3.676E-05
            Case 11
                COMPRESSORE = "MANEUROP MT 44 HJ"
                PR(1) = 13751.74825
                PR(2) = 640.1398601
                PR(3) = 11.9020979
                PR(4) = -80.1188811
                PR(5) = -0.478321678
                PR(6) = -3.72951049
                PR(7) = -0.069342657
                PR(8) = -0.022265734
                PR(9) = -0.000413986
                ' At TEV = 0, TCC = 40 the power bracket is 566.67 + 2738.89 − 377.78 = 2927.78,
                ' giving Pass = 2517.9. The capacity bracket is 13751.75 − 3204.76 − 765.31 =
                ' 9781.68, or 8412.2 after × 0.86.
                PA(1) = 566.6666667
                PA(2) = 7.5
                PA(3) = -0.166666667
                PA(4) = 68.47222222
                PA(5) = -0.236111111
                PA(6) = 0.90325
                PA(7) = -0.020138889
                PA(8) = -0.003125
                PA(9) = 6.94444E-05
            ' PA(3), PA(7) and PA(9) are 0, so power has no TEV² term and is linear in TEV at
            ' fixed TCC. At TEV = 0, TCC = 40, capacity is 1198.73 − 523.17 + 60.95 = 736.51
            ' (633.4 after × 0.86) and power is 483.98 − 263.13 + 150.36 = 371.20 (319.2).
            Case 13
                COMPRESSORE = "EMBRACO B 6165 E  50 Hz  R-22"
                PR(1) = 1198.730159
                PR(2) = 39.14603175
                PR(3) = 0.8615873016
                PR(4) = -13.0793651
                PR(5) = 0.0380952381
                PR(6) = -0.427123016
                PR(7) = -0.009400794
                PR(8) = 0.0012440476
                PR(9) = 2.7381E-05
                PA(1) = 483.9759036
                PA(2) = 6.204819277
                PA(3) = 0
                PA(4) = -6.57831325
                PA(5) = 0.0939759036
                PA(6) = -0.084337349
                PA(7) = 0
                PA(8) = 0.0012048193
                PA(9) = 0
            Case 16
                COMPRESSORE = "MANEUROP MTZ 28 JE4 50 Hz R-134a"
                PR(1) = 5987.647059
                PR(2) = 326.25
                PR(3) = 2.516406342
                PR(4) = -59.2647059
                PR(5) = 0.038235294
                PR(6) = -3.22916667
                PR(7) = -0.083578431
                PR(8) = -0.00208333
                PR(9) = -5.3922E-05
                ' As in code 13, PA(3), PA(7) and PA(9) are 0, so power is linear in TEV. At TEV =
                ' 0, TCC = 40 the power bracket is 139.29 + 1392.86 − 371.43 = 1160.71, so Pass =
                ' 998.2. The capacity bracket is 3678.24, or 3163.3.
                PA(1) = 139.2857143
                PA(2) = 2.142857143
                PA(3) = 0
                PA(4) = 34.82142857
                PA(5) = -0.232142857
                PA(6) = 0.5357142857
                PA(7) = 0
                PA(8) = -0.003571429
                PA(9) = 0
            Case 17
                COMPRESSORE = "MANEUROP MTZ 36 JG4 50 Hz R-134a"
                ' At TEV = 0, TCC = 40 capacity is 7520.14 − 1787.67 − 413.15 = 5319.32, or 4574.6
                ' after × 0.86. Against the 1389.2 of Pass worked in RESAFRIG, that is a ratio of
                ' 3.29.
                PR(1) = 7520.136986
                PR(2) = 351.6960616
                PR(3) = 7.455308219
                PR(4) = -44.6917808
                PR(5) = -0.258219178
                PR(6) = -2.0901113
                PR(7) = -0.044306507
                PR(8) = -0.0120762
                PR(9) = -0.000255993
                ' Only PA(1), PA(2), PA(4) and PA(6) are non-zero, so power is linear in each of
                ' TEV and TCC. At TEV = 0, TCC = 40 the bracket is 876.92 + 738.46 = 1615.38.
                PA(1) = 876.9230769
                PA(2) = 14.61538462
                PA(3) = 0
                PA(4) = 18.46153846
                PA(5) = 0
                PA(6) = -0.307692308
                PA(7) = 0
                PA(8) = 0
                PA(9) = 0
            Case 18
                COMPRESSORE = "MANEUROP MT 28 JE"
                PR(1) = 9429.538104
                PR(2) = 400.0605535
                PR(3) = 3.88408304
                PR(4) = -49.8053633
                PR(5) = -0.3049308
                PR(6) = -2.18295848
                PR(7) = -0.02119377
                PR(8) = -0.01336505
                PR(9) = -0.00012976
                ' PA(5), PA(8) and PA(9) are 0, so power is linear in TCC at fixed TEV. At TEV =
                ' 0, TCC = 40 it is 812.02 + 1146.38 = 1958.40, and Pass = 1684.2. Capacity is
                ' 9429.54 − 1992.21 − 487.89 = 6949.43, or 5976.5 after × 0.86.
                PA(1) = 812.0212764
                PA(2) = 7.77659574
                PA(3) = -0.03617021
                PA(4) = 28.65957447
                PA(5) = 0
                PA(6) = 0.27446809
                PA(7) = -0.0012766
                PA(8) = 0
                PA(9) = 0
            Case 19
                COMPRESSORE = "MANEUROP MT 32 JF"
                ' PR(5), PR(8) and PR(9) are 0, so capacity is linear in TCC for this model. The
                ' worked figure in RESAFRIG, 7188.46 at TEV = 0 and TCC = 40, comes from these
                ' values.
                PR(1) = 10742.30769
                ' The six non-zero PR entries satisfy PR(6)/PR(2) = PR(7)/PR(3) = PR(4)/PR(1) ≈
                ' −0.0082707. Capacity is therefore (10742.31 + 468.91·TEV + 8.5256·TEV²) × (1 −
                ' 0.0082707·TCC). At TCC = 40 the second factor is 0.66917, and 10742.31 × 0.66917
                ' gives the 7188.5 used in RESAFRIG.
                PR(2) = 468.9102563
                PR(3) = 8.52564102
                PR(4) = -88.8461538
                PR(5) = 0
                PR(6) = -3.87820513
                PR(7) = -0.07051282
                PR(8) = 0
                PR(9) = 0
                ' At TEV = 0, TCC = 40 the power bracket is 655.45 + 1816.55 − 224.73 = 2247.27,
                ' so Pass is 1932.7 before any HERTZ60 scaling.
                PA(1) = 655.454545
                PA(2) = 10.56363636
                PA(3) = -0.33090909
                PA(4) = 45.41363638
                PA(5) = -0.14045455
                PA(6) = 0.73190909
                PA(7) = -0.02292727
                PA(8) = -0.0226364
                PA(9) = 7.091E-05
            Case 20
                COMPRESSORE = "MANEUROP MT 50 HK"
                ' At TEV = 0, TCC = 40 capacity is 14995.54 − 3198.84 − 954.88 = 10841.83, or
                ' 9324.0 after × 0.86.
                PR(1) = 14995.5399749
                PR(2) = 713.885516953
                PR(3) = 11.2012976141
                PR(4) = -79.9709083298
                PR(5) = -0.596797823357
                PR(6) = -3.80713687735
                PR(7) = -0.0597362913353
                PR(8) = -0.028411469234
                PR(9) = -0.00044579321892
                ' These nine values factor exactly. Power is (1156.25 + 20.3125·TEV − 0.3125·TEV²)
                ' × (1 + 0.054·TCC − 0.0002·TCC²), since PA(4) = 1156.25 × 0.054, PA(6) = 20.3125
                ' × 0.054, PA(8) = 20.3125 × −0.0002, and so on. At TEV = 0, TCC = 40 that is
                ' 1156.25 × 2.84 = 3283.75, and Pass = 2824.0.
                PA(1) = 1156.25
                PA(2) = 20.3125
                PA(3) = -0.3125
                PA(4) = 62.4375
                PA(5) = -0.23125
                PA(6) = 1.096875
                PA(7) = -0.016875
                PA(8) = -0.0040625
                PA(9) = 6.25E-05
            Case 21
                COMPRESSORE = "MANEUROP MT 80 HP"
                ' At TEV = 0, TCC = 40 capacity is 26938.53 − 10040.47 + 682.91 = 17580.98, or
                ' 15119.6 after × 0.86.
                PR(1) = 26938.5284061
                PR(2) = 1158.24342451
                PR(3) = 16.2101788532
                PR(4) = -251.011638611
                PR(5) = 0.426821409784
                PR(6) = -10.7924447659
                PR(7) = -0.151045502367
                PR(8) = 0.0183515255129
                PR(9) = 0.000256838506049
                ' PA(4) and PA(5) are both positive, so at fixed TEV power rises with TCC at an
                ' increasing rate. The entries factor as (4004.58 + 62.366·TEV − 0.65649·TEV²) ×
                ' (1 + 0.0017442·TCC + 0.00017442·TCC²). At TEV = 0, TCC = 40 that is 4004.58 ×
                ' 1.34884 = 5401.5, and Pass = 4645.3.
                PA(1) = 4004.58015267
                PA(2) = 62.3664122137
                PA(3) = -0.656488549618
                PA(4) = 6.98473282443
                PA(5) = 0.698473282443
                PA(6) = 0.108778625954
                PA(7) = -0.00114503816794
                PA(8) = 0.0108778625954
                PA(9) = -0.000114503816794

            Case 22
                COMPRESSORE = "MANEUROP MT 56 HL"
                PR(1) = 17553.40149
                PR(2) = 767.8104089
                PR(3) = 10.30185874
                PR(4) = -110.671561
                PR(5) = -0.445929368
                PR(6) = -4.84092937
                PR(7) = -0.064951673
                PR(8) = -0.019505576
                PR(9) = -0.00026171
                ' At TEV = 0, TCC = 40 the capacity bracket is 17553.40 − 4426.86 − 713.49 =
                ' 12413.05 (10675.2 after × 0.86). The power bracket is 1749.46 + 1607.61 + 378.26
                ' = 3735.33 (3212.4).
                PA(1) = 1749.456522
                PA(2) = 22.11956522
                PA(3) = -0.402173913
                PA(4) = 40.19021739
                PA(5) = 0.2364130434
                PA(6) = 0.5081521739
                PA(7) = -0.00923913
                PA(8) = 0.0029891304
                PA(9) = -5.4348E-05

            Case 23
                COMPRESSORE = "MANEUROP MT 100 HS"
                ' Code 23 carries these values to more digits than code 6. Power factors as
                ' (3216.22 + 45.946·TEV − 1.83784·TEV²) × (1 + 0.019853·TCC + 7.3529E-05·TCC²). At
                ' TCC = 40 the second factor is 1.91176, which gives the bracket of 6148.65 at TEV
                ' = 0.
                PR(1) = 36559.8684211
                PR(2) = 1668.16885965
                PR(3) = 25.9714912281
                PR(4) = -445.460526316
                PR(5) = 1.60526315789
                PR(6) = -20.3256578947
                PR(7) = -0.316447368421
                PR(8) = 0.0732456140351
                PR(9) = 0.00114035087719
                PA(1) = 3216.21621622
                PA(2) = 45.9459459459
                PA(3) = -1.83783783784
                PA(4) = 63.8513513514
                PA(5) = 0.236486486486
                PA(6) = 0.912162162162
                PA(7) = -0.0364864864865
                PA(8) = 0.00337837837838
                PA(9) = -0.000135135135135

            Case 24
                COMPRESSORE = "MANEUROP MT 125 HU"
                ' Worked at TEV = 5, TCC = 40, the nine capacity terms are 44536.91 + 9928.02 +
                ' 835.07 − 18040.27 + 1288.59 − 4021.48 − 338.26 + 287.25 + 24.16. They sum to
                ' 34500.0, which is 29670.0 after × 0.86.
                PR(1) = 44536.9127517
                PR(2) = 1985.60402685
                PR(3) = 33.4026845638
                PR(4) = -451.006711409
                PR(5) = 0.805369127517
                PR(6) = -20.1073825503
                PR(7) = -0.338255033557
                PR(8) = 0.0359060402685
                PR(9) = 0.000604026845638
                PA(1) = 2441.62436548
                PA(2) = 32.9949238579
                PA(3) = -0.263959390863
                PA(4) = 159.644670051
                PA(5) = -0.469543147208
                PA(6) = 2.15736040609
                PA(7) = -0.0172588832487
                PA(8) = -0.00634517766497
                PA(9) = 5.07614213198E-05
            Case 25
                COMPRESSORE = "MANEUROP MT 160 HW"
                ' Code 9 shares these PR values. At TEV = 0, TCC = 40 the capacity bracket is
                ' 57463.64 − 25110.16 + 2575.40 = 34928.88, or 30038.8 after × 0.86.
                PR(1) = 57463.6363636
                PR(2) = 2558.18181818
                PR(3) = 45.8181818182
                PR(4) = -627.754010695
                PR(5) = 1.60962566845
                PR(6) = -27.9465240642
                PR(7) = -0.500534759358
                PR(8) = 0.0716577540107
                PR(9) = 0.00128342245989
                ' Power factors as (2245.16 + 32.903·TEV − 0.3871·TEV²) × (1 + 0.10417·TCC −
                ' 0.00041667·TCC²). At TEV = 0, TCC = 40 the second factor is 1 + 4.1667 − 0.6667
                ' = 4.5, giving 10103.23 and Pass = 8688.8.
                PA(1) = 2245.16129032
                PA(2) = 32.9032258065
                PA(3) = -0.387096774194
                PA(4) = 233.870967742
                PA(5) = -0.935483870968
                PA(6) = 3.42741935484
                PA(7) = -0.0403225806452
                PA(8) = -0.0137096774194
                PA(9) = 0.000161290322581

            Case 26
                COMPRESSORE = "EMBRACO J 7231 E"
                ' PA(5), PA(8) and PA(9) are 0, so power is linear in TCC. At TEV = 0, TCC = 40,
                ' capacity is 6177.91 − 3872.56 + 856.00 = 3161.35 (2718.8 after × 0.86) and power
                ' is 421.6 + 750.72 = 1172.32 (1008.2).
                PR(1) = 6177.907
                PR(2) = 308.9
                PR(3) = 2.686
                PR(4) = -96.814
                PR(5) = 0.535
                PR(6) = -4.837
                PR(7) = -0.04209
                PR(8) = 0.02674
                PR(9) = 0.00023
                PA(1) = 421.6
                PA(2) = 6.355
                PA(3) = -0.155
                PA(4) = 18.768
                PA(5) = 0
                PA(6) = 0.2829
                PA(7) = -0.0069
                PA(8) = 0
                PA(9) = 0

            Case 27
                COMPRESSORE = "EMBRACO E 7213 F"
                ' PR(5), PR(8) and PR(9) are 0, so capacity is linear in TCC; PA(3), PA(7) and
                ' PA(9) are 0, so power is linear in TEV. At TEV = 0, TCC = 40, capacity is
                ' 2450.82 − 919.06 = 1531.76 (1317.3) and power is 75.29 + 640 − 150.59 = 564.71
                ' (485.6).
                PR(1) = 2450.823529
                PR(2) = 87.52941176
                PR(3) = 3.50117647
                PR(4) = -22.9764706
                PR(5) = 0
                PR(6) = -0.82058823
                PR(7) = -0.03282353
                PR(8) = 0
                PR(9) = 0
                PA(1) = 75.29411765
                PA(2) = 0.94117647
                PA(3) = 0
                PA(4) = 16
                PA(5) = -0.09411764
                PA(6) = 0.2
                PA(7) = 0
                PA(8) = -0.00117647
                PA(9) = 0

            Case 28
                COMPRESSORE = "EMBRACO E 6210 E"
                ' At TEV = 0, TCC = 40 capacity is 1492.27 − 269.23 − 144.47 = 1078.57 (927.6
                ' after × 0.86). Power is 254.49 + 112.27 + 44.91 = 411.67 (354.0).
                PR(1) = 1492.268314
                PR(2) = 64.9858782
                PR(3) = 0.032091791
                PR(4) = -6.73080318
                PR(5) = -0.090291262
                PR(6) = -0.293115622
                PR(7) = -0.000144748
                PR(8) = -0.003932039
                PR(9) = -1.941E-06
                PA(1) = 254.4869215
                PA(2) = 3.721529175
                PA(3) = -0.043782696
                PA(4) = 2.806841046
                PA(5) = 0.0280684105
                PA(6) = 0.0410462777
                PA(7) = -0.000482897
                PA(8) = 0.000410463
                PA(9) = -4.829E-06

            Case 29
                COMPRESSORE = "MANEUROP MTZ 40 JH4 50 Hz R-134a"
                PR(1) = 7196.666667
                PR(2) = 306
                PR(3) = 4.533333333
                PR(4) = -17.9102564
                PR(5) = -0.488461538
                PR(6) = -0.76153846
                PR(7) = -0.01128205
                PR(8) = -0.02076923
                PR(9) = -0.000307692
                ' PA(3), PA(7) and PA(9) are 0, so power is linear in TEV. At TEV = 0, TCC = 40
                ' the power bracket is 139.53 + 1953.49 − 372.09 = 1720.93 (1480.0). Capacity is
                ' 7196.67 − 716.41 − 781.54 = 5698.72 (4900.9).
                PA(1) = 139.5348837
                PA(2) = 2.093023258
                PA(3) = 0
                PA(4) = 48.8372093
                PA(5) = -0.23255814
                PA(6) = 0.732558139
                PA(7) = 0
                PA(8) = -0.003488372
                PA(9) = 0

            Case 30
                COMPRESSORE = "MANEUROP MTZ 32 JF"
                PR(1) = 11503.6863824
                PR(2) = 565.163686382
                PR(3) = 9.61980742779
                PR(4) = -111.325997249
                PR(5) = -0.078954607978
                PR(6) = -5.46932599725
                PR(7) = -0.0930949105915
                PR(8) = -0.00387895460798
                PR(9) = -6.60247592847E-05
                ' Apart from entries below 1E-14, power uses only PA(1), PA(2), PA(4) and PA(6).
                ' These factor as (1015.38 + 16.923·TEV) × (1 + 0.027273·TCC). At TEV = 0, TCC =
                ' 40 that is 1015.38 × 2.0909 = 2123.08, and Pass = 1825.9.
                PA(1) = 1015.38461538
                PA(2) = 16.9230769231
                PA(3) = -1.40912922356E-15
                PA(4) = 27.6923076923
                PA(5) = -3.90312782095E-16
                PA(6) = 0.461538461538
                PA(7) = -3.84307970063E-17
                PA(8) = -6.50521303491E-18
                PA(9) = 5.41667796859E-34

            Case 31
                COMPRESSORE = "MANEUROP MTZ 44 HJ"
                PR(1) = 15843.1364956
                PR(2) = 810.807357212
                PR(3) = 15.3130687318
                PR(4) = -139.838334947
                PR(5) = -0.312487899322
                PR(6) = -7.15653436592
                PR(7) = -0.135159728945
                PR(8) = -0.0159922555663
                PR(9) = -0.000302032913843
                ' PA(3) and PA(7) are positive, so power also rises with TEV². Ignoring entries
                ' below 1E-15, power is (1414.29 + 12.857·TEV + 0.85714·TEV²) × (1 +
                ' 0.026667·TCC). At TEV = −10, TCC = 40 that is (1414.29 − 128.57 + 85.71) ×
                ' 2.0667 = 2834.3.
                PA(1) = 1414.28571429
                PA(2) = 12.857142857143
                PA(3) = 0.857142857143
                PA(4) = 37.7142857143
                PA(5) = -2.88884821826E-16
                PA(6) = 0.342857142857
                PA(7) = 0.0228571428571
                PA(8) = -2.62622565296E-17
                PA(9) = -1.75081910197E-18
            Case 32
                COMPRESSORE = "MANEUROP MTZ 50 HK"
                PR(1) = 18362.5423729
                PR(2) = 930.050847458
                PR(3) = 17.4881355932
                PR(4) = -172.662711864
                PR(5) = -0.195762711864
                PR(6) = -8.74525423729
                PR(7) = -0.164440677966
                PR(8) = -0.00991525423729
                PR(9) = -0.000186440677966
                ' Ignoring entries below 1E-14, power is (1850 + 30·TEV) × (1 + 0.02·TCC), since
                ' 1850 × 0.02 = 37 and 30 × 0.02 = 0.6. At TEV = −10, TCC = 40 that is 1550 × 1.8
                ' = 2790, and Pass = 2399.4.
                PA(1) = 1850
                PA(2) = 30
                PA(3) = 1.2490009027E-15
                PA(4) = 37
                PA(5) = 1.0013199986E-15
                PA(6) = 0.6
                PA(7) = 2.49800180541E-17
                PA(8) = 1.62376215989E-17
                PA(9) = 6.76026801158E-34
            Case 33
                COMPRESSORE = "MANEUROP MTZ 80 HP"
                ' At TEV = 0, TCC = 40 capacity is 29374.31 − 10574.43 − 509.61 = 18290.27, or
                ' 15729.6 after × 0.86.
                PR(1) = 29374.3079316
                PR(2) = 1384.57024365
                PR(3) = 23.7136340073
                PR(4) = -264.360808709
                PR(5) = -0.318506998445
                PR(6) = -12.4607568688
                PR(7) = -0.213416277864
                PR(8) = -0.0150129600829
                PR(9) = -0.00025712804562
                ' Ignoring entries below 1E-14, power is (3368.66 + 66.269·TEV) × (1 +
                ' 0.016216·TCC). At TEV = 0, TCC = 40 the bracket is 3368.66 × 1.64865 = 5553.7,
                ' and Pass = 4776.2.
                PA(1) = 3368.65671642
                PA(2) = 66.2686567164
                PA(3) = -3.0655411874E-17
                PA(4) = 54.6268656716
                PA(5) = -2.28377023239E-15
                PA(6) = 1.07462686567
                PA(7) = -4.97114787146E-19
                PA(8) = -4.49266275224E-17
                PA(9) = 2.07827401225E-35
            Case 34
                COMPRESSORE = "MANEUROP MTZ 100 HS"
                PR(1) = 36680.3021148
                PR(2) = 1810.87613293
                PR(3) = 35.4126888218
                PR(4) = -355.237160121
                PR(5) = -0.275377643505
                PR(6) = -17.5377643505
                PR(7) = -0.342960725076
                PR(8) = -0.0135951661631
                PR(9) = -0.00026586102719
                ' Power factors fully, as (2028.57 + 40·TEV − 1.14286·TEV²) × (1 + 0.061364·TCC −
                ' 0.00022727·TCC²). At TCC = 40 the second factor is 1 + 2.45455 − 0.36364 =
                ' 3.09091, so at TEV = 0 the bracket is 6270.13 and Pass = 5392.3.
                PA(1) = 2028.57142857
                PA(2) = 40
                PA(3) = -1.14285714286
                PA(4) = 124.480519481
                PA(5) = -0.461038961039
                PA(6) = 2.45454545455
                PA(7) = -0.0701298701299
                PA(8) = -0.00909090909091
                PA(9) = 0.00025974025974
            Case 35
                COMPRESSORE = "MANEUROP MTZ 125 HU"
                PR(1) = 47400.8647232
                PR(2) = 2211.2610549
                PR(3) = 40.913200131
                PR(4) = -439.50196528
                PR(5) = -0.438306583688
                PR(6) = -20.5028660334
                PR(7) = -0.379348182116
                PR(8) = -0.0204471012119
                PR(9) = -0.000378316410088
                ' At TEV = 0, TCC = 40, power is 2694.95 + 6133.33 − 743.43 = 8084.85 (6953.0
                ' after × 0.86). Capacity is 47400.86 − 17580.08 − 701.29 = 29119.49 (25042.8).
                PA(1) = 2694.94949495
                PA(2) = 43.9393939394
                PA(3) = -0.585858585859
                PA(4) = 153.333333333
                PA(5) = -0.464646464646
                PA(6) = 2.5
                PA(7) = -0.0333333333333
                PA(8) = -0.00757575757576
                PA(9) = 0.00010101010101
            Case 36
                COMPRESSORE = "MANEUROP MTZ 160 HW"
                PR(1) = 56887.8085707
                PR(2) = 2537.01129074
                PR(3) = 43.8853990249
                PR(4) = -437.908134462
                PR(5) = -1.44896073903
                PR(6) = -19.5292789325
                PR(7) = -0.337818835001
                PR(8) = -0.0646189376443
                PR(9) = -0.00111778290993
                ' At TEV = 0, TCC = 40, power is 3230.77 + 8861.54 − 1476.92 = 10615.38 (9129.2
                ' after × 0.86). Capacity is 56887.81 − 17516.33 − 2318.34 = 37053.15 (31865.7).
                PA(1) = 3230.76923077
                PA(2) = 59.2307692308
                PA(3) = -1.07692307692
                PA(4) = 221.538461538
                PA(5) = -0.923076923077
                PA(6) = 4.06153846154
                PA(7) = -0.0738461538462
                PA(8) = -0.0169230769231
                PA(9) = 0.000307692307692
            Case 37
                COMPRESSORE = "MANEUROP SZ 185 "
                ' At TEV = 0, TCC = 40 capacity is 55852.45 − 9449.56 − 4803.52 = 41599.37
                ' (35775.5 after × 0.86). That is four times the power bracket of 10400 worked
                ' below.
                PR(1) = 55852.4506062
                PR(2) = 2271.24636282
                PR(3) = 35.2527031881
                PR(4) = -236.238886394
                PR(5) = -3.00220251459
                PR(6) = -9.60668163449
                PR(7) = -0.149108217333
                PR(8) = -0.122084912438
                PR(9) = -0.0018949169286
                ' Apart from terms below 1E-12, power here depends on TCC only. At TCC = 40 the
                ' bracket is 6000 − 400 + 4800 = 10400, and × 0.86 gives 8944 for any TEV.
                PA(1) = 6000
                PA(2) = -1.38248387097E-13
                PA(3) = -2.92074057248E-15
                PA(4) = -10
                PA(5) = 3
                PA(6) = 2.30413978495E-16
                PA(7) = 4.86790095412E-18
                PA(8) = -6.91241935486E-17
                PA(9) = -1.46037028624E-18
            Case 38
                COMPRESSORE = "MANEUROP MTZ 64 HM "
                PR(1) = 23834.3905636
                PR(2) = 1197.68807339
                PR(3) = 21.4867627758
                PR(4) = -233.162516383
                PR(5) = -0.078505897772
                PR(6) = -11.7165137615
                PR(7) = -0.210196592398
                PR(8) = -0.00394495412844
                PR(9) = -7.07732634338E-05
                ' Power factors as (1536.54 + 35.962·TEV − 0.65385·TEV²) × (1 + 0.055882·TCC −
                ' 0.00029412·TCC²). At TEV = 0, TCC = 40 that is 1536.54 × 2.76471 = 4248.08, and
                ' Pass = 3653.3. Capacity there is 23834.39 − 9326.50 − 125.61 = 14382.28
                ' (12368.8).
                PA(1) = 1536.53846154
                PA(2) = 35.9615384615
                PA(3) = -0.653846153846
                PA(4) = 85.8653846154
                PA(5) = -0.451923076923
                PA(6) = 2.00961538462
                PA(7) = -0.0365384615385
                PA(8) = -0.0105769230769
                PA(9) = 0.000192307692308
            Case 39
                COMPRESSORE = "MANEUROP MTZ 36 JG "
                PR(1) = 12616.422569
                PR(2) = 585.356542617
                PR(3) = 9.47178871549
                PR(4) = -107.135654262
                PR(5) = -0.239855942377
                PR(6) = -4.97070828331
                PR(7) = -0.0804321728691
                PR(8) = -0.0111284513806
                PR(9) = -0.000180072028812
                ' Ignoring entries below 1E-14, power is (2333.33 + 33.333·TEV) × (1 − 0.006·TCC +
                ' 0.0002·TCC²). The second factor is lowest at TCC = 15, where it is 0.955; at TCC
                ' = 40 it is 1.08. So at TEV = 0 the bracket is 2520, and Pass = 2167.2.
                PA(1) = 2333.33333333
                PA(2) = 33.3333333333
                PA(3) = -1.48029736617E-15
                PA(4) = -14
                PA(5) = 0.466666666667
                PA(6) = -0.2
                PA(7) = 8.881784197E-18
                PA(8) = 0.00666666666667
                PA(9) = -2.96059473233E-19
            Case 40
                COMPRESSORE = "EMBRACO BP5132Z"
                ' PA(5), PA(8) and PA(9) are 0, so power is linear in TCC, while the positive
                ' PA(3) and PA(7) add a TEV² term. At TEV = 0, TCC = 40, capacity is 523.48 −
                ' 219.13 + 19.48 = 323.83 (278.5) and power is 93.98 + 47.22 = 141.20 (121.4).
                PR(1) = 523.4782609
                PR(2) = 22.24782609
                PR(3) = 0.4113043478
                PR(4) = -5.47826087
                PR(5) = 0.012173913
                PR(6) = -0.232826087
                PR(7) = -0.004304348
                PR(8) = 0.0005173913
                PR(9) = 9.5652E-06
                PA(1) = 93.97922849
                PA(2) = 1.781305638
                PA(3) = 0.024569733
                PA(4) = 1.18041543
                PA(5) = 0
                PA(6) = 0.0223738872
                PA(7) = 0.0003086053
                PA(8) = 0
                PA(9) = 0
            Case 41
                COMPRESSORE = "EMBRACO B5144Z "
                ' At TEV = 0, TCC = 40 capacity is 751.1 − 316.68 + 32.48 = 466.90 (401.5 after ×
                ' 0.86). Power is 168.25 + 48.85 − 7.24 = 209.86 (180.5).
                PR(1) = 751.1
                PR(2) = 32.745
                PR(3) = 0.407
                PR(4) = -7.917
                PR(5) = 0.0203
                PR(6) = -0.34515
                PR(7) = -0.00429
                PR(8) = 0.000885
                PR(9) = 1.1E-05
                PA(1) = 168.2489627
                PA(2) = 3.395850622
                PA(3) = 0.0308713693
                PA(4) = 1.221161826
                PA(5) = -0.004522822
                PA(6) = 0.0246473029
                PA(7) = 0.0002240664
                PA(8) = -9.1286E-05
                PA(9) = -8.3E-07
            Case 42
                COMPRESSORE = "EMBRACO B6170Z "
                ' Both sets factor. Capacity is (1107.07 + 49.240·TEV + 0.46896·TEV²) × (1 −
                ' 0.0080586·TCC). Power is (179.17 + 3.0522·TEV + 0.022609·TEV²) × (1 +
                ' 0.015385·TCC). At TEV = 0, TCC = 40 they give 750.2 and 289.4, which are 645.2
                ' and 248.9 after × 0.86.
                PR(1) = 1107.07362
                PR(2) = 49.2404908
                PR(3) = 0.4689570552
                PR(4) = -8.92147239
                PR(5) = 0
                PR(6) = -0.396809816
                PR(7) = -0.003779141
                PR(8) = 0
                PR(9) = 0
                PA(1) = 179.173913
                PA(2) = 3.052173913
                PA(3) = 0.0226086957
                PA(4) = 2.756521739
                PA(5) = 0
                PA(6) = 0.0469565217
                PA(7) = 0.0003478261
                PA(8) = 0
                PA(9) = 0
            Case 46
                COMPRESSORE = "ELECTROLUX  GS 34 TB 50 Hz  R-134a"
                ' At TEV = 0, TCC = 40 capacity is 5530.20 − 2438.04 + 211.43 = 3303.58, or 2841.1
                ' after × 0.86.
                PR(1) = 5530.196124
                PR(2) = 220.5787434
                PR(3) = 2.516406342
                PR(4) = -60.9510863
                PR(5) = 0.132143277
                PR(6) = -2.43110981
                PR(7) = -0.027734586
                PR(8) = 0.0052706988
                PR(9) = 6.01292E-05

                ' PA(2) is negative and PA(3) positive, so at TCC = 0 power is lowest near TEV =
                ' 2.33755/(2 × 1.54278) ≈ 0.76. At TEV = 0, TCC = 40 the power bracket is 1358.12
                ' − 676.61 + 415.77 = 1097.28 (943.7).
                PA(1) = 1358.118143
                PA(2) = -2.33755274
                PA(3) = 1.54278481
                PA(4) = -16.9151899
                PA(5) = 0.2598565401
                PA(6) = 0.0291139241
                PA(7) = -0.01921519
                PA(8) = -0.000447257
                PA(9) = 0.0002951899

            Case 50
                COMPRESSORE = "ELECTROLUX GP 14 TB"
                PR(1) = 1585.392321
                PR(2) = 71.87111853
                PR(3) = 0.130083472
                PR(4) = -8.9524207
                PR(5) = -0.065108514
                PR(6) = -0.405843072
                PR(7) = -0.00073456
                PR(8) = -0.002951586
                PR(9) = -5.342E-06

                ' Only PA(1), PA(2), PA(4) and PA(6) are non-zero, and they factor as (259.42 +
                ' 5.6163·TEV) × (1 + 0.017391·TCC). At TEV = 0, TCC = 40 that is 259.42 × 1.69565
                ' = 439.88, and Pass = 378.3.
                PA(1) = 259.4186047
                PA(2) = 5.61627907
                PA(3) = 0
                PA(4) = 4.511627907
                PA(5) = 0
                PA(6) = 0.097674419
                PA(7) = 0
                PA(8) = 0
                PA(9) = 0

            Case 51
                COMPRESSORE = "COPELAND DMRH750"
                ' PR(4) is small beside PR(5) here, so at TEV = 0 the TCC² term accounts for most
                ' of the drop in capacity. At TCC = 40 capacity is 24087.98 − 1479.81 − 3288.46 =
                ' 19319.71, or 16615.0 after × 0.86.
                PR(1) = 24087.98076
                PR(2) = 971.9711538
                PR(3) = 14.08653846
                PR(4) = -36.9951923
                PR(5) = -2.05528846
                PR(6) = -1.49278846
                PR(7) = -0.021634615
                PR(8) = -0.082932692
                PR(9) = -0.001201923

                ' Power factors exactly as (928.571 + 15.714·TEV − 0.28571·TEV²) × (1 + 0.145·TCC
                ' − 0.0005·TCC²). At TCC = 40 the second factor is 1 + 5.8 − 0.8 = 6.0, so at TEV
                ' = 0 the bracket is 5571.43 and Pass = 4791.4.
                PA(1) = 928.5714285
                PA(2) = 15.71428571
                PA(3) = -0.285714285
                PA(4) = 134.6428571
                PA(5) = -0.464285714
                PA(6) = 2.278571428
                PA(7) = -0.041428571
                PA(8) = -0.007857142
                PA(9) = 0.0001428571

            Case 52
                COMPRESSORE = "COPELAND D9RC1000"
                PR(1) = 38653.44827
                PR(2) = 1531.551724
                PR(3) = 27.55172413
                PR(4) = -193.267241
                PR(5) = -2.05603448
                PR(6) = -7.65775862
                PR(7) = -0.13775862
                PR(8) = -0.081465517
                PR(9) = -0.00146551

                ' At TEV = 0, TCC = 40 the power bracket is 4040.22 + 2885.87 + 769.57 = 7695.65
                ' (6618.3 after × 0.86). Capacity is 38653.45 − 7730.69 − 3289.66 = 27633.10
                ' (23764.5).
                PA(1) = 4040.217391
                PA(2) = 11.41304347
                PA(3) = 4.108695652
                PA(4) = 72.14673913
                PA(5) = 0.4809782608
                PA(6) = 0.2038043478
                PA(7) = 0.0733695652
                PA(8) = 0.0013586956
                PA(9) = 0.0004891304

            Case 53
                COMPRESSORE = "COPELAND D9RS1500"
                PR(1) = 47847.05882
                PR(2) = 1901.994885
                PR(3) = 29.71867007
                PR(4) = -189.411764
                PR(5) = -2.47058823
                PR(6) = -7.52941176
                PR(7) = -0.117647058
                PR(8) = -0.09809718
                PR(9) = -0.00153452

                ' PA(1) is small beside PA(4) and PA(5), so at TEV = 0 power comes almost entirely
                ' from TCC. The bracket is 188.98 at TCC = 0 and 188.98 + 13228.35 − 3023.62 =
                ' 10393.70 at TCC = 40, which gives Pass = 8938.6.
                PA(1) = 188.9763779
                PA(2) = 2.362204724
                PA(3) = -0.031496062
                PA(4) = 330.7086614
                PA(5) = -1.88976377
                PA(6) = 4.133858267
                PA(7) = -0.05511811
                PA(8) = -0.023622047
                PA(9) = 0.0003149606

            Case 54
                COMPRESSORE = "COPELAND D4SA2000"
                ' At TEV = 0, TCC = 40 capacity is 64466.34 − 19305.78 − 399.43 = 44761.13
                ' (38494.6 after × 0.86). Power is 1238.02 + 12380.22 − 1890.11 = 11728.13
                ' (10086.2).
                PR(1) = 64466.33906
                PR(2) = 2417.284786
                PR(3) = 36.6894803
                PR(4) = -482.644593
                PR(5) = -0.249643755
                PR(6) = -18.0976529
                PR(7) = -0.274685666
                PR(8) = -0.00936085
                PR(9) = -0.000142078

                PA(1) = 1238.021978
                PA(2) = 15.83516483
                PA(3) = -0.287912087
                PA(4) = 309.5054945
                PA(5) = -1.18131868
                PA(6) = 3.958791208
                PA(7) = -0.071978
                PA(8) = -0.0151098
                PA(9) = 0.0002747252

            Case 55
                COMPRESSORE = "COPELAND D4SH2500"
                ' At TEV = 0, TCC = 40 capacity is 79584.36 − 22458.58 − 1261.53 = 55864.26
                ' (48043.3 after × 0.86). Power is 1870.75 + 15755.66 − 2557.00 = 15069.40
                ' (12959.7).
                PR(1) = 79584.36253
                PR(2) = 3031.402747
                PR(3) = 45.9449489
                PR(4) = -561.464399
                PR(5) = -0.788457027
                PR(6) = -21.3864215
                PR(7) = -0.324139721
                PR(8) = -0.0300326
                PR(9) = -0.000455185

                PA(1) = 1870.749063
                PA(2) = 25.87319429
                PA(3) = -0.404601391
                PA(4) = 393.8913857
                PA(5) = -1.59812734
                PA(6) = 5.447672552
                PA(7) = -0.0851899
                PA(8) = -0.0221027
                PA(9) = 0.0003456393

            Case 56
                COMPRESSORE = "COPELAND D6SA3000"
                ' At TEV = 0, TCC = 40 capacity is 94647.86 − 27058.76 − 1718.02 = 65871.08
                ' (56649.1 after × 0.86). Power is 2591.65 + 18899.38 − 3293.36 = 18197.67
                ' (15650.0).
                PR(1) = 94647.85622
                PR(2) = 3706.796846
                PR(3) = 56.32638158
                PR(4) = -676.4691
                PR(5) = -1.07376047
                PR(6) = -26.4932945
                PR(7) = -0.40257707
                PR(8) = -0.0420528
                PR(9) = -0.000639011

                PA(1) = 2591.647424
                PA(2) = 38.13055062
                PA(3) = -0.492007104
                PA(4) = 472.4844582
                PA(5) = -2.05834813
                PA(6) = 6.951598579
                PA(7) = -0.089698
                PA(8) = -0.00302841
                PA(9) = 0.0003907637

            Case 57
                COMPRESSORE = "COPELAND D6SH3500"
                ' With PR(5), PR(8) and PR(9) at 0, capacity factors as (118169.17 + 4400.69·TEV +
                ' 67.087·TEV²) × (1 − 0.0080155·TCC). At TEV = 0, TCC = 40 that is 118169.17 ×
                ' 0.67938 = 80281.7, or 69042.2 after × 0.86.
                PR(1) = 118169.1693
                PR(2) = 4400.687647
                PR(3) = 67.08670588
                PR(4) = -947.187882
                PR(5) = 0
                PR(6) = -35.2737529
                PR(7) = -0.537734117
                PR(8) = 0
                PR(9) = 0

                PA(1) = 4174.741229
                PA(2) = 56.44459881
                PA(3) = -0.678568947
                PA(4) = 554.2815213
                PA(5) = -1.92752691
                PA(6) = 7.49416464
                PA(7) = -0.0900937
                PA(8) = -0.0260611
                PA(9) = 0.0003133032

            Case 58
                COMPRESSORE = "COPELAND D6SJ4000"
                ' At TEV = 0, TCC = 40 capacity is 141357.49 − 45875.13 + 132.11 = 95614.47
                ' (82228.4 after × 0.86). Power is 4496.40 + 26959.65 − 3974.18 = 27481.87
                ' (23634.4).
                PR(1) = 141357.4901
                PR(2) = 5528.752941
                PR(3) = 87.94980392
                PR(4) = -1146.87828
                PR(5) = 0.08256862
                PR(6) = -44.8565294
                PR(7) = -0.713564705
                PR(8) = 0.003229411
                PR(9) = 5.13725E-05

                PA(1) = 4496.398243
                PA(2) = 65.21815519
                PA(3) = -0.899560761
                PA(4) = 673.9913616
                PA(5) = -2.4838653
                PA(6) = 9.775929721
                PA(7) = -0.134840409
                PA(8) = -0.0360058
                PA(9) = 0.0004966325

            Case 59
                COMPRESSORE = "COPELAND D8SH5000"
                ' PR(5) is positive, so at TEV = 0 capacity falls with TCC only up to TCC =
                ' 1784.42/(2 × 4.9567) = 180. At TCC = 40 it is 179929.33 − 71376.92 + 7930.77 =
                ' 116483.17, or 100175.5 after × 0.86.
                PR(1) = 179929.3269
                PR(2) = 7050.576923
                PR(3) = 104.7115385
                PR(4) = -1784.42307692
                PR(5) = 4.956730769
                PR(6) = -69.9230769
                PR(7) = -1.03846154
                PR(8) = 0.1942307692
                PR(9) = 0.0028846154

                ' At TEV = 0, TCC = 40 power is 6619.13 + 29124.17 − 3177.18 = 32566.12, or
                ' 28006.9 after × 0.86.
                PA(1) = 6619.130435
                PA(2) = 85.73913043
                PA(3) = -1.91304348
                PA(4) = 728.1043478
                PA(5) = -1.98573913
                PA(6) = 9.431304348
                PA(7) = -0.210434783
                PA(8) = -0.025721739
                PA(9) = 0.000573913

            Case 60
                COMPRESSORE = "COPELAND D8SJ6000"
                ' At TEV = 0, TCC = 40 capacity is 217923.66 − 89747.86 + 11239.14 = 139414.95, or
                ' 119896.9 after × 0.86.
                PR(1) = 217923.6595
                PR(2) = 8483.646113
                PR(3) = 134.3243968

                PR(4) = -2243.69638
                PR(5) = 7.024463807
                PR(6) = -87.3458445
                PR(7) = -1.38297587
                PR(8) = 0.273458445
                PR(9) = 0.0043297587

                ' PA(3) is negative while PA(7) and PA(9) are positive. The TEV² coefficient,
                ' −2.5054 + 0.1591·TCC + 0.00026415·TCC², therefore turns positive above TCC ≈
                ' 15.4. At TEV = 0, TCC = 40 power is 11588.61 + 29436.77 − 1954.93 = 39070.46
                ' (33600.6).
                PA(1) = 11588.61497
                PA(2) = 160.8038565
                PA(3) = -2.5053701
                PA(4) = 735.9193448
                PA(5) = -1.22183288
                PA(6) = 10.21163176
                PA(7) = 0.1591001451
                PA(8) = -0.016954178
                PA(9) = 0.0002641509
            Case 61
                COMPRESSORE = "MANEUROP SM 185 S"
                ' At TEV = 0, TCC = 40 capacity is 50398.26 − 6605.49 − 3491.45 = 40301.31, or
                ' 34659.1 after × 0.86. Against the power bracket of 10200 below, that is a ratio
                ' of 3.95.
                PR(1) = 50398.25601
                PR(2) = 1912.842274
                PR(3) = 26.54130475
                PR(4) = -165.137294
                PR(5) = -2.18215653
                PR(6) = -6.26770887
                PR(7) = -0.086966486
                PR(8) = -0.082822732
                PR(9) = -0.001149192
                ' Power rises with the square of TCC. At TEV = 0, TCC = 40 the bracket is 7400 −
                ' 2000 + 4800 = 10200.
                PA(1) = 7400
                PA(2) = -5.96774194
                PA(3) = 1.193548387
                ' With PA(4) = −50 and PA(5) = 3, the TCC part of power at TEV = 0 is lowest at
                ' TCC = 50/6 ≈ 8.3. Below that point, power rises as TCC falls.
                PA(4) = -50
                PA(5) = 3
                PA(6) = 0.0403225806
                PA(7) = -0.008064516
                PA(8) = -0.002419355
                PA(9) = 0.000483871
            Case 62
                COMPRESSORE = "EMBRACO T 6215 Z  50 Hz R-134a"
                ' Capacity factors as (1991.55 + 99.577·TEV + 1.42254·TEV²) × (1 − 0.00099·TCC −
                ' 0.000099·TCC²), and PR(4) is small, so TCC acts mostly through the square. At
                ' TEV = 0, TCC = 40 it is 1991.55 − 78.87 − 315.49 = 1597.18 (1373.6).
                PR(1) = 1991.549296
                PR(2) = 99.57746479
                PR(3) = 1.422535211
                PR(4) = -1.97183099
                PR(5) = -0.197183099
                PR(6) = -0.09859155
                PR(7) = -0.00140845
                PR(8) = -0.00985915
                PR(9) = -0.000140845
                ' At TEV = 0, TCC = 40 power is 287.79 + 395.70 − 71.95 = 611.54, or 525.9 after ×
                ' 0.86.
                PA(1) = 287.7852349
                PA(2) = 6.013422819
                PA(3) = 0.08590604
                PA(4) = 9.89261745
                PA(5) = -0.04496644
                PA(6) = 0.206711409
                PA(7) = 0.0029530201
                PA(8) = -0.0009396
                PA(9) = -1.342E-05

            Case 63
                COMPRESSORE = "MANEUROP MTZ72 50 Hz R-134a"
                ' At TEV = 0, TCC = 40 capacity is 15485.50 − 4317.74 − 715.73 = 10452.03 (8988.7
                ' after × 0.86). Power there is 4533.33 − 1450.67 = 3082.67 (2651.1).
                PR(1) = 15485.50304
                PR(2) = 805.3497398
                PR(3) = 15.70993062
                PR(4) = -107.943409
                PR(5) = -0.447333044
                PR(6) = -5.6137793
                PR(7) = -0.109507806
                PR(8) = -0.02326431
                PR(9) = -0.000453816
                ' With PA(1) to PA(3) at 0, every remaining power term carries TCC, so Pass for
                ' this model is 0 whenever TCC is 0.
                PA(1) = 0
                PA(2) = 0
                PA(3) = 0
                PA(4) = 113.3333333
                PA(5) = -0.906666667
                PA(6) = 2.5
                PA(7) = -0.033333333
                PA(8) = -0.02
                PA(9) = 0.0002666667

            Case 64
                COMPRESSORE = "MANEUROP MTZ80 50 Hz R-134a"
                ' At TEV = 0, TCC = 40 capacity is 17401.51 − 4499.85 − 881.09 = 12020.58, or
                ' 10337.7 after × 0.86.
                PR(1) = 17401.51286
                PR(2) = 858.3630862
                PR(3) = 17.06686838
                PR(4) = -112.496218
                PR(5) = -0.550680787
                PR(6) = -5.54909228
                PR(7) = -0.110332829
                PR(8) = -0.027163389
                PR(9) = -0.000540091
                ' PA(4) is small and PA(5) positive, so at TEV = 0 the TCC² term outweighs the
                ' linear one beyond TCC = 6.8895/0.22965 = 30. At TCC = 40 the bracket is 3031.40
                ' + 275.58 + 367.44 = 3674.42, and Pass = 3160.0.
                PA(1) = 3031.395349
                PA(2) = 49.88372093
                PA(3) = 0.7674418605
                PA(4) = 6.889534884
                PA(5) = 0.2296511628
                PA(6) = 0.1133720932
                PA(7) = 0.001744186
                PA(8) = 0.0037790698
                PA(9) = 5.81395E-05

            Case 65
                COMPRESSORE = "COPELAND D4SJ-200X"
                ' At TEV = 0, TCC = 40 capacity is 69324.33 − 28338.03 + 2027.65 = 43013.96
                ' (36992.0 after × 0.86). Power is 3905.38 + 11171.20 − 2252.41 = 12824.18
                ' (11028.8).
                PR(1) = 69324.33392
                PR(2) = 2842.540803
                PR(3) = 50.11848258
                PR(4) = -708.450706
                PR(5) = 1.267280547
                PR(6) = -29.0489634
                PR(7) = -0.512179091
                PR(8) = 0.0519629466
                PR(9) = 0.0009161888

                PA(1) = 3905.379747
                PA(2) = 82.46202532
                PA(3) = -0.707594937
                PA(4) = 279.2800633
                PA(5) = -1.40775316
                PA(6) = 5.896993671
                PA(7) = -0.050601266
                PA(8) = -0.029724684
                PA(9) = 0.0002550633

            Case 66
                COMPRESSORE = "COPELAND D4DJ-200X"
                ' At TEV = 0, TCC = 40 capacity is 67324.44 − 23431.46 − 131.27 = 43761.70
                ' (37635.1 after × 0.86). Power is 2630.99 + 12192.39 − 2420.14 = 12403.23
                ' (10666.8).
                PR(1) = 67324.43722
                PR(2) = 2712.197788
                PR(3) = 46.98295381
                PR(4) = -585.786597
                PR(5) = -0.082042941
                PR(6) = -23.5986988
                PR(7) = -0.408796357
                PR(8) = -0.00330514
                PR(9) = -5.7254E-05

                PA(1) = 2630.988939
                PA(2) = 49.48275862
                PA(3) = -0.336109304
                PA(4) = 304.8096942
                PA(5) = -1.51258946
                PA(6) = 5.732758621
                PA(7) = -0.038939493
                PA(8) = -0.028448276
                PA(9) = 0.0001932336

            Case 67
                COMPRESSORE = "COPELAND D6DH-200X"
                ' At TEV = 0, TCC = 40 capacity is 83927.98 − 28664.33 + 65.56 = 55329.21 (47583.1
                ' after × 0.86). Power is 2757.66 + 14917.27 − 2665.12 = 15009.81 (12908.4).
                PR(1) = 83927.98368
                PR(2) = 3400.650459
                PR(3) = 59.55056103
                PR(4) = -716.608296
                PR(5) = 0.0409724583
                PR(6) = -29.0360167
                PR(7) = -0.508464808
                PR(8) = 0.0016601496
                PR(9) = 2.90717E-05

                PA(1) = 2757.659689
                PA(2) = 46.86741814
                PA(3) = -0.479871176
                PA(4) = 372.9318304
                PA(5) = -1.66570048
                PA(6) = 6.338110574
                PA(7) = -0.06489533
                PA(8) = -0.028309179
                PA(9) = 0.0002898551

            Case 68
                COMPRESSORE = "COPELAND D6DJ-300X"
                PR(1) = 102777.643
                PR(2) = 4121.669431
                PR(3) = 71.76039575
                PR(4) = -939.268442
                PR(5) = 0.2463116543
                PR(6) = -37.6672778
                PR(7) = -0.65580678
                PR(8) = 0.0098777826
                PR(9) = 0.001719773

                ' PA(1), PA(4) and PA(5) are round values, so at TEV = 0 the power bracket is
                ' exactly 5430 + 433·TCC − 2.3·TCC². At TCC = 40 that is 5430 + 17320 − 3680 =
                ' 19070, and Pass = 16400.2.
                PA(1) = 5430
                PA(2) = 99.79184248
                PA(3) = -0.712798875
                PA(4) = 433
                PA(5) = -2.3
                PA(6) = 7.957618378
                PA(7) = -0.056840131
                PA(8) = -0.042269105
                PA(9) = 0.0003019222

            Case 69
                COMPRESSORE = "COPELAND D8SJ-500X"
                PR(1) = 131938.8143
                PR(2) = 5631.599262
                PR(3) = 97.32757648
                PR(4) = -1257.85512
                PR(5) = 2.313576698
                PR(6) = -53.689553
                PR(7) = -0.927884574
                PR(8) = 0.098751356
                PR(9) = 0.0017066609

                ' PA(4) is negative and PA(5) positive, so at TEV = 0 power falls until TCC =
                ' 768.84/(2 × 12.023) ≈ 32 and rises after it. At TCC = 40 the bracket is 37424.01
                ' − 30753.65 + 19237.16 = 25907.51, and Pass = 22280.5.
                PA(1) = 37424.01015
                PA(2) = 667.5494924
                PA(3) = -5.67030457
                PA(4) = -768.841371
                PA(5) = 12.02322335
                PA(6) = -13.7141815
                PA(7) = 0.1164911168
                PA(8) = 0.2144638325
                PA(9) = -0.001821701

            Case 70
                COMPRESSORE = "COPELAND D6CM-600X"
                ' At TEV = 0, TCC = 40 capacity is 153465.65 − 58018.37 − 628.93 = 94818.36
                ' (81543.8 after × 0.86). Power is 4360.91 + 30644.20 − 8848.74 = 26156.37
                ' (22494.5).
                PR(1) = 153465.6533
                PR(2) = 7636.816341
                PR(3) = 142.4105988
                PR(4) = -1450.45915
                PR(5) = -0.39307836
                PR(6) = -72.1783011
                PR(7) = -1.34597385
                PR(8) = -0.019560515
                PR(9) = -0.000364763

                PA(1) = 4360.905376
                PA(2) = 95.26249607
                PA(3) = -1.08871424
                PA(4) = 766.1049984
                PA(5) = -5.53046212
                PA(6) = 16.73530336
                PA(7) = -0.19126061
                PA(8) = -0.120811066
                PA(9) = 0.0013806979

            Case 71
                COMPRESSORE = "COPELAND D66SJ-600X"
                ' PR(4) is far larger in size here than in the neighbouring codes. At TEV = 0, TCC
                ' = 40 capacity is 230743.14 − 136244.61 + 29697.68 = 124196.21, or 106808.7 after
                ' × 0.86.
                PR(1) = 230743.1393
                PR(2) = 9710.044499
                PR(3) = 165.8655288
                PR(4) = -3406.11521
                PR(5) = 18.56104846
                PR(6) = -143.334837
                PR(7) = -2.44842426
                PR(8) = 0.7810789393
                PR(9) = 0.0133422737

                PA(1) = 10379.50628
                PA(2) = 205.5201386
                PA(3) = -1.08427891
                PA(4) = 826.3473365
                PA(5) = -3.83074924
                PA(6) = 16.36214812
                PA(7) = -0.086323084
                PA(8) = -0.075851018
                PA(9) = 0.0004001732

            Case 72
                COMPRESSORE = "COPELAND D88SH-800X"
                ' At TEV = 0, TCC = 40 capacity is 228957.21 − 88151.86 + 6510.48 = 147315.82, or
                ' 126691.6 after × 0.86.
                PR(1) = 228957.2053
                PR(2) = 9649.088362
                PR(3) = 165.4941176
                PR(4) = -2203.79652
                PR(5) = 4.06904822
                PR(6) = -92.8759909
                PR(7) = -1.59294118
                PR(8) = 0.1714844736
                PR(9) = 0.0029411765

                PA(1) = 13443.90244
                PA(2) = 241.8211382
                PA(3) = -3.7203252
                PA(4) = 846.7073171
                PA(5) = -3.23170732
                PA(6) = 15.2300813
                PA(7) = -0.234308943
                PA(8) = -0.058130081
                PA(9) = 0.0008943089

            Case 73
                COMPRESSORE = "COPELAND D2DL-75X"
                ' From code 73 on, the entries carry up to 15 significant digits. At TEV = 0, TCC
                ' = 40 the capacity bracket is 33128.63 − 12587.46 − 781.17 = 19760.00 and the
                ' power bracket is 751.77 + 5389.29 − 781.06 = 5360.00. After × 0.86 these are
                ' 16993.6 and 4609.6.
                PR(1) = 33128.6253369272
                PR(2) = 1330.06289308176
                PR(3) = 22.3539982030554
                PR(4) = -314.686433063788
                PR(5) = -0.488230008984752
                PR(6) = -12.6341719077567
                PR(7) = -0.212339023659782
                PR(8) = -0.019601677148848
                PR(9) = -0.000329439952081489

                PA(1) = 751.76684881603
                PA(2) = 7.01275045537342
                PA(3) = -0.311677798016597
                PA(4) = 134.732240437159
                PA(5) = -0.488160291438981
                PA(6) = 1.2568306010929
                PA(7) = -0.0558591378263513
                PA(8) = -0.00455373406193079
                PA(9) = 0.000202388180530258
            Case 74
                COMPRESSORE = "COPELAND D3DC-100X"
                ' At TEV = 0, TCC = 40 the capacity bracket comes to 31270.00 and the power
                ' bracket to 8610.00, so PRESA is 26892.2 times the range factors and Pass is
                ' 7404.6.
                PR(1) = 55107.4779390834
                PR(2) = 2164.70585444539
                PR(3) = 34.2671663978246
                PR(4) = -619.080130942215
                PR(5) = 0.578579561628269
                PR(6) = -24.3184125628618
                PR(7) = -0.384959041022242
                PR(8) = 0.0227274883765076
                PR(9) = 0.000359774804693704

                PA(1) = 1502.086659065
                PA(2) = 10.7582668187
                PA(3) = -0.484606613454951
                PA(4) = 201.259977194983
                PA(5) = -0.589053591790191
                PA(6) = 1.441467122767
                PA(7) = -0.06493095147599
                PA(8) = -0.00421892816419606
                PA(9) = 0.000190041809198018
            Case 75
                COMPRESSORE = "COPELAND D3DS-150X"
                ' At TEV = 0, TCC = 40 the capacity bracket is 67815.00 − 22185.56 − 4069.44 =
                ' 41560.00 and the power bracket is 11920.00. After × 0.86 these are 35741.6 and
                ' 10251.2.
                PR(1) = 67814.9967790423
                PR(2) = 2605.34034786343
                PR(3) = 39.886908596378
                PR(4) = -554.639038007297
                PR(5) = -2.54339703671894
                PR(6) = -21.3083172285447
                PR(7) = -0.326223367451623
                PR(8) = -0.0977131200343574
                PR(9) = -0.00149595590866796

                PA(1) = 2701.08374384236
                PA(2) = 21.5270935960591
                PA(3) = -0.629447181171329
                PA(4) = 259.832512315272
                PA(5) = -0.733990147783248
                PA(6) = 2.07081280788178
                PA(7) = -0.0605500821018076
                PA(8) = -0.00584975369458126
                PA(9) = 0.000171045429666122
            Case 76
                COMPRESSORE = "COPELAND D4SA-200X"
                ' At TEV = 0, TCC = 40 the capacity bracket is 45410.00 and the power bracket
                ' 13720.00, which are 39052.6 and 11799.2 after × 0.86.
                PR(1) = 77234.2940946421
                PR(2) = 3095.49472037543
                PR(3) = 51.0246382479475
                PR(4) = -749.43371138052
                PR(5) = -1.15434102463831
                PR(6) = -30.0367618302696
                PR(7) = -0.495111458740717
                PR(8) = -0.0462651544779062
                PR(9) = -0.000762612436449016

                PA(1) = 3748.89992902768
                PA(2) = 37.3432694582443
                PA(3) = -1.21441526693479
                PA(4) = 296.017033356992
                PA(5) = -1.16848828956707
                PA(6) = 2.94866335462502
                PA(7) = -0.0958914912073186
                PA(8) = -0.0116394606103618
                PA(9) = 0.000378519044239413
            Case 77
                COMPRESSORE = "COPELAND D4DH-250X"
                ' At TEV = 0, TCC = 40 the capacity bracket is 98009.54 − 37860.83 − 1428.71 =
                ' 58720.00 and the power bracket is 17500.00. After × 0.86 these are 50499.2 and
                ' 15050.0.
                PR(1) = 98009.5377128954
                PR(2) = 3744.34712084347
                PR(3) = 57.4912138415794
                PR(4) = -946.520681265203
                PR(5) = -0.892944038929399
                PR(6) = -36.1607866991077
                PR(7) = -0.555217626385513
                PR(8) = -0.0341139497161379
                PR(9) = -0.000523790213571216

                PA(1) = 4668.60787576263
                PA(2) = 50.243113329636
                PA(3) = -1.03746841683615
                PA(4) = 369.315030504715
                PA(5) = -1.21325568496948
                PA(6) = 3.9745331854317
                PA(7) = -0.0820700067788261
                PA(8) = -0.0130569421334811
                PA(9) = 0.000269612374437664
            Case 78
                COMPRESSORE = "COPELAND D6SA-300X"
                ' At TEV = 0, TCC = 40 the capacity bracket is 66140.00 and the power bracket
                ' 21660.00, which are 56880.4 and 18627.6 after × 0.86.
                PR(1) = 116135.311158798
                PR(2) = 4705.81545064377
                PR(3) = 74.1380543633769
                PR(4) = -1200.20681330471
                PR(5) = -1.24189914163089
                PR(6) = -48.6325107296134
                PR(7) = -0.766183834048644
                PR(8) = -0.0503218884120166
                PR(9) = -0.000792799237005244

                PA(1) = 6757.30307076102
                PA(2) = 88.3919299807152
                PA(3) = -1.38654007812883
                PA(4) = 459.323097463285
                PA(5) = -2.16889185580775
                PA(6) = 6.00838154576474
                PA(7) = -0.0942491222865035
                PA(8) = -0.0283711615487318
                PA(9) = 0.00044503782821539
            Case 79
                COMPRESSORE = "COPELAND D6SH-350X"
                ' At TEV = 0, TCC = 40 the capacity bracket is 142877.62 − 56859.73 − 3907.89 =
                ' 82110.00 and the power bracket is 28110.00. After × 0.86 these are 70614.6 and
                ' 24174.6.
                PR(1) = 142877.617090319
                PR(2) = 5724.84910762573
                PR(3) = 90.8706207559648
                PR(4) = -1421.49329367224
                PR(5) = -2.44242833964308
                PR(6) = -56.9566792861001
                PR(7) = -0.904074274382549
                PR(8) = -0.0978637101135761
                PR(9) = -0.00155339222402503

                PA(1) = 9084.68512110724
                PA(2) = 93.7231833910026
                PA(3) = -2.87274125336409
                PA(4) = 592.352595155713
                PA(5) = -2.9179930795848
                PA(6) = 6.11107266435986
                PA(7) = -0.18731257208766
                PA(8) = -0.0301038062283738
                PA(9) = 0.000922722029988477
            Case 80
                COMPRESSORE = "COPELAND D6SJ-400X"
                ' At TEV = 0, TCC = 40 the capacity bracket is 96010.00 and the power bracket
                ' 32460.00, which are 82568.6 and 27915.6 after × 0.86.
                PR(1) = 174999.722427831
                PR(2) = 6999.25980754996
                PR(3) = 111.388683279874
                PR(4) = -1939.21012213175
                PR(5) = -0.888323464100648
                PR(6) = -77.5603256846778
                PR(7) = -1.23432231269017
                PR(8) = -0.0355292376017757
                PR(9) = -0.000565424788222698

                PA(1) = 9501.66419019316
                PA(2) = 121.966319960376
                PA(3) = -1.95146111936604
                PA(4) = 709.007429420508
                PA(5) = -3.37622585438337
                PA(6) = 9.10104011887075
                PA(7) = -0.145616641901934
                PA(8) = -0.0433382862803369
                PA(9) = 0.000693412580485399
            Case 81
                COMPRESSORE = "COPELAND D8SH-500X"
                ' At TEV = 0, TCC = 40 the capacity bracket is 196290.14 − 74996.22 − 5753.91 =
                ' 115540.00 and the power bracket is 39070.00. After × 0.86 these are 99364.4 and
                ' 33600.2.
                PR(1) = 196290.13525976
                PR(2) = 7882.86504764832
                PR(3) = 124.585510810533
                PR(4) = -1874.90554872426
                PR(5) = -3.59619581924384
                PR(6) = -75.2948047955732
                PR(7) = -1.19000409878061
                PR(8) = -0.144420534890872
                PR(9) = -0.00228250845373505

                PA(1) = 14416.5122011339
                PA(2) = 192.490756716785
                PA(3) = -2.66494125379983
                PA(4) = 755.01306384028
                PA(5) = -3.46689672171559
                PA(6) = 10.0810122422151
                PA(7) = -0.139566729657921
                PA(8) = -0.0462903623367022
                PA(9) = 0.000640867636184334
            Case 82
                COMPRESSORE = "COPELAND D8SJ-600X"
                ' At TEV = 0, TCC = 40 the capacity bracket is 240874.02 − 94358.08 − 6105.94 =
                ' 140410.00 and the power bracket is 44730.00. After × 0.86 these are 120752.6 and
                ' 38467.8.
                PR(1) = 240874.016181025
                PR(2) = 9721.19335060994
                PR(3) = 152.489307460548
                PR(4) = -2358.95189937424
                PR(5) = -3.81621262878454
                PR(6) = -95.2025788508941
                PR(7) = -1.49337378589638
                PR(8) = -0.154014706192192
                PR(9) = -0.00241591695987752

                PA(1) = 15051.4184091399
                PA(2) = 195.727886757202
                PA(3) = -3.17800771239009
                PA(4) = 921.308794998923
                PA(5) = -4.48360638068549
                PA(6) = 11.9806531580082
                PA(7) = -0.19452827477186
                PA(8) = -0.05830459150679
                PA(9) = 0.000946683911762582

        End Select
    End Sub

End Module
