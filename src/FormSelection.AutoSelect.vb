' Records candidate dryer selections in the shared alfa and DF_fin tables and keeps the table at
' three rows. auto_select with "MEMO" advances Nalt to pick a row, copies DF(ITER) into DF_fin,
' and fills 41 columns of alfa from the current selection, converting flow, pressure drops and
' temperatures to the chosen units and working out a pressure-drop cost. With "SCALA" it drops
' whichever of rows 1 to 3 has the lowest DF_fin, moves the other two into rows 1 and 2, and
' reruns the MEMO branch to write the current candidate into row 3. CampiVuoti reports whether any
' required input box is blank.
Imports System.Math
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports ProgressControls

Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row counter kept between calls; it advances only when a call starts with "MEMO", not when
    ''' SCALA falls through to the MEMO branch.
    ''' </summary>
    Dim Nalt As Object


    ''' <summary>
    ''' True when any of the ten boxes holds an empty string; text of spaces counts as filled.
    ''' </summary>
    Function CampiVuoti() As Boolean
        Dim vuoti As Boolean = False
        If txtAirFlow.Text = "" Or txtAirWorkPressure.Text = "" Or txtCoeffSporCond.Text = "" Or txtDewPoint.Text = "" Or txtPressAsp.Text = "" Or txtTempAirAcqRaffCond.Text = "" Or txtTempAirIngEssic.Text = "" Or txtTempAsp.Text = "" Or txtTempCond.Text = "" Or txtUMREL.Text = "" Then
            vuoti = True
        End If
        CampiVuoti = vuoti
    End Function

    ''' <summary>
    ''' Parameters are untyped, so they are late-bound; ITER picks the DF entry and indice is stored
    ''' in column 36.
    ''' </summary>
    Private Sub auto_select(azione, ITER, indice)

        ' Static buffers survive between calls; SCALA uses only indices 1 to 3, c for kept DF_fin
        ' values and f for their alfa rows.
        Static c(4) As Object
        Static f(4, 40) As Object

        Dim model, FlowAcqMC, FlowAcqBar, DWPC, DWPF, TINK, TINF, TACK, TACF, TAMBF, TUSACK, TUSACF, FlowNom, DPF, DPACF, Costo, FLOW_CORR As Double
        Dim indexScala As Double

        ' Each call replaces ESSICCATORE_SELEZIONATO with a fresh instance.
        ESSICCATORE_SELEZIONATO = New Essiccatore

        If azione = "MEMO" Then

            Nalt = Nalt + 1

            indexScala = Nalt

            DF_fin(indexScala) = DF(ITER)

        End If

' SCALA jumps back here with azione set to "MEMO" and indexScala at 3, skipping the Nalt increment
' above.
Ripeti:
        Select Case azione
            Case "MEMO"

                ' If several flags are 1, the later line wins, so R407C takes precedence; with
                ' none set, REFRIGERANTE keeps its previous value.
                If R22 = 1 Then REFRIGERANTE = "R22"
                If R404 = 1 Then REFRIGERANTE = "R404A"
                If R134 = 1 Then REFRIGERANTE = "R134a"
                If R407 = 1 Then REFRIGERANTE = "R407C"

                'VALORE FLOW IN INGRESSO (m3/h)
                If flussoaria = 0 Then FlowNom = Flow
                If flussoaria = 1 Then FlowNom = Flow * 293.15 / 273.15
                If flussoaria = 2 Then FlowNom = Flow * 293.15 / 16389
                If flussoaria = 3 Then FlowNom = Flow / 1.607
                If flussoaria = 4 Then FlowNom = Flow / 1.5830967040637491

                If preseserc = 0 Or preseserc = 1 Or preseserc = 2 Then
                    DPF = Dp : DPACF = DPAC
                End If

                ' Both drops use the same divisor for each option, so they always share a unit;
                ' options 0 to 2 keep them unchanged.
                If preseserc = 3 Then DPF = Dp / 6.89476 : DPACF = DPAC / 6.89476
                If preseserc = 4 Then DPF = Dp / 0.133322 : DPACF = DPAC / 0.133322

                ' Any nonzero temperaturain converts all five values to Fahrenheit, e.g. 35
                ' becomes 35*1.8+32 = 95.
                If temperaturain = 0 Then
                    TINF = T_Ingr_Evap : TINK = T_Uscita_Dryer : TACF = TAC : TAMBF = T_Ambiente : TUSACF = TUSAC
                Else
                    TINF = T_Ingr_Evap * 1.8 + 32 : TINK = T_Uscita_Dryer * 1.8 + 32 : TACF = TAC * 1.8 + 32 : TAMBF = T_Ambiente * 1.8 + 32 : TUSACF = TUSAC * 1.8 + 32
                End If

                'CALCOLO VOCE DI COSTO DP
                If GammaDryer = "PGN" Then Costo = (FlowRichiesto / FlowNom) ^ Dp_exp * DPF Else Costo = (FlowRichiesto / FlowNom) ^ 1.8 * DPF

                ' Runs before the row is written, so columns 13 and 40 read whatever UUE and
                ' UmRelOut hold afterwards.
                Call UmRelatOut(T_Uscita_Dryer, PRSC - Dp / 100, UUE, H)


                ' Each MEMO writes columns 0 to 40 for the row.
                alfa(indexScala, 0) = Modello
                alfa(indexScala, 1) = FlowNom
                alfa(indexScala, 2) = PRS
                alfa(indexScala, 3) = TING
                alfa(indexScala, 4) = TINF
                alfa(indexScala, 5) = DWP
                alfa(indexScala, 6) = TINK
                alfa(indexScala, 7) = DPF
                alfa(indexScala, 8) = RAFF

                If AIR = 0 Then alfa(indexScala, 9) = TACF
                If AIR = 1 Then alfa(indexScala, 9) = TAMBF

                alfa(indexScala, 10) = Pass / 860
                alfa(indexScala, 11) = UMREL
                alfa(indexScala, 12) = UID
                alfa(indexScala, 13) = UUE
                alfa(indexScala, 14) = TOTCOND

                ' Columns 15 to 17 carry values only when AIR is 0; otherwise they are set to
                ' zero.
                If AIR = 0 Then
                    alfa(indexScala, 15) = WH2O / 1000
                    alfa(indexScala, 16) = DPACF
                    alfa(indexScala, 17) = TC
                Else
                    alfa(indexScala, 15) = 0
                    alfa(indexScala, 16) = 0
                    alfa(indexScala, 17) = 0
                End If

                alfa(indexScala, 18) = PASP
                alfa(indexScala, 19) = T_Asp_Compr_Aria
                alfa(indexScala, 20) = Ff
                alfa(indexScala, 21) = TACF
                alfa(indexScala, 22) = REFRIGERANTE
                alfa(indexScala, 23) = ALIMENTAZIONE
                alfa(indexScala, 24) = PESO
                alfa(indexScala, 25) = ALTEZZA
                alfa(indexScala, 26) = LARGHEZZA
                alfa(indexScala, 27) = PROFONDITA
                alfa(indexScala, 28) = AIRCON
                alfa(indexScala, 29) = WATCON
                alfa(indexScala, 30) = QAA / 860
                alfa(indexScala, 31) = QEV / 860
                alfa(indexScala, 32) = UASP
                alfa(indexScala, 33) = GammaDryer
                alfa(indexScala, 34) = (QEV + Pass) / 860
                alfa(indexScala, 35) = TUSACF
                alfa(indexScala, 36) = indice

                ' Column 38 takes Costo, e.g. FlowRichiesto 100, FlowNom 120, DPF 0.2 gives
                ' (100/120)^1.8*0.2, about 0.144 (Dp_exp replaces 1.8 for PGN).
                If Round(FlowNom, 1) >= FlowRichiesto Then
                    alfa(indexScala, 37) = FlowRichiesto
                    alfa(indexScala, 38) = Costo
                Else
                    alfa(indexScala, 37) = FlowRichiesto
                    alfa(indexScala, 38) = Costo
                End If

                alfa(indexScala, 39) = HERTZ50

                alfa(indexScala, 40) = UmRelOut

            Case "SCALA"

                Dim Nexit As Integer
                ' If no DF_fin value is below 1000, indexMin stays 0, no row is skipped and row 3
                ' is lost when only rows 1 and 2 are copied back.
                Dim DFmin As Double = 1000
                Dim indexMin As Integer = 0
                Dim index As Integer = 0

                For ng = 1 To 3
                    Nexit = 0
                    c(ng) = 0

                    For nh = 0 To 40
                        f(ng, nh) = 0
                    Next nh

                Next ng

                For i = 1 To 3

                    ' Strict comparison means that on a tie the earliest row is the one dropped.
                    If DF_fin(i) < DFmin Then
                        DFmin = DF_fin(i)
                        indexMin = i
                    End If

                Next i

                ' The two kept rows move into rows 1 and 2 in their original order.
                For indexScala = 1 To 3

                    If indexScala <> indexMin Then

                        index = index + 1
                        c(index) = DF_fin(indexScala)

                        For nh = 0 To 40
                            f(index, nh) = alfa(indexScala, nh)
                        Next nh

                    End If

                Next indexScala

                For t = 1 To 2
                    DF_fin(t) = c(t)

                    For u = 0 To 40
                        alfa(t, u) = f(t, u)
                    Next u

                Next t

                ' Row 3 is now free; the current candidate's DF goes there and the MEMO branch
                ' writes its alfa row.
                DF_fin(3) = DF(ITER)
                indexScala = 3
                azione = "MEMO"
                GoTo Ripeti


        End Select

    End Sub

End Class
