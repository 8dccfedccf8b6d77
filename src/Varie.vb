Imports System.Data.OleDb

''' <summary>
''' Loads the texts of the printouts: the rows of form 'Print' of the translation table, in ID
''' order, so that row n is the label of StampaRow(n), Stampa2Row(n) and Stampa2Lang(n).
''' </summary>
Module Varie

    ''' <summary>
    ''' StampaRow takes the rows in the chosen language and Stampa2Row the English rows that the
    ''' two-line table prints under each label.
    ''' </summary>
    Public Sub RecuperaRigheDiStampa()
        StampaRow = LeggiTesti("Print", language)
        Stampa2Row = LeggiTesti("Print", "UK")
    End Sub

    ''' <summary>
    ''' Stampa2Lang takes the rows in the second language chosen for the data sheet.
    ''' </summary>
    Public Sub RecuperaRigheDiStampaLangChoice(ByVal lingua As String)
        Stampa2Lang = LeggiTesti("Print", lingua)
    End Sub

    ''' <summary>
    ''' The texts of one form of tbl_DryRating in the given language column, in ID order. The array
    ''' keeps at least the 50 entries that the printouts and messages read, empty where the table has fewer rows.
    ''' </summary>
    Public Function LeggiTesti(ByVal form As String, ByVal lingua As String) As String()
        Dim tabella As New DataTable
        Dim connessione As New OleDbConnection
        connessione.ConnectionString = My.Settings.DryRatingConnectionString1
        connessione.Open()
        Dim adapter As New OleDbDataAdapter("SELECT [" & Replace(lingua, "]", "]]") & "] FROM tbl_DryRating WHERE form = ? ORDER BY ID", connessione)
        adapter.SelectCommand.Parameters.AddWithValue("@form", form)
        adapter.Fill(tabella)
        connessione.Close()

        Dim testi(Math.Max(tabella.Rows.Count, 50) - 1) As String
        For i As Integer = 0 To testi.Length - 1
            testi(i) = If(i < tabella.Rows.Count, tabella.Rows(i).Item(0).ToString, "")
        Next
        Return testi
    End Function

End Module
