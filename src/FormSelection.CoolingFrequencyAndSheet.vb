' Handles the cooling-type and supply-frequency option buttons of the selection form, records one
' dryer's computed figures, and builds the result sheet grid. The option handlers update the
' form-wide flags AIR, RAFF, HERTZ50 and HERTZ60, then call AggiornaFamigliaModelli so the model
' list follows the new choice. MEMO reads the form's working values for flow, pressure drops,
' temperatures and capacities, and converts them by the selected unit codes. It stores them in a
' new Essiccatore held in ESSICCATORE_SELEZIONATO and appends that object to MyListOfDryerTable.
' CreaSchedaOutput loads localized row labels from tbl_DryRating, fills dataResult in a fixed row
' order, writes unit texts chosen by the same unit codes, and sets the Conv_ factors. In manual
' mode it reads ESSICCATORE_SELEZIONATO.Modello, so a dryer must already be stored there.
Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CheckedChanged is raised both when the button becomes checked and when it becomes unchecked,
    ''' so the label text follows optAria's current state rather than assuming water cooling. The
    ''' condenser temperature and fouling controls are shown, and the model family is refreshed last
    ''' so it sees the updated AIR and RAFF.
    ''' </summary>
    Private Sub optAcqua_CheckedChanged(sender As Object, e As EventArgs) Handles optAcqua.CheckedChanged

        If optAria.Checked = True Then
            lblTempAirAcqRaffCond.Text = etichettaAria
        Else
            lblTempAirAcqRaffCond.Text = etichettaAcqua
        End If
        AIR = 0                                                     'Raffreddamento ad acqua
        ' RAFF is copied into TypeRaff by MEMO.
        RAFF = ElemGen(1)
        lblTempCond.Visible = True
        txtTempCond.Visible = True
        cmbTempCond.Visible = True
        lblCoeffSporCond.Visible = True
        txtCoeffSporCond.Visible = True
        cmbCoeffSporCond.Visible = True
        AggiornaFamigliaModelli()
    End Sub
    Private Sub opt50Hz_CheckedChanged(sender As Object, e As EventArgs) Handles opt50Hz.CheckedChanged

        ' HERTZ50 and HERTZ60 are kept as a complementary 0/1 pair. The refresh runs only when the
        ' 50 Hz flag is not already set, so a repeated event does not reload the model family.
        If HERTZ50 = 1 Then
            Return
        Else
            HERTZ50 = 1
            HERTZ60 = 0
            AggiornaFamigliaModelli()
        End If
    End Sub
    Private Sub opt60Hz_CheckedChanged(sender As Object, e As EventArgs) Handles opt60Hz.CheckedChanged

        ' Mirror of the 50 Hz handler: it refreshes only when HERTZ60 is not already 1.
        If HERTZ60 = 1 Then
            Return
        Else
            HERTZ50 = 0
            HERTZ60 = 1
            AggiornaFamigliaModelli()
        End If
    End Sub
    Private Sub MEMO()

        ' A fresh Essiccatore is created on every call, so entries already added to
        ' MyListOfDryerTable are not overwritten by later calls.
        ESSICCATORE_SELEZIONATO = New Essiccatore
        If R22 = 1 Then REFRIGERANTE = "R22"
        If R404 = 1 Then REFRIGERANTE = "R404A"
        If R134 = 1 Then REFRIGERANTE = "R134a"
        If R407 = 1 Then REFRIGERANTE = "R407C"

        Dim FR As Double
        ' FR is the flow converted to the reference basis by the flussoaria code. For example,
        ' with code 1 and Flow 10, FR = 10 × 293.15 / 273.15 ≈ 10.73. Only codes 0 to 4 assign FR;
        ' any other code leaves it at 0.
        If flussoaria = 0 Then                              'Nm3/min a 20°C, 1 bar
            FR = Flow
        End If
        If flussoaria = 1 Then                              'Nm3/min a 0°C 
            FR = Flow * (273.15 + 20) / 273.15
        End If
        If flussoaria = 2 Then                              'sfcm a 1 atm
            FR = Flow * (273.15 + 20) / 16389
        End If
        If flussoaria = 3 Then                              'Kg/min 
            FR = Flow / 1.607
        End If
        If flussoaria = 4 Then                              'lb/min
            FR = Flow / 1.5830967040637491
        End If
        Dim DeltaPe, DeltaPeAcqua As Double
        ' Codes 0 to 2 keep both pressure drops unchanged. Codes 3 and 4 divide them by a
        ' constant; for example, Dp 20 with code 3 gives 20 / 6.89476 ≈ 2.90.
        If preseserc = 0 Or preseserc = 1 Or preseserc = 2 Then                 'bar
            DeltaPe = Dp
            DeltaPeAcqua = DPAC
        End If
        If preseserc = 3 Then                               'psi
            DeltaPe = Dp / 6.89476
            DeltaPeAcqua = DPAC / 6.89476
        End If
        If preseserc = 4 Then                              'mmHg
            DeltaPe = Dp / 0.133322
            DeltaPeAcqua = DPAC / 0.133322
        End If

        Dim DeltaPreq, Teinev, Toutes, TaIN, TAA, TauutCONV As Double


        ' Only these local copies are converted to Fahrenheit; the form values stay as they are.
        ' For example, T_Uscita_Dryer 3 gives 3 × 1.8 + 32 = 37.4. The raw T_Uscita_Dryer is still
        ' what goes to UmRelatOut.
        If temperaturain = 0 Then                          'Celsius
            Teinev = T_Ingr_Evap
            Toutes = T_Uscita_Dryer
            TaIN = TAC
            TAA = T_Ambiente
            TauutCONV = TUSAC
        Else                                               'Fahrenheit
            Teinev = T_Ingr_Evap * 1.8 + 32
            Toutes = T_Uscita_Dryer * 1.8 + 32
            TaIN = TAC * 1.8 + 32
            TAA = T_Ambiente * 1.8 + 32
            TauutCONV = TUSAC * 1.8 + 32
        End If

        ' Scales the pressure drop by the flow ratio to the power 1.8. For example, FlowRichiesto
        ' 10, FR 12 and DeltaPe 2 give (0.8333)^1.8 × 2 ≈ 1.44.
        DeltaPreq = (FlowRichiesto / FR) ^ 1.8 * DeltaPe

        Dim UMR As Object
        ' The pressure argument is PRSC reduced by Dp/100; for example, PRSC 7 and Dp 20 give 6.8.
        Call UmRelatOut(T_Uscita_Dryer, (PRSC - (Dp / 100)), UUE, UMR)

        ESSICCATORE_SELEZIONATO._energySavingVar = EnergySavingVar
        ESSICCATORE_SELEZIONATO.Modello = Modello
        Dim daTaBellaCODICI As New DryRatingDataSetTableAdapters.tbl_corrispondenza_modelliTableAdapter
        ' Single quotes in the model name are doubled so the DataTable filter expression stays
        ' valid for names that contain an apostrophe.
        Dim codice() As DataRow = daTaBellaCODICI.GetData.Select("ModelloLanrotec='" & Replace(Modello, "'", "''") & "'")
        daTaBellaCODICI.Dispose()
        Try
            ' The column is chosen by MYNEWBRAND. If no row matches or the column lookup fails,
            ' the exception path falls back to the plain model name.
            ESSICCATORE_SELEZIONATO.MyModello = codice(0).Item(MYNEWBRAND)
        Catch ex As Exception
            ESSICCATORE_SELEZIONATO.MyModello = Modello
        End Try
        ESSICCATORE_SELEZIONATO.FlowCalcolato = Math.Round(FR, 1)
        ESSICCATORE_SELEZIONATO.PRS = Math.Round(PRS, 1)
        ESSICCATORE_SELEZIONATO.TING = Math.Round(TING, 1)
        ESSICCATORE_SELEZIONATO.T_Ingr_Evap_m = Math.Round(Teinev, 1)
        ESSICCATORE_SELEZIONATO.DWP = Math.Round(DWP, 1)
        ESSICCATORE_SELEZIONATO.T_Uscita_Dryer_m = Math.Round(Toutes, 1)
        ESSICCATORE_SELEZIONATO.dp_m = Math.Round(DeltaPe, 2)
        ESSICCATORE_SELEZIONATO.TypeRaff = RAFF
        ' Water cooling (AIR 0) stores the cooling-fluid inlet temperature and air cooling (AIR 1)
        ' stores the ambient temperature. Any other AIR value leaves the property unassigned.
        If AIR = 0 Then
            ESSICCATORE_SELEZIONATO.TempFluidRaffrCond = Math.Round(TaIN, 1)
        End If
        If AIR = 1 Then
            ESSICCATORE_SELEZIONATO.TempFluidRaffrCond = Math.Round(TAA, 1)
        End If
        ESSICCATORE_SELEZIONATO.Pass = Math.Round(Pass / 860, 2)
        ESSICCATORE_SELEZIONATO.UMREL = UMREL
        ESSICCATORE_SELEZIONATO.UID = Math.Round(UID, 1)
        ESSICCATORE_SELEZIONATO.UUE = Math.Round(UUE, 1)
        ESSICCATORE_SELEZIONATO.UmRelOut = Math.Round(UmRelOut, 2)
        ESSICCATORE_SELEZIONATO.TOTCOND = TOTCOND
        ' The water-side fields are filled only for water cooling and are zeroed otherwise.
        ' WaterFlow is WH2O / 1000 rounded to three decimals.
        If AIR = 0 Then
            ESSICCATORE_SELEZIONATO.WaterFlow = Math.Round(WH2O / 1000, 3)
            ESSICCATORE_SELEZIONATO.WaterPressureDrop = Math.Round(DeltaPeAcqua, 2)
            ESSICCATORE_SELEZIONATO.TempCond = TC
        Else
            ESSICCATORE_SELEZIONATO.WaterFlow = 0
            ESSICCATORE_SELEZIONATO.WaterPressureDrop = 0
            ESSICCATORE_SELEZIONATO.TempCond = 0
        End If

        ESSICCATORE_SELEZIONATO.PASP = PASP
        ESSICCATORE_SELEZIONATO.T_Asp_Compr_Aria = T_Asp_Compr_Aria
        ESSICCATORE_SELEZIONATO.CoeffSporc = Ff
        ESSICCATORE_SELEZIONATO.Refrigerante = REFRIGERANTE
        ESSICCATORE_SELEZIONATO.Alimentazione = ALIMENTAZIONE
        ESSICCATORE_SELEZIONATO.QAA = Math.Round(QAA / 860, 1)
        ESSICCATORE_SELEZIONATO.QEV = Math.Round(QEV / 860, 1)
        ESSICCATORE_SELEZIONATO.UASP = Math.Round(UASP, 1)
        ESSICCATORE_SELEZIONATO.GammaDryer = GammaDryer
        ' Sums QEV and Pass before dividing; for example, QEV 8600 and Pass 1720 give 12.
        ESSICCATORE_SELEZIONATO.ReqCondCapacity = Math.Round(((QEV + Pass) / 860), 2)
        ESSICCATORE_SELEZIONATO.TUSAC_m = Math.Round(TauutCONV, 2)
        ESSICCATORE_SELEZIONATO.Indice = indice
        If Math.Round(FR, 1) >= FlowRichiesto Then
            ESSICCATORE_SELEZIONATO.FlowRichiesto = FlowRichiesto
            ESSICCATORE_SELEZIONATO.Dp_reale = Math.Round(DeltaPreq, 2)
        Else
            ESSICCATORE_SELEZIONATO.FlowRichiesto = FlowRichiesto
            ESSICCATORE_SELEZIONATO.Dp_reale = Math.Round(DeltaPreq, 2)
        End If

        ' The list accumulates one entry per call.
        MyListOfDryerTable.Add(ESSICCATORE_SELEZIONATO)


    End Sub
#Region "UM"
    ''' <summary>
    ''' With auto True, the grid's rows and columns are discarded and tableOutputDryer rebuilds
    ''' them. Otherwise the grid must already have at least two columns, because columns 0 and 1 are
    ''' indexed directly.
    ''' </summary>
    Public Sub CreaSchedaOutput(Optional ByVal auto As Boolean = False)
        If auto = True Then
            dataResult.Rows.Clear()
            dataResult.Columns.Clear()
            tableOutputDryer()
        End If

        ' Column 1 holds the unit texts. Freezing it keeps columns 0 and 1 in place during
        ' horizontal scrolling.
        dataResult.Columns(1).DefaultCellStyle.BackColor = Color.FromArgb(255, 255, 192)
        dataResult.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        dataResult.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        dataResult.Columns(0).DefaultCellStyle.Font = New Font("Arial", 9)
        dataResult.Columns(1).DefaultCellStyle.Font = New Font("Arial", 9)

        dataResult.Columns(1).Frozen = True

        Dim dt As New DataTable
        Dim stringa As String
        Dim sqlSTRING As String
        ' Any load error is passed on to the caller with its original cause.
        Try
            Using mycon As New OleDb.OleDbConnection
            mycon.ConnectionString = My.Settings.DryRatingConnectionString1
            mycon.Open()
            ' Closing brackets in the language name are doubled so it stays a valid bracketed
            ' column identifier. The selected column supplies the label texts in that language.
            sqlSTRING = "SELECT [" & Replace(language, "]", "]]") & "] FROM tbl_DryRating where form='Hash' and NomeControllo like 'row%' "
            Dim daTa As New OleDb.OleDbDataAdapter(sqlSTRING, mycon)
            daTa.Fill(dt)
            mycon.Close()
            End Using

        Catch ex As Exception
            Throw
        End Try

        TipoGriglia = 1
        CondensazioneAcqua = False


        ' TipoGriglia 2 means the water-condenser rows stay visible. In automatic mode this
        ' depends on AIR. In manual mode it depends on whether the stored model name contains "W",
        ' which needs ESSICCATORE_SELEZIONATO to be set.
        If optAutomatico.Checked = True Then        'Compara hex ad aria
            If AIR = 0 Then TipoGriglia = 2
        Else
            'Verifica se il condensatore terminazione è raffreddato ad acqua
            If ESSICCATORE_SELEZIONATO.Modello.Contains("W") Then CondensazioneAcqua = True
            If CondensazioneAcqua = True Then TipoGriglia = 2
        End If
        ' Runs before any unit text such as umpor, UMHeat or UMCond is written into the grid.
        Call ControllaUnitàDiMisura()

        ' The rows are cleared again so the sheet is rebuilt from scratch even when auto is False.
        dataResult.Rows.Clear()

        dataResult.Rows.Add()
        ' Labels are taken from dt by position, so the query must return at least 27 rows in label
        ' order. Otherwise indexing raises an exception.
        dataResult.Rows(0).Cells(0).Value = dt.Rows(0).Item(0).ToString
        dataResult.Rows(0).Cells(1).Value = ""
        dataResult.Rows.Add()
        dataResult.Rows(1).Cells(0).Value = dt.Rows(1).Item(0).ToString
        dataResult.Rows(1).Cells(1).Value = umpor
        dataResult.Rows.Add()
        dataResult.Rows(2).Cells(0).Value = dt.Rows(2).Item(0).ToString
        dataResult.Rows.Add()
        dataResult.Rows(3).Cells(0).Value = dt.Rows(3).Item(0).ToString
        dataResult.Rows(3).Cells(1).Value = umpor
        dataResult.Rows.Add()
        dataResult.Rows(4).Cells(0).Value = dt.Rows(4).Item(0).ToString
        dataResult.Rows.Add()
        dataResult.Rows(5).Cells(0).Value = dt.Rows(5).Item(0).ToString
        dataResult.Rows.Add()
        dataResult.Rows(6).Cells(0).Value = dt.Rows(6).Item(0).ToString
        dataResult.Rows.Add()
        dataResult.Rows(7).Cells(0).Value = dt.Rows(7).Item(0).ToString
        If puntorugiada = 0 Then
            dataResult.Rows(7).Cells(1).Value = "°C"
        Else
            dataResult.Rows(7).Cells(1).Value = "°F"
        End If
        dataResult.Rows.Add()
        dataResult.Rows(8).Cells(0).Value = dt.Rows(8).Item(0).ToString
        dataResult.Rows.Add()
        dataResult.Rows(9).Cells(0).Value = dt.Rows(9).Item(0).ToString
        dataResult.Rows.Add()
        dataResult.Rows(10).Cells(0).Value = dt.Rows(10).Item(0).ToString
        dataResult.Rows(10).Cells(1).Value = ""
        dataResult.Rows.Add()
        dataResult.Rows(11).Cells(0).Value = dt.Rows(11).Item(0).ToString
        dataResult.Rows.Add()
        dataResult.Rows(12).Cells(0).Value = dt.Rows(12).Item(0).ToString
        dataResult.Rows(12).Cells(1).Value = "kW"
        dataResult.Rows.Add()
        dataResult.Rows(13).Cells(0).Value = dt.Rows(13).Item(0).ToString
        dataResult.Rows(13).Cells(1).Value = UMHeat
        dataResult.Rows.Add()
        dataResult.Rows(14).Cells(0).Value = dt.Rows(14).Item(0).ToString
        dataResult.Rows(14).Cells(1).Value = UMCond
        dataResult.Rows.Add()
        dataResult.Rows(15).Cells(0).Value = dt.Rows(15).Item(0).ToString
        dataResult.Rows(15).Cells(1).Value = UMCond
        dataResult.Rows.Add()
        dataResult.Rows(16).Cells(0).Value = dt.Rows(16).Item(0).ToString
        dataResult.Rows(16).Cells(1).Value = UMCond
        dataResult.Rows.Add()
        dataResult.Rows(17).Cells(0).Value = dt.Rows(17).Item(0).ToString
        dataResult.Rows(17).Cells(1).Value = "%"
        dataResult.Rows.Add()
        dataResult.Rows(18).Cells(0).Value = dt.Rows(18).Item(0).ToString
        dataResult.Rows(18).Cells(1).Value = UMTotal
        dataResult.Rows.Add()
        dataResult.Rows(19).Cells(0).Value = dt.Rows(19).Item(0).ToString
        dataResult.Rows(19).Cells(1).Value = UMCondwater
        ' When TipoGriglia is 1, rows 19 to 22 are hidden but still filled, so later code can
        ' index them.
        If TipoGriglia = 1 Then dataResult.Rows(19).Visible = False
        dataResult.Rows.Add()
        dataResult.Rows(20).Cells(0).Value = dt.Rows(20).Item(0).ToString
        If TipoGriglia = 1 Then dataResult.Rows(20).Visible = False
        dataResult.Rows.Add()
        dataResult.Rows(21).Cells(0).Value = dt.Rows(21).Item(0).ToString
        If TipoGriglia = 1 Then dataResult.Rows(21).Visible = False
        dataResult.Rows.Add()
        dataResult.Rows(22).Cells(0).Value = dt.Rows(22).Item(0).ToString
        If TipoGriglia = 1 Then dataResult.Rows(22).Visible = False
        dataResult.Rows.Add()
        ' Grid row 23 takes its label from dt row 24. The dt rows 23, 25 and 26 are appended
        ' further down instead.
        dataResult.Rows(23).Cells(0).Value = dt.Rows(24).Item(0).ToString
        dataResult.Rows(23).Cells(1).Value = "%"

        ' Row 23 is hidden in manual mode.
        If optManuale.Checked = True Then dataResult.Rows(23).Visible = False

        ' Rows 24 to 29 are appended in this order: dt row 26, the suction temperature label, the
        ' suction pressure label, the relative humidity label, dt row 23 and dt row 25. The unit
        ' cells at 25 to 27 are set below to match.
        dataResult.Rows.Add(dt.Rows(26).Item(0).ToString, Nothing, Nothing)
        dataResult.Rows.Add(lblTempAsp.Text, Nothing, Nothing)
        dataResult.Rows.Add(lblPressAsp.Text.ToString, Nothing, Nothing)
        dataResult.Rows.Add(lblUMREL.Text.ToString, Nothing, Nothing)

        stringa = CStr(dt.Rows(23).Item(0))
        dataResult.Rows.Add(dt.Rows(23).Item(0).ToString, Nothing, Nothing)   'sporcamento Evaporatore
        dataResult.Rows.Add(dt.Rows(25).Item(0).ToString, Nothing, Nothing)   'Cicli giornalieri


        ' Rows 5, 6, 8 and 11 are temperature rows. ucondtemp stores the same unit text for use
        ' elsewhere in the class.
        If temperaturain = 0 Then '°C
            dataResult.Rows(5).Cells(1).Value = "°C"
            dataResult.Rows(6).Cells(1).Value = "°C"
            dataResult.Rows(8).Cells(1).Value = "°C"
            dataResult.Rows(11).Cells(1).Value = "°C"
            ucondtemp = "°C"
        Else
            dataResult.Rows(5).Cells(1).Value = "°F"
            dataResult.Rows(6).Cells(1).Value = "°F"
            dataResult.Rows(8).Cells(1).Value = "°F"
            dataResult.Rows(11).Cells(1).Value = "°F"
            ucondtemp = "°F"
        End If
        ' Each pressure code sets the gauge-pressure unit on row 4 and the pressure-drop unit on
        ' rows 2 and 9, and keeps Udeltapi equal to the row 2 unit. A code outside 0 to 4 leaves
        ' these cells empty.
        If preseserc = 0 Then '          bar
            dataResult.Rows(4).Cells(1).Value = "barg"
            dataResult.Rows(9).Cells(1).Value = "kPa"

            Udeltapi = "kPa"
            dataResult.Rows(2).Cells(1).Value = "kPa"
        End If

        If preseserc = 1 Then '          ate
            dataResult.Rows(4).Cells(1).Value = "ate"
            dataResult.Rows(9).Cells(1).Value = "kPa"
            Udeltapi = "kPa"
            dataResult.Rows(2).Cells(1).Value = "kPa"
        End If

        If preseserc = 2 Then '         kPag
            dataResult.Rows(4).Cells(1).Value = "kPag"
            dataResult.Rows(9).Cells(1).Value = "kPa"

            Udeltapi = "kPa"
            dataResult.Rows(2).Cells(1).Value = "kPa"
        End If
        If preseserc = 3 Then '         psig
            dataResult.Rows(4).Cells(1).Value = "psig"
            dataResult.Rows(9).Cells(1).Value = "psig"

            Udeltapi = "psig"
            dataResult.Rows(2).Cells(1).Value = "psig"
        End If
        If preseserc = 4 Then '         mmHg
            dataResult.Rows(4).Cells(1).Value = "mmHg"
            dataResult.Rows(9).Cells(1).Value = "mmHg"

            Udeltapi = "mmHg"
            dataResult.Rows(2).Cells(1).Value = "mmHg"
        End If


        ' Row 20 uses kPa for all three metric codes 0 to 2, matching how MEMO treats them.
        Select Case preseserc
            Case 0, 1, 2
                dataResult.Rows(20).Cells(1).Value = "kPa"
            Case 3
                dataResult.Rows(20).Cells(1).Value = "psig"
            Case 4
                dataResult.Rows(20).Cells(1).Value = "mmHg"
        End Select


        ' Row 21 follows condtemp, which is separate from the temperaturain code used for rows 5,
        ' 6, 8 and 11.
        If condtemp = 0 Then '°C
            dataResult.Rows(21).Cells(1).Value = "°C"
        Else
            dataResult.Rows(21).Cells(1).Value = "°F"
        End If
        ' The suction temperature and pressure units are copied from whatever text the combo boxes
        ' currently show.
        dataResult.Rows(25).Cells(1).Value = cmbTempAsp.Text
        dataResult.Rows(26).Cells(1).Value = cmbPressAsp.Text
        dataResult.Rows(27).Cells(1).Value = "%"    'UmRel Outlet
        ' The fouling unit on row 22 depends on the fouling code; any code other than 0 to 2
        ' leaves the cell empty.
        If fouling = 0 Then dataResult.Rows(22).Cells(1).Value = "m" & Chr(178) & "h°C/kcal"
        If fouling = 1 Then dataResult.Rows(22).Cells(1).Value = "ft" & Chr(178) & "h°F/Btu"
        If fouling = 2 Then dataResult.Rows(22).Cells(1).Value = "m" & Chr(178) & "°C/Watt"

        ' Each factor is 1 unless the matching unit text selects the alternative unit. Conv_Galhr
        ' and Conv_Lth move together: gal/h sets Conv_Galhr to the given constant and Conv_Lth to
        ' 1, while any other unit sets Conv_Galhr to 1 and Conv_Lth to 1/1000.
        If UMHeat = "Btu/min" Then Conv_Btu = 56.86902722 Else Conv_Btu = 1
        If UMCond = "oz/scf" Then Conv_Oz = 0.0009312027969904963 Else Conv_Oz = 1
        If UMCondwater = "gal/min" Then Conv_Galmin = 3.666153911 Else Conv_Galmin = 1
        If UMTotal = "gal/h" Then
            Conv_Galhr = 0.0002199692347
            Conv_Lth = 1
        Else
            Conv_Galhr = 1
            Conv_Lth = 1 / 1000
        End If
    End Sub

#End Region
End Class
