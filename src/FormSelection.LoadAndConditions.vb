' Sets up the dryer selection form when it loads and fills its input fields with preset rating
' conditions. On load, the form fills every unit combo, which also picks the first condition
' preset. That choice raises cmbCondtions_SelectedIndexChanged, and UnitaMisuraCondizioni sends it
' to NominalISO, NominalCAGI or NominalPSH. Each preset writes text values and unit indices, so it
' relies on the item order set in CaricaUnitaMisura. tableOutputDryer reads a localized header
' from tbl_DryRating to build the result grid. State is shared with the rest of the program
' through globals such as standard, AIR, HERTZ50 and the UM strings.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal

Partial Public Class FormSelection
    Inherits System.Windows.Forms.Form

    Private Sub FormSelection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PcbR513A.Visible = False
        GammaDryer = "PST"
        TraduciForm()
        Me.Text = programma & " - " & lblSelectionMode.Text
        lblNomeProgramma.Text = programma
        Label1.ForeColor = Color.DarkRed
        ' UCase makes the check case-insensitive, so any casing of the reference text disables the
        ' automatic option.
        If UCase(RIFERIMENTO) = "DISABILITA LIMITI" Then
            optAutomatico.Enabled = False
        Else

        End If

        ' This runs before AIR = 1 and opt50Hz are set below. The ISO preset it triggers therefore
        ' reads whatever AIR and HERTZ50 hold at that moment.
        CaricaUnitaMisura()

        lblNomeProgramma.Text = programma
        PictureBox1.Image = Image.FromFile(strLogo)

        RecuperaElementiGenerici()
        ' RAFF takes element 1 of ElemGen, so RecuperaElementiGenerici must fill ElemGen first.
        RAFF = ElemGen(1)
        optAria.Checked = True
        optManuale.Checked = True
        optR513A.Checked = True
        opt50Hz.Checked = True
        optSPL.Checked = True
        AIR = 1
        pnlComandi.Visible = False
        tableOutputDryer()
        ' Which dryer family options show, and their captions, come from globals set outside this
        ' form.
        optPSH.Visible = PSHVisible
        optPST.Visible = PSTVisible
        optQSR.Visible = QSRVisible
        optSPL.Visible = SPEVisible
        optSPH.Visible = SPHVisible
        optPSH.Text = PSHFamiglia
        optPST.Text = PSTFamiglia
        optQSR.Text = QSRFamiglia
        optSPL.Text = SPEFamiglia
        optSPH.Text = SPHFamiglia

    End Sub

    ''' <summary>
    ''' Item order is fixed here because the preset methods choose units by index. For example,
    ''' NominalCAGI's indices 4, 3 and 5 select Scfm @ 68°F, psi gauge and f.a.s.l.
    ''' </summary>
    Private Sub CaricaUnitaMisura()
        cmbAirFlow.Items.Add(" Nm" & Chr(179) & "/h")
        cmbAirFlow.Items.Add(" m" & Chr(179) & "/h FAD 20°C")
        cmbAirFlow.Items.Add(" m" & Chr(179) & "/min FAD 20°C")
        cmbAirFlow.Items.Add(" cfm FAD 60°F")
        cmbAirFlow.Items.Add(" Scfm @ 68°F")

        cmbAirWorkPressure.Items.Add(" bar gauge")
        cmbAirWorkPressure.Items.Add(" ate")
        cmbAirWorkPressure.Items.Add(" kPa gauge")
        cmbAirWorkPressure.Items.Add(" psi gauge")
        cmbAirWorkPressure.Items.Add(" mmHg")

        cmbTempAirIngEssic.Items.Add(" °C")
        cmbTempAirIngEssic.Items.Add(" °F")

        cmbDewPoint.Items.Add(" °C")
        cmbDewPoint.Items.Add(" °F")

        cmbPressAsp.Items.Add(" m.a.s.l.")
        cmbPressAsp.Items.Add(" ate")
        cmbPressAsp.Items.Add(" bar gauge")
        cmbPressAsp.Items.Add(" kPa gauge")
        cmbPressAsp.Items.Add(" psig")
        cmbPressAsp.Items.Add(" f.a.s.l.")

        cmbTempAsp.Items.Add(" °C")
        cmbTempAsp.Items.Add(" °F")

        cmbTempAirAcqRaffCond.Items.Add(" °C")
        cmbTempAirAcqRaffCond.Items.Add(" °F")

        cmbCoeffSporCond.Items.Add(" m" & Chr(178) & "h°C/kcal")
        cmbCoeffSporCond.Items.Add(" ft" & Chr(178) & "h°F/Btu")
        cmbCoeffSporCond.Items.Add(" m" & Chr(178) & "°C/Watt")


        cmbTempCond.Items.Add(" °C")
        cmbTempCond.Items.Add(" °F")

        ' The condition list is filled last, after all unit combos. Setting its index then fires
        ' the preset, which needs those combos to already have items.
        cmbCondtions.Items.Add("Nominal ISO")
        cmbCondtions.Items.Add("N.A. Standard")
        cmbCondtions.Items.Add("Nominal PSH")
        cmbCondtions.Items.Add("Free Mode")
        cmbCondtions.SelectedIndex = 0

    End Sub

    Private Sub cmbCondtions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCondtions.SelectedIndexChanged
        standard = cmbCondtions.SelectedItem
        UnitaMisuraCondizioni()
    End Sub

    Private Sub UnitaMisuraCondizioni()

        ' Index 3, Free Mode, matches no case, so the current field values stay as they are.
        Select Case cmbCondtions.SelectedIndex

            Case 0 'NominalISO
                NominalISO()

            Case 1 'NominalCAGI
                NominalCAGI()


            Case 2 'NominalPSH
                NominalPSH()

        End Select

    End Sub

    ''' <summary>
    ''' A failure anywhere in the Try, including a query that returns no rows (Rows(0) throws), is
    ''' caught silently. In that case the grid gets no columns.
    ''' </summary>
    Private Sub tableOutputDryer()
        Dim dataGridViewCellStyle30 As New DataGridViewCellStyle()
        dataGridViewCellStyle30.Alignment = DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle30.BackColor = Color.PowderBlue
        dataGridViewCellStyle30.Font = New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle30.ForeColor = SystemColors.WindowText
        dataGridViewCellStyle30.SelectionBackColor = SystemColors.Highlight
        dataGridViewCellStyle30.SelectionForeColor = SystemColors.HighlightText
        dataGridViewCellStyle30.WrapMode = DataGridViewTriState.True
        dataResult.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle30

        Dim cnn As OleDb.OleDbConnection
        cnn = New OleDb.OleDbConnection
        Try
            cnn.ConnectionString = My.Settings.DryRatingConnectionString1
            cnn.Open()


            Dim dtm As New DataTable
            Dim sqlm As String
            ' Doubling any closing bracket keeps the language name inside one bracketed column
            ' identifier.
            sqlm = "SELECT [" & language.Replace("]", "]]") & "] FROM tbl_DryRating where form='Hash' and NomeControllo like 'column%' "
            Dim adp_nt As New OleDbDataAdapter(sqlm, cnn)
            adp_nt.Fill(dtm)
            cnn.Close()

            ' The integer names convert to the column names "0" and "1". Only the first value from
            ' the query becomes column 0's header, and column 1's header stays blank.
            dataResult.Columns.Add(0, dtm.Rows(0).Item(0).ToString)
            dataResult.Columns.Add(1, " ")

            dataResult.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            dataResult.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable


        Catch ex As Exception

        Finally
            cnn.Dispose()
        End Try


    End Sub

    Private Sub NominalISO()
        ' When HERTZ50 is not 1, the UM globals keep their earlier values.
        If HERTZ50 = 1 Then
            UMHeat = "kW"
            UMCond = "gr/Nm³"
            UMCondwater = "m³/h"
            UMTotal = "lt/h"

        End If

        txtAirWorkPressure.Text = "7"
        txtTempAirIngEssic.Text = "35"
        txtDewPoint.Text = "3"
        txtPressAsp.Text = "0"
        txtTempAsp.Text = "25"
        txtUMREL.Text = "60"
        txtTempCond.Text = "40"
        ' The value is kept as text with a comma as the decimal mark.
        txtCoeffSporCond.Text = "0,0001"
        txtTempAirAcqRaffCond.Text = "25"

        cmbAirFlow.SelectedIndex = 2
        cmbAirWorkPressure.SelectedIndex = 0
        cmbTempAirIngEssic.SelectedIndex = 0
        cmbDewPoint.SelectedIndex = 0
        cmbPressAsp.SelectedIndex = 0
        cmbTempAsp.SelectedIndex = 0
        cmbTempCond.SelectedIndex = 0
        cmbCoeffSporCond.SelectedIndex = 0
        cmbTempAirAcqRaffCond.SelectedIndex = 0
        ' Writing the index that is already selected raises no SelectedIndexChanged, so the preset
        ' does not run again.
        cmbCondtions.SelectedIndex = 0

    End Sub

    Private Sub NominalCAGI()
        If HERTZ60 = 1 Then
            UMHeat = "Btu/min"
            UMCond = "oz/scf"
            UMCondwater = "gal/min"
            UMTotal = "gal/h"
        End If

        txtAirWorkPressure.Text = "100"
        txtTempAirIngEssic.Text = "100"
        txtDewPoint.Text = "38"
        txtPressAsp.Text = "0"
        txtTempAsp.Text = "100"
        txtUMREL.Text = "60"
        txtTempCond.Text = "110"
        txtCoeffSporCond.Text = "0,000488"
        ' The cooling temperature depends on AIR: 100 when AIR is 1, otherwise 85.
        If AIR = 1 Then
            txtTempAirAcqRaffCond.Text = "100"
        Else
            txtTempAirAcqRaffCond.Text = "85"
        End If

        cmbAirFlow.SelectedIndex = 4
        cmbAirWorkPressure.SelectedIndex = 3
        cmbTempAirIngEssic.SelectedIndex = 1
        cmbDewPoint.SelectedIndex = 1
        cmbPressAsp.SelectedIndex = 5
        cmbTempAsp.SelectedIndex = 1
        cmbTempCond.SelectedIndex = 1
        cmbCoeffSporCond.SelectedIndex = 1
        cmbTempAirAcqRaffCond.SelectedIndex = 1
        cmbCondtions.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Uses the same values and units as the ISO preset, but does not touch the UM globals and
    ''' leaves the condition list on Nominal PSH.
    ''' </summary>
    Private Sub NominalPSH()
        txtAirWorkPressure.Text = "7"
        txtTempAirIngEssic.Text = "35"
        txtDewPoint.Text = "3"
        txtPressAsp.Text = "0"
        txtTempAsp.Text = "25"
        txtUMREL.Text = "60"
        txtTempCond.Text = "40"
        txtCoeffSporCond.Text = "0,0001"
        txtTempAirAcqRaffCond.Text = "25"

        cmbAirFlow.SelectedIndex = 2
        cmbAirWorkPressure.SelectedIndex = 0
        cmbTempAirIngEssic.SelectedIndex = 0
        cmbDewPoint.SelectedIndex = 0
        cmbPressAsp.SelectedIndex = 0
        cmbTempAsp.SelectedIndex = 0
        cmbTempCond.SelectedIndex = 0
        cmbCoeffSporCond.SelectedIndex = 0
        cmbTempAirAcqRaffCond.SelectedIndex = 0
        cmbCondtions.SelectedIndex = 2
    End Sub

End Class
