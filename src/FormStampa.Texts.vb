' Translates the print form's captions: choosing Italian stores the language option and reloads
' the print rows, while TraduciForm reads this form's texts from tbl_DryRating and assigns them to
' controls by row position.
Imports System.Data.OleDb
Partial Public Class FormStampa
    Inherits System.Windows.Forms.Form

    Private Sub optITA_CheckedChanged(sender As Object, e As EventArgs) Handles optITA.CheckedChanged
        ' Acts only when the option becomes checked, so unchecking it causes no reload.
        If optITA.Checked Then
            Variabili_Pubbliche.language_2_option = "i"

            Varie.RecuperaRigheDiStampaLangChoice(Variabili_Pubbliche.language_2_option)
        End If
    End Sub 'Apertura file di stampa in italiano 
    Private Sub TraduciForm()


        Try


            Dim Tab As System.Data.DataTable
            Dim myAdapter As OleDbDataAdapter
            Dim mySelectQuery As String

            Dim ConnessioneConDb As OleDbConnection
            ConnessioneConDb = New OleDbConnection
            ConnessioneConDb.ConnectionString = My.Settings.DryRatingConnectionString1
            ' stringa di connessione
            ConnessioneConDb.Open()
            Try


            Tab = New DataTable
            'con questi comandi ci colleghiamo a Access
            '--adesso estraggiamo le info che ci interessano--

            mySelectQuery = "SELECT NomeControllo ," + Variabili_Pubbliche.language + " FROM tbl_DryRating where form='FormStampa'"

            myAdapter = New OleDbDataAdapter(mySelectQuery, ConnessioneConDb)
            myAdapter.Fill(Tab)
            Finally
            ConnessioneConDb.Close()
            End Try
            ' Rows map to controls by position, not NomeControllo, so captions follow the query's
            ' row order; with fewer than six rows the exception is caught and remaining
            ' assignments are skipped.
            Label1.Text = Tab.Rows(0).Item(1).ToString
            Label2.Text = Tab.Rows(1).Item(1).ToString
            btnPrint.Text = Tab.Rows(2).Item(1).ToString
            btnAnnulla.Text = Tab.Rows(3).Item(1).ToString
            msgSovr = Tab.Rows(4).Item(1).ToString
            contPrint = Tab.Rows(5).Item(1).ToString
            Me.Text = Variabili_Pubbliche.programma + " - " + Tab.Rows(2).Item(1).ToString

        Catch ex As Exception


        End Try

    End Sub
End Class
