' Richieste lettera b): scheda_b e DB "Interventi lettera b)" aperti dai menu di main, dopo il login
' di un utente comunale (Rende, Cosenza, Calabria) o regionale (Calabria) fatto con LoginForm2.
Imports System.IO

Public Class SchedaBTest
    Implements IDisposable

    ''' <summary>
    ''' Working directory at construction; the constructor switches it to the program folder and
    ''' Dispose puts this value back.
    ''' </summary>
    Private ReadOnly cartella As String = Environment.CurrentDirectory

    Public Sub New()
        Finestre.Azzera()
        ' Salva ed Elimina chiedono conferma con OK/Annulla.
        Finestre.Risposta = DialogResult.OK
        BancaDati.Nuova()
        ' Il programma parte dalla sua cartella (README): STAMPAPDF scrive in archivio_b di quella.
        Environment.CurrentDirectory = Application.StartupPath
        ' A user with only a region set, used by Accedi for the regional login.
        BancaDati.Esegui("R8FG01.MDB", "INSERT INTO UTENTI (Nome, Cognome, Regione, Login, Pass) VALUES ('Rita', 'Verdi', 'Calabria', 'rverdi', 'pr')")
        ' A user with province and commune too, used for the communal login; its name and surname
        ' end up in the responsabile columns.
        BancaDati.Esegui("R8FG02.MDB", "INSERT INTO UTENTI (Nome, Cognome, Regione, Provincia, Comune, Login, Pass) VALUES ('Mario', 'Rossi', 'Calabria', 'Cosenza', 'Rende', 'mrossi', 'pc')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the open forms first, since closing one changes Application.OpenForms
        ' while it is being walked; main is closed after the rest.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) TypeOf x IsNot main).ToList()
            f.Close()
        Next
        Principale.Close()
        Environment.CurrentDirectory = cartella
    End Sub

    <Fact>
    Public Sub NuovaRichiestaSalvataInDati1EInArchivioB()
        ' Walks all four tabs with the default data (type D, volume 1000, index 0,5, co-financing
        ' 5000), then saves.
        Dim s = NuovaScheda()
        Compila(s, 3)
        Premi(s.BTTsalva)

        Dim riga = BancaDati.Righe("R8FG70.MDB", "SELECT codrich, regin, provin, comin, Cognome, intervento, volume, indice, contributo, cofinanziamento, importo, responsabile FROM DATI1").Rows.Cast(Of DataRow).Single()
        ' The request code is the fiscal code typed in Compila followed by a dash.
        Assert.StartsWith("BNCNNA80A01D086X-", s.TXBcodice.Text)
        ' Worked example: type D costs 200 per m3, and the index 0,5 gives alfa (380 - 200) / 300
        ' = 0,6, so 200 x 1000 x 0,6 = 120000; adding the 5000 co-financing gives the 125000
        ' total. Volume is stored as text, the amounts as numbers.
        Assert.Equal(New Object() {s.TXBcodice.Text, "Calabria", "Cosenza", "Rende", "Bianchi", "D", "1000", 0.5, 120000.0, 5000.0, 125000.0, "Mario Rossi"}, riga.ItemArray)
        Assert.True(PdfCompleto(s.TXBcodice.Text))
        Assert.Contains("I dati inseriti sono stati salvati correttamente", Messaggi)
    End Sub

    <Fact>
    Public Sub StampaRiscriveIlPdfDellaRichiestaSalvata()
        Dim s = NuovaScheda()
        Compila(s, 3)
        Premi(s.BTTsalva)
        ' Blanks the saved PDF so only a fresh write by Stampa can make PdfCompleto true again.
        File.WriteAllText(Pdf(s.TXBcodice.Text), "")
        Premi(s.BTTstampa)
        Assert.True(PdfCompleto(s.TXBcodice.Text))
        ' Stampa disables itself once it has printed.
        Assert.False(s.BTTstampa.Enabled)
    End Sub

    <Fact>
    Public Sub AnnullaSvuotaLaScheda()
        Dim s = NuovaScheda()
        Compila(s, 3)
        Premi(s.BTTannulla)
        ' Text fields go back to empty, while volume, surface and the co-financing percentage go
        ' back to 0; index and contribution end up empty.
        Assert.Equal({"", "", "", "0", "0", "", "0", ""}, {s.TXBnome.Text, s.TXBcf.Text, s.TXBdenom.Text, s.TXBvolume.Text, s.TXBsuperficie.Text, s.TXBindice.Text, s.TXBpercofinan.Text, s.TXBcontributo.Text})
        Assert.False(s.RBTdemo.Checked Or s.CKBdich_1.Checked Or s.CKBallegati.Checked)
    End Sub

    <Theory>
    <InlineData("", "", "B-1 B-2 B-3")>
    <InlineData("Cosenza", "", "B-1 B-2")>
    <InlineData("Cosenza", "Acri", "B-2")>
    Public Sub DbElencaLeRichiesteDiRegioneProvinciaOComune(provincia As String, comune As String, codici As String)
        ' Three requests in Calabria and one in another region, which the regional user must never
        ' see; an empty province and commune list the whole region, a province narrows it to its
        ' communes, a commune to itself.
        For Each r In {"'B-1', 'Calabria', 'Cosenza', 'Rende', 'R'", "'B-2', 'Calabria', 'Cosenza', 'Acri', 'M'", "'B-3', 'Calabria', 'Catanzaro', 'Soverato', 'D'", "'B-4', 'Campania', 'Napoli', 'Pozzuoli', 'R'"}
            BancaDati.Esegui("R8FG70.MDB", "INSERT INTO DATI1 (codrich, regin, provin, comin, intervento) VALUES (" & r & ")")
        Next
        Accedi(regionale:=True)
        Dim d = Apri(Of DB)(Principale.TSMDb_b)
        d.CMBprovincia.Text = provincia
        d.CMBcomune.Text = comune
        d.BTTvisualizza.PerformClick()
        ' Column 3 of the grid holds the request code and column 6 the intervention in words; the
        ' codes must appear in the same order as in the expected string.
        Dim righe = Enumerable.Range(0, d.DTGdatabaseR.RowCount)
        Assert.Equal(codici, String.Join(" ", righe.Select(Function(i) d.DTGdatabaseR.Item(3, i).FormattedValue)))
        ' TXBrich shows how many requests are listed, e.g. "B-1 B-2" splits into 2.
        Assert.Equal(codici.Split(" "c).Length.ToString(), d.TXBrich.Text)
        ' Every case lists B-2, whose code M must be shown as the words checked here.
        Assert.Contains("Miglioramento sismico", righe.Select(Function(i) CStr(d.DTGdatabaseR.Item(6, i).FormattedValue)))
    End Sub

    <Fact>
    Public Sub RichiestaRiapertaDalDbModificataESalvata()
        ' Saves a default type D request and closes its form, so the DB list holds exactly one
        ' row.
        Dim codice = SalvaNuova()
        Dim d = ApriDbSullaPrima()
        ' Modifica opens a scheda_b filled from the clicked row; RBTdemo being checked shows that
        ' type D was read back.
        d.BTTmodifica.PerformClick()
        Attendi(50)
        Dim s = Application.OpenForms.OfType(Of scheda_b)().Single()
        Assert.True(s.RBTdemo.Checked)
        ' Jumps straight to tab 2 to change only the volume before Avanti3 and Salva.
        s.TBCdatigenerali.SelectedIndex = 2
        Entra(s.TXBvolume)
        s.TXBvolume.Text = "500"
        Premi(s.BTTavanti3)
        Premi(s.BTTsalva)

        Dim riga = BancaDati.Righe("R8FG70.MDB", "SELECT codrich, intervento, volume, contributo, importo, responsabilemodifica FROM DATI1").Rows.Cast(Of DataRow).Single()
        ' Worked example: halving the volume gives 200 x 500 x 0,6 = 60000 and, with the unchanged
        ' 5000 co-financing, 65000; responsabilemodifica takes the logged-in user's name, and the
        ' code stays the same.
        Assert.Equal(New Object() {codice, "D", "500", 60000.0, 65000.0, "Mario Rossi"}, riga.ItemArray)
    End Sub

    <Fact>
    Public Sub RichiestaEliminataDalDb()
        SalvaNuova()
        Dim d = ApriDbSullaPrima()
        d.BTTelimina.PerformClick()
        Attendi(50)
        Assert.Empty(BancaDati.Righe("R8FG70.MDB", "SELECT codrich FROM DATI1").Rows)
        Assert.Equal("0", d.TXBrich.Text)
    End Sub

    ' Ogni scheda si ferma al primo dato che manca, con il suo messaggio, e non passa alla seguente
    ' (né salva, l'ultima).
    <Theory>
    <InlineData(0, "TXBnome", "", "Inserire nome e cognome")>
    <InlineData(0, "TXBcf", "", "Inserire il codice fiscale")>
    <InlineData(0, "TXBqualità", "", "Inserire i dati mancanti")>
    <InlineData(1, "RBTdemo", "False", "Inserire i dati mancanti")>
    <InlineData(1, "TXBviapiazza", "", "Inserire i dati mancanti")>
    <InlineData(2, "CKBdich_8", "False", "Inserire i dati mancanti")>
    <InlineData(2, "TXBvolume", "0", "Inserire i dati mancanti")>
    <InlineData(2, "TXBsuperficie", "200", "Verificare i dati inseriti: inserire il volume o la superficie")>
    <InlineData(2, "TXBindice", "", "Inserire i dati mancanti")>
    <InlineData(3, "CKBallegati", "False", "Inserire i dati mancanti")>
    Public Sub OgniSchedaSiFermaAlDatoMancante(scheda As Integer, campo As String, valore As String, messaggio As String)
        ' Each case fills every tab up to the given one, spoils a single field and presses that
        ' tab's button; the surface case fails because the default volume 1000 is already filled,
        ' so volume and surface together are rejected.
        Dim s = NuovaScheda()
        Compila(s, scheda)
        ' The control is late-bound as Object so Text or Checked can be set whatever its type;
        ' Find searches nested controls because the fields sit inside tab pages.
        Dim controllo As Object = s.Controls.Find(campo, True).Single()
        If TypeOf controllo Is TextBox Then controllo.Text = valore Else controllo.Checked = CBool(valore)
        ' Picks the button that closes the spoiled tab: Avanti for 0, Avanti2 for 1, Avanti3 for
        ' 2, Salva for 3.
        Premi({s.BTTavanti, s.BTTavanti2, s.BTTavanti3, s.BTTsalva}(scheda))
        Assert.Equal({messaggio}, Messaggi.ToArray())
        Assert.Equal(scheda, s.TBCdatigenerali.SelectedIndex)
        Assert.Empty(BancaDati.Righe("R8FG70.MDB", "SELECT codrich FROM DATI1").Rows)
    End Sub

    ' contributo = prezzo (R 100/300, M 150/450, D 200/600 € al m3 di volume / al m2 di superficie)
    ' x volume o superficie x alfa; alfa = 1 fino a indice 0,2, poi (380 - 400 indice) / 300 fino a
    ' 0,8, poi 0. Il cofinanziamento (con la dichiarazione 9) si somma nell'importo.
    <Theory>
    <InlineData("R", "1000", "0", "0,1", "0", 100000)>
    <InlineData("R", "0", "10", "0,2", "0", 3000)>
    <InlineData("M", "0", "200", "0,5", "2500", 54000)>
    <InlineData("M", "100", "0", "0,8", "0", 3000)>
    <InlineData("D", "100", "0", "0,5", "0", 12000)>
    <InlineData("D", "0", "50", "0,81", "1000", 0)>
    Public Sub ContributoCofinanziamentoEImporto(tipo As String, volume As String, superficie As String, indice As String, cofinanziamento As String, contributo As Double)
        Dim s = NuovaScheda()
        Compila(s, 3, tipo, volume, superficie, indice, cofinanziamento)
        ' TXBpercofinan is enabled only after CKBdich_9, which Compila ticks only for a nonzero
        ' co-financing.
        Assert.Equal(cofinanziamento <> "0", s.TXBpercofinan.Enabled)
        Assert.Equal(3, s.TBCdatigenerali.SelectedIndex)
        ' Compared to two decimals, e.g. M with surface 200 and index 0,5: 450 x 200 x 0,6 =
        ' 54000.
        Assert.Equal(contributo, CDbl(s.TXBcontributo.Text), 2)
        Assert.Equal(cofinanziamento, s.TXBcofinanz.Text)
        ' The total is contribution plus co-financing, so 54000 + 2500 = 56500 in that case.
        Assert.Equal(contributo + CDbl(cofinanziamento), CDbl(s.TXBimporto.Text), 2)
    End Sub

    ' Le caselle numeriche lasciano passare cifre e una sola virgola (il punto diventa virgola); il
    ' volume e la superficie si svuotano al clic, e un campo lasciato vuoto torna a "0".
    <Theory>
    <InlineData("TXBindice", False, False)>
    <InlineData("TXBvolume", True, True)>
    <InlineData("TXBsuperficie", True, True)>
    <InlineData("TXBpercofinan", False, True)>
    Public Sub LeCaselleNumericheTengonoUnNumero(nome As String, svuotaAlClic As Boolean, rimetteZero As Boolean)
        Dim s = NuovaScheda()
        Compila(s, 2)
        Dim casella = DirectCast(s.Controls.Find(nome, True).Single(), TextBox)
        casella.Text = "12"
        ' One key each: a letter is swallowed (KeyChar becomes ChrW(0)), a point is turned into a
        ' comma and a digit passes unchanged.
        Assert.Equal({ChrW(0), ","c, "7"c}, {Tasto(casella, "a"c), Tasto(casella, "."c), Tasto(casella, "7"c)})
        casella.Text = "1,5"
        ' A second comma is refused once the text already holds one.
        Assert.Equal(ChrW(0), Tasto(casella, ","c))

        Entra(casella)
        ' OnClick is raised directly; only volume and surface clear themselves.
        Solleva(casella, "OnClick", EventArgs.Empty)
        Assert.Equal(If(svuotaAlClic, "", "1,5"), casella.Text)
        casella.Text = ""
        ' Moving focus away from an emptied box puts 0 back, except in TXBindice.
        Entra(s.CKBdich_1)
        Assert.Equal(If(rimetteZero, "0", ""), casella.Text)
    End Sub

    <Fact>
    Public Sub CodiceFiscaleEIconeInformative()
        Dim s = NuovaScheda()
        ' Fifteen characters show the ko icon; adding the sixteenth swaps it for the ok icon.
        s.TXBcf.Text = "BNCNNA80A01D086"
        Assert.Equal({True, False}, {s.PCBko.Visible, s.PCBok.Visible})
        s.TXBcf.Text &= "X"
        Assert.Equal({False, True}, {s.PCBko.Visible, s.PCBok.Visible})

        Compila(s, 2)
        ' IPB_1 only shows an explanatory message, while the other four icons open nota_ forms;
        ' the names are sorted before comparing, so the order of the clicks does not matter.
        Solleva(s.IPB_1, "OnClick", EventArgs.Empty)
        Assert.Equal({"Il volume va inteso come superficie in pianta dell’edificio per l’altezza media in gronda"}, Messaggi.ToArray())
        For Each icona In {s.IPB_2, s.IPB_4, s.IPB_5, s.IPB_6}
            Solleva(icona, "OnClick", EventArgs.Empty)
        Next
        Assert.Equal({"nota_1", "nota_2", "nota_3", "nota_5"}, Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f.GetType().Name.StartsWith("nota_")).Select(Function(f) f.GetType().Name).OrderBy(Function(n) n))
    End Sub

    Private ReadOnly Property Principale As main
        Get
            ' The default instance kept by My.Forms, so every use in a test reaches the same main,
            ' the one Dispose closes.
            Return Global.WindowsApplication1.My.MyProject.Forms.main
        End Get
    End Property

    ''' <summary>Mostra main e fa il login con LoginForm2 dal menu Utenti.</summary>
    Private Sub Accedi(regionale As Boolean)
        Principale.Show()
        ' The fill-in for the login form is registered before the menu click below, so it is ready
        ' when that click brings the form up; the chosen login decides between the regional and
        ' the communal user.
        Quando(Of LoginForm2)(Sub(f)
                                  f.TXBlogin.Text = If(regionale, "rverdi", "mrossi")
                                  f.TXBpassword.Text = If(regionale, "pr", "pc")
                                  f.BTok.PerformClick()
                              End Sub)
        If regionale Then Principale.TSMLoginR.PerformClick() Else Principale.TSMLoginC.PerformClick()
    End Sub

    Private Function Apri(Of T As Form)(voce As ToolStripMenuItem) As T
        voce.PerformClick()
        ' Gives the new form time to appear before OpenForms is read; Last takes the newest one
        ' when several of the same type are open.
        Attendi(50)
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    Private Function NuovaScheda() As scheda_b
        Accedi(regionale:=False)
        Return Apri(Of scheda_b)(Principale.TSMApri_b)
    End Function

    Private Function SalvaNuova() As String
        Dim s = NuovaScheda()
        Compila(s, 3)
        Premi(s.BTTsalva)
        ' Closes the scheda so DB can be opened on a list holding only this saved request.
        s.Close()
        Return s.TXBcodice.Text
    End Function

    ''' <summary>DB "Interventi lettera b)" con le richieste del comune, la prima cliccata.</summary>
    Private Function ApriDbSullaPrima() As DB
        Dim d = Apri(Of DB)(Principale.TSMDb_b)
        d.BTTvisualizza.PerformClick()
        ' Setting CurrentCell does not raise CellClick, so the click handler is raised directly on
        ' the same cell, column 3 of the first row.
        d.DTGdatabaseR.CurrentCell = d.DTGdatabaseR.Item(3, 0)
        Solleva(d.DTGdatabaseR, "OnCellClick", New DataGridViewCellEventArgs(3, 0))
        Return d
    End Function

    ''' <summary>Riempie le schede di scheda_b fino alla scheda "fino" (0 richiedente, 1 intervento,
    ''' 2 dichiarazioni, 3 contributo) casella per casella come l'utente, senza premere il pulsante
    ''' di quella.</summary>
    Private Sub Compila(s As scheda_b, fino As Integer, Optional tipo As String = "D", Optional volume As String = "1000",
                        Optional superficie As String = "0", Optional indice As String = "0,5", Optional cofinanziamento As String = "5000")
        Scrivi(s.TXBnome, "Anna")
        Scrivi(s.TXBcognome, "Bianchi")
        Scrivi(s.TXBcf, "BNCNNA80A01D086X")
        Scrivi(s.TXBqualità, "Sindaco")
        ' Each stage returns before pressing the next Avanti, so the caller decides whether the
        ' current tab's button is pressed.
        If fino = 0 Then Return
        Premi(s.BTTavanti)
        ' Any type other than R or M falls back to demolition.
        Spunta(If(tipo = "R", s.RBTraff, If(tipo = "M", s.RBTmigl, s.RBTdemo)))
        Scrivi(s.TXBdenom, "Scuola media")
        Scrivi(s.TXBdestin, "scuola")
        Scrivi(s.TXBfrazione, "Centro")
        Scrivi(s.TXBviapiazza, "Via Roma")
        Scrivi(s.TXBe, "600000")
        Scrivi(s.TXBn, "4350000")
        Scrivi(s.TXBfuso, "33")
        If fino = 1 Then Return
        Premi(s.BTTavanti2)
        For Each dichiarazione In {s.CKBdich_1, s.CKBdich_2, s.CKBdich_3, s.CKBdich_4, s.CKBdich_5, s.CKBdich_6, s.CKBdich_7, s.CKBdich_8}
            Spunta(dichiarazione)
        Next
        Scrivi(s.TXBvolume, volume)
        Scrivi(s.TXBsuperficie, superficie)
        Scrivi(s.TXBindice, indice)
        ' A zero co-financing leaves CKBdich_9 unticked and the percentage box untouched.
        If cofinanziamento <> "0" Then
            Spunta(s.CKBdich_9)
            Scrivi(s.TXBpercofinan, cofinanziamento)
        End If
        If fino = 2 Then Return
        Premi(s.BTTavanti3)
        Spunta(s.CKBallegati)
    End Sub

    ''' <summary>L'utente scrive solo in una casella che può raggiungere.</summary>
    Private Sub Scrivi(casella As TextBox, testo As String)
        Entra(casella)
        ' Focusing first lets the Enter and Leave handlers run, so the assert catches a box that
        ' the flow has left disabled.
        Assert.True(casella.Enabled, casella.Name & " è disabilitata")
        casella.Text = testo
    End Sub

    ''' <summary>
    ''' Late-bound so the same helper serves radio buttons and check boxes.
    ''' </summary>
    Private Sub Spunta(casella As Object)
        Entra(casella)
        Assert.True(casella.Enabled, casella.Name & " è disabilitata")
        casella.Checked = True
    End Sub

    ''' <summary>Il clic dell'utente: il pulsante prende il fuoco (la scheda che si apre riceve Enter).</summary>
    Private Sub Premi(pulsante As Button)
        pulsante.Focus()
        pulsante.PerformClick()
        Attendi(50)
    End Sub

    Private Sub Entra(controllo As Control)
        controllo.Focus()
        ' DoEvents lets the focus change be processed, so the Enter and Leave handlers have run
        ' before the test goes on.
        Application.DoEvents()
    End Sub

    Private Function Tasto(casella As TextBox, c As Char) As Char
        ' The returned KeyChar is what the handler left: ChrW(0) for a refused key, a replacement
        ' such as a comma for a point, or the key itself.
        Dim e As New KeyPressEventArgs(c)
        Solleva(casella, "OnKeyPress", e)
        Return e.KeyChar
    End Function

    Private Function Pdf(codice As String) As String
        Return Path.Combine(Application.StartupPath, "archivio_b", codice & ".pdf")
    End Function

    Private Function PdfCompleto(codice As String) As Boolean
        ' A missing file counts as empty text; only the PDF header and the %%EOF trailer are
        ' checked, not the content.
        Dim testo = If(File.Exists(Pdf(codice)), File.ReadAllText(Pdf(codice)), "")
        Return testo.StartsWith("%PDF") AndAlso testo.TrimEnd().EndsWith("%%EOF")
    End Function
End Class
