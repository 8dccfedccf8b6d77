' Shows a localized disclaimer. On load it first sets the exit button's caption from a translation
' table, then picks the Italian or English disclaimer file by the language code, fills in the
' company name and displays the text.
Imports System.IO
Imports System.Text
Imports System.Data
Imports System.Data.OleDb


Public Class FormEULA
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub FormEULA_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'traduce form
        TraduciForm()

        'svuota richtextbox
        RichTextBox1.Clear()

        Dim nomefiledisclaimer As String = ""
        Dim xlingua As String = Variabili_Pubbliche.language
        ' Only "I" selects Italian; any other code falls back to English.
        Select Case xlingua
            Case "I"
                nomefiledisclaimer = "\disclaimer\disclaimer_ITA.txt"

            Case Else
                nomefiledisclaimer = "\disclaimer\disclaimer_ENG.txt"

        End Select

        ' A missing file leaves the box empty without error.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & nomefiledisclaimer) = True Then

            Dim Reader As New StreamReader((My.Application.Info.DirectoryPath & nomefiledisclaimer), System.Text.Encoding.Default)
            Dim parola As String = Reader.ReadToEnd()
            ' Every literal DITTA placeholder becomes the company name.
            parola = parola.Replace("DITTA", Variabili_Pubbliche.DITTA)
            RichTextBox1.Text = parola
            Reader.Close()

        End If


    End Sub

    Private Sub TraduciForm()

        ' Any failure, such as no rows or an unknown language column, is swallowed and the
        ' designer caption stays.
        Try

            Using dbConnection As New OleDbConnection
            dbConnection.ConnectionString = My.Settings.DryRatingConnectionString1
            dbConnection.Open()

            Dim dbAdapter As OleDbDataAdapter
            Dim dbTable As DataTable

            dbTable = New DataTable
            Dim SQL As String
            ' The language code names the column; doubling "]" keeps it inside the brackets.
            SQL = "SELECT NomeControllo ,[" & Replace(Variabili_Pubbliche.language, "]", "]]") & "] FROM tbl_DryRating where form='FormEULA' order by ID"
            dbAdapter = New OleDbDataAdapter(SQL, dbConnection)
            dbAdapter.Fill(dbTable)
            dbConnection.Close()

            ' Column 1 is the language column, and the first row by ID is taken as the exit
            ' caption.
            btnExit.Text = dbTable.Rows(0).Item(1).ToString
            End Using


        Catch FileNotFound As Exception


        End Try


    End Sub
End Class
