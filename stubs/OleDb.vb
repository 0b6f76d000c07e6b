' Stand-in for the Jet OLE DB provider (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0), which
' Mono lacks: compiled into the program only off Windows, where the project's own types are bound
' ahead of System.Data's. It hands the work to SQLite (Mono.Data.Sqlite) on the file that the
' connection string's "data source=" names, and does what the program relies on from Jet:
' positional ? parameters, culture-formatted text converted to the column's type on writing,
' DELETE * FROM, and SELECT * INTO [Excel 8.0;DATABASE=...] written as a workbook with NPOI.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite
Imports NPOI.HSSF.UserModel

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection
        Private ReadOnly percorso As String

        Public Sub New(connectionString As String)
            Dim fonte = Regex.Match(connectionString, "data source\s*=\s*([^;]+)", RegexOptions.IgnoreCase)
            percorso = fonte.Groups(1).Value.Trim().Replace("\"c, "/"c)
            Sqlite = New SqliteConnection()
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        ''' <summary>Opens the file named without regard to case, as Windows does; a missing file is
        ''' refused as Jet refuses it.</summary>
        Public Sub Open()
            Dim trovato = TrovaFile(percorso)
            If trovato Is Nothing Then
                Throw New OleDbException("Impossibile trovare il file '" & percorso & "'.")
            End If
            Sqlite.ConnectionString = "Data Source=" & trovato
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Private Shared Function TrovaFile(nome As String) As String
            If File.Exists(nome) Then Return nome
            Dim cartella = Path.GetDirectoryName(nome)
            If cartella = "" Then cartella = "."
            If Not Directory.Exists(cartella) Then Return Nothing
            Return Directory.GetFiles(cartella).FirstOrDefault(
                Function(f) String.Equals(Path.GetFileName(f), Path.GetFileName(nome), StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class OleDbException
        Inherits Exception

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>The parameters of a command, bound by position whatever their names, as Jet binds
    ''' the ? marks.</summary>
    Public Class OleDbParameterCollection
        Friend ReadOnly Valori As New List(Of Object)

        Public Sub AddWithValue(parameterName As String, value As Object)
            Valori.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly sql As String
        Private ReadOnly connessione As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(cmdText As String, connection As OleDbConnection)
            sql = cmdText
            connessione = connection
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Comando().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Dim excel = Regex.Match(sql, "^\s*SELECT\s+\*\s+INTO\s+\[Excel 8\.0;DATABASE=(.*?);HDR=NO;\]\.\[(\w+)\]\s*FROM\s*\[(\w+)\]", RegexOptions.IgnoreCase)
            If excel.Success Then
                Return EsportaExcel(excel.Groups(1).Value, excel.Groups(2).Value, excel.Groups(3).Value)
            End If
            Dim righe = Comando().ExecuteNonQuery()
            Dim tabella = Regex.Match(sql, "^\s*(?:INSERT\s+INTO|UPDATE)\s+\[?(\w+)", RegexOptions.IgnoreCase)
            If tabella.Success Then ConvertiValori(tabella.Groups(1).Value)
            Return righe
        End Function

        ''' <summary>The SQLite command: Jet's DELETE * FROM made plain, the parameters bound in
        ''' order.</summary>
        Friend Function Comando() As SqliteCommand
            Dim testo = Regex.Replace(sql, "^\s*DELETE\s+\*\s+FROM", "DELETE FROM", RegexOptions.IgnoreCase)
            Dim cmd As New SqliteCommand(testo, connessione.Sqlite)
            For Each valore In Parameters.Valori
                ' Jet turns a value given for a text column into the culture's text, as CStr does.
                cmd.Parameters.Add(New SqliteParameter() With {.Value = If(valore Is Nothing OrElse IsDBNull(valore), DBNull.Value, CStr(valore))})
            Next
            Return cmd
        End Function

        ''' <summary>Jet converts text given for a date or number column with the current culture
        ''' ('15/12/2026', '12,5'); the same is done here to the rows just written, so that the
        ''' column gives back its own type. Text that is no such value is left as it is.</summary>
        Private Sub ConvertiValori(tabella As String)
            Dim colonne As New List(Of KeyValuePair(Of String, Boolean))
            Using info As New SqliteCommand("PRAGMA table_info([" & tabella & "])", connessione.Sqlite)
                Using r = info.ExecuteReader()
                    While r.Read()
                        Dim tipo = r.GetString(2).ToUpperInvariant()
                        If tipo.Contains("DATE") Then
                            colonne.Add(New KeyValuePair(Of String, Boolean)(r.GetString(1), True))
                        ElseIf tipo = "DOUBLE" OrElse tipo = "INTEGER" Then
                            colonne.Add(New KeyValuePair(Of String, Boolean)(r.GetString(1), False))
                        End If
                    End While
                End Using
            End Using
            For Each colonna In colonne
                Dim nuovi As New List(Of KeyValuePair(Of Long, Object))
                Using leggi As New SqliteCommand("SELECT rowid, CAST([" & colonna.Key & "] AS TEXT) FROM [" & tabella & "] WHERE typeof([" & colonna.Key & "]) = 'text' AND NOT [" & colonna.Key & "] GLOB '[0-9][0-9][0-9][0-9]-*'", connessione.Sqlite)
                    Using r = leggi.ExecuteReader()
                        While r.Read()
                            Dim testo = r.GetString(1).Trim()
                            Dim data As Date, numero As Double
                            If testo = "" Then
                                nuovi.Add(New KeyValuePair(Of Long, Object)(r.GetInt64(0), DBNull.Value))
                            ElseIf colonna.Value AndAlso Date.TryParse(testo, CultureInfo.CurrentCulture, DateTimeStyles.None, data) Then
                                nuovi.Add(New KeyValuePair(Of Long, Object)(r.GetInt64(0), data))
                            ElseIf Not colonna.Value AndAlso Double.TryParse(testo, NumberStyles.Any, CultureInfo.CurrentCulture, numero) Then
                                nuovi.Add(New KeyValuePair(Of Long, Object)(r.GetInt64(0), numero))
                            End If
                        End While
                    End Using
                End Using
                For Each nuovo In nuovi
                    Using scrivi As New SqliteCommand("UPDATE [" & tabella & "] SET [" & colonna.Key & "] = ? WHERE rowid = ?", connessione.Sqlite)
                        scrivi.Parameters.Add(New SqliteParameter() With {.Value = nuovo.Value})
                        scrivi.Parameters.Add(New SqliteParameter() With {.Value = nuovo.Key})
                        scrivi.ExecuteNonQuery()
                    End Using
                Next
            Next
        End Sub

        ''' <summary>Writes the table, without a header row, as the sheet of an Excel 97-2003
        ''' workbook at the path given; as Jet, it adds the sheet to a workbook already there,
        ''' and refuses one that already holds a sheet of that name.</summary>
        Private Function EsportaExcel(percorso As String, foglio As String, tabella As String) As Integer
            Dim destinazione = percorso.Replace("\"c, "/"c)
            Dim libro As New HSSFWorkbook()
            If File.Exists(destinazione) Then
                Using ingresso = File.OpenRead(destinazione)
                    libro = New HSSFWorkbook(ingresso)
                End Using
                If libro.GetSheet(foglio) IsNot Nothing Then Throw New OleDbException("La tabella '" & foglio & "' esiste già.")
            End If
            Dim pagina = libro.CreateSheet(foglio)
            Dim n = 0
            Using leggi As New SqliteCommand("SELECT * FROM [" & tabella & "]", connessione.Sqlite)
                Using r = leggi.ExecuteReader()
                    While r.Read()
                        Dim riga = pagina.CreateRow(n)
                        For i = 0 To r.FieldCount - 1
                            Dim valore = r.GetValue(i)
                            If TypeOf valore Is Double Then
                                riga.CreateCell(i).SetCellValue(CDbl(valore))
                            ElseIf Not IsDBNull(valore) Then
                                riga.CreateCell(i).SetCellValue(valore.ToString())
                            End If
                        Next
                        n += 1
                    End While
                End Using
            End Using
            Using uscita As New FileStream(destinazione, FileMode.Create)
                libro.Write(uscita)
            End Using
            Return n
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly lettore As SqliteDataReader

        Friend Sub New(reader As SqliteDataReader)
            lettore = reader
        End Sub

        Public Function Read() As Boolean
            Return lettore.Read()
        End Function

        Public Function GetString(ordinal As Integer) As String
            Return lettore.GetString(ordinal)
        End Function

        Public Function GetDateTime(ordinal As Integer) As Date
            Return lettore.GetDateTime(ordinal)
        End Function

        Public Function GetValue(ordinal As Integer) As Object
            Return lettore.GetValue(ordinal)
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As OleDbCommand
        Private ReadOnly connessione As OleDbConnection

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
            connessione = selectConnection
        End Sub

        ''' <summary>Fills the named table with the SELECT's columns, even when no row matches; a
        ''' closed connection is opened for the fill and closed again.</summary>
        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Dim chiusa = connessione.State <> ConnectionState.Open
            If chiusa Then connessione.Open()
            Try
                Using adattatore As New SqliteDataAdapter(SelectCommand.Comando())
                    Return adattatore.Fill(dataSet, srcTable)
                End Using
            Finally
                If chiusa Then connessione.Close()
            End Try
        End Function
    End Class
End Namespace
