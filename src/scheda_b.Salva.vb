' A data-entry form for one request record, with two lookup chains sharing the CLASS.MDB database.
' The region, province and municipality combo boxes cascade: clicking one reloads its list and
' clears the levels below it. Choosing a municipality, or opening the form while the main form
' already holds one, runs preclass1 and preclass2 to fill the classification fields. On
' confirmation, salva gives a blank record code a new value via codrichiesta and inserts the row
' with compila, or otherwise calls modifica; compila clears the code on failure, which is how
' salva learns the insert did not happen.
Partial Public Class scheda_b
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The lookups run only when the main form already names a municipality, because with that text
    ''' empty they fall back to CMBcomune, which has no selection yet at load time.
    ''' </summary>
    Private Sub scheda_b_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim adesso As Date = DateTime.Now.Date
        ' Assigning a Date to Text converts it to a string in the current culture, so the picker
        ' receives today's date with no time part.
        DTPin.Text = adesso
        TLSnomeutente.Text = main.TLSnomeutente.Text
        Pm1.Location = New Point(117, 8)
        If main.TXBcomune.Text <> "" Then

            preclass1()
            preclass2()
        End If
    End Sub

    ''' <summary>
    ''' Re-enables ten toolbar buttons and menu items on the main form, so those commands are all
    ''' enabled once this form closes, whatever their state was while it was open.
    ''' </summary>
    Private Sub scheda_b_FormClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosed
        main.TSBapri.Enabled = True
        main.TSBmodifica.Enabled = True
        main.TSMInterventi.Enabled = True
        main.TSBLetterab.Enabled = True
        main.TSBLetterac.Enabled = True
        main.TSBDb.Enabled = True
        main.TSBImporta.Enabled = True
        main.TSBEsporta.Enabled = True
        main.TSBGraduatoria.Enabled = True
        main.TSMGestioneDB.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds the record code as tax code, compact timestamp and a random number joined by dashes,
    ''' and writes it only when TXBcodice is empty, so an existing code is never replaced.
    ''' </summary>
    Sub codrichiesta()
        ' creazione codice società
        Dim CF, d, codrichi As String
        Dim adesso As Date
        Dim rndm As New Random ' Instanziamento della classe 
        adesso = Date.Now()
        Dim casual As Integer
        ' Converting the Date to text follows the current culture, so both "/" and "." are
        ' stripped and ":" removed; for example "dd/mm/yyyy hh:mm:ss" becomes "ddmmyyyy-hhmmss".
        d = Trim(Replace(adesso, "/", ""))
        d = Trim(Replace(d, ":", ""))
        d = Trim(Replace(d, " ", "-"))
        d = Trim(Replace(d, ".", ""))
        ' *************************************************************
        If TXBcodice.Text = "" Then
            ' The upper bound of Next is exclusive, so the suffix always has five digits, from
            ' 10000 to 99999.
            casual = rndm.Next(10000, 100000)
            CF = TXBcf.Text
            TXBcodice.Text = CF & "-" & d & "-" & casual
        End If

    End Sub

    Private Sub CMBregione_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBregione.Click
        preregione()
    End Sub



    ''' <summary>
    ''' Clears all three levels and the classification field before reloading the regions, so a
    ''' province or municipality from an earlier region cannot stay shown beside a new one.
    ''' </summary>
    Private Sub preregione()
        CMBregione.Items.Clear()
        CMBprovincia.Items.Clear()
        CMBcomune.Items.Clear()
        CMBprovincia.Text = ""
        CMBcomune.Text = ""
        TXBclass1.Text = ""
        Dim percorso As String
        Dim strcostring As String

        Dim tabella As String = " SELECT Regione FROM nomeregione ORDER by Regione"
        percorso = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        strcostring = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=False"
        Dim cn As New System.Data.OleDb.OleDbConnection(strcostring)
        Dim cmd As New System.Data.OleDb.OleDbCommand(tabella, cn)
        ' If Open fails, the message is shown, the State check below skips the query, and Close on
        ' a connection that never opened does nothing.
        Try
            cn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                Dim rdr As System.Data.OleDb.OleDbDataReader = cmd.ExecuteReader()
                While rdr.Read()

                    ' GetString needs a text value in column 0; a null region name would throw,
                    ' and the catch below would stop filling the list at that row.
                    CMBregione.Items.Add(rdr.GetString(0))

                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        cn.Close()
    End Sub

    Private Sub CMBprovincia_Mouseclick(ByVal sender As Object, ByVal e As EventArgs) Handles CMBprovincia.Click
        preprovincia()
    End Sub

    ''' <summary>
    ''' Province list filtered by the region text; doubling each single quote keeps a name that
    ''' contains an apostrophe inside the SQL string literal.
    ''' </summary>
    Private Sub preprovincia()
        CMBprovincia.Items.Clear()
        CMBcomune.Items.Clear()
        CMBcomune.Text = ""
        TXBclass1.Text = ""
        TXBaccg.Text = ""
        Dim percorso As String
        Dim strcostring As String
        Dim tabella As String = " SELECT Provincia,Regione FROM nomeprovince WHERE Regione ='" & Replace(CMBregione.Text, "'", "''") & "' ORDER by Provincia"
        percorso = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        strcostring = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=False"
        Dim cn As New System.Data.OleDb.OleDbConnection(strcostring)
        Dim cmd As New System.Data.OleDb.OleDbCommand(tabella, cn)

        Try
            cn.Open()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                Dim rdr As System.Data.OleDb.OleDbDataReader = cmd.ExecuteReader()
                While rdr.Read()

                    CMBprovincia.Items.Add(rdr.GetString(0))
                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        cn.Close()
    End Sub

    Private Sub CMBcomune_mouseclick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMBcomune.Click
        precomune()
    End Sub

    ''' <summary>
    ''' Loads the municipalities of the chosen province from the CLASS table, trimming the province
    ''' text before it goes into the filter.
    ''' </summary>
    Private Sub precomune()
        CMBcomune.Items.Clear()
        TXBclass1.Text = ""
        TXBaccg.Text = ""
        Dim percorso As String
        Dim strcostring As String
        Dim tabella As String = " SELECT Provincia,Comune FROM CLASS WHERE Provincia ='" & Trim(Replace(CMBprovincia.Text, "'", "''")) & "' ORDER by Comune"
        percorso = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        strcostring = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=False"
        Dim cn As New System.Data.OleDb.OleDbConnection(strcostring)
        Dim cmd As New System.Data.OleDb.OleDbCommand(tabella, cn)

        Try
            cn.Open()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                Dim rdr As System.Data.OleDb.OleDbDataReader = cmd.ExecuteReader()
                While rdr.Read()

                    ' Index 1 is used because the query returns Provincia first and Comune second.
                    CMBcomune.Items.Add(rdr.GetString(1))
                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        cn.Close()
    End Sub

    ''' <summary>
    ''' Selecting a municipality runs both lookups one after the other, each on its own connection.
    ''' </summary>
    Private Sub CMBcomune_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMBcomune.SelectedIndexChanged
        preclass1()
        preclass2()
    End Sub

    ''' <summary>
    ''' The municipality text on the main form takes precedence over this form's combo box. If
    ''' several rows share the name, the loop leaves the values of the last one read; if none match,
    ''' the fields keep whatever they held before.
    ''' </summary>
    Private Sub preclass1()
        '*** trova automaticamente la classificazione e gli anni della classificazione
        Dim percorso As String
        Dim strcostring As String
        Dim tabella As String
        Dim cn As System.Data.OleDb.OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim comune As String
        Dim accg As Double

        If main.TXBcomune.Text = "" Then
            comune = CMBcomune.Text
        Else
            comune = main.TXBcomune.Text
        End If

        percorso = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        strcostring = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=False"
        tabella = " SELECT [Data di prima classificazione],ag FROM CLASS WHERE Comune='" & Trim(Replace(comune, "'", "''")) & "'"

        cn = New System.Data.OleDb.OleDbConnection(strcostring)
        cmd = New System.Data.OleDb.OleDbCommand(tabella, cn)

        Try
            cn.Open()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                Dim rdr As System.Data.OleDb.OleDbDataReader = cmd.ExecuteReader
                While rdr.Read
                    ' GetValue is converted implicitly to String; a null in this column would
                    ' raise an error, which is caught and shown, leaving the text box unchanged.
                    TXBclass1.Text = rdr.GetValue(0)
                    ' The value passes through a Double before display, so TXBaccg shows the
                    ' number in its Double-to-string form in the current culture.
                    accg = rdr.GetValue(1)
                    TXBaccg.Text = accg
                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        cn.Close()
    End Sub

    ''' <summary>
    ''' Same municipality resolution and same last-row-wins behaviour as preclass1, here for the
    ''' declassification period.
    ''' </summary>
    Private Sub preclass2()
        '*** trova automaticamente gli anni della classificazione
        Dim percorso As String
        Dim strcostring As String
        Dim tabella As String
        Dim cn As System.Data.OleDb.OleDbConnection
        Dim cmd As System.Data.OleDb.OleDbCommand
        Dim comune As String

        If main.TXBcomune.Text = "" Then
            comune = CMBcomune.Text
        Else
            comune = main.TXBcomune.Text
        End If

        percorso = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        strcostring = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=False"
        tabella = " SELECT [Periodo di declassificazione] FROM CLASS WHERE Comune='" & Trim(Replace(comune, "'", "''")) & "'"

        cn = New System.Data.OleDb.OleDbConnection(strcostring)
        cmd = New System.Data.OleDb.OleDbCommand(tabella, cn)

        Try
            cn.Open()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                Dim rdr As System.Data.OleDb.OleDbDataReader = cmd.ExecuteReader
                While rdr.Read
                    TXBclass2.Text = rdr.GetString(0)
                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        cn.Close()
        ' GRBdatiper is enabled after the lookup whether or not a row was found or the connection
        ' opened.
        GRBdatiper.Enabled = True
    End Sub

    Private Sub BTTsalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTsalva.Click
        ' salvataggio dati
        controllodat4()

    End Sub

    ''' <summary>
    ''' Only the new-record branch checks the result: compila blanks TXBcodice on any database
    ''' error, so the check that follows exits before printing and before the success message. The
    ''' edit branch goes straight from modifica to printing.
    ''' </summary>
    Private Sub salva()
        '*** funzione a 2 servizi
        '       1. crea nuovo dato inserendolo in tabella
        '       2. modifica dato già inserito

        Dim salvataggi As DialogResult

        salvataggi = MessageBox.Show("Salvare i dati inseriti?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        If salvataggi = Windows.Forms.DialogResult.OK Then
            If TXBcodice.Text = "" Then
                codrichiesta()
                compila()
                If TXBcodice.Text = "" Then Exit Sub
                Call invia_stampa()
            Else
                modifica()
                Call invia_stampa()
            End If
            ' The string "True" is converted to the Boolean True.
            BTTstampa.Enabled = "True" 'il pulsante di stampa si abilita a scorrere automatico
            MessageBox.Show("I dati inseriti sono stati salvati correttamente", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)
        End If
    End Sub

    ''' <summary>
    ''' Reads every field into locals, then inserts one DATI1 row using INSERT ... SELECT with
    ''' literal values and no FROM clause, which Jet accepts as a single-row source.
    ''' </summary>
    Private Sub compila()
        Dim codrichiesta As String
        Dim regione, comune, provincia As String
        Dim class1, class2, accg As String
        Dim datainserim As Date
        Dim nome, cognome, codfis, qualità As String
        Dim resp As String
        Dim denominazione, destinazione, dich_1, dich_2, dich_3, dich_4, dich_5, dich_6, dich_7, dich_8, dich_9 As String
        Dim frazione, viapiazza, civico, e, N, fuso As String
        Dim allegati As String
        Dim volume, superficie, percofin, cofinanz, contribut, importo As Single
        Dim indice As Double

        codrichiesta = TXBcodice.Text

        regione = CMBregione.Text
        provincia = CMBprovincia.Text
        comune = CMBcomune.Text
        accg = TXBaccg.Text
        class1 = TXBclass1.Text
        class2 = TXBclass2.Text
        ' Converting the picker text back to Date uses the current culture, matching the format
        ' written at load.
        datainserim = DTPin.Text

        nome = TXBnome.Text
        cognome = TXBcognome.Text
        codfis = TXBcf.Text
        qualità = TXBqualità.Text
        resp = TLSnomeutente.Text

        denominazione = TXBdenom.Text
        destinazione = TXBdestin.Text
        frazione = TXBfrazione.Text
        viapiazza = TXBviapiazza.Text
        civico = TXBcivico.Text
        e = TXBe.Text
        N = TXBn.Text
        fuso = TXBfuso.Text
        ' A CheckState assigned to a String gives its numeric value: "0" for unchecked, "1" for
        ' checked and "2" for indeterminate.
        dich_1 = CKBdich_1.CheckState
        dich_2 = CKBdich_2.CheckState
        dich_3 = CKBdich_3.CheckState
        dich_4 = CKBdich_4.CheckState
        dich_5 = CKBdich_5.CheckState
        dich_6 = CKBdich_6.CheckState
        dich_7 = CKBdich_7.CheckState
        dich_8 = CKBdich_8.CheckState
        dich_9 = CKBdich_9.CheckState

        '*** caratteristiche dell'intervento e quota di cofinanziamento
        volume = TXBvolume.Text
        superficie = TXBsuperficie.Text
        ' These text-to-number conversions follow the current culture; empty or non-numeric text
        ' throws here, outside any Try, so nothing reaches the database and salva does not
        ' continue.
        indice = TXBindice.Text
        percofin = TXBpercofinan.Text
        contribut = TXBcontributo.Text
        cofinanz = TXBcofinanz.Text
        importo = TXBimporto.Text
        allegati = CKBallegati.CheckState
        Dim percorso, tabella As String ' stringa tabella e percorso della banca dati
        Dim connessione As String ' stringa di connessione con banca date
        Dim cn As System.Data.OleDb.OleDbConnection ' metodo che imposta lo stato della connessione
        Dim cmd As System.Data.OleDb.OleDbCommand ' metodo che esegue il comando effettivo (insert into) per la modifica della banca date

        ' Records go to a different database from the CLASS.MDB lookups, opened with its own
        ' connection settings.
        percorso = "data source=" & Application.StartupPath & "\R8FG70.MDB;"
        connessione = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=True;" & "Jet OLEDB:Database Password=password;"

        ' Columns and values are matched by position, so any added field must go into both lists
        ' at the same place. Every value, numbers included, is quoted, and Jet converts them to
        ' the column types. Text fields have their quotes doubled, and several are trimmed.
        tabella = ("INSERT into DATI1 (codrich,regin,provin,comin,datin,livello,classif,declassif,Nome,Cognome,codfis,qualità,intervento,denominato,destinazione,frazione,viapiazza,civico,e,n,fuso,dich_1,volume,superficie,dich_2,indice,dich_3,dich_4,dich_5,dich_6,dich_7,dich_8,dich_9,quotacofinan,contributo,cofinanziamento,importo,allegati,responsabile) SELECT '" & Replace(codrichiesta, "'", "''") & "','" & Trim(Replace(regione, "'", "''")) & "','" & Trim(Replace(provincia, "'", "''")) & "','" & Trim(Replace(comune, "'", "''")) & "','" & datainserim & "','" & Replace(accg, "'", "''") & "','" & Replace(class1, "'", "''") & "','" & Replace(class2, "'", "''") & "','" & Trim(Replace(nome, "'", "''")) & "','" & Trim(Replace(cognome, "'", "''")) & "','" & Replace(codfis, "'", "''") & "','" & Replace(qualità, "'", "''") & "','" & Replace(intervento, "'", "''") & "','" & Trim(Replace(denominazione, "'", "''")) & "','" & Trim(Replace(destinazione, "'", "''")) & "','" & Trim(Replace(frazione, "'", "''")) & "','" & Trim(Replace(viapiazza, "'", "''")) & "','" & Replace(civico, "'", "''") & "','" & Replace(e, "'", "''") & "','" & Replace(N, "'", "''") & "','" & Replace(fuso, "'", "''") & "','" & dich_1 & "','" & volume & "','" & superficie & "','" & dich_2 & "','" & indice & "','" & dich_3 & "','" & dich_4 & "','" & dich_5 & "','" & dich_6 & "','" & dich_7 & "','" & dich_8 & "','" & dich_9 & "','" & percofin & "','" & contribut & "','" & cofinanz & "','" & importo & "','" & allegati & "','" & Trim(Replace(resp, "'", "''")) & "'")
        cn = New System.Data.OleDb.OleDbConnection(connessione)
        cmd = New System.Data.OleDb.OleDbCommand(tabella, cn)

        Try
            cn.Open()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Blanking the code here is the failure signal that salva tests after calling compila.
            TXBcodice.Text = ""
        End Try

        If cn.State = ConnectionState.Open Then
            Try
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' A failed insert also blanks the code, so a later save starts again with a
                ' freshly generated one.
                TXBcodice.Text = ""
            End Try
        End If
        cn.Close()
    End Sub


End Class
