' Esportazione e importazione dei database delle richieste: main copia il file della
' categoria dove dice il dialogo; inceptor_b e inceptor_c uniscono un file esportato a quello del
' programma.
Imports System.IO
Imports Mono.Data.Sqlite

Public Class ImportExportTest

    <Theory>
    <InlineData("b", "R8FG70.MDB")>
    <InlineData("c", "R8FG79.MDB")>
    Public Sub EsportaCopiaIlDatabaseDellaCategoriaNelFileScelto(lettera As String, file As String)
        Dim esportato = Prepara(lettera, file, {"EXP-1", "Nome", "Rossi"})
        Assert.Equal("Rossi", Codici(esportato, "Nome")("EXP-1"))
    End Sub

    <Fact>
    Public Sub ImportaBUnisceIlFileAlleRichiesteDelProgrammaColLaVersioneDelFile()
        Dim esportato = Prepara("b", "R8FG70.MDB", {"B-1", "Nome", "Dal file"}, {"B-2", "Nome", "Nuova"})
        Richiesta("R8FG70.MDB", "B-1", "Nome", "Vecchia")
        Richiesta("R8FG70.MDB", "B-3", "Nome", "Locale")

        Dim importa As inceptor_b = Apri(Of inceptor_b)(Sub(m) m.TSMImporta_b.PerformClick())
        Assert.Equal("2", importa.TXBresid.Text)
        Scegli(esportato)
        importa.BTTsfoglia.PerformClick()
        Assert.Equal("2", importa.TXBnew.Text)
        Assert.Equal("1", importa.TXBequa.Text)
        importa.BTTimporta.PerformClick()
        VerificaUnione("R8FG70.MDB", "B", importa.TXBresid)
        importa.Close()
    End Sub

    <Fact>
    Public Sub ImportaCUnisceIlFileAlleRichiesteDelProgrammaColLaVersioneDelFile()
        Dim importa = ImportaC()
        Assert.Equal({"1", "1", "1"}, {importa.TXBequa.Text, importa.TXBagg.Text, importa.TXBnon.Text})
        VerificaUnione("R8FG79.MDB", "C", importa.TXBresid)
        importa.Close()
    End Sub

    <Theory>
    <InlineData("LNLugu", GetType(sintesi_3), "C-1", "Richieste uguali")>
    <InlineData("LNLagg", GetType(sintesi), "C-1", "Richieste modificate")>
    <InlineData("LNLimp", GetType(sintesi_2), "C-0", "Richieste non importate")>
    Public Sub ImportaCElencaLeRichiesteUgualiModificateENonImportateEStampaLaLista(link As String, lista As Type, codice As String, pdf As String)
        Dim importa = ImportaC()
        ' Un LinkLabel di Mono non ha PerformClick: si alza l'evento che il clic alzerebbe.
        Dim collegamento = Tutti(importa).OfType(Of LinkLabel)().Single(Function(l) l.Name = link)
        Assert.True(collegamento.Enabled)
        Solleva(collegamento, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(collegamento.Links(0)))
        Dim sintesi = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.GetType() Is lista)
        Dim griglia = Tutti(sintesi).OfType(Of DataGridView)().Single()
        Assert.Equal({codice}, griglia.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))

        Dim cartella = Path.Combine(Application.StartupPath, "archivio_c")
        If Directory.Exists(cartella) Then Array.ForEach(Directory.GetFiles(cartella, pdf & "_*"), AddressOf File.Delete)
        Tutti(sintesi).OfType(Of ToolStrip)().SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)()).Single(Function(b) b.Name = "BTTstampa").PerformClick()
        Assert.Contains(codice, TestoPdf(Directory.GetFiles(cartella, pdf & "_*").Single()))
        sintesi.Close()
        importa.Close()
    End Sub

    <Theory>
    <InlineData("Rafforzamento_locale", 520, 20000)>
    <InlineData("Miglioramento_sismico", 347, 30000)>
    <InlineData("Demolizione_e_ricostruzione", 260, 40000)>
    Public Sub ImportaCRicalcolaIPunteggiEPrendeQuelliDellInterventoScelto(scelta As String, punteggio As Double, importo As Double)
        Dim importa = ImportaC("C-4", "scelta", scelta, "puntraff", "1", "puntmigl", "1", "puntdemol", "1", "punteggioscelto", 1, "interventoscelto", 1)
        Assert.Equal({"520", "347", "260"}, {"puntraff", "puntmigl", "puntdemol"}.Select(Function(c) CStr(Codici("R8FG79.MDB", c)("C-4"))))
        Assert.Equal(punteggio, Codici("R8FG79.MDB", "punteggioscelto")("C-4"))
        Assert.Equal(importo, Codici("R8FG79.MDB", "interventoscelto")("C-4"))
        importa.Close()
    End Sub

    <Theory>
    <InlineData("raffeuro")>
    <InlineData("migleuro")>
    <InlineData("demoleuro")>
    Public Sub ImportaCLasciaFuoriLaRichiestaConUnImportoZero(importo As String)
        Dim importa = ImportaC("C-5", importo, "0")
        Assert.False(Codici("R8FG79.MDB", "Nome").ContainsKey("C-5"))
        Assert.Equal("2", importa.TXBnon.Text)
        importa.Close()
    End Sub

    ' Un apice, il responsabile della modifica e una data di procura vuota (02/01/1900, come per un
    ' file senza quella colonna) arrivano nel programma.
    <Theory>
    <InlineData("protocollo", "P'1", "P'1")>
    <InlineData("responsabilemodifica", "Anna Neri", "Anna Neri")>
    <InlineData("data_pr", Nothing, "02/01/1900")>
    Public Sub ImportaCScriveLaRichiestaDelFileComEInOgniColonna(colonna As String, valore As String, atteso As String)
        Dim importa = ImportaC("C-4", colonna, If(valore, CObj(DBNull.Value)))
        Assert.Equal(atteso, CStr(Codici("R8FG79.MDB", colonna)("C-4")))
        Assert.Empty(Messaggi)
        importa.Close()
    End Sub

    ' Un secondo file scelto nella stessa finestra ha le sue liste, non quelle di prima in aggiunta.
    <Fact>
    Public Sub ImportaCUnSecondoFileNellaStessaFinestraHaLeSueListe()
        Dim importa = ImportaC()
        Scegli(importa.foglionuovo)
        importa.BTTsfoglia.PerformClick()
        importa.BTTimporta.PerformClick()
        Assert.Equal({"2", "1", "1"}, {importa.TXBequa.Text, importa.TXBagg.Text, importa.TXBnon.Text})
        Assert.Equal({"C-1", "C-2"}, importa.DTGuguali.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))
        VerificaUnione("R8FG79.MDB", "C", importa.TXBresid)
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

    ''' <summary>Rifà i dati del programma con le richieste date (codice, poi coppie colonna,
    ''' valore), le esporta con main in un file e rifà i dati vuoti; dà il percorso del file.</summary>
    Private Shared Function Prepara(lettera As String, file As String, ParamArray richieste As Object()()) As String
        Finestre.Azzera()
        BancaDati.Nuova()
        For Each r In richieste
            Richiesta(file, CStr(r(0)), r.Skip(1).ToArray())
        Next
        Dim esportato = Esporta(lettera)
        BancaDati.Nuova()
        Return esportato
    End Function

    ''' <summary>Importa con inceptor_c, aperto da main, un file esportato con C-1 (già nel programma,
    ''' col punteggio di rafforzamento da rifare), C-2 (nuova), C-0 (importo zero) e la richiesta
    ''' data, nel programma che ha C-1 e C-3.</summary>
    Private Shared Function ImportaC(ParamArray altra As Object()) As inceptor_c
        Dim nelFile As Object()() = {New Object() {"C-1", "Nome", "Dal file", "puntraff", "1"}, New Object() {"C-2", "Nome", "Nuova"},
                                     New Object() {"C-0", "Nome", "Senza importo", "raffeuro", "0"}}
        Dim esportato = Prepara("c", "R8FG79.MDB", If(altra.Length > 0, nelFile.Concat({altra}).ToArray(), nelFile))
        Richiesta("R8FG79.MDB", "C-1", "Nome", "Vecchia")
        Richiesta("R8FG79.MDB", "C-3", "Nome", "Locale")
        Dim importa As inceptor_c = Apri(Of inceptor_c)(Sub(m) m.TSMImporta_c.PerformClick())
        Scegli(esportato)
        importa.BTTsfoglia.PerformClick()
        importa.BTTimporta.PerformClick()
        Return importa
    End Function

    ''' <summary>Dopo l'importazione il file del programma ha le richieste 1, 2 e 3 della lettera, la 1
    ''' con il nome che ha nel file importato, e la finestra ne conta 3, senza messaggi d'errore.</summary>
    Private Shared Sub VerificaUnione(file As String, lettera As String, richieste As TextBox)
        Dim nomi = Codici(file, "Nome")
        Assert.Equal({lettera & "-1", lettera & "-2", lettera & "-3"}, nomi.Keys.OrderBy(Function(c) c))
        Assert.Equal("Dal file", nomi(lettera & "-1"))
        Assert.Equal("3", richieste.Text)
        Assert.Empty(Messaggi)
    End Sub

    ''' <summary>Il contenuto della prima pagina del PDF, dove le scritte stanno in chiaro.</summary>
    Private Shared Function TestoPdf(file As String) As String
        Return Text.Encoding.ASCII.GetString(New iTextSharp.text.pdf.PdfReader(file).GetPageContent(1))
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
