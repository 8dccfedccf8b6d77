''' <summary>
''' Usage table of the energy-saving calculation: for each season (rows 0 winter, 1 spring, 2 summer,
''' 3 autumn) the hours a day the dryer runs at each flow step (columns 0 % to 100 % in steps of 10).
''' OK writes the table back to PercentualiUtilizzo and sets SceltePercentualiUtilizzo; Annulla
''' leaves both as they were.
''' </summary>
Public Class FormPercentOfUsage

    Private Sub FormPercentOfUsage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only "I" selects the Italian captions, as in FormESHelp.
        Dim stagioni() As String = {"Winter", "Spring", "Summer", "Autumn"}
        If Variabili_Pubbliche.language = "I" Then
            stagioni = {"Inverno", "Primavera", "Estate", "Autunno"}
        Else
            Me.Text = "% of use"
            btnCancel.Text = "Cancel"
        End If
        For h As Integer = 0 To 10
            dgvPerc.Columns.Add("perc" & h * 10, h * 10 & " %")
            dgvPerc.Columns(h).Width = 42
            dgvPerc.Columns(h).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        For s As Integer = 0 To 3
            dgvPerc.Rows.Add()
            dgvPerc.Rows(s).HeaderCell.Value = stagioni(s)
            For h As Integer = 0 To 10
                dgvPerc.Rows(s).Cells(h).Value = PercentualiUtilizzo(s, h)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Each cell must be a whole number of hours from 0 up, and a season's hours must fit in a day
    ''' (24). Wrong cells are marked and the dialog stays open.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        dgvPerc.EndEdit()
        Dim valori(4, 11) As Integer
        Dim errore As Boolean = False
        For s As Integer = 0 To 3
            Dim somma As Integer = 0
            For h As Integer = 0 To 10
                Dim cella As DataGridViewCell = dgvPerc.Rows(s).Cells(h)
                Dim valido As Boolean = Integer.TryParse(CStr(cella.Value), valori(s, h)) AndAlso valori(s, h) >= 0
                cella.Style.BackColor = If(valido, Color.White, Color.FromArgb(255, 221, 221))
                If valido Then somma += valori(s, h) Else errore = True
            Next
            If somma > 24 Then
                errore = True
                For h As Integer = 0 To 10
                    dgvPerc.Rows(s).Cells(h).Style.BackColor = Color.FromArgb(255, 221, 221)
                Next
            End If
        Next
        If errore Then Exit Sub
        PercentualiUtilizzo = valori
        SceltePercentualiUtilizzo = True
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
