' Handles the input side of the dryer selection form. Each keystroke handler clears its field's
' highlight and warning label, and hides the general warning Label1 once no text box in frameInput
' still has the highlight colour. TraduciForm loads the captions for the current language from
' tbl_DryRating by row position. Gamme_Lanrotec reads the option buttons to set the refrigerant
' and the enabled families, binds cmbModelNew to the visible correspondence rows, refills cmbModel
' for GammaDryer and writes the MDL table. cmbModelNew_SelectedIndexChanged then maps a pick onto
' cmbModel through ModelOffset, and btnClear resets the results.
Imports System.Data.OleDb
Imports System.Net.Mail

Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any key in the field resets its background and hides its own warning Label2. Label1 goes
    ''' only when controlloCampiValidi finds no other highlighted box: with two flagged fields,
    ''' typing in one keeps Label1 shown until the second is also typed in.
    ''' </summary>
    Private Sub txtAirFlow_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtAirFlow.KeyPress
        txtAirFlow.BackColor = System.Drawing.SystemColors.Window
        Label2.Visible = False
        If controlloCampiValidi() Then Label1.Visible = False
    End Sub
    ''' <summary>
    ''' Starts at True and turns False when any TextBox in frameInput has the highlight background,
    ''' so an empty frame gives True. Controls lists only direct children, so text boxes inside a
    ''' nested container are never checked.
    ''' </summary>
    Private Function controlloCampiValidi() As Boolean
        Dim CampiValidi As Boolean
        CampiValidi = True
        For Each ctrl As Control In frameInput.Controls

            If TypeOf (ctrl) Is TextBox Then
                Dim colore As Integer

                ' The test uses ToArgb because Color equality also compares names, so a named
                ' colour with the same RGB values would not equal a FromArgb colour. The integer
                ' comparison looks at the colour values only.
                colore = Color.FromArgb(255, 221, 221).ToArgb

                If ctrl.BackColor.ToArgb = colore Then CampiValidi = False
            End If
        Next
        Return CampiValidi
    End Function
    ''' <summary>
    ''' Same reset as the air flow field, with Label4 as this field's warning. Label1 still depends
    ''' on every other box in frameInput.
    ''' </summary>
    Private Sub txtTempAirIngEssic_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTempAirIngEssic.KeyPress
        txtTempAirIngEssic.BackColor = System.Drawing.SystemColors.Window
        Label4.Visible = False

        If controlloCampiValidi() Then Label1.Visible = False


    End Sub

    ''' <summary>
    ''' Loads every caption for the current language in a single query and assigns the texts by row
    ''' position. Any exception, such as fewer than 35 rows or a missing language column, is caught
    ''' and ignored. Texts assigned before the failing row keep their new values, and the rest keep
    ''' their old ones. The Using block still disposes the connection in that case.
    ''' </summary>
    Private Sub TraduciForm()
        Try
            Using connection As New OleDbConnection
            connection.ConnectionString = My.Settings.DryRatingConnectionString1
            connection.Open()

            Dim tblSetting As New DataTable
            Dim sqlString As String
            ' The language name becomes a bracketed column name, with each "]" doubled so it
            ' cannot close the bracket early: a value a]b becomes [a]]b]. Column 1 of the result
            ' is therefore the translated text, and "order by ID" fixes which row index each
            ' caption takes.
            sqlString = "SELECT NomeControllo ,[" & language.Replace("]", "]]") & "] FROM tbl_DryRating where form='FormSelection' order by ID"
            Dim daSetting As New OleDbDataAdapter(sqlString, connection)
            ' The connection is opened before Fill, so Fill leaves it open. It is closed here
            ' because all the data is already in tblSetting.
            daSetting.Fill(tblSetting)
            connection.Close()

            ' Each caption is tied to a fixed row index, so inserting or reordering tbl_DryRating
            ' rows for FormSelection shifts every caption after that point.
            lblFluidoAlCon.Text = tblSetting.Rows(0).Item(1).ToString
            optAria.Text = tblSetting.Rows(1).Item(1).ToString
            optAcqua.Text = tblSetting.Rows(2).Item(1).ToString

            lblSelectionMode.Text = tblSetting.Rows(3).Item(1).ToString
            optManuale.Text = tblSetting.Rows(4).Item(1).ToString
            optAutomatico.Text = tblSetting.Rows(5).Item(1).ToString
            lblReFrigerante.Text = tblSetting.Rows(6).Item(1).ToString
            lblFrequency.Text = tblSetting.Rows(7).Item(1).ToString
            lblFamModelli.Text = tblSetting.Rows(8).Item(1).ToString
            lblModel.Text = tblSetting.Rows(9).Item(1).ToString
            lblDatiInput.Text = tblSetting.Rows(10).Item(1).ToString
            SSTab1.TabPages(0).Text = tblSetting.Rows(11).Item(1).ToString
            SSTab1.TabPages(1).Text = tblSetting.Rows(12).Item(1).ToString
            lblCondtions.Text = tblSetting.Rows(13).Item(1).ToString
            lblAirFlow.Text = tblSetting.Rows(14).Item(1).ToString
            lblAirWorkPressure.Text = tblSetting.Rows(15).Item(1).ToString
            lblTempAirIngEssic.Text = tblSetting.Rows(16).Item(1).ToString
            lblDewPoint.Text = tblSetting.Rows(17).Item(1).ToString
            lblPressAsp.Text = tblSetting.Rows(18).Item(1).ToString
            lblTempAsp.Text = tblSetting.Rows(19).Item(1).ToString
            lblUMREL.Text = tblSetting.Rows(20).Item(1).ToString
            ' The air and water texts are both kept in fields, and only one of them goes into
            ' lblTempAirAcqRaffCond now, chosen by optAria. With optAria unchecked, the water text
            ' is shown.
            etichettaAria = tblSetting.Rows(21).Item(1).ToString
            etichettaAcqua = tblSetting.Rows(22).Item(1).ToString
            If optAria.Checked Then
                lblTempAirAcqRaffCond.Text = etichettaAria

            Else
                lblTempAirAcqRaffCond.Text = etichettaAcqua
            End If
            lblTempCond.Text = tblSetting.Rows(23).Item(1).ToString
            lblCoeffSporCond.Text = tblSetting.Rows(24).Item(1).ToString
            btnCompute.Text = tblSetting.Rows(25).Item(1).ToString
            Label1.Text = tblSetting.Rows(26).Item(1).ToString
            btnClear.Text = tblSetting.Rows(27).Item(1).ToString
            ' _results and contPrint keep their texts in fields rather than on controls.
            _results = tblSetting.Rows(28).Item(1).ToString
            ' Row 30 feeds tsbtnCanc and row 29 feeds tsbtnDesel, so the row order does not follow
            ' the line order here.
            tsbtnCanc.Text = tblSetting.Rows(30).Item(1).ToString
            tsbtnDesel.Text = tblSetting.Rows(29).Item(1).ToString
            tsbtnSel.Text = tblSetting.Rows(31).Item(1).ToString
            ' The PDF, Word and Excel export buttons all take the same row 32 text.
            tsbnPDF.Text = tblSetting.Rows(32).Item(1).ToString
            tsbWordExport.Text = tblSetting.Rows(32).Item(1).ToString
            tsbExcelExport.Text = tblSetting.Rows(32).Item(1).ToString

            contPrint = tblSetting.Rows(33).Item(1).ToString
            lblNotaDew.Text = tblSetting.Rows(34).Item(1).ToString


            End Using
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Pairs this field with Label3.
    ''' </summary>
    Private Sub txtAirWorkPressure_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtAirWorkPressure.KeyPress
        txtAirWorkPressure.BackColor = System.Drawing.SystemColors.Window
        Label3.Visible = False
        If controlloCampiValidi() Then Label1.Visible = False
    End Sub

    ''' <summary>
    ''' Pairs the dew point field with Label5.
    ''' </summary>
    Private Sub txtDewPoint_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDewPoint.KeyPress
        txtDewPoint.BackColor = System.Drawing.SystemColors.Window
        Label5.Visible = False
        If controlloCampiValidi() Then Label1.Visible = False
    End Sub

    ''' <summary>
    ''' Pairs this field with Label6.
    ''' </summary>
    Private Sub txtPressAsp_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPressAsp.KeyPress
        txtPressAsp.BackColor = System.Drawing.SystemColors.Window
        Label6.Visible = False
        If controlloCampiValidi() Then Label1.Visible = False
    End Sub

    ''' <summary>
    ''' Pairs this field with Label7.
    ''' </summary>
    Private Sub txtTempAsp_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTempAsp.KeyPress
        txtTempAsp.BackColor = System.Drawing.SystemColors.Window
        Label7.Visible = False
        If controlloCampiValidi() Then Label1.Visible = False
    End Sub

    ''' <summary>
    ''' Pairs this field with Label8.
    ''' </summary>
    Private Sub txtUMREL_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtUMREL.KeyPress
        txtUMREL.BackColor = System.Drawing.SystemColors.Window
        Label8.Visible = False
        If controlloCampiValidi() Then Label1.Visible = False
    End Sub

    ''' <summary>
    ''' Pairs this field with Label9.
    ''' </summary>
    Private Sub txtTempAirAcqRaffCond_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTempAirAcqRaffCond.KeyPress
        txtTempAirAcqRaffCond.BackColor = System.Drawing.SystemColors.Window
        Label9.Visible = False
        If controlloCampiValidi() Then Label1.Visible = False
    End Sub

    ''' <summary>
    ''' Pairs this field with Label10.
    ''' </summary>
    Private Sub txtTempCond_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTempCond.KeyPress

        txtTempCond.BackColor = System.Drawing.SystemColors.Window
        Label10.Visible = False
        If controlloCampiValidi() Then Label1.Visible = False

    End Sub

    ''' <summary>
    ''' Pairs this field with Label11.
    ''' </summary>
    Private Sub txtCoeffSporCond_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCoeffSporCond.KeyPress

        txtCoeffSporCond.BackColor = System.Drawing.SystemColors.Window
        Label11.Visible = False
        If controlloCampiValidi() Then Label1.Visible = False

    End Sub

    Private Sub CaricaBrand()

    End Sub

    ''' <summary>
    ''' Works in a fixed order: disable all five family options, set RefString from the checked
    ''' family, re-enable families from the refrigerant, fluid and frequency options, then query the
    ''' correspondence and family tables. It then binds cmbModelNew, refills cmbModel for GammaDryer
    ''' and writes MDL. The option states must therefore be current before it is called.
    ''' </summary>
    Private Sub Gamme_Lanrotec()
        optSPL.Enabled = False
        optSPH.Enabled = False
        optPSH.Enabled = False
        optPST.Enabled = False
        optQSR.Enabled = False

        ' These tests run in order and the last match wins. SPL and PST both give R513A. If no
        ' family option is checked, RefString keeps whatever value it held before.
        If optSPL.Checked = True Then
            RefString = "R513A"
        End If

        If optSPH.Checked = True Then
            RefString = "R134A"
        End If
        If optPST.Checked = True Then
            RefString = "R513A"
        End If
        If optPSH.Checked = True Then
            RefString = "R407C"
        End If


        If optR134a.Checked = True And optAcqua.Checked = True And (opt50Hz.Checked Or opt60Hz.Checked) = True Then
        End If
        ' Each rule enables the families allowed for that combination of refrigerant, fluid and
        ' frequency. For example, R407C with 50Hz enables PSH for either fluid, and R513A with air
        ' enables both SPL and PST at either frequency.
        If optR134a.Checked = True And optAria.Checked = True And opt50Hz.Checked = True Then
            optSPH.Enabled = True
        End If
        If optR134a.Checked = True And optAria.Checked = True And opt60Hz.Checked = True Then
            optSPH.Enabled = True
        End If
        If optR407C.Checked = True And (optAcqua.Checked Or optAria.Checked) = True And opt50Hz.Checked = True Then
            optPSH.Enabled = True
        End If
        If optR407C.Checked = True And (optAcqua.Checked Or optAria.Checked) = True And opt60Hz.Checked = True Then
        End If

        If optR513A.Checked = True And optAria.Checked = True And opt50Hz.Checked = True Then
            optSPL.Enabled = True
            optPST.Enabled = True
        End If
        If optR513A.Checked = True And optAria.Checked = True And opt60Hz.Checked = True Then
            optSPL.Enabled = True
            optPST.Enabled = True
        End If
        ' With water and R513A, SPL stays disabled and PST is both enabled and checked, so the
        ' family is forced rather than left to the user.
        If optR513A.Checked = True And optAcqua.Checked = True And opt50Hz.Checked = True Then
            optSPL.Enabled = False
            optPST.Enabled = True
            optPST.Checked = True
        End If
        If optR513A.Checked = True And optAcqua.Checked = True And opt60Hz.Checked = True Then
            optSPL.Enabled = False
            optPST.Enabled = True
            optPST.Checked = True
        End If

        ' 60Hz gives "60" and anything else gives "50". SPL overrides both with "50-60", so SPL at
        ' 60Hz still queries "50-60".
        Dim frequencyString As String = "50"
        If opt60Hz.Checked Then frequencyString = "60"
        If optSPL.Checked Then frequencyString = "50-60"
        Dim typeString As String = "aria"
        If optAcqua.Checked Then typeString = "acqua"
        Dim tableCorr As DryRatingDataSet.tbl_corrispondenza_modelliDataTable
        Dim adapterCorr As New DryRatingDataSetTableAdapters.tbl_corrispondenza_modelliTableAdapter
        ' Looks up the correspondence rows for this family, fluid, frequency and refrigerant.
        ' RefString therefore has to be set above before this call.
        tableCorr = adapterCorr.GetDataByFamigliaTipoHzRef(GammaDryer, typeString, frequencyString, RefString)
        Dim tableFamiglie As DryRatingDataSet.tbl_FamiglieDataTable
        Dim adapterFamiglie As New DryRatingDataSetTableAdapters.tbl_FamiglieTableAdapter
        ' The offset is reset before the lookup, so a failed read leaves 0 instead of the previous
        ' family's value.
        ModelOffset = 0
        tableFamiglie = adapterFamiglie.GetDataByFamigliaTipoHz(GammaDryer, typeString, frequencyString)
        ' The column name is built from MYNEWBRAND with "Modello" swapped for "offset": a value
        ' XModello reads column Xoffset.
        Dim offsetCol As String = MYNEWBRAND.Replace("Modello", "offset")
        Try
            ' An empty family table, a missing column or a DBNull value throws. The catch then
            ' leaves ModelOffset at 0.
            ModelOffset = CInt(tableFamiglie.Rows(0).Item(offsetCol))
        Catch ex As Exception
        End Try

        ' Builds a DataTable filter expression: a MYNEWBRAND of XModello gives "XVisibile = True".
        ' The same string is reused as the DataView row filter below.
        Dim brand As String = MYNEWBRAND.Replace("Modello", "") + "Visibile = True"
        Dim rows() As DataRow = tableCorr.Select(brand)

        ' Select returns an array, which holds no rows when nothing matches.
        If Not (IsNothing(rows)) Then
            cmbModelNew.Enabled = True
            ' Binding the DataView shows only the rows that pass the brand filter, with NomeNuovo
            ' as the display text and indice as the value.
            cmbModelNew.DataSource = New DataView(tableCorr, brand, "", DataViewRowState.CurrentRows)
            cmbModelNew.DisplayMember = "NomeNuovo"
            cmbModelNew.ValueMember = "indice"
        Else
            cmbModelNew.Enabled = False
        End If
        ' The list stays disabled when no rows are visible or when automatic mode is on, even
        ' though it is still bound.
        If (rows.Length = 0) Or optAutomatico.Checked Then
            cmbModelNew.Enabled = False
        End If


        ' Clears any selection left by the binding so the user starts from "(none)".
        cmbModelNew.SelectedIndex = -1 : cmbModelNew.Text = "(none)"

        ' Refills cmbModel with a fixed list for the family. The item order matters because
        ' cmbModelNew maps onto these items by position plus ModelOffset. A GammaDryer value with
        ' no case here leaves cmbModel's items unchanged.
        Select Case GammaDryer
            Case "SPL"
                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()
                cmbModel.Items.Add("SPE 004")
                cmbModel.Items.Add("SPE 007")
                cmbModel.Items.Add("SPE 009")
                cmbModel.Items.Add("SPE 014")
                cmbModel.Items.Add("SPE 018")
                cmbModel.Items.Add("SPE 026")
                cmbModel.Items.Add("SPE 026-ES")
                cmbModel.Items.Add("SPE 032")
                cmbModel.Items.Add("SPE 032-ES")
                cmbModel.Items.Add("SPE 040")
                cmbModel.Items.Add("SPE 040-ES")
                cmbModel.Items.Add("SPE 052")
                cmbModel.Items.Add("SPE 052-ES")
                cmbModel.Items.Add("SPE 062")
                cmbModel.Items.Add("SPE 062-ES")
                cmbModel.Items.Add("SPE 080")
                cmbModel.Items.Add("SPE 080-ES")
                cmbModel.Items.Add("SPE 100")
                cmbModel.Items.Add("SPE 100-ES")
            Case "NGB"
                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()
                cmbModel.Items.Add("SPH 004")
                cmbModel.Items.Add("SPH 006")
                cmbModel.Items.Add("SPH 012")
                cmbModel.Items.Add("SPH 018")
            Case "PST"
                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()

                ' HERTZ50 and AIR are compared with 1. The 50Hz and 60Hz lists use different
                ' sizes, and each air list adds smaller sizes before the first water entry.
                If HERTZ50 = 1 Then
                    If AIR = 1 Then
                        cmbModel.Items.Add("PST 120")
                        cmbModel.Items.Add("PST 140")
                        cmbModel.Items.Add("PST 180")
                        cmbModel.Items.Add("PST 220")
                        cmbModel.Items.Add("PST 260")
                        cmbModel.Items.Add("PST 300")
                        cmbModel.Items.Add("PST 350")
                        cmbModel.Items.Add("PST 460")
                        cmbModel.Items.Add("PST 520")
                        cmbModel.Items.Add("PST 630")
                        cmbModel.Items.Add("PST 750")
                        cmbModel.Items.Add("PST 900")
                        cmbModel.Items.Add("PST 1200")
                        cmbModel.Items.Add("PST 1500")
                        cmbModel.Items.Add("PST 1800")
                        cmbModel.Items.Add("PST 2400T")
                        cmbModel.Items.Add("PST 3000T")
                        cmbModel.Items.Add("PST 3600T")
                    Else
                        cmbModel.Items.Add("PST 220")
                        cmbModel.Items.Add("PST 260")
                        cmbModel.Items.Add("PST 300")
                        cmbModel.Items.Add("PST 350")
                        cmbModel.Items.Add("PST 460")
                        cmbModel.Items.Add("PST 520")
                        cmbModel.Items.Add("PST 630")
                        cmbModel.Items.Add("PST 750")
                        cmbModel.Items.Add("PST 900")
                        cmbModel.Items.Add("PST 1200")
                        cmbModel.Items.Add("PST 1500")
                        cmbModel.Items.Add("PST 1800")
                        cmbModel.Items.Add("PST 2400T")
                        cmbModel.Items.Add("PST 3000T")
                        cmbModel.Items.Add("PST 3600T")
                    End If


                Else
                    If AIR = 1 Then
                        cmbModel.Items.Add("PST 130")
                        cmbModel.Items.Add("PST 150")
                        cmbModel.Items.Add("PST 175")
                        cmbModel.Items.Add("PST 250")
                        cmbModel.Items.Add("PST 280")
                        cmbModel.Items.Add("PST 340")
                        cmbModel.Items.Add("PST 390")
                        cmbModel.Items.Add("PST 490")
                        cmbModel.Items.Add("PST 560")
                        cmbModel.Items.Add("PST 700")
                        cmbModel.Items.Add("PST 840")
                        cmbModel.Items.Add("PST 1020")
                        cmbModel.Items.Add("PST 1320")
                        cmbModel.Items.Add("PST 1650")
                        cmbModel.Items.Add("PST 1980")
                    Else
                        cmbModel.Items.Add("PST 250")
                        cmbModel.Items.Add("PST 280")
                        cmbModel.Items.Add("PST 340")
                        cmbModel.Items.Add("PST 390")
                        cmbModel.Items.Add("PST 490")
                        cmbModel.Items.Add("PST 560")
                        cmbModel.Items.Add("PST 700")
                        cmbModel.Items.Add("PST 840")
                        cmbModel.Items.Add("PST 1020")
                        cmbModel.Items.Add("PST 1320")
                        cmbModel.Items.Add("PST 1650")
                        cmbModel.Items.Add("PST 1980")
                    End If

                End If
            Case "PSH"
                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()
                ' The PSH water list starts at PSH 290, so positions in this list differ from the
                ' air list for the same model name.
                If AIR = 1 Then
                    cmbModel.Items.Add("PSH 030")
                    cmbModel.Items.Add("PSH 045")
                    cmbModel.Items.Add("PSH 065")
                    cmbModel.Items.Add("PSH 090")
                    cmbModel.Items.Add("PSH 120")
                    cmbModel.Items.Add("PSH 160")
                    cmbModel.Items.Add("PSH 200")
                    cmbModel.Items.Add("PSH 230")
                    cmbModel.Items.Add("PSH 290")
                    cmbModel.Items.Add("PSH 380")
                    cmbModel.Items.Add("PSH 460")
                    cmbModel.Items.Add("PSH 630")
                    cmbModel.Items.Add("PSH 800")
                    cmbModel.Items.Add("PSH 1000")
                    cmbModel.Items.Add("PSH 1200")
                Else
                    cmbModel.Items.Add("PSH 290")
                    cmbModel.Items.Add("PSH 380")
                    cmbModel.Items.Add("PSH 460")
                    cmbModel.Items.Add("PSH 630")
                    cmbModel.Items.Add("PSH 800")
                    cmbModel.Items.Add("PSH 1000")
                    cmbModel.Items.Add("PSH 1200")
                End If

            Case "QSR"
                cmbModel.Text = "(none)"
                cmbModel.Items.Clear()
                ' For QSR the air list is the shorter one: water adds QSR 280 and QSR 350.
                If AIR = 1 Then
                    cmbModel.Items.Add("QSR 130")
                    cmbModel.Items.Add("QSR 170")
                    cmbModel.Items.Add("QSR 225")
                Else
                    cmbModel.Items.Add("QSR 130")
                    cmbModel.Items.Add("QSR 170")
                    cmbModel.Items.Add("QSR 225")
                    cmbModel.Items.Add("QSR 280")
                    cmbModel.Items.Add("QSR 350")
                End If
        End Select


        ' Rewrites a fixed lookup table on every call, whatever family was chosen.
        MDL(1) = 0
        MDL(2) = 4
        MDL(3) = 6
        MDL(4) = 9
        MDL(5) = 12
        MDL(6) = 18
        MDL(7) = 24
        MDL(8) = 30
        MDL(9) = 40
        MDL(10) = 50
        MDL(11) = 60
        MDL(12) = 80
        MDL(13) = 100
        MDL(14) = 0
        MDL(15) = 0
        MDL(16) = 0
        MDL(17) = 0
        ' Entries 18 and 37 take NumeroModelli as it stands at call time, unlike the constant
        ' entries around them.
        MDL(18) = (NumeroModelli)
        MDL(19) = 140
        MDL(20) = 180
        MDL(21) = 220
        MDL(22) = 260
        MDL(23) = 300
        MDL(24) = 350
        MDL(25) = 460
        MDL(26) = 520
        MDL(27) = 630
        MDL(28) = 750
        MDL(29) = 900
        MDL(30) = 1200
        MDL(31) = 1500
        MDL(32) = 1800
        MDL(33) = 30
        MDL(34) = 45
        MDL(35) = 65
        MDL(36) = 90
        MDL(37) = (NumeroModelli)
        MDL(38) = 160
        MDL(39) = 200
        MDL(40) = 230
        MDL(41) = 290
        MDL(42) = 380
        MDL(43) = 460
        MDL(44) = 630
        MDL(45) = 0
        MDL(46) = 0
        MDL(47) = 0
        MDL(48) = 0
        MDL(49) = 0
        MDL(50) = 0
        MDL(51) = 0
        MDL(52) = 0
        MDL(53) = 0
        MDL(54) = 0
        MDL(55) = 0
        MDL(56) = 0
        MDL(57) = 0
        MDL(58) = 0
        MDL(59) = 0
        MDL(60) = 0
        MDL(61) = 0
        MDL(62) = 0
        MDL(63) = 0
        MDL(64) = 0
        MDL(65) = 0
        MDL(66) = 0
        MDL(67) = 0
        MDL(68) = 0
        MDL(69) = 0
        MDL(70) = 0
        MDL(71) = 0
        MDL(72) = 0
        MDL(73) = 0
        MDL(74) = 4
        MDL(75) = 6
        MDL(76) = 12
        MDL(77) = 18
        MDL(78) = 130
        MDL(79) = 170
        MDL(80) = 225
        MDL(81) = 280
        MDL(82) = 350
        MDL(83) = 0
        MDL(84) = 0
        MDL(85) = 0
        MDL(86) = 0
        MDL(87) = 0
        MDL(88) = 0
        MDL(89) = 0
        MDL(90) = 0
        MDL(91) = 0
        MDL(92) = 0
        ' Indices 93 to 99 are not assigned here and keep whatever values they already held.
        MDL(100) = 2400
        MDL(101) = 3000
        MDL(102) = 3600
        MDL(103) = 800
        MDL(104) = 1000
        MDL(105) = 1200
        MDL(106) = 0
        MDL(107) = 0
    End Sub
    ''' <summary>
    ''' Locks all ten unit-of-measure combo boxes together. The list must match
    ''' AbilitàSceltaUnitàMisure so that enabling restores the same set.
    ''' </summary>
    Private Sub DisabilitaSceltaUnitàMisure()

        cmbCondtions.Enabled = False
        cmbAirFlow.Enabled = False
        cmbAirWorkPressure.Enabled = False
        cmbTempAirIngEssic.Enabled = False
        cmbDewPoint.Enabled = False
        cmbPressAsp.Enabled = False
        cmbTempAsp.Enabled = False
        cmbTempAirAcqRaffCond.Enabled = False
        cmbTempCond.Enabled = False
        cmbCoeffSporCond.Enabled = False

    End Sub

    ''' <summary>
    ''' Unlocks the same ten unit combo boxes that DisabilitaSceltaUnitàMisure locks.
    ''' </summary>
    Private Sub AbilitàSceltaUnitàMisure()

        cmbCondtions.Enabled = True
        cmbAirFlow.Enabled = True
        cmbAirWorkPressure.Enabled = True
        cmbTempAirIngEssic.Enabled = True
        cmbDewPoint.Enabled = True
        cmbPressAsp.Enabled = True
        cmbTempAsp.Enabled = True
        cmbTempAirAcqRaffCond.Enabled = True
        cmbTempCond.Enabled = True
        cmbCoeffSporCond.Enabled = True


    End Sub


    ''' <summary>
    ''' Only the air flow text is emptied, and the other inputs keep their values. Each later step
    ''' sits in its own Try, so a failure in one does not stop the steps after it.
    ''' </summary>
    Private Sub btnClear_Click(sender As Object, e As System.EventArgs) Handles btnClear.Click

        txtAirFlow.Text = ""

        Try
            Panel1.Enabled = True
            AbilitàSceltaUnitàMisure()
        Catch ex As Exception
        End Try
        ' Rows are cleared before columns, and tableOutputDryer runs only after the grid is empty.
        Try
            dataResult.Rows.Clear()
        Catch ex As Exception
        End Try
        Try
            dataResult.Columns.Clear()
        Catch ex As Exception
        End Try

        Try
            tableOutputDryer()
        Catch ex As Exception
        End Try

        ' Both result lists are emptied, so the next computation starts without earlier dryers.
        Try
            MyListOfDryerGen.Clear()
        Catch ex As Exception
        End Try
        Try
            MyListOfDryerTable.Clear()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Sets the family to QSR and refreshes the model lists through AggiornaFamigliaModelli.
    ''' </summary>
    Private Sub optQSR_CheckedChanged(sender As Object, e As EventArgs) Handles optQSR.CheckedChanged

        ' The image is loaded only when the file exists. A missing file leaves the previous
        ' picture in PictureBox2.
        If My.Computer.FileSystem.FileExists(strImageQSR) = True Then PictureBox2.Image = Image.FromFile(strImageQSR)
        GammaDryer = "QSR"

        AggiornaFamigliaModelli()

    End Sub

    ''' <summary>
    ''' Runs on Leave, not on each text change, so the dot is swapped for the current culture's
    ''' decimal separator only when focus leaves the box, e.g. "12.5" becomes "12,5" in Italian.
    ''' </summary>
    Private Sub txtAirFlow_Leave(sender As Object, e As EventArgs) Handles txtAirFlow.Leave


        txtAirFlow.Text = txtAirFlow.Text.Replace(".", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)

    End Sub

    Private Sub cmbModelNew_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbModelNew.SelectedIndexChanged
        ' Maps the new-name list onto cmbModel by position: with ModelOffset 3, picking the first
        ' new name (index 0) selects cmbModel item 3. This holds only while cmbModel's item order
        ' matches the visible correspondence rows from that offset. Binding the list selects into
        ' the previous cmbModel items before they are refilled: no selection or an index past the
        ' end of cmbModel is skipped.
        If cmbModelNew.SelectedIndex < 0 Or cmbModelNew.SelectedIndex + ModelOffset >= cmbModel.Items.Count Then Return
        cmbModel.SelectedIndex = cmbModelNew.SelectedIndex + ModelOffset
    End Sub
End Class
