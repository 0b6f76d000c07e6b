' Utenti e accesso: entrare e uscire da main come utente regionale (R8FG01) o comunale (R8FG02),
' e "Nuova utenza" di Regione (R) o Comune (C): il login dell'amministratore di LoginForm1 apre
' gestoute_re o gestoute_co, che aggiungono, modificano, eliminano e stampano gli utenti.
Imports System.IO
Imports System.Reflection

Public Class UtentiTest
    ''' <summary>Entra dal menu Utenti di main come utente regionale (R) o comunale (C), ed esce.</summary>
    <Theory>
    <InlineData("R", "mrossi", " Mario Rossi", "Calabria")>
    <InlineData("C", "abianchi", " Anna Bianchi", "Calabria Cosenza Rende")>
    Public Sub UnUtenteEntraEdEsce(ente As String, login As String, nome As String, luogo As String)
        Dim m = Avvia()
        Try
            Rispondi(login, "segret")
            Di(m, "TSMLogin" & ente).PerformClick()
            Assert.Equal(nome, m.TLSnomeutente.Text)
            Assert.Equal(luogo, Trim(m.TXBregione.Text & " " & m.TXBprovincia.Text & " " & m.TXBcomune.Text))
            Assert.True(m.TSMLetterab.Enabled AndAlso Di(m, "TSMLogout" & ente).Enabled)

            Rispondi(login, "segret")
            Di(m, "TSMLogout" & ente).PerformClick()
            Assert.Equal("non attivo", m.TLSnomeutente.Text)
            Assert.False(m.TSMLetterab.Enabled)
            Assert.True(Di(m, "TSMLogin" & ente).Enabled)
            Assert.Equal("", m.TXBcomune.Text)
        Finally
            Chiudi()
        End Try
    End Sub

    ''' <summary>Dopo l'uscita di un comunale (qui dalla barra degli strumenti) il regionale che entra
    ''' resta regionale: DB gli lascia scegliere provincia e comune.</summary>
    <Fact>
    Public Sub DopoLUscitaDiUnComunaleIlRegionaleERegionale()
        Dim m = Avvia()
        Try
            Rispondi("abianchi", "segret")
            m.TSBComuneLI.PerformClick()
            Rispondi("abianchi", "segret")
            m.TSBComuneLO.PerformClick()
            Rispondi("mrossi", "segret")
            m.TSBRegioneLI.PerformClick()
            m.TSMModifica_b.PerformClick()
            Assert.True(Application.OpenForms.OfType(Of DB)().Last().CMBprovincia.Enabled)
        Finally
            Chiudi()
        End Try
    End Sub

    <Theory>
    <InlineData("R")>
    <InlineData("C")>
    Public Sub NuovaUtenzaAggiungeModificaEdEliminaUnUtente(ente As String)
        Avvia()
        Try
            Dim g = Utenze(ente)
            Assert.Equal(1, Di(g, "DTGutenti").Rows.Count)
            Compila(g, "lverdi")
            Di(g, "BTTaggiungi2").PerformClick()
            Dim riga = Righe(FileDi(ente), "SELECT * FROM UTENTI WHERE Login = 'lverdi'").Rows(0).ItemArray
            Assert.Contains(Date.Today.ToString("dd/MM/yyyy"), riga)
            Assert.Contains("Calabria", riga)
            If ente = "C" Then Assert.Contains("Rende", riga) : Assert.Contains("Cosenza", riga)

            Scegli(g, "lverdi")
            Di(g, "TXBqualifica").Text = "ingegnere"
            Rispondi("lverdi", "segret")
            Di(g, "BTTmodifica2").PerformClick()
            Assert.Equal("ingegnere", Righe(FileDi(ente), "SELECT Qualifica FROM UTENTI WHERE Login = 'lverdi'").Rows(0)(0))

            ' Si elimina l'utente scelto nella griglia, anche se il login nel modulo è cambiato.
            Di(g, "TXBlogin").Text = "lverdi2"
            Rispondi("lverdi", "segret")
            Di(g, "BTTelimina2").PerformClick()
            Assert.Equal(1, Righe(FileDi(ente), "SELECT * FROM UTENTI").Rows.Count)
            Assert.Equal(1, Di(g, "DTGutenti").Rows.Count)
        Finally
            Chiudi()
        End Try
    End Sub

    <Theory>
    <InlineData("R", "utenze_regionali", "Calabria")>
    <InlineData("C", "utenze_comunali", "Rende")>
    Public Sub StampaScriveLElencoInPdf(ente As String, cartella As String, admin As String)
        Avvia()
        Try
            Dim pdf = Path.GetFullPath(Path.Combine(cartella, "UTENZE " & admin & " - " & Date.Today.ToString("dd-MM-yyyy") & ".pdf"))
            File.Delete(pdf)
            Dim stampa = Di(Utenze(ente), "BTTstampa2")
            stampa.PerformClick()
            ' La seconda stampa nella stessa finestra riscrive lo stesso file: la prima deve averlo chiuso.
            stampa.PerformClick()
            Assert.True(File.Exists(pdf))
        Finally
            Chiudi()
        End Try
    End Sub

    <Theory>
    <InlineData("R", "TXBcf", "", "Inserire i dati mancanti")>
    <InlineData("C", "TXBprovi", "", "Inserire i dati mancanti")>
    <InlineData("R", "TXBlogin", "mrossi", "Il login scelto è già in uso")>
    <InlineData("C", "TXBlogin", "abianchi", "Il login scelto è già in uso")>
    <InlineData("R", "TXBlogin", "MRossi", "Il login scelto è già in uso")>
    <InlineData("C", "TXBlogin", "ABianchi", "Il login scelto è già in uso")>
    <InlineData("R", "TXBpass1", "corta", "La password deve essere superiore a 6 caratteri")>
    <InlineData("C", "TXBpass1", "corta", "La password deve essere superiore a 6 caratteri")>
    <InlineData("R", "TXBpass2", "segreta", "Ripeti correttamente la password scelta")>
    <InlineData("C", "TXBpass2", "segreta", "Ripeti correttamente la password scelta")>
    Public Sub UnNuovoUtenteIncompletoGiaPresenteOConPasswordNonValidaNonEAggiunto(ente As String, campo As String, valore As String, messaggio As String)
        Avvia()
        Try
            Dim g = Utenze(ente)
            Compila(g, "lverdi")
            Di(g, campo).Text = valore
            Di(g, "BTTaggiungi2").PerformClick()
            Assert.Equal({messaggio}, Messaggi)
            Assert.Equal(1, Righe(FileDi(ente), "SELECT * FROM UTENTI").Rows.Count)
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub UnaPasswordSbagliataERifiutata()
        Dim m = Avvia()
        Try
            ' Il MessageBox che OK apre si chiude solo fuori dal timer di Finestre: da qui BeginInvoke.
            Quando(Of LoginForm2)(Sub(f)
                                      f.TXBlogin.Text = "mrossi"
                                      f.TXBpassword.Text = "sbagliata"
                                      f.BeginInvoke(Sub()
                                                        f.BTok.PerformClick()
                                                        f.BTTcalcel.PerformClick()
                                                    End Sub)
                                  End Sub)
            m.TSMLoginR.PerformClick()
            Assert.Equal("non attivo", m.TLSnomeutente.Text)
            Assert.False(m.TSMLetterab.Enabled)

            Utenze("R", "sbagliata")
            Assert.Empty(Application.OpenForms.OfType(Of gestoute_re)())
            Assert.Equal({"Inserire correttamente i dati", "Inserire correttamente i dati"}, Messaggi)
        Finally
            Chiudi()
        End Try
    End Sub

    '--------- aiuti ---------

    ''' <summary>Dati nuovi con un utente per file, e main (l'istanza predefinita) aperta.</summary>
    Private Shared Function Avvia() As main
        Finestre.Azzera()
        BancaDati.Nuova()
        Esegui("R8FG01.MDB", "INSERT INTO UTENTI (Nome, Cognome, Regione, Login, Pass) VALUES ('Mario', 'Rossi', 'Calabria', 'mrossi', 'segret')")
        Esegui("R8FG02.MDB", "INSERT INTO UTENTI (Nome, Cognome, Regione, Provincia, Comune, Login, Pass) VALUES ('Anna', 'Bianchi', 'Calabria', 'Cosenza', 'Rende', 'abianchi', 'segret')")
        Dim m = Global.WindowsApplication1.My.MyProject.Forms.main
        m.Show()
        Return m
    End Function

    Private Shared Sub Chiudi()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    Private Shared Function FileDi(ente As String) As String
        Return If(ente = "R", "R8FG01.MDB", "R8FG02.MDB")
    End Function

    ''' <summary>Alla prossima LoginForm2 (modale) entra con login e password.</summary>
    Private Shared Sub Rispondi(login As String, password As String)
        Quando(Of LoginForm2)(Sub(f)
                                  f.TXBlogin.Text = login
                                  f.TXBpassword.Text = password
                                  f.BTok.PerformClick()
                              End Sub)
    End Sub

    ''' <summary>"Nuova utenza" di Regione o Comune dal menu di main, il login dell'amministratore in
    ''' LoginForm1, e la finestra delle utenze che si apre (Nothing se non si apre).</summary>
    Private Shared Function Utenze(ente As String, Optional password As String = Nothing) As Form
        Dim m = Global.WindowsApplication1.My.MyProject.Forms.main
        If ente = "R" Then m.TSMNuovaUtenzaR.PerformClick() Else m.TSMNuovaUtenzaC.PerformClick()
        Dim admin = Application.OpenForms.OfType(Of LoginForm1)().Last()
        admin.TXBlogin.Text = If(ente = "R", "Calabria", "Rende")
        admin.TXBpassword.Text = If(password, If(ente = "R", "regione", "comune"))
        admin.BTok.PerformClick()
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) TypeOf f Is gestoute_re OrElse TypeOf f Is gestoute_co)
    End Function

    ''' <summary>Il controllo chiamato nome della finestra (i controlli del designer sono Friend, che
    ''' il late binding non vede).</summary>
    Private Shared Function Di(finestra As Form, nome As String) As Object
        Return finestra.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(finestra)
    End Function

    ''' <summary>Un nuovo utente valido, con una password di sei caratteri giusti.</summary>
    Private Shared Sub Compila(g As Form, login As String)
        Di(g, "TXBnome").Text = "Luca"
        Di(g, "TXBcognome").Text = "Verdi"
        Di(g, "TXBcf").Text = "VRDLCU80A01D086X"
        Di(g, "TXBqualifica").Text = "geometra"
        Di(g, "TXBlogin").Text = login
        Di(g, "TXBpass1").Text = "segret"
        Di(g, "TXBpass2").Text = "segret"
    End Sub

    ''' <summary>Sceglie nella griglia la riga del login dato, come un clic su di essa.</summary>
    Private Shared Sub Scegli(g As Form, login As String)
        Dim griglia As DataGridView = Di(g, "DTGutenti")
        griglia.CurrentCell = griglia.Rows.Cast(Of DataGridViewRow)().First(Function(r) login.Equals(r.Cells("login").Value)).Cells(0)
        Solleva(griglia, "OnClick", EventArgs.Empty)
    End Sub
End Class
