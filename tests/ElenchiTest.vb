' Gli elenchi di regioni, province e comuni si riempiono al clic sulla casella, su Mono come su
' Windows: i test fanno entrare un utente regionale dal menu di main, aprono la finestra come
' main la apre e fanno clic sulle caselle con OnClick, che passa per le clausole Handles.
Imports Mono.Data.Sqlite

Public Class ElenchiTest
    Private principale As main

    <Fact>
    Public Sub DB_ElencaLeProvinceDellaRegioneEIComuniDellaProvincia()
        EntraComeRegione("Calabria")
        principale.TSMDb_b.PerformClick()
        Attendi()
        Dim elenco = Application.OpenForms.OfType(Of DB)().Single()
        Try
            Solleva(elenco.CMBprovincia, "OnClick", EventArgs.Empty)
            Assert.Equal({"Catanzaro", "Cosenza"}, elenco.CMBprovincia.Items.Cast(Of String)())

            elenco.CMBprovincia.SelectedItem = "Cosenza"
            Solleva(elenco.CMBcomune, "OnClick", EventArgs.Empty)
            Assert.Equal({"Acri", "Rende"}, elenco.CMBcomune.Items.Cast(Of String)())
            Assert.Empty(Messaggi)
        Finally
            elenco.Close()
            principale.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SchedaB_LaSceltaDelComuneDaLaClassificazioneEApreIDatiPersonali()
        EntraComeRegione("Campania")
        principale.TSMApri_b.PerformClick()
        Attendi()
        Dim scheda = Application.OpenForms.OfType(Of scheda_b)().Single()
        Try
            Assert.False(scheda.GRBdatiper.Enabled)
            Solleva(scheda.CMBprovincia, "OnClick", EventArgs.Empty)
            scheda.CMBprovincia.SelectedItem = "Salerno"
            Solleva(scheda.CMBcomune, "OnClick", EventArgs.Empty)
            Assert.Equal({"Amalfi", "Eboli"}, scheda.CMBcomune.Items.Cast(Of String)())
            scheda.CMBcomune.SelectedItem = "Amalfi"

            Assert.Equal("1981", scheda.TXBclass1.Text)
            Assert.Equal("0,15", scheda.TXBaccg.Text)
            Assert.Equal("1998-2003", scheda.TXBclass2.Text)
            Assert.True(scheda.GRBdatiper.Enabled)
            Assert.Empty(Messaggi)
        Finally
            scheda.Close()
            principale.Close()
        End Try
    End Sub

    ''' <summary>Dati nuovi con un utente della regione, e il suo accesso da "Utenti > Regione >
    ''' Login" della finestra principale del programma, aperta da capo.</summary>
    Private Sub EntraComeRegione(regione As String)
        Finestre.Azzera()
        BancaDati.Nuova()
        Using con As New SqliteConnection("Data Source=" & IO.Path.Combine(Application.StartupPath, "R8FG01.MDB"))
            con.Open()
            Using cmd As New SqliteCommand("INSERT INTO UTENTI (Nome, Cognome, Regione, Login, Pass) VALUES ('Anna', 'Greco', ?, 'agreco', 'segreta')", con)
                cmd.Parameters.AddWithValue(Nothing, regione)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        principale = WindowsApplication1.My.MyProject.Forms.main
        principale.Show()
        Quando(Of LoginForm2)(Sub(f)
                                   f.TXBlogin.Text = "agreco"
                                   f.TXBpassword.Text = "segreta"
                                   f.BTok.PerformClick()
                               End Sub)
        principale.TSMLoginR.PerformClick()
        Assert.Equal(regione, principale.TXBregione.Text)
        Assert.Equal("", principale.TXBcomune.Text)
    End Sub
End Class
