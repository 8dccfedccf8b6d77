' Loads fixed design constants for the selected pack type into module-level variables. Each value
' is also copied into the shared Numero_Riga array at a fixed index, so code that reads that array
' by position sees the same numbers. One value, the demister velocity, is calculated from
' Numero_Riga(22) and Numero_Riga(24). Those two entries must therefore already hold valid values
' when Costanti_Comuni runs. The same array receives both numbers and configuration strings, so
' whatever reads an index must expect the type written there.
Imports System.Math
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports System.Drawing.Bitmap
Imports ProgressControls
Imports System.Data.DataTable
Imports System.Data.DataRowExtensions
Imports System.Deployment.Application

Partial Module PST
    ''' <summary>
    ''' Every value is written twice, first to its named variable and then to its Numero_Riga slot.
    ''' A maintainer changing a constant must keep the two in step, because other code may read
    ''' either copy.
    ''' </summary>
    Public Sub Costanti_Comuni()
        Delta_p_evaporatore_bar = 0 'Mancato Utilizzo 03/02/2015 ' conferma via mail 16/10/2015
        ' Index 47 is written from the variable just above it, so it becomes zero as well.
        Numero_Riga(47) = Delta_p_evaporatore_bar
        ' This value is the same for every pack type, so it is set before the pack-type branches.
        dp_condensatore_bar = 0.2
        Numero_Riga(61) = dp_condensatore_bar
        ' Only Tipo_Pacco values 1 to 5 are handled. Any other value matches no Case and leaves
        ' the demister variables and Numero_Riga(85) to (88) and (125) holding whatever they held
        ' before.
        Select Case Tipo_Pacco
            Case 1
                altezza_demister_mm = 847
                Numero_Riga(85) = altezza_demister_mm
                larghezza_demister_mm = 210
                Numero_Riga(86) = larghezza_demister_mm
                profondità_demister_mm = 25
                Numero_Riga(87) = profondità_demister_mm
                ' The formula reads Numero_Riga(85) and (86), which were written on the lines just
                ' above, so it must stay after those assignments. Dividing by 3600 turns an hourly
                ' quantity into a per-second one. Multiplying by 10^6 cancels the division by two
                ' lengths in millimetres. For example, with Numero_Riga(22) = 36000 and
                ' Numero_Riga(24) = 1: 36000/3600 = 10, then 10/847/210 ≈ 5.622e-5, then /2 ≈
                ' 2.811e-5, then ×10^6 ≈ 28.11.
                velocità_demister_Nm_s = (((((Numero_Riga(22) / 3600) / Numero_Riga(85)) / Numero_Riga(86)) / (Numero_Riga(24) + 1)) * 10 ^ 6)
                Numero_Riga(88) = velocità_demister_Nm_s
                ' The coefficient is 40 in every case, but it is still set inside each branch. An
                ' unmatched Tipo_Pacco therefore also leaves Numero_Riga(125) unchanged.
                coefficiente_demister = 40
                Numero_Riga(125) = coefficiente_demister
            Case 2
                ' Type 2 differs from type 1 only in demister height (1006 instead of 847). The
                ' velocity comes out lower in proportion for the same flow.
                altezza_demister_mm = 1006
                Numero_Riga(85) = altezza_demister_mm
                larghezza_demister_mm = 210
                Numero_Riga(86) = larghezza_demister_mm
                profondità_demister_mm = 25
                Numero_Riga(87) = profondità_demister_mm
                velocità_demister_Nm_s = (((((Numero_Riga(22) / 3600) / Numero_Riga(85)) / Numero_Riga(86)) / (Numero_Riga(24) + 1)) * 10 ^ 6)
                Numero_Riga(88) = velocità_demister_Nm_s
                coefficiente_demister = 40
                Numero_Riga(125) = coefficiente_demister
            Case 3
                ' Types 3, 4 and 5 share identical demister values. Editing one branch alone would
                ' make them diverge.
                altezza_demister_mm = 335
                Numero_Riga(85) = altezza_demister_mm
                larghezza_demister_mm = 150
                Numero_Riga(86) = larghezza_demister_mm
                profondità_demister_mm = 25
                Numero_Riga(87) = profondità_demister_mm
                velocità_demister_Nm_s = (((((Numero_Riga(22) / 3600) / Numero_Riga(85)) / Numero_Riga(86)) / (Numero_Riga(24) + 1)) * 10 ^ 6)
                Numero_Riga(88) = velocità_demister_Nm_s
                coefficiente_demister = 40
                Numero_Riga(125) = coefficiente_demister
            Case 4
                altezza_demister_mm = 335
                Numero_Riga(85) = altezza_demister_mm
                larghezza_demister_mm = 150
                Numero_Riga(86) = larghezza_demister_mm
                profondità_demister_mm = 25
                Numero_Riga(87) = profondità_demister_mm
                velocità_demister_Nm_s = (((((Numero_Riga(22) / 3600) / Numero_Riga(85)) / Numero_Riga(86)) / (Numero_Riga(24) + 1)) * 10 ^ 6)
                Numero_Riga(88) = velocità_demister_Nm_s
                coefficiente_demister = 40
                Numero_Riga(125) = coefficiente_demister
            Case 5
                altezza_demister_mm = 335
                Numero_Riga(85) = altezza_demister_mm
                larghezza_demister_mm = 150
                Numero_Riga(86) = larghezza_demister_mm
                profondità_demister_mm = 25
                Numero_Riga(87) = profondità_demister_mm
                velocità_demister_Nm_s = (((((Numero_Riga(22) / 3600) / Numero_Riga(85)) / Numero_Riga(86)) / (Numero_Riga(24) + 1)) * 10 ^ 6)
                Numero_Riga(88) = velocità_demister_Nm_s
                coefficiente_demister = 40
                Numero_Riga(125) = coefficiente_demister
        End Select

        ' This is a second branch on the same Tipo_Pacco, filling Numero_Riga(165) to (174) with
        ' circuit dimensions. As with the first Select, a type outside 1 to 5 leaves these entries
        ' untouched.
        Select Case Tipo_Pacco
            Case 1
                Lunghezza_circuiti_aria_lato_1_mm = 458
                Numero_Riga(165) = Lunghezza_circuiti_aria_lato_1_mm
                Lunghezza_circuiti_A_A_lato_1_mm = 305
                Numero_Riga(166) = Lunghezza_circuiti_A_A_lato_1_mm
                Altezza_circuiti_A_A_lato_2_mm = 305
                Numero_Riga(167) = Altezza_circuiti_A_A_lato_2_mm
                ' For types 1 and 2 the air-side evaporator height is a fixed number and is not
                ' derived from the lengths above.
                Altezza_circuiti_evap_Lato_aria_mm = 152.4
                Numero_Riga(168) = Altezza_circuiti_evap_Lato_aria_mm
                Altezza_circuiti_evap_Lato_Refr_mm = 305
                Numero_Riga(169) = Altezza_circuiti_evap_Lato_Refr_mm
                Larghezza_circuiti_mm = 794
                Numero_Riga(170) = Larghezza_circuiti_mm
                Inletfreon_mm = 30
                Numero_Riga(171) = Inletfreon_mm
                Outletfreon_mm = 30
                Numero_Riga(172) = Outletfreon_mm
                Inletfreonopen_mm = 7
                Numero_Riga(173) = Inletfreonopen_mm
                Outletfreonopen_mm = 7
                Numero_Riga(174) = Outletfreonopen_mm
            Case 2
                Lunghezza_circuiti_aria_lato_1_mm = 572
                Numero_Riga(165) = Lunghezza_circuiti_aria_lato_1_mm
                Lunghezza_circuiti_A_A_lato_1_mm = 457
                Numero_Riga(166) = Lunghezza_circuiti_A_A_lato_1_mm
                Altezza_circuiti_A_A_lato_2_mm = 457
                Numero_Riga(167) = Altezza_circuiti_A_A_lato_2_mm
                Altezza_circuiti_evap_Lato_aria_mm = 115
                Numero_Riga(168) = Altezza_circuiti_evap_Lato_aria_mm
                Altezza_circuiti_evap_Lato_Refr_mm = 457
                Numero_Riga(169) = Altezza_circuiti_evap_Lato_Refr_mm
                Larghezza_circuiti_mm = 962
                Numero_Riga(170) = Larghezza_circuiti_mm
                Inletfreon_mm = 30
                Numero_Riga(171) = Inletfreon_mm
                Outletfreon_mm = 30
                Numero_Riga(172) = Outletfreon_mm
                Inletfreonopen_mm = 7
                Numero_Riga(173) = Inletfreonopen_mm
                Outletfreonopen_mm = 7
                Numero_Riga(174) = Outletfreonopen_mm
            Case 3
                Lunghezza_circuiti_aria_lato_1_mm = 458
                Numero_Riga(165) = Lunghezza_circuiti_aria_lato_1_mm
                Lunghezza_circuiti_A_A_lato_1_mm = 216
                Numero_Riga(166) = Lunghezza_circuiti_A_A_lato_1_mm
                Altezza_circuiti_A_A_lato_2_mm = 203
                Numero_Riga(167) = Altezza_circuiti_A_A_lato_2_mm
                ' For types 3 to 5 this height is derived rather than fixed: 458 − 216 = 242. It
                ' must therefore be computed after both lengths are assigned. Changing either
                ' length also changes this value and Numero_Riga(168).
                Altezza_circuiti_evap_Lato_aria_mm = (Lunghezza_circuiti_aria_lato_1_mm - Lunghezza_circuiti_A_A_lato_1_mm)
                Numero_Riga(168) = Altezza_circuiti_evap_Lato_aria_mm
                Altezza_circuiti_evap_Lato_Refr_mm = 216.3
                Numero_Riga(169) = Altezza_circuiti_evap_Lato_Refr_mm
                Larghezza_circuiti_mm = 249.3
                Numero_Riga(170) = Larghezza_circuiti_mm
                Inletfreon_mm = 30
                Numero_Riga(171) = Inletfreon_mm
                Outletfreon_mm = 30
                Numero_Riga(172) = Outletfreon_mm
                Inletfreonopen_mm = 7
                Numero_Riga(173) = Inletfreonopen_mm
                Outletfreonopen_mm = 7
                Numero_Riga(174) = Outletfreonopen_mm
            Case 4
                ' This branch repeats the type 3 values exactly, and so does the type 5 branch.
                Lunghezza_circuiti_aria_lato_1_mm = 458
                Numero_Riga(165) = Lunghezza_circuiti_aria_lato_1_mm
                Lunghezza_circuiti_A_A_lato_1_mm = 216
                Numero_Riga(166) = Lunghezza_circuiti_A_A_lato_1_mm
                Altezza_circuiti_A_A_lato_2_mm = 203
                Numero_Riga(167) = Altezza_circuiti_A_A_lato_2_mm
                Altezza_circuiti_evap_Lato_aria_mm = (Lunghezza_circuiti_aria_lato_1_mm - Lunghezza_circuiti_A_A_lato_1_mm)
                Numero_Riga(168) = Altezza_circuiti_evap_Lato_aria_mm
                Altezza_circuiti_evap_Lato_Refr_mm = 216.3
                Numero_Riga(169) = Altezza_circuiti_evap_Lato_Refr_mm
                Larghezza_circuiti_mm = 249.3
                Numero_Riga(170) = Larghezza_circuiti_mm
                Inletfreon_mm = 30
                Numero_Riga(171) = Inletfreon_mm
                Outletfreon_mm = 30
                Numero_Riga(172) = Outletfreon_mm
                Inletfreonopen_mm = 7
                Numero_Riga(173) = Inletfreonopen_mm
                Outletfreonopen_mm = 7
                Numero_Riga(174) = Outletfreonopen_mm
            Case 5
                Lunghezza_circuiti_aria_lato_1_mm = 458
                Numero_Riga(165) = Lunghezza_circuiti_aria_lato_1_mm
                Lunghezza_circuiti_A_A_lato_1_mm = 216
                Numero_Riga(166) = Lunghezza_circuiti_A_A_lato_1_mm
                Altezza_circuiti_A_A_lato_2_mm = 203
                Numero_Riga(167) = Altezza_circuiti_A_A_lato_2_mm
                Altezza_circuiti_evap_Lato_aria_mm = (Lunghezza_circuiti_aria_lato_1_mm - Lunghezza_circuiti_A_A_lato_1_mm)
                Numero_Riga(168) = Altezza_circuiti_evap_Lato_aria_mm
                Altezza_circuiti_evap_Lato_Refr_mm = 216.3
                Numero_Riga(169) = Altezza_circuiti_evap_Lato_Refr_mm
                Larghezza_circuiti_mm = 249.3
                Numero_Riga(170) = Larghezza_circuiti_mm
                Inletfreon_mm = 30
                Numero_Riga(171) = Inletfreon_mm
                Outletfreon_mm = 30
                Numero_Riga(172) = Outletfreon_mm
                Inletfreonopen_mm = 7
                Numero_Riga(173) = Inletfreonopen_mm
                Outletfreonopen_mm = 7
                Numero_Riga(174) = Outletfreonopen_mm
        End Select

        ' From here on, the assignments are identical for every pack type and run even when
        ' Tipo_Pacco matched no Case. Numero_Riga(176) to (179) receive strings rather than
        ' numbers.
        Conf1_A_A = "OSF"
        Numero_Riga(176) = Conf1_A_A
        Conf2_A_A = "OSF"
        Numero_Riga(177) = Conf2_A_A
        Config_A_A = "ainlet1-aoutlet2"
        Numero_Riga(178) = Config_A_A
        Deflusso_A_A = "X"
        Numero_Riga(179) = Deflusso_A_A

        ' The evaporator configuration strings go into Numero_Riga(181) to (184). Slot 180 is
        ' skipped between the two string groups, just as 175 is skipped after the dimensions.
        Conf1_Evap = "OSF"
        Numero_Riga(181) = Conf1_Evap
        Conf2_Evap = "RLF"
        Numero_Riga(182) = Conf2_Evap
        Config_Evap = "air1-refr2"
        Numero_Riga(183) = Config_Evap
        ' The evaporator uses "C" here, while the group above uses "X". Code that reads
        ' Numero_Riga(184) or Numero_Riga(179) gets these exact one-letter strings.
        Deflusso_Evap = "C"
        Numero_Riga(184) = Deflusso_Evap

    End Sub

End Module
