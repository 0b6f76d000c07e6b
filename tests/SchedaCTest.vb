' Test delle richieste lettera c): scheda_c aperta da main ("Nuova richiesta") e DB col titolo
' "Interventi lettera c)", come li usa un utente comunale, e le regole su cui poggiano (i
' controlli delle quattro schede, l'anno e la sua epoca, la classificazione del comune, i
' contributi e i punteggi).
Imports System.IO
Imports System.Text
Imports iTextSharp.text.pdf

Public Class SchedaCTest
    Implements IDisposable

    ''' <summary>
    ''' Written into every request and used by Richieste to pick out the rows these tests created.
    ''' </summary>
    Private Const Cf As String = "SCHCTS70A01D086X"
    ' Una richiesta valida, scheda per scheda, come "controllo=valore"; l'ultimo pulsante di ogni
    ' scheda la chiude (Avanti, e Salva nell'ultima).
    Private Shared ReadOnly Valori As String()() = {
        New String() {"TXBnome=Mario", "TXBcognome=Rossi", "RBTestero=True", "RBTestero2=True",
                      "TXBcf=" & Cf, "RBTpropr=True"},
        New String() {"RBTraff=True", "TXBfrazione=Centro", "TXBviapiazza=Via Roma", "TXBcivico2=1",
                      "RBTcatfab=True", "TXBfog1=12", "TXBpar1a=345"},
        New String() {"CKBabit=True", "TXBunitaAbit=1", "TXBoccupAbit=3", "TXBmq_abit=120", "RBTcls=True",
                      "TXBannoreal=1950", "CKBdich1=True", "CKBdich2=True", "CKBdich3=True", "CKBdich4=True",
                      "RBTnopiano=True", "RBTnosgomb=True", "CKBdich8=True", "CKBdich9=True"},
        New String() {"RBTincent1=True", "TXBprivacy=Mario Rossi", "RBTdo=True"}}
    ''' <summary>
    ''' One button per tab, in the same order as Valori; the last one saves.
    ''' </summary>
    Private Shared ReadOnly Pulsanti As String() = {"BTTavanti", "BTTavanti2", "BTTavanti3", "BTTsalva"}
    ' Due utenti comunali (R8FG02.MDB), ognuno col suo comune per login.
    Private Const Utenti As String = "INSERT INTO UTENTI (Nome, Cognome, Regione, Provincia, Comune, Login, Pass) VALUES " &
        "('Anna', 'Neri', 'Calabria', 'Cosenza', 'Rende', 'Rende', 'pw'), ('Anna', 'Neri', 'Campania', 'Salerno', 'Amalfi', 'Amalfi', 'pw')"

    Public Sub New()
        Finestre.Azzera()
        Finestre.Risposta = DialogResult.OK
        BancaDati.Nuova()
        BancaDati.Esegui("R8FG02.MDB", Utenti)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList snapshots the open forms, since each Close changes OpenForms; main is closed last
        ' and Attendi lets the closing finish.
        For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not TypeOf x Is main).ToList()
            f.Close()
        Next
        WindowsApplication1.My.MyProject.Forms.main.Close()
        Attendi(50)
    End Sub

    ''' <summary>Entra in main come l'utente del comune dato, con LoginForm2.</summary>
    Private Shared Function Entra(Optional comune As String = "Rende") As main
        ' The default instance of main; the login names in Utenti equal the commune names, so the
        ' commune picks the user.
        Dim m = WindowsApplication1.My.MyProject.Forms.main
        m.Show()
        ' Registered before TSMLoginC, the communal login menu, is clicked, so the fill-in is
        ' ready when the login form appears.
        Quando(Of LoginForm2)(Sub(f)
                                  f.TXBlogin.Text = comune
                                  f.TXBpassword.Text = "pw"
                                  f.BTok.PerformClick()
                              End Sub)
        m.TSMLoginC.PerformClick()
        Return m
    End Function

    Private Shared Function Ultima(Of T As Form)() As T
        ' The newest open form of that type, since earlier ones may still be open.
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Una nuova scheda_c da main, compilata fino alla scheda indicata compresa (0-3) e
    ''' chiusa col suo pulsante; cambi ("controllo=valore") si applicano nella scheda del
    ''' controllo, dopo i valori validi.</summary>
    Private Shared Function Compila(fino As Integer, ParamArray cambi As String()) As scheda_c
        ' Logs in only when main is not yet shown, so several Compila calls in one test share one
        ' login.
        If Not WindowsApplication1.My.MyProject.Forms.main.Visible Then Entra()
        WindowsApplication1.My.MyProject.Forms.main.TSMApri_c.PerformClick()
        Dim s = Ultima(Of scheda_c)()
        For i = 0 To fino
            ' Changes are routed to the tab page of their control and come after that page's valid
            ' values, so they override them before the page's button is clicked; e.g.
            ' TXBcognome=Bianchi lands on page 0.
            For Each v In Valori(i).Concat(cambi.Where(Function(c) Pagina(s, c) = i))
                Imposta(s, v)
            Next
            Clicca(s, Pulsanti(i))
        Next
        Return s
    End Function

    Private Shared Function Controllo(s As Form, voce As String) As Control
        ' Only the part before '=' names the control; Find searches nested children and takes the
        ' first match, so an unknown name throws.
        Return s.Controls.Find(voce.Split("="c)(0), True)(0)
    End Function

    Private Shared Function Pagina(s As Form, voce As String) As Integer
        Dim c = Controllo(s, voce)
        ' Climbs the parent chain to the enclosing TabPage, so every control named in a change
        ' must sit inside one of the tab pages.
        While Not TypeOf c Is TabPage
            c = c.Parent
        End While
        Return CType(c.Parent, TabControl).TabPages.IndexOf(CType(c, TabPage))
    End Function

    Private Shared Sub Imposta(s As Form, voce As String)
        Dim c As Object = Controllo(s, voce)
        ' Split with a limit of 2 keeps any further '=' in the value, and an empty value such as
        ' "TXBnome=" sets empty text.
        Dim valore = voce.Split({"="c}, 2)(1)
        ' Late-bound: text boxes take the text, radio buttons and check boxes take the parsed
        ' Boolean.
        If TypeOf c Is TextBox Then c.Text = valore Else c.Checked = CBool(valore)
    End Sub

    ''' <summary>Un clic sul pulsante: prima il fuoco, come lo dà il mouse.</summary>
    Private Shared Sub Clicca(s As Form, nome As String)
        Dim b = CType(Controllo(s, nome), Button)
        b.Focus()
        b.PerformClick()
        Attendi(50)
    End Sub

    ''' <summary>Un clic su una cella della griglia: la cella diventa corrente e la griglia ne alza
    ''' CellClick (OnCellClick è protetto: lo si chiama per riflessione).</summary>
    Private Shared Sub CliccaCella(griglia As DataGridView, colonna As Integer, riga As Integer)
        griglia.CurrentCell = griglia(colonna, riga)
        Solleva(griglia, "OnCellClick", New DataGridViewCellEventArgs(colonna, riga))
    End Sub

    ''' <summary>I tasti battuti nella casella: ognuno passa per il suo KeyPress (SendKeys non
    ''' arriva alla finestra sotto Xvfb senza window manager; OnKeyPress è protetto: lo si chiama
    ''' per riflessione) e, se non scartato, va in coda al testo come lo mette la TextBox.</summary>
    Private Shared Sub Digita(casella As Control, tasti As String)
        For Each tasto In tasti
            Dim e As New KeyPressEventArgs(tasto)
            Solleva(casella, "OnKeyPress", e)
            ' A KeyChar left at ChrW(0) means the handler refused the key; any other char,
            ' possibly replaced, is appended.
            If e.KeyChar <> ChrW(0) Then CType(casella, TextBox).AppendText(e.KeyChar)
        Next
    End Sub

    ' Le righe di R8FG79.MDB scritte da questi test (col loro codice fiscale).
    Private Shared Function Richieste() As IEnumerable(Of DataRow)
        ' Filtered by the test fiscal code, so rows from other sources never count.
        Return BancaDati.Righe("R8FG79.MDB", "SELECT * FROM DATI1").Rows.Cast(Of DataRow)().
            Where(Function(r) r("codfis").Equals(Cf))
    End Function

    Private Shared Function TestoPdf(codice As String) As String
        ' Reads the PDF from the Rende folder of archivio_c, so it only works for requests saved
        ' by the Rende user.
        Dim lettore As New PdfReader(Path.Combine(Application.StartupPath, "archivio_c", "Rende", codice & ".pdf"))
        Try
            ' The raw content stream of page 1 is decoded as Windows-1252 text, so that show-text
            ' operators such as "(surname)Tj" can be searched for.
            Return Encoding.GetEncoding(1252).GetString(lettore.GetPageContent(1))
        Finally
            lettore.Close()
        End Try
    End Function

    ''' <summary>La richiesta salvata dalla scheda aperta in DB: elenco del comune e clic sulla
    ''' sua riga.</summary>
    Private Shared Function ApriDb() As DB
        WindowsApplication1.My.MyProject.Forms.main.TSMDb_c.PerformClick()
        Dim d = Ultima(Of DB)()
        d.BTTvisualizza.PerformClick()
        Return d
    End Function

    ''' <summary>Una richiesta salvata con una nuova scheda, poi chiusa (Chiudi) come prima di
    ''' aprirne un'altra o DB; dà il suo codice.</summary>
    Private Shared Function Salvata(ParamArray cambi As String()) As String
        Dim s = Compila(3, cambi)
        ' Button1 closes the scheda; the code is read afterwards from the same form object.
        Clicca(s, "Button1")
        Return s.TXBcodice.Text
    End Function

    ' ---------------------------------------------------------------- i lavori

    <Theory>
    <InlineData("RBTraff=True", "RBTincent1=True", "R", "Rafforzamento_locale", 12000, 825)>
    <InlineData("RBTmig=True", "RBTincent2=True", "M", "Miglioramento_sismico", 18000, 550)>
    <InlineData("RBTdem=True", "RBTincen3=True", "D", "Demolizione_e_ricostruzione", 24000, 412)>
    Public Sub NuovaRichiestaSalvataComeRigaEPdf(intervento As String, scelta As String, codice As String,
                                                 nome_scelta As String, importo As Double, punteggio As Double)
        ' Each case picks an intervention on page 1 and the matching incentive choice on page 3; a
        ' mismatch between them makes the save be refused.
        Dim s = Compila(3, intervento, scelta)

        ' The first message is the save confirmation and the second reports the save.
        Assert.Equal({"Salvare i dati inseriti?", "I dati inseriti sono stati salvati correttamente"}, Messaggi)
        Dim riga = Richieste().Single()
        Assert.Equal(s.TXBcodice.Text, riga("codrich"))
        Assert.StartsWith(Cf & "-", s.TXBcodice.Text)
        ' Every row keeps the contribution and score of all three interventions, and the chosen
        ' pair is copied to interventoscelto and punteggioscelto, e.g. 18000 and 550 for M.
        Assert.Equal({"Calabria", "Cosenza", "Rende", "Mario", "Rossi", codice, "1950", "3", "12000", "18000", "24000",
                      "825", "550", "412", nome_scelta},
                     {"regin", "provin", "comin", "Nome", "Cognome", "intervento", "annoreal", "epoca", "raffeuro", "migleuro",
                      "demoleuro", "puntraff", "puntmigl", "puntdemol", "scelta"}.Select(Function(c) CStr(riga(c))))
        Assert.Equal(importo, riga("interventoscelto"))
        Assert.Equal(punteggio, riga("punteggioscelto"))
        Assert.Equal(Date.Today, riga("datin"))
        Dim pdf = TestoPdf(s.TXBcodice.Text)
        ' The PDF text carries the request code and the surname as literal strings.
        Assert.Contains("(Richiesta n° " & s.TXBcodice.Text & ")Tj", pdf)
        Assert.Contains("(Rossi)Tj", pdf)
        Assert.True(s.BTTstampa.Enabled)
    End Sub

    <Fact>
    Public Sub StampaRiscriveIlPdfConIDatiDellaScheda()
        Dim s = Compila(3)
        ' Changed after saving, without saving again: the reprint must use the form's current
        ' data.
        s.TXBcognome.Text = "Verdi"
        Messaggi.Clear()

        s.BTTstampa.PerformClick()

        ' Stampa asks nothing and reports nothing, and disables itself afterwards.
        Assert.Empty(Messaggi)
        Assert.Contains("(Verdi)Tj", TestoPdf(s.TXBcodice.Text))
        Assert.False(s.BTTstampa.Enabled)
    End Sub

    <Fact>
    Public Sub AnnullaSvuotaLaScheda()
        ' Stops after page 2, so nothing has been saved yet.
        Dim s = Compila(2)

        s.BTTannulla.PerformClick()

        ' Text boxes go back to empty and the numeric ones to 0; the options and tick boxes
        ' checked here are all cleared.
        Assert.Equal({"", "", "", "", "0", "0", "0", ""},
                     {s.TXBnome.Text, s.TXBcf.Text, s.TXBfrazione.Text, s.TXBpar1a.Text, s.TXBunitaAbit.Text, s.TXBmq.Text,
                      s.TXBannoreal.Text, s.TXBcontraff.Text})
        Assert.False(s.RBTpropr.Checked Or s.RBTraff.Checked Or s.CKBabit.Checked Or s.RBTcls.Checked Or s.RBT1946.Checked Or
                     s.CKBdich9.Checked)
        Assert.Equal(0, Richieste().Count())
    End Sub

    <Fact>
    Public Sub DbElencaLeRichiesteDelComune()
        ' Two requests: the default rafforzamento, and a demolition under another surname.
        Dim codice = Salvata()
        Salvata("TXBcognome=Bianchi", "RBTdem=True", "RBTincen3=True")

        Dim d = ApriDb()

        Assert.Equal("2", d.TXBrich.Text)
        ' Columns 2 to 6 of the first row hold commune, code, surname, name and intervention in
        ' words; the rows follow the order they were saved in.
        Assert.Equal({"Rende", codice, "Rossi", "Mario", "Rafforzamento locale"},
                     Enumerable.Range(2, 5).Select(Function(c) d.DTGdatabaseR(c, 0).FormattedValue))
        Assert.Equal({"Bianchi", "Demolizione e ricostruzione"}, {d.DTGdatabaseR(4, 1).FormattedValue, d.DTGdatabaseR(6, 1).FormattedValue})
    End Sub

    <Fact>
    Public Sub DbRiapreLaRichiestaCheModificataSiRisalva()
        Dim codice = Salvata("RBTmig=True", "RBTincent2=True")
        Dim d = ApriDb()
        ' Selects the only row so Modifica knows which request to reopen.
        CliccaCella(d.DTGdatabaseR, 3, 0)
        Messaggi.Clear()

        ' Modifica opens a new scheda_c filled from the stored row, without any message.
        d.BTTmodifica.PerformClick()
        Dim s = Ultima(Of scheda_c)()
        Assert.Empty(Messaggi)
        ' The fields checked here come back from the row, including the computed 18000 and 550 for
        ' miglioramento.
        Assert.Equal({codice, "Mario", Cf, "345", "1", "120", "1950", "18000", "550"},
                     {s.TXBcodice.Text, s.TXBnome.Text, s.TXBcf.Text, s.TXBpar1a.Text, s.TXBunitaAbit.Text, s.TXBmq.Text,
                      s.TXBannoreal.Text, s.TXBcontmigl.Text, s.TXBpuntmigl.Text})
        Assert.True(s.RBTestero.Checked And s.RBTestero2.Checked And s.RBTpropr.Checked And s.RBTmig.Checked And s.CKBabit.Checked And
                    s.RBT1946.Checked And s.RBTsiclass.Checked And s.RBTincent2.Checked And s.RBTdo.Checked)

        s.TXBnome.Text = "Marco"
        ' Worked example: 300 m2 x 150 = 45000 exceeds the 30000 ceiling for one dwelling, so the
        ' stored miglioramento becomes 30000.
        s.TXBmq_abit.Text = "300"
        ' All four buttons are pressed again, so each page is rechecked and the last one saves.
        For Each pulsante In Pulsanti
            Clicca(s, pulsante)
        Next

        Assert.Equal({"Salvare i dati inseriti?", "I dati inseriti sono stati salvati correttamente"}, Messaggi)
        Dim riga = Richieste().Single()
        ' Trim drops any padding of the stored text; the modifying user is stored by full name and
        ' the code is kept, so the save updates the same row.
        Assert.Equal({codice, "Marco", "300", "30000", "Anna Neri"},
                     {"codrich", "Nome", "superficie", "migleuro", "responsabilemodifica"}.Select(Function(c) CStr(riga(c)).Trim()))
        Assert.Equal(30000.0, riga("interventoscelto"))
    End Sub

    <Fact>
    Public Sub DbEliminaLaRichiestaScelta()
        Dim tenuta = Salvata()
        Salvata("TXBcognome=Bianchi")
        Dim d = ApriDb()
        ' Row 1 is the second request; the first, kept as tenuta, must be the one left.
        CliccaCella(d.DTGdatabaseR, 3, 1)
        Messaggi.Clear()

        d.BTTelimina.PerformClick()

        ' Elimina asks for confirmation and then reports the deletion; the count drops to 1.
        Assert.Equal({"Eliminare i dati inseriti?", "I dati selezionati sono stati eliminati correttamente"}, Messaggi)
        Assert.Equal(tenuta, Richieste().Single()("codrich"))
        Assert.Equal("1", d.TXBrich.Text)
    End Sub

    ' ---------------------------------------------------------------- le regole

    <Theory>
    <InlineData(0, "TXBnome=", "Inserire nome e cognome")>
    <InlineData(0, "RBTestero=False", "Inserire il luogo di nascita")>
    <InlineData(0, "RBTitalia=True", "Inserire i dati riguardanti la nascita")>
    <InlineData(0, "RBTestero2=False", "Inserire il luogo di residenza")>
    <InlineData(0, "RBTitalia2=True", "Inserire i dati riguardanti la residenza")>
    <InlineData(0, "TXBcf=", "Inserire il codice fiscale")>
    <InlineData(0, "RBTpropr=False", "Inserire i dati mancanti")>
    <InlineData(1, "RBTraff=False", "Inserire i dati mancanti")>
    <InlineData(1, "RBTcatfab=False", "Inserire i dati mancanti")>
    <InlineData(1, "TXBpar1a=", "Inserire i dati mancanti")>
    <InlineData(2, "TXBmq_abit=0", "verificare di aver inserito correttamente i dati relativi a unità immobiliari e superfici lorde")>
    <InlineData(2, "RBT1920=True", "anno di realizzazione ed epoca di realizzazione non corrispondono")>
    <InlineData(2, "TXBoccupAbit=0", "Inserire i dati mancanti")>
    <InlineData(2, "RBTcls=False", "Inserire i dati mancanti")>
    <InlineData(2, "CKBdich9=False", "Inserire i dati mancanti")>
    <InlineData(2, "RBTnosgomb=False", "Inserire i dati mancanti")>
    <InlineData(2, "TXBmq=100", "la superficie lorda complessiva non può essere inferiore")>
    <InlineData(3, "RBTincent2=True", "L'intervento selezionato nella seconda sezione non corrisponde")>
    <InlineData(3, "TXBprivacy=", "Inserire i dati mancanti")>
    <InlineData(3, "RBTnondo=True", "è necessario prestare il consenso")>
    Public Sub OgniSchedaFermaSuiDatiMancantiOIncoerenti(scheda As Integer, guasto As String, avviso As String)
        ' Compila applies the spoiling change and presses that page's button, which must refuse
        ' with a single message, stay on that page and save nothing.
        Dim s = Compila(scheda, guasto)

        Assert.Contains(avviso, Messaggi.Single())
        Assert.Equal(scheda, s.TBCdatigenerali.SelectedIndex)
        Assert.Equal(0, Richieste().Count())
    End Sub

    <Theory>
    <InlineData("1919", "RBT1919", "")>
    <InlineData("1920", "RBT1920", "")>
    <InlineData("1961", "RBT1946", "")>
    <InlineData("1962", "RBT1962", "")>
    <InlineData("1981", "RBT1972", "")>
    <InlineData("1984", "RBT1982", "")>
    <InlineData("1985", "RBT1984", "RBTvariano=True")>
    Public Sub LAnnoSceglieLEpocaCheIlControlloAccetta(anno As String, epoca As String, variazione As String)
        ' An empty variation is filtered out because Imposta needs a "control=value" pair; 1985
        ' also needs the variation option before the year is accepted.
        Dim s = Compila(2, {"TXBannoreal=" & anno, variazione}.Where(Function(v) v <> "").ToArray())

        Assert.Empty(Messaggi)
        ' Tab 3 being selected shows that page 2's Avanti accepted the year.
        Assert.Equal(3, s.TBCdatigenerali.SelectedIndex)
        ' Exactly one epoch option is checked, and CKBvariaz is ticked only for 1985.
        Assert.Equal({epoca}, s.GRBepoca.Controls.OfType(Of RadioButton)().Where(Function(r) r.Checked).Select(Function(r) r.Name))
        Assert.Equal(anno = "1985", s.CKBvariaz.Checked)
    End Sub

    <Theory>
    <InlineData("Amalfi", "1970", False)>
    <InlineData("Amalfi", "1981", True)>
    <InlineData("Amalfi", "1998", True)>
    <InlineData("Amalfi", "2000", False)>
    <InlineData("Amalfi", "2003", True)>
    <InlineData("Rende", "1908", False)>
    <InlineData("Rende", "1909", True)>
    <InlineData("Rende", "2020", True)>
    Public Sub ClassificatoSeCostruitoNegliAnniDiClassificazioneDelComune(comune As String, anno As String, classificato As Boolean)
        ' Logs in as the user of that commune; typing the year alone, with no other data, decides
        ' the classification.
        Entra(comune).TSMApri_c.PerformClick()
        Dim s = Ultima(Of scheda_c)()

        s.TXBannoreal.Text = anno

        Assert.Equal({classificato, Not classificato}, {s.RBTsiclass.Checked, s.RBTnoclass.Checked})
        ' alfs is 0 for a classified building and 0,2 otherwise, as a Single.
        Assert.Equal(If(classificato, 0, 0.2F), s.alfs)
    End Sub

    <Fact>
    Public Sub UnAnnoNonNumericoNonScegliePeriodo()
        Entra().TSMApri_c.PerformClick()
        Dim s = Ultima(Of scheda_c)()

        s.TXBannoreal.Text = "19x"

        ' An unparseable year leaves every epoch option unchecked.
        Assert.False(s.GRBepoca.Controls.OfType(Of RadioButton)().Any(Function(r) r.Checked))
    End Sub

    ' Contributi (rafforzamento, miglioramento, demolizione): il minore tra superficie per 100, 150,
    ' 200 e la somma dei tetti delle unità (20000, 30000, 40000 l'abitativa, la metà le altre).
    ' Punteggi: eta(epoca, tipologia) x Fact x (1 + alfs + alfv + alfo), Fact = ag x 200000 x
    ' occupanti / contributo, al più 100 (Rende: ag 0,275, classificato dal 1909).
    <Theory>
    <InlineData("", "12000 18000 24000", "825 550 412")>
    <InlineData("TXBmq_abit=120;5", "12050 18075 24100", "822 548 411")>
    <InlineData("TXBmq_abit=300", "20000 30000 40000", "495 330 248")>
    <InlineData("TXBmq_abit=200,CKBprod=True,TXBunitaProd=1,TXBmq_prod=150", "30000 45000 60000", "330 220 165")>
    <InlineData("TXBunitaAbit=2,TXBmq_abit=100,CKBarte=True,TXBunitaArte=1,TXBmq_arte=150", "25000 37500 50000", "396 264 198")>
    <InlineData("TXBannoreal=1900,RBTmurat=True", "12000 18000 24000", "1650 1100 825")>
    <InlineData("TXBoccupAbit=100", "12000 18000 24000", "6000 6000 6000")>
    <InlineData("TXBoccupAbit=100,RBTsipiano=True,RBTsisgomb=True", "12000 18000 24000", "10800 10800 10800")>
    <InlineData("TXBannoreal=2000,RBTacc=True,RBTvariasi=True", "12000 18000 24000", "69 46 34")>
    <InlineData("TXBannoreal=2000,RBTacc=True,RBTvariano=True", "12000 18000 24000", "0 0 0")>
    Public Sub ContributoEPunteggioDiOgniIntervento(dati As String, contributi As String, punteggi As String)
        ' Commas separate changes and a semicolon stands for the decimal comma inside a value,
        ' e.g. "TXBmq_abit=120;5" becomes 120,5.
        Dim s = Compila(2, dati.Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(v) v.Replace(";"c, ","c)).ToArray())

        ' Worked example with the defaults: 120 m2 gives 12000, 18000 and 24000; Fact = 0,275 x
        ' 200000 x 3 / 12000 = 13,75, so 825 means the rest of the formula comes to 60. With 100
        ' occupants Fact reaches the 100 cap and each score is 6000. With 200 housing plus 150
        ' productive m2, 35000 is capped at 20000 + 10000 = 30000.
        Assert.Equal(contributi & " " & punteggi, String.Join(" ", {s.TXBcontraff, s.TXBcontmigl, s.TXBcontdem,
                                                                     s.TXBpuntraff, s.TXBpuntmigl, s.TXBpuntdem}.Select(Function(t) t.Text)))
    End Sub

    ' Senza superficie né occupanti, entrare nei contributi dà contributi e punteggi 0.
    <Fact>
    Public Sub SenzaSuperficieNeOccupantiContributiEPunteggiSonoZero()
        Dim s = Compila(1)

        ' Raises Enter on the contributions page directly, with only pages 0 and 1 filled, so
        ' surface and occupants are still empty.
        Solleva(s.TBRcontrib, "OnEnter", EventArgs.Empty)

        Assert.Equal("0 0 0 0 0 0", String.Join(" ", {s.TXBcontraff, s.TXBcontmigl, s.TXBcontdem,
                                                       s.TXBpuntraff, s.TXBpuntmigl, s.TXBpuntdem}.Select(Function(t) t.Text)))
    End Sub

    <Theory>
    <InlineData("TXBunitaAbit", "1a,2", "12")>
    <InlineData("TXBunitaArte", "1a,2", "12")>
    <InlineData("TXBoccupAbit", "1a,2", "12")>
    <InlineData("TXBmq_abit", ",1,5,5", "1,55")>
    Public Sub LeCaselleDiUnitaOccupantiESuperficiPrendonoSoloCifreERimettonoLoZero(casella As String, tasti As String, testo As String)
        Dim s = Compila(1)
        ' Both groups are ticked as page 2 would be, since Compila(1) stops before filling it.
        s.CKBabit.Checked = True
        s.CKBarte.Checked = True
        Dim c = Controllo(s, casella)

        c.Focus()
        ' Read right after focusing, when the box must already be empty.
        Dim entrando = c.Text
        ' Worked example for TXBmq_abit: the leading comma is refused, 1 passes, the first comma
        ' after a digit passes, 5 passes, the second comma is refused and 5 passes, giving "1,55".
        Digita(c, tasti)
        Dim scritto = c.Text
        c.Text = ""
        ' Leaving the emptied box puts 0 back.
        s.CKBabit.Focus()

        Assert.Equal({"", testo, "0"}, {entrando, scritto, c.Text})
    End Sub
End Class
