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
    ''' The texts of one form of tbl_DryRating in the given language column, in ID order.
    ''' </summary>
    Public Function LeggiTesti(ByVal form As String, ByVal lingua As String) As String()
        Dim tabella As New DataTable
        Using connessione As New OleDbConnection
            connessione.ConnectionString = My.Settings.DryRatingConnectionString1
            connessione.Open()
            Dim adapter As New OleDbDataAdapter("SELECT [" & Replace(lingua, "]", "]]") & "] FROM tbl_DryRating WHERE form = ? ORDER BY ID", connessione)
            adapter.SelectCommand.Parameters.AddWithValue("@form", form)
            adapter.Fill(tabella)
            connessione.Close()
        End Using

        Return tabella.Rows.Cast(Of DataRow).Select(Function(riga) riga.Item(0).ToString).ToArray
    End Function

End Module
