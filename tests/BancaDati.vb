' Aiuto dei test: rifà i file di dati del programma, vuoti, dagli script di src/database accanto
' al programma (Application.StartupPath: sotto dotnet test, la cartella dell'host dei test), e legge le loro tabelle per le verifiche.
Imports System.IO
Imports Mono.Data.Sqlite

Public Module BancaDati
    ''' <summary>Ogni file .MDB rifatto da capo dal suo script, con i soli dati iniziali.</summary>
    Public Sub Nuova()
        Dim cartella = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(cartella, "src", "database"))
            cartella = Path.GetDirectoryName(cartella)
        End While
        For Each script In Directory.GetFiles(Path.Combine(cartella, "src", "database"), "*.sql")
            Dim file = Path.Combine(Application.StartupPath, Path.GetFileNameWithoutExtension(script))
            IO.File.Delete(file)
            Esegui(file, IO.File.ReadAllText(script))
        Next
    End Sub

    Public Sub Esegui(file As String, sql As String)
        Using con As New SqliteConnection("Data Source=" & Path.Combine(Application.StartupPath, file))
            con.Open()
            Using cmd As New SqliteCommand(sql, con)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Le righe che la query dà sul file nominato, accanto al programma.</summary>
    Public Function Righe(file As String, sql As String) As DataTable
        Dim tabella As New DataTable
        Using con As New SqliteConnection("Data Source=" & Path.Combine(Application.StartupPath, file))
            Using adattatore As New SqliteDataAdapter(sql, con)
                adattatore.Fill(tabella)
            End Using
        End Using
        Return tabella
    End Function
End Module
