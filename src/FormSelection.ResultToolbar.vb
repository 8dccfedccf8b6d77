Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word
Partial Public Class FormSelection

#Region "griglia risultati"
    Private Sub tsbtnSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSel.Click
        SpuntaColonne(True)
    End Sub

    Private Sub tsbtnDesel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnDesel.Click
        SpuntaColonne(False)
    End Sub

    ''' <summary>
    ''' Ticks or unticks the check box of every result column, in the row tsbnPDF reads
    ''' (Rows.Count - 2). A Boolean value is what tsbnPDF's "= True" test takes as ticked.
    ''' </summary>
    Private Sub SpuntaColonne(ByVal spunta As Boolean)
        dataResult.EndEdit()
        For a = 2 To dataResult.ColumnCount - 1 Step 1
            dataResult.Rows.Item(dataResult.Rows.Count - 2).Cells.Item(a).Value = spunta
        Next
    End Sub

    ''' <summary>
    ''' The ticked result columns, read as tsbnPDF reads them. EndEdit first keeps a check box the
    ''' user has just clicked: the toolbar takes no focus from the grid, and Mono commits a check
    ''' box only when its edit ends.
    ''' </summary>
    Private Function ColonneSpuntate() As List(Of Integer)
        dataResult.EndEdit()
        Dim colonne As New List(Of Integer)
        For a = 2 To dataResult.ColumnCount - 1 Step 1
            If dataResult.Rows.Item(dataResult.Rows.Count - 2).Cells.Item(a).Value = True Then colonne.Add(a)
        Next
        Return colonne
    End Function

    ''' <summary>
    ''' Removes the ticked result columns with their dryers. Column a shows MyListOfDryerTable(a - 2)
    ''' (FormStampa reads it so), so both are removed from the last one back and stay in step. The
    ''' current cell is let go first, or Mono scrolls the grid when its column goes.
    ''' </summary>
    Private Sub tsbtnCanc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCanc.Click
        Dim colonne As List(Of Integer) = ColonneSpuntate()
        dataResult.CurrentCell = Nothing
        For i = colonne.Count - 1 To 0 Step -1
            dataResult.Columns.RemoveAt(colonne(i))
            Variabili_Pubbliche.MyListOfDryerTable.RemoveAt(colonne(i) - 2)
        Next
    End Sub
#End Region

#Region "word excel"
    ''' <summary>
    ''' The part of the grid an export writes: the column headers, then every visible row of
    ''' figures with its label and unit (columns 0 and 1, put first) and the values of the ticked
    ''' columns. Row 0 (energy-saving links) and the last two rows (check boxes, cost buttons) hold
    ''' no figures and are left out.
    ''' </summary>
    Private Function TabellaEsportata(ByVal colonne As List(Of Integer)) As List(Of String())
        colonne.InsertRange(0, {0, 1})
        Dim tabella As New List(Of String())
        tabella.Add(colonne.Select(Function(c) dataResult.Columns(c).HeaderText).ToArray)
        For r = 1 To dataResult.Rows.Count - 3
            Dim riga As DataGridViewRow = dataResult.Rows(r)
            If riga.Visible Then tabella.Add(colonne.Select(Function(c) Convert.ToString(riga.Cells(c).Value)).ToArray)
        Next
        Return tabella
    End Function

    ''' <summary>
    ''' Writes the ticked columns to a workbook saved as Results.xlsx (the name of the results tab,
    ''' in the interface language) in the current directory, where the PDF data sheets go too. With
    ''' no ticked column, the error message is shown and nothing is written.
    ''' </summary>
    Private Sub tsbExcelExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExcelExport.Click
        Try
            Dim colonne As List(Of Integer) = ColonneSpuntate()
            If colonne.Count = 0 Then
                MessageBox.Show(Variabili_Pubbliche.MsgError(49), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim tabella As List(Of String()) = TabellaEsportata(colonne)

            Dim oExcel As New Excel.Application
            Dim oBook As Excel.Workbook = oExcel.Workbooks.Add
            Dim oSheet As Excel.Worksheet = oBook.ActiveSheet
            For r = 0 To tabella.Count - 1
                For c = 0 To tabella(r).Length - 1
                    oSheet.Cells(r + 1, c + 1).Value = tabella(r)(c)
                Next
            Next
            oBook.SaveAs(IO.Path.GetFullPath(_results & ".xlsx"))
            oExcel.Quit()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the ticked columns to a document saved as Results.docx in the current directory, one
    ''' paragraph per row with the cells separated by tabs.
    ''' </summary>
    Private Sub tsbWordExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbWordExport.Click
        Try
            Dim colonne As List(Of Integer) = ColonneSpuntate()
            If colonne.Count = 0 Then
                MessageBox.Show(Variabili_Pubbliche.MsgError(49), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim oWord As New Word.Application
            Dim oDoc As Word.Document = oWord.Documents.Add
            For Each riga In TabellaEsportata(colonne)
                oDoc.Content.InsertAfter(String.Join(vbTab, riga) & vbCr)
            Next
            oDoc.SaveAs(IO.Path.GetFullPath(_results & ".docx"))
            oWord.Quit()
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
