' Le graduatorie delle richieste lettera b) (graduatoria_b) e lettera c) (graduatoria_c), aperte
' dal menu di main come le apre il programma, per un utente regionale o comunale.
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports NPOI.HSSF.UserModel

Public Class GraduatorieTest
    <Theory>
    <InlineData("b", "", "", "B1 B2 B3 B4")>
    <InlineData("b", "Cosenza", "", "B1 B2 B4")>
    <InlineData("b", "Cosenza", "Rende", "B1 B4")>
    <InlineData("c", "", "", "C1 C2 C3 C4")>
    <InlineData("c", "Cosenza", "", "C1 C2 C4")>
    <InlineData("c", "Cosenza", "Rende", "C1 C4")>
    Public Sub VisualizzaMostraLeRichiesteDellaRegioneDellaProvinciaODelComune(lettera As String, provincia As String, comune As String, attese As String)
        ' Un utente comunale ha provincia e comune da main; la provincia sola è scelta nella finestra.
        Con(lettera, If(comune = "", "", provincia), comune,
            Sub(f)
                If comune = "" Then Controllo(Of ComboBox)(f, "CMBprovincia").Text = provincia
                Voce(f, "BTTvisualizza").PerformClick()
                Assert.Equal(attese, String.Join(" ", Codici(f).OrderBy(Function(c) c)))
            End Sub)
    End Sub

    <Theory>
    <InlineData("b", "BTTcontributo", "B1 B2 B3 B4")>
    <InlineData("b", "BTTindice", "B4 B2 B1 B3")>
    <InlineData("c", "BTTgraduatoria", "C2 C1 C3 C4")>
    Public Sub CreaGraduatoriaOrdinaPerContributoIndiceOPunteggio(lettera As String, ordine As String, attese As String)
        Con(lettera, "", "",
            Sub(f)
                Voce(f, "BTTvisualizza").PerformClick()
                Voce(f, ordine).PerformClick()
                Assert.Equal(attese, String.Join(" ", Codici(f)))
                Assert.True(Voce(f, "BTTsalva").Enabled And Voce(f, "BTTammessi").Enabled)
            End Sub)
    End Sub

    ' Il budget si legge come scritto (180600,5): le richieste entrano in ordine di graduatoria
    ' finché il totale ci sta; la prima che lo supera ferma la scelta, anche se una dopo ci starebbe.
    <Theory>
    <InlineData("b", "180600,5", "B1 B2", "")>
    <InlineData("c", "180600,5", "C2 C1", "")>
    <InlineData("b", "", "", "Inserire il contributo regionale")>
    Public Sub AmmessiSegnaInOrdineLeRichiesteCheStannoNelBudgetDigitato(lettera As String, budget As String, segnate As String, messaggio As String)
        ConGraduatoria(lettera,
            Sub(f)
                Dim casella = Controllo(Of TextBox)(f, "TXBcontributo")
                Digita(casella, budget)
                Assert.Equal(budget, casella.Text)
                Dim griglia = Controllo(Of DataGridView)(f, "DTGrichieste")
                Dim ridisegnata = False
                AddHandler griglia.Invalidated, Sub() ridisegnata = True
                Voce(f, "BTTammessi").PerformClick()
                Attendi()
                If messaggio = "" Then Assert.True(ridisegnata)
                Dim righe = griglia.Rows.Cast(Of DataGridViewRow)()
                Assert.Equal(segnate, String.Join(" ", righe.Where(Function(r) r.DefaultCellStyle.BackColor = Color.CornflowerBlue).Select(Function(r) CStr(r.Cells(0).Value))))
                Assert.Equal(messaggio, String.Join("", Messaggi))
            End Sub)
    End Sub

    ' Una riga a richiesta nell'ordine della graduatoria, i numeri come numeri e con tutte le loro
    ' cifre; salvare di nuovo rimpiazza le righe.
    <Theory>
    <InlineData("b", "R8FG91.MDB", "B1|Calabria|Cosenza|Rende|Miglioramento sismico|Scuola|100000|20000,25|120000,75")>
    <InlineData("c", "R8FG90.MDB", "C2|Bianchi|Anna|Acri|B|85|80000")>
    Public Sub SalvaScriveLaGraduatoriaUnaRigaARichiesta(lettera As String, file As String, primaAttesa As String)
        ConGraduatoria(lettera,
            Sub(f)
                Salva(f)
                Salva(f)
                Dim righe = BancaDati.Righe(file, "SELECT * FROM GRADUATORIA ORDER BY rowid")
                Assert.Equal(Codici(f), righe.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
                Dim prima = righe.Rows(0).ItemArray
                Assert.IsType(Of Double)(prima.Last())
                Assert.Equal(primaAttesa, String.Join("|", prima.Select(Function(v) Convert.ToString(v))))
            End Sub)
    End Sub

    ' L'intestazione del PDF di b) dice Contributo, Cofinanziamento, Importo: sotto ci vanno quelle
    ' colonne della griglia, non l'indice di rischio. La seconda stampa nella stessa finestra
    ' riscrive lo stesso file: la prima deve averlo chiuso.
    <Theory>
    <InlineData("b", "B1|Rende|Miglioramento sismico|Scuola|100000|20000,25|120000,75")>
    <InlineData("c", "C2|Bianchi|Anna|Acri|B|85|80000")>
    Public Sub StampaScriveIlPdfConLeColonneDelleIntestazioni(lettera As String, rigaAttesa As String)
        Dim cartella = Path.Combine(Application.StartupPath, "graduatoria_regionale_" & lettera)
        If Directory.Exists(cartella) Then Directory.Delete(cartella, True)
        ConGraduatoria(lettera,
            Sub(f)
                Salva(f)
                Voce(f, "BTTstampa2").PerformClick()
                Salva(f)
                Voce(f, "BTTstampa2").PerformClick()
                Dim pdf = Directory.GetFiles(cartella).Single()
                Assert.StartsWith("Calabria - ", Path.GetFileName(pdf))
                Assert.Contains(rigaAttesa, String.Join("|", TestiDelPdf(pdf)))
            End Sub)
    End Sub

    ' Il nome proposto è un nome di file valido; una seconda esportazione rimpiazza la cartella.
    <Fact>
    Public Sub EsportaScriveLaGraduatoriaInUnaCartellaExcel()
        Dim xls = Path.Combine(Path.GetTempPath(), "graduatoria prova.xls")
        File.Delete(xls)
        ConGraduatoria("b",
            Sub(f)
                Salva(f)
                SalvaCome(xls)
                Voce(f, "BTTesporta").PerformClick()
                Assert.Matches("^graduatoria_[^:/ ]+\.xls$", proposto)
                Finestre.Risposta = DialogResult.Yes
                SalvaCome(xls)
                Voce(f, "BTTesporta").PerformClick()
                Assert.Equal(2, Messaggi.Where(Function(m) m = "Il file è stato salvato").Count())
                Using flusso = File.OpenRead(xls)
                    Dim foglio = New HSSFWorkbook(flusso).GetSheet("Foglio1")
                    Assert.Equal(4, foglio.PhysicalNumberOfRows)
                    Assert.Equal("B1", foglio.GetRow(0).GetCell(0).StringCellValue)
                    Assert.Equal(20000.25, foglio.GetRow(0).GetCell(7).NumericCellValue)
                End Using
            End Sub)
    End Sub

    ' Un utente regionale perde la provincia e il comune scelti; uno comunale li tiene.
    <Theory>
    <InlineData("b", "", "")>
    <InlineData("c", "", "")>
    <InlineData("b", "Cosenza", "Rende")>
    <InlineData("c", "Cosenza", "Rende")>
    Public Sub AnnullaSvuotaLaGrigliaELeScelteDellUtenteRegionale(lettera As String, provincia As String, comune As String)
        Con(lettera, provincia, comune,
            Sub(f)
                Controllo(Of ComboBox)(f, "CMBprovincia").Text = "Cosenza"
                Voce(f, "BTTvisualizza").PerformClick()
                Voce(f, "BTTannulla").PerformClick()
                Assert.Equal(0, Controllo(Of DataGridView)(f, "DTGrichieste").Columns.Count)
                Assert.False(Voce(f, "BTTgraduatoria").Enabled)
                Assert.Equal(provincia, Controllo(Of ComboBox)(f, "CMBprovincia").Text)
                Assert.Equal(comune, Controllo(Of ComboBox)(f, "CMBcomune").Text)
            End Sub)
    End Sub

    <Theory>
    <InlineData("b")>
    <InlineData("c")>
    Public Sub ChiudiChiudeLaFinestraERidaAMainISuoiComandi(lettera As String)
        Dim m = WindowsApplication1.My.MyProject.Forms.main
        Con(lettera, "", "",
            Sub(f)
                Assert.False(m.TSBGraduatoria.Enabled)
                Voce(f, "BTTchiudi2").PerformClick()
                Attendi()
                Assert.True(f.IsDisposed)
                Assert.True(m.TSBGraduatoria.Enabled And m.TSMGestioneDB.Enabled)
            End Sub)
    End Sub

    ''' <summary>Dati nuovi con quattro richieste della Calabria e una della Campania per lettera,
    ''' main come dopo il login di un utente regionale (comune vuoto) o comunale, e la finestra
    ''' della graduatoria aperta dal suo menu.</summary>
    Private Function Apri(lettera As String, provincia As String, comune As String) As Form
        Finestre.Azzera()
        BancaDati.Nuova()
        BancaDati.Esegui("R8FG70.MDB", "INSERT INTO DATI1 (codrich, regin, provin, comin, intervento, denominato, indice, contributo, cofinanziamento, importo) VALUES " &
            "('B1', 'Calabria', 'Cosenza', 'Rende', 'M', 'Scuola', 0.37, 100000, 20000.25, 120000.75)," &
            "('B2', 'Calabria', 'Cosenza', 'Acri', 'R', 'Municipio', 0.21, 80000, 10000, 90000)," &
            "('B3', 'Calabria', 'Catanzaro', 'Soverato', 'D', 'Palestra', 0.83, 50000, 5000, 55000)," &
            "('B4', 'Calabria', 'Cosenza', 'Rende', 'M', 'Ponte', 0.12, 500, 100, 600)," &
            "('B9', 'Campania', 'Napoli', 'Pozzuoli', 'R', 'Scuola', 0.5, 1000, 100, 1100)")
        BancaDati.Esegui("R8FG79.MDB", "INSERT INTO DATI1 (codrich, Cognome, Nome, regin, provin, comin, scelta, punteggioscelto, interventoscelto) VALUES " &
            "('C1', 'Rossi', 'Mario', 'Calabria', 'Cosenza', 'Rende', 'A', 70, 100000)," &
            "('C2', 'Bianchi', 'Anna', 'Calabria', 'Cosenza', 'Acri', 'B', 85, 80000)," &
            "('C3', 'Verdi', 'Luca', 'Calabria', 'Catanzaro', 'Soverato', 'A', 60, 50000)," &
            "('C4', 'Neri', 'Sara', 'Calabria', 'Cosenza', 'Rende', 'C', 50, 500)," &
            "('C9', 'Esposito', 'Ciro', 'Campania', 'Napoli', 'Pozzuoli', 'A', 90, 1000)")
        Dim m = WindowsApplication1.My.MyProject.Forms.main
        m.Show()
        m.TXBregione.Text = "Calabria"
        m.TXBprovincia.Text = provincia
        m.TXBcomune.Text = comune
        m.TSMGraduatoria.Enabled = True
        If lettera = "b" Then m.TSMGraduatoria_b.PerformClick() Else m.TSMGraduatoria_c.PerformClick()
        Attendi()
        Return Application.OpenForms.Cast(Of Form)().Last(Function(x) x.Name = "graduatoria_" & lettera)
    End Function

    ''' <summary>Apre la finestra come Apri, vi fa le azioni e la chiude comunque vada.</summary>
    Private Sub Con(lettera As String, provincia As String, comune As String, azioni As Action(Of Form))
        Dim f = Apri(lettera, provincia, comune)
        Try
            azioni(f)
        Finally
            If Not f.IsDisposed Then f.Close()
        End Try
    End Sub

    ''' <summary>Come Con, per l'utente regionale, con le richieste mostrate e ordinate per
    ''' contributo (b) o punteggio (c).</summary>
    Private Sub ConGraduatoria(lettera As String, azioni As Action(Of Form))
        Con(lettera, "", "",
            Sub(f)
                Voce(f, "BTTvisualizza").PerformClick()
                Voce(f, If(lettera = "b", "BTTcontributo", "BTTgraduatoria")).PerformClick()
                azioni(f)
            End Sub)
    End Sub

    ''' <summary>Salva, confermato con OK.</summary>
    Private Sub Salva(f As Form)
        Finestre.Risposta = DialogResult.OK
        Voce(f, "BTTsalva").PerformClick()
        Attendi()
    End Sub

    Private Function Controllo(Of T As Control)(f As Form, nome As String) As T
        Return DirectCast(f.Controls.Find(nome, True).Single(), T)
    End Function

    ''' <summary>Un pulsante o una voce di menu delle barre della finestra.</summary>
    Private Function Voce(f As Form, nome As String) As ToolStripItem
        Return Barre(f).SelectMany(Function(b) Voci(b.Items)).Single(Function(v) v.Name = nome)
    End Function

    Private Function Voci(elenco As ToolStripItemCollection) As IEnumerable(Of ToolStripItem)
        Return elenco.Cast(Of ToolStripItem)().SelectMany(
            Function(v) {v}.Concat(If(TypeOf v Is ToolStripDropDownItem, Voci(DirectCast(v, ToolStripDropDownItem).DropDownItems), {})))
    End Function

    Private Function Barre(c As Control) As IEnumerable(Of ToolStrip)
        Return c.Controls.OfType(Of ToolStrip)().Concat(c.Controls.Cast(Of Control)().SelectMany(Function(k) Barre(k)))
    End Function

    ''' <summary>I codici delle richieste nell'ordine della griglia.</summary>
    Private Function Codici(f As Form) As List(Of String)
        Return Controllo(Of DataGridView)(f, "DTGrichieste").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToList()
    End Function

    ''' <summary>Scrive il testo nella casella un tasto alla volta, come WM_CHAR, così che passi dal
    ''' suo KeyPress. SendKeys di Mono scrive solo nella finestra attiva, e sotto Xvfb senza window
    ''' manager nessuna finestra lo diventa.</summary>
    Private Sub Digita(casella As TextBox, testo As String)
        Dim wndProc = GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each tasto In testo
            wndProc.Invoke(casella, New Object() {Message.Create(casella.Handle, &H102, New IntPtr(AscW(tasto)), IntPtr.Zero)})
        Next
    End Sub

    ' Il nome di file che l'ultimo dialogo di SalvaCome proponeva.
    Private proposto As String

    ''' <summary>Il SaveFileDialog di Mono è un Form (CommonDialog+DialogForm): alla sua apertura se
    ''' ne annota il nome proposto, gli si scrive il percorso nella casella del nome e si preme il
    ''' suo pulsante Save.</summary>
    Private Sub SalvaCome(percorso As String)
        Dim orologio As New Timer With {.Interval = 30}
        AddHandler orologio.Tick,
            Sub()
                Dim dialogo = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(d) d.Visible AndAlso d.GetType().Name = "DialogForm")
                If dialogo Is Nothing Then Return
                orologio.Dispose()
                Dim nome = dialogo.Controls.OfType(Of ComboBox)().Single(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                proposto = nome.Text
                nome.Text = percorso
                DirectCast(dialogo.AcceptButton, Button).PerformClick()
            End Sub
        orologio.Start()
    End Sub

    ''' <summary>Le stringhe di testo delle pagine del PDF, in ordine.</summary>
    Private Function TestiDelPdf(pdf As String) As List(Of String)
        Dim lettore As New iTextSharp.text.pdf.PdfReader(pdf)
        Dim testi As New List(Of String)
        For pagina = 1 To lettore.NumberOfPages
            Dim contenuto = System.Text.Encoding.GetEncoding(1252).GetString(lettore.GetPageContent(pagina))
            testi.AddRange(Regex.Matches(contenuto, "\(((?:\\.|[^\\)])*)\)\s*Tj").Cast(Of Match)().Select(Function(t) t.Groups(1).Value))
        Next
        lettore.Close()
        Return testi
    End Function
End Class
