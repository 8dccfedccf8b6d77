' Stand-in for Microsoft Office's Excel and Word (Microsoft.Office.Interop.Excel / .Word), which
' can't be had here: only the members FormSelection's Word and Excel export call. SaveAs writes
' what was given to the path it receives, whatever its extension: a sheet as CSV text (cells
' separated by ";", quoted when needed), a document as plain text (one line per paragraph).
Imports System.IO

Namespace Global.Microsoft.Office.Interop.Excel

    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        ' Closes the workbooks without saving them.
        Public Sub Quit()
            Workbooks.Aperte.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Friend ReadOnly Aperte As New List(Of Workbook)

        Public Function Add() As Workbook
            Aperte.Add(New Workbook)
            Return Aperte.Last
        End Function
    End Class

    Public Class Workbook
        Public ReadOnly Property ActiveSheet As New Worksheet

        Public Sub SaveAs(ByVal Filename As String)
            Dim celle = ActiveSheet.Celle
            Dim righe = If(celle.Count = 0, 0, celle.Keys.Max(Function(k) k.Item1))
            Dim colonne = If(celle.Count = 0, 0, celle.Keys.Max(Function(k) k.Item2))
            Dim testo As New Text.StringBuilder
            For r = 1 To righe
                Dim riga As New List(Of String)
                For c = 1 To colonne
                    Dim cella As Range = Nothing
                    Dim valore = If(celle.TryGetValue(Tuple.Create(r, c), cella), Convert.ToString(cella.Value), "")
                    If valore.IndexOfAny({";"c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then valore = """" & valore.Replace("""", """""") & """"
                    riga.Add(valore)
                Next
                testo.AppendLine(String.Join(";", riga))
            Next
            File.WriteAllText(Filename, testo.ToString)
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Celle As New Dictionary(Of Tuple(Of Integer, Integer), Range)

        ' Rows and columns count from 1, as in Excel.
        Public ReadOnly Property Cells(ByVal RowIndex As Integer, ByVal ColumnIndex As Integer) As Range
            Get
                Dim chiave = Tuple.Create(RowIndex, ColumnIndex)
                If Not Celle.ContainsKey(chiave) Then Celle(chiave) = New Range
                Return Celle(chiave)
            End Get
        End Property
    End Class

    Public Class Range
        Public Property Value As Object
    End Class

End Namespace

Namespace Global.Microsoft.Office.Interop.Word

    Public Class Application
        Public ReadOnly Property Documents As New Documents

        ' Closes the documents without saving them.
        Public Sub Quit()
            Documents.Aperti.Clear()
        End Sub
    End Class

    Public Class Documents
        Friend ReadOnly Aperti As New List(Of Document)

        Public Function Add() As Document
            Aperti.Add(New Document)
            Return Aperti.Last
        End Function
    End Class

    Public Class Document
        ' The whole text of the document; a carriage return ends each paragraph, as in Word.
        Public ReadOnly Property Content As New Range

        Public Sub SaveAs(ByVal FileName As String)
            File.WriteAllText(FileName, Content.Text.Replace(ControlChars.Cr, Environment.NewLine))
        End Sub
    End Class

    Public Class Range
        Public Property Text As String = ""

        Public Sub InsertAfter(ByVal Text As String)
            Me.Text &= Text
        End Sub
    End Class

End Namespace
