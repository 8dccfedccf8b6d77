' Stand-in for the Microsoft Jet OLE DB provider (System.Data.OleDb and the .mdb files), which Mono
' lacks: the members the program calls, handing the work to SQLite (Mono.Data.Sqlite). The database
' "X.mdb" named in Data Source ships as the SQL script "X.sql" in the same folder (|DataDirectory| is
' the exe's folder); it is built once into a SQLite file in the temp folder and rebuilt when the
' script changes. "?" parameters are bound by position, as OLE DB does.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable
        Private _sqlite As SqliteConnection

        Public Property ConnectionString As String

        Friend ReadOnly Property Sqlite As SqliteConnection
            Get
                If _sqlite Is Nothing Then _sqlite = New SqliteConnection("Data Source=" & Database(ConnectionString) & ";Read Only=True")
                Return _sqlite
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If _sqlite IsNot Nothing Then _sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If _sqlite IsNot Nothing Then _sqlite.Dispose()
        End Sub

        ''' <summary>The SQLite file of the database named in Data Source, built from its script if needed.</summary>
        Private Shared Function Database(ByVal connectionString As String) As String
            Dim origine As String = Nothing
            For Each voce In connectionString.Split(";"c)
                Dim coppia = voce.Split({"="c}, 2)
                If coppia.Length = 2 AndAlso coppia(0).Trim.Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then origine = coppia(1).Trim.Trim(""""c)
            Next
            If String.IsNullOrEmpty(origine) Then Throw New InvalidOperationException("No Data Source in the connection string.")
            Dim cartella = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
            If String.IsNullOrEmpty(cartella) Then cartella = AppDomain.CurrentDomain.BaseDirectory
            Dim mdb = Path.GetFullPath(Replace(origine, "|DataDirectory|", cartella & "\", Compare:=CompareMethod.Text).Replace("\"c, "/"c))
            Dim nomeScript = Path.GetFileNameWithoutExtension(mdb) & ".sql"
            Dim script = Directory.GetFiles(Path.GetDirectoryName(mdb)).FirstOrDefault(Function(f) Path.GetFileName(f).Equals(nomeScript, StringComparison.OrdinalIgnoreCase))
            If script Is Nothing Then Throw New FileNotFoundException("Could not find file '" & origine & "'.", origine)

            Dim chiave = BitConverter.ToString(Security.Cryptography.MD5.Create().ComputeHash(Text.Encoding.UTF8.GetBytes(script))).Replace("-", "")
            Dim cache = Path.Combine(Path.GetTempPath(), "DryRating-" & chiave & "-" & Path.GetFileNameWithoutExtension(script) & ".sqlite")
            If File.Exists(cache) AndAlso Math.Abs((File.GetLastWriteTimeUtc(cache) - File.GetLastWriteTimeUtc(script)).Ticks) < TimeSpan.TicksPerMillisecond Then Return cache

            ' Built under a private name and then moved, so another process never sees half a database.
            Dim nuovo = cache & "." & Guid.NewGuid.ToString("N")
            Try
                Using db As New SqliteConnection("Data Source=" & nuovo), lettore As New StreamReader(script)
                    db.Open()
                    Dim blocco As New Text.StringBuilder("PRAGMA journal_mode=OFF; PRAGMA synchronous=OFF;")
                    Dim riga As String
                    Do
                        riga = lettore.ReadLine()
                        If riga IsNot Nothing Then blocco.AppendLine(riga)
                        ' A block of whole statements at a time: Mono.Data.Sqlite copies the rest of the text at every statement.
                        If riga Is Nothing OrElse (blocco.Length > 8192 AndAlso riga.TrimEnd.EndsWith(";") AndAlso blocco.ToString.Count(Function(c) c = "'"c) Mod 2 = 0) Then
                            Using comando As New SqliteCommand(blocco.ToString, db)
                                comando.ExecuteNonQuery()
                            End Using
                            blocco.Clear()
                        End If
                    Loop While riga IsNot Nothing
                End Using
                File.SetLastWriteTimeUtc(nuovo, File.GetLastWriteTimeUtc(script))
                Try
                    File.Delete(cache)
                    File.Move(nuovo, cache)
                Catch ex As IOException When File.Exists(cache)
                    ' Another process has just put the same database in place.
                End Try
            Finally
                File.Delete(nuovo)
            End Try
            Return cache
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As SqliteCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New SqliteCommand(selectCommandText, selectConnection.Sqlite)
        End Sub

        ''' <summary>Like OLE DB, opens a closed connection for the query and closes it again.</summary>
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return New SqliteDataAdapter(SelectCommand).Fill(dataTable)
        End Function
    End Class

End Namespace
