Module Funzioni

    ''' <summary>
    ''' Pass counters for the SPL solvers. Dim nn(4) gives five slots, indices 0 to 4. Slots 0 to 3
    ''' are used in turn by Converge_SPL_EVAPORATORE, Converge_SPL_MTD_calc, Converge_SPL_ARIA_ARIA
    ''' and Converge_SPL_COMPRESSORE.
    ''' </summary>
    Public nn(4) As Integer

    ''' <summary>
    ''' Steps Temperatura_Aria_ingresso_evaporatore_C until ARIA_ARIA_e_necess_e_disp is within 0.01
    ''' of ValoreConvergenza, the step drops below PassoFinale, or 3000 passes have run. Every
    ''' argument is ByVal, so changes to ParametroVariabile or Passo never reach the caller. The
    ''' result is left only in the two globals.
    ''' </summary>
    Public Sub Converge_ARIA_ARIA(ByVal ParametroConfronto As Object, ByVal ParametroVariabile As Object, ByVal Passo As Object, ByVal PassoFinale As Object, ByVal ValoreConvergenza As Object, Optional ByVal ValoreDiRipartenzaXErrore As Object = 0, Optional ByVal NumCicli As Object = 1000, Optional ByVal NumCicliMassimo As Object = 1000)

        'ParametroConfronto Variabile
        'e uno scalare che confrontato con ValoreConvergenza limita l'incremento
        'o decremento della variabile di una costante Costante, partendo da
        'un determinato servizio Passo ed arrivando fino ad un serbatoio PassoFinale
        'che e una costante.
        '
        'ParametroVariabile Variabile
        'e una variabile che viene incrementata o decrementata una Costante
        'Costante per scalino finche ParametroConfronto non scala di tanto quanto
        'la Costante Costante.
        'Il ciclo termina all'uscita positiva della Funzione
        'quando ParametroConfronto si e abbassato di tanto quanto la
        'costante Costante oppure per l'uscita in Errore dopo NumeroCicli ciclo
        ' defficienza notevole. C'e modo per controllare che variabile sia abbastanza
        'grande in relazione allo sbattimento su Parametro confronto?
        'se non riesco a trovare un valore di parametro variabile entro
        'un numero di ciclo predefinito esco.....controllare il numero di
        'ciclo e porre un limite nel cappio caso di errore.

        'dichiarazione di variabili locali
        Dim counter As Integer
        Dim OldParametroConfronto As Double
        Dim OldParametroVariabile As Double

        ' CType turns the Object into a Double only for this baseline. The sums on
        ' ParametroVariabile and Passo below are still done late-bound on Object.
        OldParametroConfronto = CType(ParametroConfronto, Double)
        OldParametroVariabile = CType(ParametroVariabile, Double)
        ParametroVariabile = ParametroVariabile + Passo
        OldParametroVariabile = ParametroVariabile
        Temperatura_Aria_ingresso_evaporatore_C = ParametroVariabile
        ' The recalculation runs twice after every change of input. Each comparison below reads
        ' the ratio left by the second pass, so keep the two calls together.
        Call Aggiornamento_Calcolo_PST()
        Call Aggiornamento_Calcolo_PST()

        ' First probe. ParametroConfronto is the caller's ratio from before the step. If the step
        ' moved the ratio further from the target, the direction is reversed before the loop
        ' starts. An equal distance keeps the direction.
        If Math.Abs((ValoreConvergenza - ARIA_ARIA_e_necess_e_disp)) > Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then
            Passo = -Passo
            ParametroVariabile = OldParametroVariabile
        End If
        ' Each step that fails to get closer puts the input back to its last value, then reverses
        ' the step and divides it by 10. Example: Passo 1 and PassoFinale 0.001 try steps of 1,
        ' 0.1, 0.01 and 0.001. The fourth failure leaves 0.0001, which ends the loop.
        Do Until (Math.Abs(Passo) < PassoFinale)

            OldParametroConfronto = ARIA_ARIA_e_necess_e_disp
            ' This is read from the global before stepping, so a failed step goes back to the last
            ' input the model was actually run with.
            OldParametroVariabile = Temperatura_Aria_ingresso_evaporatore_C
            ParametroVariabile = ParametroVariabile + Passo
            Temperatura_Aria_ingresso_evaporatore_C = ParametroVariabile
            Call Aggiornamento_Calcolo_PST()
            Call Aggiornamento_Calcolo_PST()

            ' This exit comes before the check for a worse result. The value within tolerance
            ' stays in the global and the step is not undone.
            If Math.Abs((ValoreConvergenza - ARIA_ARIA_e_necess_e_disp)) <= 0.01 Then
                Exit Do
            End If

            'measuring how much biggest is the native value wrt the concerned function value
            'si salis so pejus....soffri

            If Math.Abs((ValoreConvergenza - ARIA_ARIA_e_necess_e_disp)) >= Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then
                ParametroVariabile = OldParametroVariabile
                Temperatura_Aria_ingresso_evaporatore_C = ParametroVariabile
                ' The model is rerun at the restored input so that the ratio globals match it
                ' before the next pass reads them.
                Call Aggiornamento_Calcolo_PST()
                Call Aggiornamento_Calcolo_PST()
                Passo = -Passo / 10
            End If

            counter = counter + 1
            ' The pass limit is fixed here at 3000. Leaving this way keeps whatever input the last
            ' pass set, and the caller is not told that the tolerance was missed.
            If counter = 3000 Then
                Exit Do
            End If
        Loop

    End Sub

    ''' <summary>
    ''' Same search as Converge_ARIA_ARIA, stepping Pressione_ingresso_evaporatore_bara against
    ''' EVAPORATORE_e_necess_e_disp with the 0.01 tolerance.
    ''' </summary>
    Public Sub Converge_EVAPORATORE(ByVal ParametroConfronto As Object, ByVal ParametroVariabile As Object, ByVal Passo As Object, ByVal PassoFinale As Object, ByVal ValoreConvergenza As Object, Optional ByVal ValoreDiRipartenzaXErrore As Object = 0, Optional ByVal NumCicli As Object = 1000, Optional ByVal NumCicliMassimo As Object = 1000)

        'ParametroConfronto Variabile
        'e uno scalare che confrontato con ValoreConvergenza limita l'incremento
        'o decremento della variabile di una costante Costante, partendo da
        'un determinato servizio Passo ed arrivando fino ad un serbatoio PassoFinale
        'che e una costante.
        '
        'ParametroVariabile Variabile
        'e una variabile che viene incrementata o decrementata una Costante
        'Costante per scalino finche ParametroConfronto non scala di tanto quanto
        'la Costante Costante.
        'Il ciclo termina all'uscita positiva della Funzione
        'quando ParametroConfronto si e abbassato di tanto quanto la
        'costante Costante oppure per l'uscita in Errore dopo NumeroCicli ciclo
        ' defficienza notevole. C'e modo per controllare che variabile sia abbastanza
        'grande in relazione allo sbattimento su Parametro confronto?
        'se non riesco a trovare un valore di parametro variabile entro
        'un numero di ciclo predefinito esco.....controllare il numero di
        'ciclo e porre un limite nel cappio caso di errore.

        'dichiarazione di variabili locali
        Dim counter As Integer
        Dim OldParametroConfronto As Double
        Dim OldParametroVariabile As Double

        OldParametroConfronto = CType(ParametroConfronto, Double)
        OldParametroVariabile = CType(ParametroVariabile, Double)
        ParametroVariabile = ParametroVariabile + Passo
        OldParametroVariabile = ParametroVariabile
        Pressione_ingresso_evaporatore_bara = ParametroVariabile
        Call Aggiornamento_Calcolo_PST()
        Call Aggiornamento_Calcolo_PST()

        If Math.Abs((ValoreConvergenza - EVAPORATORE_e_necess_e_disp)) > Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then
            Passo = -Passo
            ParametroVariabile = OldParametroVariabile
        End If
        Do Until (Math.Abs(Passo) < PassoFinale)

            OldParametroConfronto = EVAPORATORE_e_necess_e_disp
            OldParametroVariabile = Pressione_ingresso_evaporatore_bara
            ParametroVariabile = ParametroVariabile + Passo
            Pressione_ingresso_evaporatore_bara = ParametroVariabile
            Call Aggiornamento_Calcolo_PST()
            Call Aggiornamento_Calcolo_PST()

            If Math.Abs((ValoreConvergenza - EVAPORATORE_e_necess_e_disp)) <= 0.01 Then
                Exit Do
            End If

            'measuring how much biggest is the native value wrt the concerned function value
            'si salis so pejus....soffri

            If Math.Abs((ValoreConvergenza - EVAPORATORE_e_necess_e_disp)) >= Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then

                ParametroVariabile = OldParametroVariabile
                Pressione_ingresso_evaporatore_bara = ParametroVariabile
                Call Aggiornamento_Calcolo_PST()
                Call Aggiornamento_Calcolo_PST()
                Passo = -Passo / 10
            End If

            counter = counter + 1
            If counter = 3000 Then
                Exit Do
            End If
        Loop

    End Sub
    ''' <summary>
    ''' Same search as Converge_ARIA_ARIA, stepping Pressione_mand_compress_bara against
    ''' CONDENSATORE_MTDcalc_MTDreale with the 0.01 tolerance.
    ''' </summary>
    Public Sub ConvergeMTD_calc(ByVal ParametroConfronto As Object, ByVal ParametroVariabile As Object, ByVal Passo As Object, ByVal PassoFinale As Object, ByVal ValoreConvergenza As Object, Optional ByVal ValoreDiRipartenzaXErrore As Object = 0, Optional ByVal NumCicli As Object = 1000, Optional ByVal NumCicliMassimo As Object = 1000)

        'ParametroConfronto Variabile
        'e uno scalare che confrontato con ValoreConvergenza limita l'incremento
        'o decremento della variabile di una costante Costante, partendo da
        'un determinato servizio Passo ed arrivando fino ad un serbatoio PassoFinale
        'che e una costante.
        '
        'ParametroVariabile Variabile
        'e una variabile che viene incrementata o decrementata una Costante
        'Costante per scalino finche ParametroConfronto non scala di tanto quanto
        'la Costante Costante.
        'Il ciclo termina all'uscita positiva della Funzione
        'quando ParametroConfronto si e abbassato di tanto quanto la
        'costante Costante oppure per l'uscita in Errore dopo NumeroCicli ciclo
        ' defficienza notevole. C'e modo per controllare che variabile sia abbastanza
        'grande in relazione allo sbattimento su Parametro confronto?
        'se non riesco a trovare un valore di parametro variabile entro
        'un numero di ciclo predefinito esco.....controllare il numero di
        'ciclo e porre un limite nel cappio caso di errore.

        'dichiarazione di variabili locali
        Dim counter As Integer
        Dim OldParametroConfronto As Double
        Dim OldParametroVariabile As Double

        OldParametroConfronto = CType(ParametroConfronto, Double)
        OldParametroVariabile = CType(ParametroVariabile, Double)
        ParametroVariabile = ParametroVariabile + Passo
        OldParametroVariabile = ParametroVariabile
        Pressione_mand_compress_bara = ParametroVariabile
        Call Aggiornamento_Calcolo_PST()
        Call Aggiornamento_Calcolo_PST()

        If Math.Abs((ValoreConvergenza - CONDENSATORE_MTDcalc_MTDreale)) > Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then
            Passo = -Passo
            ParametroVariabile = OldParametroVariabile
        End If
        Do Until (Math.Abs(Passo) < PassoFinale)

            OldParametroConfronto = CONDENSATORE_MTDcalc_MTDreale
            OldParametroVariabile = Pressione_mand_compress_bara
            ParametroVariabile = ParametroVariabile + Passo
            Pressione_mand_compress_bara = ParametroVariabile
            Call Aggiornamento_Calcolo_PST()
            Call Aggiornamento_Calcolo_PST()

            If Math.Abs((ValoreConvergenza - CONDENSATORE_MTDcalc_MTDreale)) <= 0.01 Then
                Exit Do
            End If

            'measuring how much biggest is the native value wrt the concerned function value
            'si salis so pejus....soffri

            If Math.Abs((ValoreConvergenza - CONDENSATORE_MTDcalc_MTDreale)) >= Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then

                ParametroVariabile = OldParametroVariabile
                Pressione_mand_compress_bara = ParametroVariabile
                Call Aggiornamento_Calcolo_PST()
                Call Aggiornamento_Calcolo_PST()
                Passo = -Passo / 10
            End If

            counter = counter + 1
            If counter = 3000 Then
                Exit Do
            End If
        Loop

    End Sub


    ''' <summary>
    ''' Same search as Converge_ARIA_ARIA, stepping Portata_Aria_Nm3_h against
    ''' COMPRESSORE_Qevap_Resa_calcolata with the 0.01 tolerance.
    ''' </summary>
    Public Sub ConvergeCOMPRESSORE(ByVal ParametroConfronto As Object, ByVal ParametroVariabile As Object, ByVal Passo As Object, ByVal PassoFinale As Object, ByVal ValoreConvergenza As Object, Optional ByVal ValoreDiRipartenzaXErrore As Object = 0, Optional ByVal NumCicli As Object = 1000, Optional ByVal NumCicliMassimo As Object = 1000)

        'ParametroConfronto Variabile
        'e uno scalare che confrontato con ValoreConvergenza limita l'incremento
        'o decremento della variabile di una costante Costante, partendo da
        'un determinato servizio Passo ed arrivando fino ad un serbatoio PassoFinale
        'che e una costante.
        '
        'ParametroVariabile Variabile
        'e una variabile che viene incrementata o decrementata una Costante
        'Costante per scalino finche ParametroConfronto non scala di tanto quanto
        'la Costante Costante.
        'Il ciclo termina all'uscita positiva della Funzione
        'quando ParametroConfronto si e abbassato di tanto quanto la
        'costante Costante oppure per l'uscita in Errore dopo NumeroCicli ciclo
        ' defficienza notevole. C'e modo per controllare che variabile sia abbastanza
        'grande in relazione allo sbattimento su Parametro confronto?
        'se non riesco a trovare un valore di parametro variabile entro
        'un numero di ciclo predefinito esco.....controllare il numero di
        'ciclo e porre un limite nel cappio caso di errore.

        'dichiarazione di variabili locali
        Dim counter As Integer
        Dim OldParametroConfronto As Double
        Dim OldParametroVariabile As Double

        OldParametroConfronto = CType(ParametroConfronto, Double)
        OldParametroVariabile = CType(ParametroVariabile, Double)
        ParametroVariabile = ParametroVariabile + Passo
        OldParametroVariabile = ParametroVariabile
        Portata_Aria_Nm3_h = ParametroVariabile
        Call Aggiornamento_Calcolo_PST()
        Call Aggiornamento_Calcolo_PST()

        If Math.Abs((ValoreConvergenza - COMPRESSORE_Qevap_Resa_calcolata)) > Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then
            Passo = -Passo
            ParametroVariabile = OldParametroVariabile
        End If
        Do Until (Math.Abs(Passo) < PassoFinale)

            OldParametroConfronto = COMPRESSORE_Qevap_Resa_calcolata
            OldParametroVariabile = Portata_Aria_Nm3_h
            ParametroVariabile = ParametroVariabile + Passo
            Portata_Aria_Nm3_h = ParametroVariabile
            Call Aggiornamento_Calcolo_PST()
            Call Aggiornamento_Calcolo_PST()

            If Math.Abs((ValoreConvergenza - COMPRESSORE_Qevap_Resa_calcolata)) <= 0.01 Then
                Exit Do
            End If

            'measuring how much biggest is the native value wrt the concerned function value
            'si salis so pejus....soffri

            If Math.Abs((ValoreConvergenza - COMPRESSORE_Qevap_Resa_calcolata)) >= Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then

                ParametroVariabile = OldParametroVariabile
                Portata_Aria_Nm3_h = ParametroVariabile
                Call Aggiornamento_Calcolo_PST()
                Call Aggiornamento_Calcolo_PST()
                Passo = -Passo / 10
            End If

            counter = counter + 1
            If counter = 3000 Then
                Exit Do
            End If
        Loop

    End Sub


    ''' <summary>
    ''' Sets ConvergenzaRaggiunta only from err1 to err4 as last stored, so one of the CalcolaErrore
    ''' routines must run first. Every error must be below 0.01, and err3 counts only when AIR = 1.
    ''' Example: a ratio of 0.995 gives 0.005 and passes; 1.012 gives 0.012 and fails.
    ''' </summary>
    Public Sub ControlloConvergenza()

        ConvergenzaRaggiunta = True
        If err1 >= 0.01 Then
            ConvergenzaRaggiunta = False
        End If
        If err2 >= 0.01 Then
            ConvergenzaRaggiunta = False
        End If
        ' After CalcolaErrore_PST, err3 is the condenser ratio. After CalcolaErrore_SPL, it is the
        ' air-to-air ratio. So AIR turns off a different check depending on which routine ran
        ' last.
        If AIR = 1 And err3 >= 0.01 Then
            ConvergenzaRaggiunta = False
        End If
        If err4 >= 0.01 Then
            ConvergenzaRaggiunta = False
        End If

    End Sub
    ''' <summary>
    ''' Each error is the distance of a ratio from 1. These errors measure closeness to 1 whatever
    ''' ValoreConvergenza the solvers were given.
    ''' </summary>
    Public Sub CalcolaErrore_PST()

        err1 = Math.Abs(1 - ARIA_ARIA_e_necess_e_disp)
        err2 = Math.Abs(1 - EVAPORATORE_e_necess_e_disp)
        err3 = Math.Abs(1 - CONDENSATORE_MTDcalc_MTDreale)
        err4 = Math.Abs(1 - COMPRESSORE_Qevap_Resa_calcolata)

    End Sub

    ''' <summary>
    ''' Same search as the PST solvers, run through Aggiornamento_Calcolo_SPL. It steps
    ''' Pressione_ingresso_evaporatore_bara against EVAPORATORE_KS_necess_KS_disp. Unlike the PST
    ''' versions, the tolerance is 0.005 and it is checked before a step is taken.
    ''' </summary>
    Public Sub Converge_SPL_EVAPORATORE(ByVal ParametroConfronto As Object, ByVal ParametroVariabile As Object, ByVal Passo As Object, ByVal PassoFinale As Object, ByVal ValoreConvergenza As Object, Optional ByVal ValoreDiRipartenzaXErrore As Object = 0, Optional ByVal NumCicli As Object = 1000, Optional ByVal NumCicliMassimo As Object = 1000)

        'ParametroConfronto Variabile
        'e uno scalare che confrontato con ValoreConvergenza limita l'incremento
        'o decremento della variabile di una costante Costante, partendo da
        'un determinato servizio Passo ed arrivando fino ad un serbatoio PassoFinale
        'che e una costante.
        '
        'ParametroVariabile Variabile
        'e una variabile che viene incrementata o decrementata una Costante
        'Costante per scalino finche ParametroConfronto non scala di tanto quanto
        'la Costante Costante.
        'Il ciclo termina all'uscita positiva della Funzione
        'quando ParametroConfronto si e abbassato di tanto quanto la
        'costante Costante oppure per l'uscita in Errore dopo NumeroCicli ciclo
        ' defficienza notevole. C'e modo per controllare che variabile sia abbastanza
        'grande in relazione allo sbattimento su Parametro confronto?
        'se non riesco a trovare un valore di parametro variabile entro
        'un numero di ciclo predefinito esco.....controllare il numero di
        'ciclo e porre un limite nel cappio caso di errore.

        'dichiarazione di variabili locali
        Dim counter As Integer
        Dim OldParametroConfronto As Double
        Dim OldParametroVariabile As Double

        OldParametroConfronto = CType(ParametroConfronto, Double)
        OldParametroVariabile = CType(ParametroVariabile, Double)
        ParametroVariabile = ParametroVariabile + Passo
        OldParametroVariabile = ParametroVariabile
        Pressione_ingresso_evaporatore_bara = ParametroVariabile
        Call Aggiornamento_Calcolo_SPL()
        Call Aggiornamento_Calcolo_SPL()

        If Math.Abs((ValoreConvergenza - EVAPORATORE_KS_necess_KS_disp)) > Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then
            Passo = -Passo
            ParametroVariabile = OldParametroVariabile
        End If
        Do Until (Math.Abs(Passo) < PassoFinale)

            ' Counts passes in nn(0). Nothing here resets it, so the count adds up across calls.
            nn(0) += 1
            OldParametroConfronto = EVAPORATORE_KS_necess_KS_disp
            OldParametroVariabile = Pressione_ingresso_evaporatore_bara
            ' This tests the ratio already in hand. Once it is within 0.005, no further step is
            ' taken and the input stays at the value that produced it.
            If Math.Abs(OldParametroConfronto - ValoreConvergenza) < 0.005 Then
                Exit Do
            End If
            ParametroVariabile = ParametroVariabile + Passo
            Pressione_ingresso_evaporatore_bara = ParametroVariabile
            Call Aggiornamento_Calcolo_SPL()
            Call Aggiornamento_Calcolo_SPL()

            ' The reversal works as in the PST solvers. The restored input is rerun so the ratio
            ' read at the top of the next pass belongs to it.
            If Math.Abs((ValoreConvergenza - EVAPORATORE_KS_necess_KS_disp)) >= Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then
                ParametroVariabile = OldParametroVariabile
                Pressione_ingresso_evaporatore_bara = ParametroVariabile
                Call Aggiornamento_Calcolo_SPL()
                Call Aggiornamento_Calcolo_SPL()
                Passo = -Passo / 10
            End If

            counter = counter + 1
            If counter = 3000 Then
                Exit Do
            End If
        Loop

    End Sub

    ''' <summary>
    ''' Same search as Converge_SPL_EVAPORATORE, stepping Pressione_mand_compress_bara against
    ''' CONDENSATORE_MTDreale_MTDcalc. The 0.005 tolerance is tested before each step.
    ''' </summary>
    Public Sub Converge_SPL_MTD_calc(ByVal ParametroConfronto As Object, ByVal ParametroVariabile As Object, ByVal Passo As Object, ByVal PassoFinale As Object, ByVal ValoreConvergenza As Object, Optional ByVal ValoreDiRipartenzaXErrore As Object = 0, Optional ByVal NumCicli As Object = 1000, Optional ByVal NumCicliMassimo As Object = 1000)

        'ParametroConfronto Variabile
        'e uno scalare che confrontato con ValoreConvergenza limita l'incremento
        'o decremento della variabile di una costante Costante, partendo da
        'un determinato servizio Passo ed arrivando fino ad un serbatoio PassoFinale
        'che e una costante.
        '
        'ParametroVariabile Variabile
        'e una variabile che viene incrementata o decrementata una Costante
        'Costante per scalino finche ParametroConfronto non scala di tanto quanto
        'la Costante Costante.
        'Il ciclo termina all'uscita positiva della Funzione
        'quando ParametroConfronto si e abbassato di tanto quanto la
        'costante Costante oppure per l'uscita in Errore dopo NumeroCicli ciclo
        ' defficienza notevole. C'e modo per controllare che variabile sia abbastanza
        'grande in relazione allo sbattimento su Parametro confronto?
        'se non riesco a trovare un valore di parametro variabile entro
        'un numero di ciclo predefinito esco.....controllare il numero di
        'ciclo e porre un limite nel cappio caso di errore.

        'dichiarazione di variabili locali
        Dim counter As Integer
        Dim OldParametroConfronto As Double
        Dim OldParametroVariabile As Double

        OldParametroConfronto = CType(ParametroConfronto, Double)
        OldParametroVariabile = CType(ParametroVariabile, Double)
        ParametroVariabile = ParametroVariabile + Passo
        OldParametroVariabile = ParametroVariabile
        Pressione_mand_compress_bara = ParametroVariabile
        Call Aggiornamento_Calcolo_SPL()
        Call Aggiornamento_Calcolo_SPL()

        If Math.Abs((ValoreConvergenza - CONDENSATORE_MTDreale_MTDcalc)) > Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then
            Passo = -Passo
            ParametroVariabile = OldParametroVariabile
        End If
        Do Until (Math.Abs(Passo) < PassoFinale)

            ' Counts passes in nn(1). It is never reset here.
            nn(1) += 1
            OldParametroConfronto = CONDENSATORE_MTDreale_MTDcalc
            OldParametroVariabile = Pressione_mand_compress_bara
            If Math.Abs(OldParametroConfronto - ValoreConvergenza) < 0.005 Then
                Exit Do
            End If
            ParametroVariabile = ParametroVariabile + Passo
            Pressione_mand_compress_bara = ParametroVariabile
            Call Aggiornamento_Calcolo_SPL()
            Call Aggiornamento_Calcolo_SPL()

            If Math.Abs((ValoreConvergenza - CONDENSATORE_MTDreale_MTDcalc)) >= Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then
                ParametroVariabile = OldParametroVariabile
                Pressione_mand_compress_bara = ParametroVariabile
                Call Aggiornamento_Calcolo_SPL()
                Call Aggiornamento_Calcolo_SPL()
                Passo = -Passo / 10
            End If

            counter = counter + 1
            If counter = 3000 Then
                Exit Do
            End If
        Loop

    End Sub

    ''' <summary>
    ''' Same search as Converge_SPL_EVAPORATORE, stepping Temperatura_Aria_ingresso_evaporatore_C
    ''' against ARIA_ARIA_KS_necess_KS_disp. The 0.005 tolerance is tested before each step.
    ''' </summary>
    Public Sub Converge_SPL_ARIA_ARIA(ByVal ParametroConfronto As Object, ByVal ParametroVariabile As Object, ByVal Passo As Object, ByVal PassoFinale As Object, ByVal ValoreConvergenza As Object, Optional ByVal ValoreDiRipartenzaXErrore As Object = 0, Optional ByVal NumCicli As Object = 1000, Optional ByVal NumCicliMassimo As Object = 1000)

        'ParametroConfronto Variabile
        'e uno scalare che confrontato con ValoreConvergenza limita l'incremento
        'o decremento della variabile di una costante Costante, partendo da
        'un determinato servizio Passo ed arrivando fino ad un serbatoio PassoFinale
        'che e una costante.
        '
        'ParametroVariabile Variabile
        'e una variabile che viene incrementata o decrementata una Costante
        'Costante per scalino finche ParametroConfronto non scala di tanto quanto
        'la Costante Costante.
        'Il ciclo termina all'uscita positiva della Funzione
        'quando ParametroConfronto si e abbassato di tanto quanto la
        'costante Costante oppure per l'uscita in Errore dopo NumeroCicli ciclo
        ' defficienza notevole. C'e modo per controllare che variabile sia abbastanza
        'grande in relazione allo sbattimento su Parametro confronto?
        'se non riesco a trovare un valore di parametro variabile entro
        'un numero di ciclo predefinito esco.....controllare il numero di
        'ciclo e porre un limite nel cappio caso di errore.

        'dichiarazione di variabili locali
        Dim counter As Integer
        Dim OldParametroConfronto As Double
        Dim OldParametroVariabile As Double

        OldParametroConfronto = CType(ParametroConfronto, Double)
        OldParametroVariabile = CType(ParametroVariabile, Double)
        ParametroVariabile = ParametroVariabile + Passo
        OldParametroVariabile = ParametroVariabile
        Temperatura_Aria_ingresso_evaporatore_C = ParametroVariabile
        Call Aggiornamento_Calcolo_SPL()
        Call Aggiornamento_Calcolo_SPL()

        If Math.Abs((ValoreConvergenza - ARIA_ARIA_KS_necess_KS_disp)) > Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then
            Passo = -Passo
            ParametroVariabile = OldParametroVariabile
        End If
        Do Until (Math.Abs(Passo) < PassoFinale)

            ' Counts passes in nn(2). It is never reset here.
            nn(2) += 1
            OldParametroConfronto = ARIA_ARIA_KS_necess_KS_disp
            OldParametroVariabile = Temperatura_Aria_ingresso_evaporatore_C
            If Math.Abs(OldParametroConfronto - ValoreConvergenza) < 0.005 Then
                Exit Do
            End If
            ParametroVariabile = ParametroVariabile + Passo
            Temperatura_Aria_ingresso_evaporatore_C = ParametroVariabile
            Call Aggiornamento_Calcolo_SPL()
            Call Aggiornamento_Calcolo_SPL()

            If Math.Abs((ValoreConvergenza - ARIA_ARIA_KS_necess_KS_disp)) >= Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then
                ParametroVariabile = OldParametroVariabile
                Temperatura_Aria_ingresso_evaporatore_C = ParametroVariabile
                Call Aggiornamento_Calcolo_SPL()
                Call Aggiornamento_Calcolo_SPL()
                Passo = -Passo / 10
            End If

            counter = counter + 1
            If counter = 3000 Then
                Exit Do
            End If
        Loop

    End Sub
    ''' <summary>
    ''' Same search as Converge_SPL_EVAPORATORE, stepping Portata_Aria_Nm3_h against
    ''' COMPRESSORE_Qevap_Resa_calcolata. The same ratio name is read by ConvergeCOMPRESSORE, but
    ''' here it is refreshed through Aggiornamento_Calcolo_SPL.
    ''' </summary>
    Public Sub Converge_SPL_COMPRESSORE(ByVal ParametroConfronto As Object, ByVal ParametroVariabile As Object, ByVal Passo As Object, ByVal PassoFinale As Object, ByVal ValoreConvergenza As Object, Optional ByVal ValoreDiRipartenzaXErrore As Object = 0, Optional ByVal NumCicli As Object = 1000, Optional ByVal NumCicliMassimo As Object = 1000)

        'ParametroConfronto Variabile
        'e uno scalare che confrontato con ValoreConvergenza limita l'incremento
        'o decremento della variabile di una costante Costante, partendo da
        'un determinato servizio Passo ed arrivando fino ad un serbatoio PassoFinale
        'che e una costante.
        '
        'ParametroVariabile Variabile
        'e una variabile che viene incrementata o decrementata una Costante
        'Costante per scalino finche ParametroConfronto non scala di tanto quanto
        'la Costante Costante.
        'Il ciclo termina all'uscita positiva della Funzione
        'quando ParametroConfronto si e abbassato di tanto quanto la
        'costante Costante oppure per l'uscita in Errore dopo NumeroCicli ciclo
        ' defficienza notevole. C'e modo per controllare che variabile sia abbastanza
        'grande in relazione allo sbattimento su Parametro confronto?
        'se non riesco a trovare un valore di parametro variabile entro
        'un numero di ciclo predefinito esco.....controllare il numero di
        'ciclo e porre un limite nel cappio caso di errore.

        'dichiarazione di variabili locali
        Dim counter As Integer
        Dim OldParametroConfronto As Double
        Dim OldParametroVariabile As Double

        OldParametroConfronto = CType(ParametroConfronto, Double)
        OldParametroVariabile = CType(ParametroVariabile, Double)
        ParametroVariabile = ParametroVariabile + Passo
        OldParametroVariabile = ParametroVariabile
        Portata_Aria_Nm3_h = ParametroVariabile
        Call Aggiornamento_Calcolo_SPL()
        Call Aggiornamento_Calcolo_SPL()

        If Math.Abs((ValoreConvergenza - COMPRESSORE_Qevap_Resa_calcolata)) > Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then
            Passo = -Passo
            ParametroVariabile = OldParametroVariabile
        End If
        Do Until (Math.Abs(Passo) < PassoFinale)

            ' Counts passes in nn(3). It is never reset here.
            nn(3) += 1
            OldParametroConfronto = COMPRESSORE_Qevap_Resa_calcolata
            OldParametroVariabile = Portata_Aria_Nm3_h
            If Math.Abs(OldParametroConfronto - ValoreConvergenza) < 0.005 Then
                Exit Do
            End If
            ParametroVariabile = ParametroVariabile + Passo
            Portata_Aria_Nm3_h = ParametroVariabile
            Call Aggiornamento_Calcolo_SPL()
            Call Aggiornamento_Calcolo_SPL()

            If Math.Abs((ValoreConvergenza - COMPRESSORE_Qevap_Resa_calcolata)) >= Math.Abs((ValoreConvergenza - OldParametroConfronto)) Then

                ParametroVariabile = OldParametroVariabile
                Portata_Aria_Nm3_h = ParametroVariabile
                Call Aggiornamento_Calcolo_SPL()
                Call Aggiornamento_Calcolo_SPL()
                Passo = -Passo / 10
            End If

            counter = counter + 1
            If counter = 3000 Then
                Exit Do
            End If
        Loop

    End Sub

    ''' <summary>
    ''' Same measure as CalcolaErrore_PST, but with the SPL ratios in a different slot order. err3
    ''' here is the air-to-air ratio, which ControlloConvergenza counts only when AIR = 1.
    ''' </summary>
    Public Sub CalcolaErrore_SPL()

        err1 = Math.Abs(1 - EVAPORATORE_KS_necess_KS_disp)
        err2 = Math.Abs(1 - CONDENSATORE_MTDreale_MTDcalc)
        err3 = Math.Abs(1 - ARIA_ARIA_KS_necess_KS_disp)
        err4 = Math.Abs(1 - COMPRESSORE_Qevap_Resa_calcolata)

    End Sub

End Module
