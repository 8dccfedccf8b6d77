' Shows a help window explaining the Energy Saving screen's buttons in Italian or English. On
' load, TraduciForm first sets the exit button's caption from the tbl_DryRating table, and then
' the help text box is filled. Both steps depend on the shared Variabili_Pubbliche.language code.
' That code names the database column the caption is read from and also picks which text block is
' shown.
Imports System.Data.OleDb

Public Class FormESHelp

    ''' <summary>
    ''' Closing the form is the only action this window offers.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The caption lookup runs first and changes only btnExit. The help text is assigned
    ''' afterwards, so the two steps do not interfere.
    ''' </summary>
    Private Sub FormESHelp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TraduciForm()

        ' Lines are joined with vbNewLine so the multi-line text box shows each sentence on its
        ' own line. Paragraphs are separated by a blank line.
        Dim it1 As String = "[ % di Impiego ] : permette di determinare le percentuali di utilizzo della" & vbNewLine &
                         "macchina per diversi valori della portata, nell'arco della giornata" & vbNewLine &
                         "e durante le varie stagioni." & vbNewLine & vbNewLine &
                         "[Calcola Risparmio] : dà come risultato il risparmio annuo imputabile" & vbNewLine &
                         "al funzionamento con Energy Saving. In pratica è la differenza tra la SPLsa" & vbNewLine &
                         "energetica annua in regime di funzionamento continuo del compressore e" & vbNewLine &
                         "la SPLsa annua calcolata nell'ipotesi di funzionamento cycling." & vbNewLine & vbNewLine &
                         "[Settaggi di Default]: vengono caricate le impostazioni di fabbrica per " & vbNewLine &
                         "quanto riguarda le temperature medie stimate e le percentuali di utilizzo della macchina." & vbNewLine & vbNewLine &
                         "[Salva Dati Utente]: i settaggi impostati dall'utente sono salvati e" & vbNewLine &
                         "risulteranno disponibili nelle successive elaborazioni." & vbNewLine & vbNewLine &
                         "[Carica Dati Utente]: vengono caricati i settaggi precedentemente salvati dall'utente." & vbNewLine & vbNewLine &
                         "[Seleziona una Località]: consente di impostare automaticamente le " & vbNewLine &
                         "temperature medie corrispondenti ad una determinata città scelta nella" & vbNewLine &
                         "lista sottostante. Se l'utente non vuole fare riferimento ad una città " & vbNewLine &
                         "particolare o vuole inserire propri valori di temperatura deve fare ricorso" & vbNewLine &
                         "al FREE MODE selezionandolo nella  lista città. In questo modo potrà" & vbNewLine &
                         "impostare e salvare valori personalizzati di temperatura utilizzando" & vbNewLine &
                         "il pulsante [Salva Dati Utente] e riutilizzarli in seguito importandoli" & vbNewLine &
                         "col pulsante [Carica Dati Utente]." & vbNewLine & vbNewLine

        ' The English block carries the same explanations in the same order as the Italian one.
        Dim en1 As String = "[% of use] : this function determines the percentage of use of the unit" & vbNewLine &
                       "according to the different air flowrates, during the day and during the" & vbNewLine &
                       " four seasons." & vbNewLine & vbNewLine &
                       "[Saving calculation] : the result of this calculation is the assumed" & vbNewLine &
                       "yearly saving when using the Energy Saving function. This is the " & vbNewLine &
                       "difference between the yearly energy consumption at full compressor" & vbNewLine &
                       "operation and the yearly consumption if the cycling operation was" & vbNewLine &
                       "activated." & vbNewLine & vbNewLine &
                       "[Default settings] : the default settings are uploaded with regard to the" & vbNewLine &
                       "average temperatures and the percentages of use of the unit." & vbNewLine & vbNewLine &
                       "[Save User Data] : the user settings are saved and will be available in the future." & vbNewLine & vbNewLine &
                       "[Upload User Data] : the user settings are uploaded." & vbNewLine & vbNewLine &
                       "[Select a Location] : this function allows to automatically set the average" & vbNewLine &
                       "temperatures of the city selected in the list below. If no SPLcific selection" & vbNewLine &
                       "is made or if SPLcific temperature values must be entered, the User must" & vbNewLine &
                       "select the FREE MODE in the city list. SPLcific temperature values can be" & vbNewLine &
                       "set and saved using the [Save User Data] button and uploaded anytime " & vbNewLine &
                       "using the [Upload User Data] button." & vbNewLine

        ' Only the code "I" selects Italian. Every other language code shows the English text.
        If Variabili_Pubbliche.language = "I" Then
            Me.txtHelp01.Text = it1
        Else
            Me.txtHelp01.Text = en1
        End If

    End Sub

    ''' <summary>
    ''' Reads the rows of tbl_DryRating that belong to this form and takes the caption from the
    ''' first of them. Any exception, including a failed connection or an empty result, is caught
    ''' and ignored. In that case btnExit keeps the text it already has.
    ''' </summary>
    Private Sub TraduciForm()
        Try
            Using cn As New OleDb.OleDbConnection

            cn.ConnectionString = My.Settings.DryRatingConnectionString1

            cn.Open()

            Dim tablestd As New DataTable
            ' The language code is inserted as a column name, so the table needs one column per
            ' code. For example, with language "I" the query selects NomeControllo and column I,
            ' ordered by ID.
            Dim query As String = "SELECT NomeControllo ," & Variabili_Pubbliche.language & " FROM tbl_DryRating where form='FormESHelp' order by ID"
            Dim dascstd As New OleDb.OleDbDataAdapter(query, cn)
            ' Fill loads every matching row into tablestd. The connection is then closed
            ' explicitly, and the Using block disposes of it when it ends.
            dascstd.Fill(tablestd)

            cn.Close()

            ' The row with the lowest ID supplies the exit caption, read from column index 1,
            ' which is the language column. If no rows come back, Rows(0) throws, and the
            ' exception is swallowed by the Catch block.
            btnExit.Text = tablestd.Rows(0).Item(1).ToString
            End Using

        Catch ex As Exception

        End Try

    End Sub

End Class
