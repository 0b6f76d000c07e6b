' Esportazione e importazione dei database delle richieste (issue 9): main copia il file della
' categoria dove dice il dialogo; inceptor_b e inceptor_c uniscono un file esportato a quello del
' programma.
Imports System.IO
Imports Mono.Data.Sqlite

Public Class ImportExportTest

    <Theory>
    <InlineData("b", "R8FG70.MDB")>
    <InlineData("c", "R8FG79.MDB")>
    Public Sub EsportaCopiaIlDatabaseDellaCategoriaNelFileScelto(lettera As String, file As String)
        Finestre.Azzera()
        BancaDati.Nuova()
        Richiesta(file, "EXP-1", "Nome", "Rossi")
        Dim esportato = Esporta(lettera)
        Assert.Equal("Rossi", Codici(esportato, "Nome")("EXP-1"))
    End Sub

    <Fact>
    Public Sub ImportaBUnisceIlFileAlleRichiesteDelProgrammaColLaVersioneDelFile()
        Finestre.Azzera()
        BancaDati.Nuova()
        Richiesta("R8FG70.MDB", "B-1", "Nome", "Dal file")
        Richiesta("R8FG70.MDB", "B-2", "Nome", "Nuova")
        Dim esportato = Esporta("b")
        BancaDati.Nuova()
        Richiesta("R8FG70.MDB", "B-1", "Nome", "Vecchia")
        Richiesta("R8FG70.MDB", "B-3", "Nome", "Locale")

        Dim importa As inceptor_b = Apri(Of inceptor_b)(Sub(m) m.TSMImporta_b.PerformClick())
        Assert.Equal("2", importa.TXBresid.Text)
        Scegli(esportato)
        importa.BTTsfoglia.PerformClick()
        Assert.Equal("2", importa.TXBnew.Text)
        Assert.Equal("1", importa.TXBequa.Text)
        importa.BTTimporta.PerformClick()

        Dim nomi = Codici("R8FG70.MDB", "Nome")
        Assert.Equal({"B-1", "B-2", "B-3"}, nomi.Keys.OrderBy(Function(c) c))
        Assert.Equal("Dal file", nomi("B-1"))
        Assert.Equal("3", importa.TXBresid.Text)
        Assert.Empty(Messaggi)
        importa.Close()
    End Sub

#Region "Aiuti"
    ''' <summary>Alla prossima finestra dei file (su Mono un Form interno di CommonDialog) scrive il
    ''' percorso nella casella del nome e preme il suo pulsante Apri/Salva.</summary>
    Private Shared Sub Scegli(percorso As String)
        Dim tipo = GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic)
        Dim azione As Action(Of Form) =
            Sub(f)
                Dim nome = Tutti(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                nome.Text = percorso
                DirectCast(f.AcceptButton, Button).PerformClick()
            End Sub
        GetType(Finestre).GetMethod("Quando").MakeGenericMethod(tipo).Invoke(Nothing, {azione})
    End Sub

    Private Shared Function Tutti(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Tutti(x)))
    End Function

    ''' <summary>La finestra che main apre col comando dato.</summary>
    Private Shared Function Apri(Of T As Form)(comando As Action(Of main)) As T
        Dim principale = Global.WindowsApplication1.My.MyProject.Forms.main
        principale.Show()
        comando(principale)
        Attendi()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Esporta il database della lettera con il menu di main in un file nuovo e ne dà il
    ''' percorso.</summary>
    Private Shared Function Esporta(lettera As String) As String
        Dim esportato = Path.Combine(Path.GetTempPath(), "archivio_" & lettera & "_" & Guid.NewGuid().ToString("N") & ".mdb")
        Scegli(esportato)
        Apri(Of main)(Sub(m) If lettera = "b" Then m.TSMEsporta_b.PerformClick() Else m.TSMEsporta_c.PerformClick())
        Assert.True(File.Exists(esportato))
        Return esportato
    End Function

    ''' <summary>I valori di una richiesta lettera c) che le schede salvano: danno 0,2, due
    ''' occupanti, edificio compatto (C) di epoca 1, alfa 0,1, importi 20000, 30000 e 40000, con i
    ''' punteggi che ne vengono (520, 347 e 260).</summary>
    Private Shared ReadOnly richiestaC As Object() = {
        "livello", "0,2", "noccup_ab", "2", "noccup_ar", "0", "noccup_pr", "0", "tipologia", "C", "epoca", "1",
        "dich_5_1", "0,1", "dich_6_1", "0,1", "dich_7_1", "0,1", "raffeuro", "20000", "migleuro", "30000",
        "demoleuro", "40000", "puntraff", "520", "puntmigl", "347", "puntdemol", "260",
        "scelta", "Rafforzamento_locale", "interventoscelto", 20000, "punteggioscelto", 520}

    ''' <summary>Una richiesta salvata nel file del programma dato, con i valori dati in coppie
    ''' colonna, valore; le altre colonne hanno una data, 0 o "0", e quelle delle c) i valori di
    ''' richiestaC.</summary>
    Private Shared Sub Richiesta(file As String, codice As String, ParamArray coppie As Object())
        Dim valori As New Dictionary(Of String, Object)
        For Each colonna As DataRow In BancaDati.Righe(file, "PRAGMA table_info(DATI1)").Rows
            Dim tipo = CStr(colonna("type"))
            valori(CStr(colonna("name"))) = If(tipo = "DATETIME", CObj(New Date(2026, 12, 15)), If(tipo = "DOUBLE", CObj(0.0), "0"))
        Next
        valori.Remove("ID")
        valori("codrich") = codice
        valori("regin") = "Calabria"
        valori("provin") = "Cosenza"
        valori("comin") = "Rende"
        Dim altri = If(file = "R8FG79.MDB", richiestaC.Concat(coppie).ToArray(), coppie)
        For i = 0 To altri.Length - 1 Step 2
            valori(CStr(altri(i))) = altri(i + 1)
        Next
        Using con As New SqliteConnection("Data Source=" & Path.Combine(Application.StartupPath, file))
            con.Open()
            Dim sql = "INSERT INTO DATI1 ([" & String.Join("],[", valori.Keys) & "]) VALUES (" & String.Join(",", valori.Keys.Select(Function(k) "?")) & ")"
            Using cmd As New SqliteCommand(sql, con)
                For Each valore In valori.Values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = valore})
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Il valore della colonna per ogni codice di richiesta del file.</summary>
    Private Shared Function Codici(file As String, colonna As String) As Dictionary(Of String, Object)
        Return BancaDati.Righe(file, "SELECT codrich, [" & colonna & "] FROM DATI1").Rows.Cast(Of DataRow)().
            ToDictionary(Function(r) CStr(r(0)), Function(r) r(1))
    End Function
#End Region
End Class
