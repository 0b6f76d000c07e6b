' Saves the edits made on this form back to the DATI1 table of an Access database, and produces
' the printed PDF. The modifica routine reads every input control, converts the values, binds them
' in order to a parameterized UPDATE and runs it. The radio-button handlers keep the intervento
' field current, and modifica reads it when it saves. The print button makes sure the archivio_b
' folder exists, calls STAMPAPDF, then opens the file named by sfilestr.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class scheda_b
    Inherits System.Windows.Forms.Form

    'Inserimento dati vecchia sheda
    Private Sub modifica()
        ' The code in the box is the record key. It fills both the first SET value and the WHERE
        ' clause, so the row keeps its own code.
        Dim codice As String = TXBcodice.Text
        Dim volume, area As Single
        Dim regione As String
        regione = CMBregione.Text
        Dim provincia As String
        provincia = CMBprovincia.Text
        Dim comune As String
        comune = CMBcomune.Text
        Dim accig As String
        accig = TXBaccg.Text
        Dim classinc As String
        classinc = TXBclass1.Text
        Dim declassinc As String
        declassinc = TXBclass2.Text
        Dim datain As Date
        Dim nomein, cognomein, codicefisc, qualifica As String
        ' Text is turned into Date, Single and Double values by implicit conversion. Text that
        ' cannot be converted throws here, before any database work.
        datain = DTPin.Text
        nomein = TXBnome.Text
        cognomein = TXBcognome.Text
        codicefisc = TXBcf.Text
        qualifica = TXBqualità.Text

        Dim denomin, destinazione, frazione, viapiazza As String
        Dim civico As String
        denomin = TXBdenom.Text
        destinazione = TXBdestin.Text
        frazione = TXBfrazione.Text
        viapiazza = TXBviapiazza.Text
        civico = TXBcivico.Text
        Dim dich1 As String

        Dim est, nord, fuso As String
        est = TXBe.Text
        nord = TXBn.Text
        fuso = TXBfuso.Text
        ' Each check box state is stored as a string.
        dich1 = CKBdich_1.CheckState
        volume = TXBvolume.Text
        area = TXBsuperficie.Text

        Dim dich2 As String
        dich2 = CKBdich_2.CheckState
        Dim indice As Double
        Dim dich3 As String
        Dim dich4 As String
        Dim dich5, dich6 As String
        Dim dich7, dich8, dich9 As String
        indice = TXBindice.Text
        dich3 = CKBdich_3.CheckState
        dich4 = CKBdich_4.CheckState
        dich5 = CKBdich_5.CheckState
        dich6 = CKBdich_6.CheckState
        dich7 = CKBdich_7.CheckState
        dich8 = CKBdich_8.CheckState
        dich9 = CKBdich_9.CheckState

        Dim quotacofin As Single
        Dim contrib As Single
        Dim cofin As Single
        Dim totin As Single
        quotacofin = TXBpercofinan.Text
        contrib = TXBcontributo.Text
        cofin = TXBcofinanz.Text
        totin = TXBimporto.Text
        Dim allegati As String
        allegati = CKBallegati.CheckState
        Dim responsabile_modifica As String
        responsabile_modifica = TLSnomeutente.Text

        Dim connessione As String
        Dim aggiornamento As String
        Dim percorso As String

        ' The database file is looked up next to the executable, so the form depends on the folder
        ' the program runs from.
        percorso = "data source=" + Application.StartupPath + "\R8FG70.MDB;"
        connessione = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=True;" & "Jet OLEDB:Database Password=password;"
        ' OleDb binds ? placeholders by position, not by name. The AddWithValue calls below must
        ' follow this column order exactly: thirty-nine SET values, then the key for WHERE.
        aggiornamento = "UPDATE DATI1 SET codrich = ?, regin = ?, provin = ?, comin = ?, datin = ?, livello = ?, classif = ?, " & _
                               "declassif = ?, Nome = ?, Cognome = ?, codfis = ?, qualità = ?, intervento = ?, denominato = ?, destinazione = ?, " & _
                               "frazione = ?, viapiazza = ?, civico = ?, e = ?, n = ?, fuso = ?, dich_1 = ?, volume = ?, superficie = ?, dich_2 = ?, " & _
                               "indice = ?, dich_3 = ?, dich_4 = ?, dich_5 = ?, dich_6 = ?, dich_7 = ?, dich_8 = ?, dich_9 = ?, quotacofinan = ?, contributo = ?, cofinanziamento = ?, importo = ?, allegati = ?, " & _
                               "responsabilemodifica = ? WHERE codrich = ?"

        Dim ocn As OleDbConnection = New OleDbConnection(connessione)
        Dim ocm As OleDbCommand = New OleDbCommand(aggiornamento, ocn)
        ocm.Parameters.AddWithValue("?", codice)
        ocm.Parameters.AddWithValue("?", Trim(regione))
        ocm.Parameters.AddWithValue("?", Trim(provincia))
        ocm.Parameters.AddWithValue("?", Trim(comune))
        ' Dates and numbers are sent as strings through CStr, which formats them with the current
        ' culture.
        ocm.Parameters.AddWithValue("?", CStr(datain))
        ocm.Parameters.AddWithValue("?", accig)
        ocm.Parameters.AddWithValue("?", classinc)
        ocm.Parameters.AddWithValue("?", declassinc)
        ocm.Parameters.AddWithValue("?", Trim(nomein))
        ocm.Parameters.AddWithValue("?", Trim(cognomein))
        ocm.Parameters.AddWithValue("?", codicefisc)
        ocm.Parameters.AddWithValue("?", qualifica)
        ' If no intervention radio button has changed yet, intervento is Nothing and an empty
        ' string is stored in its place.
        ocm.Parameters.AddWithValue("?", If(intervento, ""))
        ocm.Parameters.AddWithValue("?", Trim(denomin))
        ocm.Parameters.AddWithValue("?", Trim(destinazione))
        ocm.Parameters.AddWithValue("?", Trim(frazione))
        ocm.Parameters.AddWithValue("?", Trim(viapiazza))
        ocm.Parameters.AddWithValue("?", civico)
        ocm.Parameters.AddWithValue("?", est)
        ocm.Parameters.AddWithValue("?", nord)
        ocm.Parameters.AddWithValue("?", fuso)
        ocm.Parameters.AddWithValue("?", dich1)
        ocm.Parameters.AddWithValue("?", CStr(volume))
        ocm.Parameters.AddWithValue("?", CStr(area))
        ocm.Parameters.AddWithValue("?", dich2)
        ocm.Parameters.AddWithValue("?", CStr(indice))
        ocm.Parameters.AddWithValue("?", dich3)
        ocm.Parameters.AddWithValue("?", dich4)
        ocm.Parameters.AddWithValue("?", dich5)
        ocm.Parameters.AddWithValue("?", dich6)
        ocm.Parameters.AddWithValue("?", dich7)
        ocm.Parameters.AddWithValue("?", dich8)
        ocm.Parameters.AddWithValue("?", dich9)
        ocm.Parameters.AddWithValue("?", CStr(quotacofin))
        ocm.Parameters.AddWithValue("?", CStr(contrib))
        ocm.Parameters.AddWithValue("?", CStr(cofin))
        ocm.Parameters.AddWithValue("?", CStr(totin))
        ocm.Parameters.AddWithValue("?", allegati)
        ' Records the user name shown in the status strip as the person who made the change.
        ocm.Parameters.AddWithValue("?", Trim(responsabile_modifica))
        ocm.Parameters.AddWithValue("?", codice)
        ' An open failure is only shown in a message box. The state check below then skips the
        ' update, so a failed connection writes nothing.
        Try
            ocn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If ocn.State = ConnectionState.Open Then
            Try
                ocm.ExecuteNonQuery()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        ' Runs whether or not the open and the update succeeded.
        ocn.Close()
    End Sub

    ''' <summary>
    ''' Each handler runs on any change of its button's Checked state. It sets the one-letter code
    ''' that modifica later writes to the intervento column.
    ''' </summary>
    Private Sub RBTraff_CheckedChanged(sender As Object, e As EventArgs) Handles RBTraff.CheckedChanged
        intervento = "R"
    End Sub
    Private Sub RBTmigl_CheckedChanged(sender As Object, e As EventArgs) Handles RBTmigl.CheckedChanged
        intervento = "M"
    End Sub
    Private Sub RBTdem_CheckedChanged(sender As Object, e As EventArgs) Handles RBTdemo.CheckedChanged
        intervento = "D"
    End Sub
    ''' <summary>
    ''' Builds the PDF first, then opens the file at sfilestr with the program the system associates
    ''' with it. The button is then disabled, so it cannot be pressed again while the form stays
    ''' open.
    ''' </summary>
    Private Sub BTTstampa_Click(sender As Object, e As EventArgs) Handles BTTstampa.Click
        invia_stampa()
        Process.Start(sfilestr)
        BTTstampa.Enabled = False
    End Sub
    Private Sub invia_stampa()
        Dim pagina As Document
        pagina = New Document
        Dim percorso As String = Application.StartupPath + "\"

        ' Both branches end in STAMPAPDF. The else branch first creates the archivio_b folder
        ' under the startup path, so the PDF always has a folder to go into.
        If Directory.Exists(percorso + "archivio_b") Then
            STAMPAPDF()
        Else
            ' Try to create the directory.
            Directory.CreateDirectory(percorso + "archivio_b")
            STAMPAPDF()
        End If
    End Sub

End Class
