Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' Merges request records from a user-chosen Access file into the DATI1 table of R8FG79.mdb in the
''' application folder, recomputing three scores for each imported request along the way. Load binds
''' the current table to DTGupdate. Browsing binds the chosen file to DTGnew, lists the codes found
''' in both, and rewrites decimal points as commas in the grid. The import button runs a fixed
''' chain: cambia_virgole saves those cells to the chosen file, aggiorna scores its rows with pareta
''' and fills DTGnew, copiaTabaggio stages DTGnew in R8FG45.mdb, importanuova merges the stage into
''' the main table, copiaTabres writes it back, and aggiorna_DTG reloads the grid. The public fields
''' carry one row's inputs and results between aggiorna and pareta, and three link labels open
''' summary forms for the duplicate, skipped and changed lists.
''' </summary>
Public Class inceptor_c
    ''' <summary>
    ''' Full path of the file picked in the browse dialog. cambia_virgole, aggiorna and
    ''' copiaTabaggio's callers work on this file after the dialog is gone, so it must be set before
    ''' the import button runs.
    ''' </summary>
    Public foglionuovo As String
    ''' <summary>
    ''' Occupant counts from noccup_ab, noccup_ar and noccup_pr for the row being scored. Only
    ''' indexes 1 to 3 are written, so index 0 stays 0.
    ''' </summary>
    Public occup() As Integer = New Integer(3) {}
    Public tipologia As String
    ''' <summary>
    ''' Age factor for each building type, filled by pareta from epoca. Indexes 1, 2 and 3 match
    ''' tip_gen for tipologia C, M and A. Index 0 is never written and stays 0.
    ''' </summary>
    Public eta() As Integer = New Integer(3) {}
    ''' <summary>
    ''' alfv, alfs and alfo hold dich_6_1, dich_5_1 and dich_7_1 of the current row. All three are
    ''' summed into the same multiplier (1 + alfv + alfs + alfo) for every score, so their order
    ''' does not change the result.
    ''' </summary>
    Public alfv As Single
    Public alfs As Single
    Public alfo As Single
    ''' <summary>
    ''' Intensity factor for intervention options 1 to 3. aggiorna computes it and caps it at 100
    ''' before it enters the score.
    ''' </summary>
    Public Fact() As Double = New Double(3) {}
    ''' <summary>
    ''' Rounded scores for the three options of the current row. aggiorna copies them into the
    ''' punt_1 to punt_3 helper columns of DTGappoggio and from there into DTGnew.
    ''' </summary>
    Public punteggio() As Integer = New Integer(3) {}
    ''' <summary>
    ''' Cost amounts raffeuro, migleuro and demoleuro of the current row, used as divisors in Fact.
    ''' A row where any of them equals zero is diverted to the not-imported list before any division
    ''' takes place.
    ''' </summary>
    Public con_max() As Integer = New Integer(3) {}
    ''' <summary>
    ''' Construction period code read for each row. pareta maps codes 1 to 8 to age factors and
    ''' leaves eta untouched for any other value, so a row with an unknown code reuses the previous
    ''' row's factors.
    ''' </summary>
    Public epoca As Integer
    Public num_righe As Integer
    ''' <summary>
    ''' Sum of the three occupant counts. It is the population term of the Fact formula, recomputed
    ''' for each scored row.
    ''' </summary>
    Public occu_max As Integer
    Public codice_n As String

#Region "Gestione visibilità delle textbox e delle linklabel"
    ''' <summary>
    ''' Runs each time the form regains focus, for instance when a summary form opened by a link
    ''' label is closed. It re-enables each link only while its counter or list is non-empty. The
    ''' link handlers disable their link after one use, so this handler is how a link becomes usable
    ''' again.
    ''' </summary>
    Private Sub inceptor_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        'Nella form di inizio si controlla che non siano stati caricati dei dati al moemnto del caricamento. In questo caso l'utente può accedere ed eliminare le richieste caricate nel caso l'accodamento non sia andato a buon fine
        If TXBnon.Text <> "0" And TXBnon.Text <> "" Then
            LNLimp.Enabled = True
        Else
            TXBnon.Text = "0"
        End If

        ' TXBagg is filled by aggiorna with the number of rows whose recomputed first score
        ' differs from the stored one.
        If TXBagg.Text <> "0" And TXBagg.Text <> "" Then
            LNLagg.Enabled = True
        Else
            LNLagg.Enabled = False
            TXBagg.Text = "0"
        End If

        ' DTGuguali is filled by controllauguali. An empty list also resets the duplicate counter
        ' to 0.
        If DTGuguali.RowCount <> "0" Then
            LNLugu.Enabled = True
        Else
            LNLugu.Enabled = False
            TXBequa.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' The browse button is usable only while no file path is shown. BTTimporta_Click clears the
    ''' path after an import, which allows browsing again.
    ''' </summary>
    Private Sub TXBfile_TextChanged(sender As Object, e As EventArgs) Handles TXBfile.TextChanged
        'Il pulsente del browser non deve essere attivo quando il file da gestire non viene selezionato
        If TXBfile.Text = "" Then
            BTTsfoglia.Enabled = True
        Else
            BTTsfoglia.Enabled = False
        End If
    End Sub

#End Region

#Region "Primo caricamento della form"
    ''' <summary>
    ''' Binds the current main table to DTGupdate so that controllauguali has something to compare a
    ''' newly chosen file against. If the database cannot be opened, the grid stays unbound and the
    ''' counter reflects whatever rows it shows.
    ''' </summary>
    Private Sub inceptor_Load(sender As System.Object, e As EventArgs) Handles Me.Load
        'All'apertura della form viene caricato il contenuto del database.
        Dim num_righe As Integer

        ' The main table lives in R8FG79.mdb beside the executable. copiaTabres later deletes and
        ' rewrites this same file, and aggiorna_DTG reads it back with the same query.
        Dim stringa As String = "data source=" & Application.StartupPath & "\" & "R8FG79.mdb;"
        Dim connstring As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringa & "Persist Security Info=True;Jet OLEDB:Database Password=password;"

        Dim sqlstring As String = "SELECT * FROM DATI1"
        Dim objconnect As New OleDbConnection(connstring)
        Dim dbcommand As New OleDbDataAdapter(sqlstring, objconnect)
        Dim dati As New DataSet("dati")
        Dim datires As New DataSet("datires")

        ' A failed open is only reported. The State check below then skips the fill instead of
        ' attempting it on a closed connection.
        Try
            objconnect.Open()
        Catch exConn As Exception
            MessageBox.Show(exConn.Message)
        End Try

        If objconnect.State = ConnectionState.Open Then
            Try
                ' The table is loaded under the name codrich, and DataMember must use that same
                ' name for the grid to find it.
                dbcommand.Fill(datires, "codrich")
                objconnect.Close()
                Dim tabella As DataTable
                tabella = datires.Tables("codrich")
                Dim mytabres As DataView = tabella.DefaultView
                DTGupdate.DataSource = datires
                DTGupdate.DataMember = "codrich"
                DTGupdate.ReadOnly = True
                ' Column 0 of DATI1 is hidden and column 1 is the request code. controllauguali
                ' and importanuova read the code by that index 1, so the column order of DATI1
                ' matters to them.
                DTGupdate.Columns(0).Visible = False
                DTGupdate.Columns(1).HeaderText = "Codice richiesta"

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

        'Si controllano le righe presenti nel database esistente
        num_righe = DTGupdate.RowCount
        ' Integer row count assigned to the text box by implicit conversion. conteggiofinale
        ' refreshes the same box after an import.
        TXBresid.Text = num_righe

    End Sub
#End Region

#Region "Selezione del file da caricare"
    ''' <summary>
    ''' Lets the user pick the file to import and prepares it for the import button. The file's
    ''' table is shown in DTGnew, its codes are checked against the main table, and its decimal
    ''' points are rewritten as commas in the grid cells.
    ''' </summary>
    Private Sub BTTsfoglia_Click(sender As System.Object, e As EventArgs) Handles BTTsfoglia.Click
        'Viene selezionato il file da caricare
        Dim myFile As New OpenFileDialog
        myFile.Title = "Importa"
        myFile.Filter = "mdb files (*.mdb)|*.mdb"
        myFile.FilterIndex = 1

        'Si carica il nuovo database
        If myFile.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            TXBfile.Text = myFile.FileName
            ' Stored as a full path because the import chain reconnects to this file later.
            foglionuovo = Path.GetFullPath(myFile.FileName)
            ' The chosen file is opened with the same provider and options as the main database.
            ' It therefore has to be an Access file with a DATI1 table whose columns carry the
            ' names read later by aggiorna and copiaTabaggio.
            Dim stringa As String = "data source=" & Path.GetFullPath(myFile.FileName) & ";"
            Dim connstring As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringa & "Persist Security Info=True;Jet OLEDB:Database Password=password;"

            Dim sqlstring As String = "SELECT * FROM DATI1"
            Dim myconnect As New OleDbConnection(connstring)
            Dim dbcommand As New OleDbDataAdapter(sqlstring, myconnect)
            Dim bkSet As New DataSet("dati")

            Try
                myconnect.Open()
            Catch exConn As Exception
                MessageBox.Show(exConn.Message)
            End Try

            If myconnect.State = ConnectionState.Open Then
                Try
                    ' As in Load, the table name codrich ties this fill to the DataMember set
                    ' below.
                    dbcommand.Fill(bkSet, "codrich")
                    myconnect.Close()
                    Dim tabella As DataTable
                    tabella = bkSet.Tables("codrich")
                    Dim mytab As DataView = tabella.DefaultView
                    Dim Col1 As DataColumn = tabella.Columns(2)
                    DTGnew.DataSource = bkSet
                    DTGnew.DataMember = "codrich"
                    ' The header and the hidden column follow the same layout as DTGupdate, since
                    ' both grids show DATI1 tables and are compared through column index 1.
                    DTGnew.Columns(1).HeaderText = "Codice richiesta"
                    DTGnew.Columns(0).Visible = False
                    DTGnew.ReadOnly = True

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        Else
            ' Cancelling the dialog closes the whole form rather than returning to it.
            Me.Close()
        End If

        'Vengono cotrollate le righe presenti nel database importato
        Dim num_righe As Integer = DTGnew.RowCount
        ' Records the number of rows in the chosen file. conteggiofinale overwrites it after the
        ' import.
        TXBnew.Text = num_righe

        'Dopo aver caricato i dati dal database, al programma viene dato il comando di controllare se vi sono delle anagrafiche doppie
        'Il pulsante Importa viene attivato
        controllauguali()
        ' Both calls read the DTGnew grid bound above. verifica has to run before the import
        ' button, because cambia_virgole converts these same cells to numbers and relies on the
        ' comma form.
        verifica()
        ' The import stays disabled until a file has been browsed, since the import chain depends
        ' on foglionuovo and on the filled DTGnew.
        BTTimporta.Enabled = True
    End Sub

    'Questa procedura ha lo scopo di verificare che il codice identificativo della richiesta non sia già presente all'interno del database. 
    Private Sub controllauguali()
        ' Local index of the next free row in DTGuguali, starting at 0 on every call. It stays
        ' equal to the list's row count because each match adds exactly one row.
        Dim c As Integer
        Dim codrich, codches As String
        ' Both counts come from the grids, so the check compares what Load and the browse put on
        ' screen, not the files themselves.
        Dim numnuove As Integer = DTGnew.Rows.Count()
        Dim numvecchie As Integer = DTGupdate.Rows.Count()

        'Aggiunta delle colonne all'oggetto; quelle di un file scelto prima vengono tolte con le loro righe
        DTGuguali.Columns.Clear()
        DTGuguali.Columns.Add(0, "Codice richiesta")
        DTGuguali.Columns.Add(1, "Comune")
        DTGuguali.Columns.Add(2, "Nome")
        DTGuguali.Columns.Add(3, "Cognome")

        'Si fa un controllo delle due tabelle paragonando il codice delle richieste e se questo codice è uguale in entrambe le tebelle viene aggiunta una linea al documento DTG uguali dove verranno copiati i dati primari delle richieste doppie.
        For i As Integer = 0 To numvecchie - 1

            ' Codes are compared through FormattedValue, the text shown in the cell. For example,
            ' "A12" and "A12 " with a trailing space count as different codes.
            codrich = DTGupdate(1, i).FormattedValue 'Il codice della riga contenuta nella tabella del databse vecchio viene assegnato alla stringa codrich
            For j As Integer = 0 To numnuove - 1
                codches = DTGnew(1, j).FormattedValue 'Il codice della riga contenuta nella tabella del nuovo database viene assegnato alla stringa codches
                ' Every old/new pair with equal codes adds a row, so a code that appears twice in
                ' the chosen file is listed twice. With 100 old rows and 50 new rows, this test
                ' runs 5000 times.
                If codrich = codches Then
                    'Se stringa codrich e stringa codches sono uguali viene aggiunta una riga nella DTG uguali. In questa tabella vengono copiati il codice, il comune, il nome ed il cognome della richiesta doppia
                    DTGuguali.Rows.Add()
                    ' The listed code, comune and names come from the existing row in DTGupdate,
                    ' read by the DATI1 column positions 1, 4, 9 and 10.
                    DTGuguali.Item(0, c).Value = DTGupdate(1, i).Value
                    DTGuguali.Item(1, c).Value = DTGupdate(4, i).Value
                    DTGuguali.Item(2, c).Value = DTGupdate(9, i).Value
                    DTGuguali.Item(3, c).Value = DTGupdate(10, i).Value
                    c = c + 1
                    ' Updated on each match, so the counter follows the list length as it grows.
                    TXBequa.Text = DTGuguali.RowCount
                End If
            Next
        Next

        'Gestione della linklable contenente la lista delle richieste doppie
        If DTGuguali.RowCount <> "0" Then
            ' Applies the same enable rule as the Activated handler, but at once, so the link
            ' works without the form having to lose and regain focus.
            LNLugu.Enabled = True
        Else
            LNLugu.Enabled = False
            TXBequa.Text = "0"
        End If
    End Sub

    'La funzione "Verifica" serve per controllare che la separazione tra interi e decimali sia fatta con la virgola e non con il punto
    'Nel caso che sia stato usato il punto la separazione tra interi e decimali viene sostituita con la virgola
    Private Sub verifica()
        ' The eight cells are handled as text, so the check for a point works on their displayed
        ' form.
        Dim lev, raf, mig, dem, abi, arr, pri, sup As String
        Dim num_righe As Integer = DTGnew.Rows.Count()

        ' Works row by row on the DTGnew grid only. The chosen file is not touched until
        ' cambia_virgole writes these cells back.
        For i As Integer = 0 To num_righe - 1
            lev = DTGnew.Item("livello", i).Value
            raf = DTGnew.Item("dich_5_1", i).Value
            mig = DTGnew.Item("dich_6_1", i).Value
            dem = DTGnew.Item("dich_7_1", i).Value
            abi = DTGnew.Item("mq_ab", i).Value
            arr = DTGnew.Item("mq_ar", i).Value
            pri = DTGnew.Item("mq_pr", i).Value
            sup = DTGnew.Item("superficie", i).Value
            'Viene fatto un controllo sul grado di danno
            If lev.Contains(".") Then
                ' Replace changes every point in the text; for example, "0.25" becomes "0,25". A
                ' cell is rewritten only when a point was found, so values already using commas
                ' stay as they are.
                lev = lev.Replace(".", ",")
                ' The corrected text goes back into the same grid cell that cambia_virgole reads
                ' later.
                DTGnew.Item("livello", i).Value = lev
            End If
            'Viene fatto un controllo sull'alfa di rafforzamento locale
            If raf.Contains(".") Then
                raf = raf.Replace(".", ",")
                DTGnew.Item("dich_5_1", i).Value = raf
            End If
            'Viene fatto un controllo sull'alfa per il miglioramento sismico
            If mig.Contains(".") Then
                mig = mig.Replace(".", ",")
                DTGnew.Item("dich_6_1", i).Value = mig
            End If

            'Viene fatto un controllo sull'alfa di per la demolizione e ricostruzione
            If dem.Contains(".") Then
                dem = dem.Replace(".", ",")
                DTGnew.Item("dich_7_1", i).Value = dem
            End If
            'Viene fatto un controllo su quante abilitazioni sono presenti
            If abi.Contains(".") Then
                abi = abi.Replace(".", ",")
                DTGnew.Item("mq_ab", i).Value = abi
            End If
            'Viene fatto un controllo sulle attività presenti
            If arr.Contains(".") Then
                arr = arr.Replace(".", ",")
                DTGnew.Item("mq_ar", i).Value = arr
            End If
            'Viene fatto un controllo sulle attività presenti
            If pri.Contains(".") Then
                pri = pri.Replace(".", ",")
                DTGnew.Item("mq_pr", i).Value = pri
            End If
            'Viene fatto un controllo per i metri quadri coinvolti 
            If sup.Contains(".") Then
                sup = sup.Replace(".", ",")
                DTGnew.Item("superficie", i).Value = sup
            End If

        Next

    End Sub
#End Region

#Region "Esecuzione dell'accodamento"
    ''' <summary>
    ''' Runs the whole import in a fixed order. Each step reads what the previous one left in the
    ''' grids or files: stored commas, computed scores, the staging file, the merged table. The
    ''' calls must therefore keep this order.
    ''' </summary>
    Private Sub BTTimporta_Click(sender As System.Object, e As EventArgs) Handles BTTimporta.Click
        ' The wait cursor stays in place until aggiorna_DTG resets it near the end of the chain.
        Cursor = Cursors.WaitCursor
        ' Disabling the form blocks clicks on it while the chain runs on the UI thread.
        Enabled = False
        'A questo punto il programma comincia il vero e proprio accodamento
        'Prima viene chiamata una procedura che ha il compito di verificare che i punteggi caricati siano stati cambiati automaticamente da punto a virgola
        cambia_virgole()

        'Si procede con la gestione delle anagrafiche doppie
        'La procedura che seguirà opererà sul database esistente e non sul database importato
        aggiorna()

        'A questo punto il programma operà l'accodamento
        importanuova(foglionuovo)
        ' Reloads the main grid from R8FG79.mdb after copiaTabres, called from importanuova, has
        ' rewritten that file. conteggiofinale then takes its counts from the reloaded grids.
        aggiorna_DTG()
        conteggiofinale()
        'Il pulsante di sfoglia del file viene reso nuovamente attivo
        TXBfile.Text = ""

        ' The browse button is re-enabled and the import button disabled, so a second import needs
        ' a fresh browse.
        Enabled = True
        BTTsfoglia.Enabled = True
        BTTimporta.Enabled = False
    End Sub

    'La procedura verifica se la tabella importata contiene dei punteggi. In caso affermativo le virgole vengono cambiate
    Private Sub cambia_virgole()

        ' Saves the grid's eight numeric cells back into the chosen file, with one UPDATE per row
        ' keyed by codrich. This way aggiorna, which rereads that file, sees the comma-corrected
        ' values.
        Dim codrich As String
        Dim livello, alfars, alfamig, alfadem, superfic As Single
        Dim ABilit, attiv, prin As Single
        Dim num_righe As Integer = DTGnew.Rows.Count()

        ' The data source is the chosen file, not the main database.
        Dim stringa As String = "data source=" & foglionuovo & ";"
        For i As Integer = 0 To num_righe - 1
            codrich = DTGnew.Item("codrich", i).Value
            ' Each cell is converted to Single using the current culture. The comma form written
            ' by verifica is what a culture with a comma decimal separator reads as the decimal
            ' point.
            livello = DTGnew.Item("livello", i).Value
            alfars = DTGnew.Item("dich_5_1", i).Value
            alfamig = DTGnew.Item("dich_6_1", i).Value
            alfadem = DTGnew.Item("dich_7_1", i).Value
            ABilit = DTGnew.Item("mq_ab", i).Value
            attiv = DTGnew.Item("mq_ar", i).Value
            prin = DTGnew.Item("mq_pr", i).Value
            superfic = DTGnew.Item("superficie", i).Value

            ' Built inside the loop, so every row gets its own connection.
            Dim connstring As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringa & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
            Dim sqlstring As String = "UPDATE DATI1 SET livello = ?, mq_ab = ?, mq_ar = ?, mq_pr = ?, superficie = ?, dich_5_1 = ?, dich_6_1 = ?, dich_7_1 = ? WHERE codrich = ?"

            Dim objconnect As New OleDbConnection(connstring)
            Dim dbcommand As New OleDbCommand(sqlstring, objconnect)
            ' Parameters are matched by position, whatever the @ names say. The eight values must
            ' follow the SET list, with the code last for the WHERE. CStr turns each Single back
            ' into text in the current culture, so 0.25 goes out as "0,25" under a comma-decimal
            ' culture.
            dbcommand.Parameters.AddWithValue("@livello", CStr(livello))
            dbcommand.Parameters.AddWithValue("@mq_ab", CStr(ABilit))
            dbcommand.Parameters.AddWithValue("@mq_ar", CStr(attiv))
            dbcommand.Parameters.AddWithValue("@mq_pr", CStr(prin))
            dbcommand.Parameters.AddWithValue("@superficie", CStr(superfic))
            dbcommand.Parameters.AddWithValue("@dich_5_1", CStr(alfars))
            dbcommand.Parameters.AddWithValue("@dich_6_1", CStr(alfamig))
            dbcommand.Parameters.AddWithValue("@dich_7_1", CStr(alfadem))
            ' A code that is Nothing is sent as an empty string, which updates only rows with an
            ' empty code.
            dbcommand.Parameters.AddWithValue("@codrich", If(codrich, ""))
            ' A failed open is reported, the update for this row is skipped, and the loop moves on
            ' to the next row.
            Try
                objconnect.Open()
            Catch exConn As Exception
                MessageBox.Show(exConn.Message)
            End Try

            If objconnect.State = ConnectionState.Open Then
                Try
                    dbcommand.ExecuteNonQuery()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
            ' Closed after each row, so every row opens and closes its own connection.
            objconnect.Close()
        Next
    End Sub

    ''' <summary>
    ''' Scores every row of the chosen file. Rows with any zero cost go to the not-imported list.
    ''' The rest get three scores written into DTGnew, together with the chosen option's score and
    ''' cost, and enter the changed list when the first score differs from the stored one. Finally,
    ''' DTGnew is staged through copiaTabaggio.
    ''' </summary>
    Private Sub aggiorna()
        Dim numcodch As Integer
        Dim nummodif As Integer
        ' Reads the chosen file, already updated by cambia_virgole, not the main database.
        Dim stringa As String = "data source=" & foglionuovo & ";"
        Dim connstring As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringa & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' The select order fixes the column indexes used later: codrich is 0, scelta is 16, comin
        ' 17, Nome 18 and Cognome 19.
        Dim sqlstring As String = "SELECT codrich,livello,noccup_ab,noccup_ar,noccup_pr,tipologia,epoca,dich_5_1,dich_6_1,dich_7_1,raffeuro,migleuro,demoleuro,puntraff,puntmigl,puntdemol,scelta,comin,Nome,Cognome FROM DATI1"
        Dim myconn As New OleDbConnection(connstring)
        Dim mycomm As New OleDbCommand(sqlstring, myconn)
        Dim mydata As New OleDbDataAdapter(sqlstring, myconn)
        Dim myset As New DataSet("dati")

        Try
            myconn.Open()
            ' The open and the fill share one Try here. On a failure the message is shown, and the
            ' grid keeps whatever it was bound to before.
            mydata.Fill(myset, "codrich")
            myconn.Close()
            Dim tabella As DataTable
            tabella = myset.Tables("codrich")
            Dim myopentab As DataView = tabella.DefaultView
            Dim cod As DataColumn = tabella.Columns(2)
            ' Clearing first removes the helper columns added by a previous import before the grid
            ' is rebound.
            DTGappoggio.Columns.Clear()
            DTGappoggio.DataSource = myset
            DTGappoggio.DataMember = "codrich"
            ' Here codrich is column 0, unlike the full DATI1 layout shown in DTGupdate and
            ' DTGnew, where it is column 1.
            DTGappoggio.Columns(0).HeaderText = "Codice richiesta"
            DTGappoggio.ReadOnly = True
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        'Chiusura della connessione al database
        myconn.Close()

        'Grazie alla linea che segue vengono aggiunte colonne utili per il programma. Punt_1 serve come poggio per inserire il punteggio in caso di rafforzamento; Punt_2 serve come poggio nel caso di miglioramento sismico; Punt_3 serve come poggio nel caso di demolizione e ricostruzione; Controllo serve per verificare se l'utente ha effettuato una variazione
        DTGappoggio.Columns.Add(20, "punt_1")
        ' The four helper columns land at indexes 20 to 23, right after the 20 selected fields.
        ' The loop writes them by these numbers, so the select list must keep exactly 20 fields.
        DTGappoggio.Columns.Add(21, "punt_2")
        DTGappoggio.Columns.Add(22, "punt_3")
        DTGappoggio.Columns.Add(23, "controllo")

        'Le linee che seguono servono per allargare le colonne e chiarire meglio le informazioni che il programma deve gestire; le liste di un accodamento precedente vengono tolte
        DTGmodif.Columns.Clear()
        ' Both lists and their counters start again from zero for this import.
        DTGnonimp.Columns.Clear()
        TXBagg.Text = "0"
        TXBnon.Text = "0"
        DTGmodif.Columns.Add(0, "Codice richiesta")
        DTGmodif.Columns.Add(1, "Comune")
        DTGmodif.Columns.Add(2, "Nome")
        DTGmodif.Columns.Add(3, "Cognome")
        DTGnonimp.Columns.Add(0, "Codice richiesta")
        DTGnonimp.Columns.Add(1, "Comune")
        DTGnonimp.Columns.Add(2, "Nome")
        DTGnonimp.Columns.Add(3, "Cognome")

        ' Number of rows in the chosen file as read just now. DTGnew is indexed with the same k
        ' below, so both grids must list the file's rows in the same order.
        Dim numlinee As Integer = DTGappoggio.RowCount

        'Si fa cominciare un ciclo che serve per gestire tutte le righe del database esistente. L'utilizzo del ciclo evita che il programma legga solo l'ultima linea del database.
        For k As Integer = 0 To numlinee - 1
            'Questo try ha l'obbiettivo di far andare avanti il programma malgrado i possibili errori che possono esser presenti nel database
            Try

            Catch ex As Exception
                MessageBox.Show(ex.Message())
            End Try

            ' codice_n e livello caricano il codice della richiesta e il grado di danno
            ' tip_gen è una variabile che individua la tipologia di fabbrica
            ' eta() è un vettore che serve a raccogliere l'informazione relativa all'epoca di costruzione del fabbricato
            ' alf_del_rich è una variabile che serve a caricare il tipo di scelta compiuto dall'utente: rafforzamento, miglioramento o ricostruzione
            ' con_max raccoglie gli importi relativi a rafforzamento, miglioramento e demolizione/ricostruzione
            ' Fact() fattore moltiplicativo del valore dell'alfa dell'importo complessivo delle opere necessarie
            codice_n = DTGappoggio.Item("codrich", k).Value
            Dim livello As Single
            ' Implicit conversion of the cell to Single. livello has already been comma-corrected
            ' by verifica and saved by cambia_virgole.
            livello = DTGappoggio.Item("livello", k).Value
            ' occup holds Integer values, so occupant counts are converted to whole numbers.
            occup(1) = DTGappoggio.Item("noccup_ab", k).Value
            occup(2) = DTGappoggio.Item("noccup_ar", k).Value
            occup(3) = DTGappoggio.Item("noccup_pr", k).Value
            Dim tip_gen As Integer
            tipologia = DTGappoggio.Item("tipologia", k).Value
            epoca = DTGappoggio.Item("epoca", k).Value

            'Le linee che seguono servono a caricare i valori letti all'interno della riga appena presa
            alfs = DTGappoggio.Item("dich_5_1", k).Value
            alfv = DTGappoggio.Item("dich_6_1", k).Value
            alfo = DTGappoggio.Item("dich_7_1", k).Value
            ' Cost cells are converted to Integer, so a cost with decimals is rounded before it is
            ' used as a divisor.
            con_max(1) = DTGappoggio.Item("raffeuro", k).Value
            con_max(2) = DTGappoggio.Item("migleuro", k).Value
            con_max(3) = DTGappoggio.Item("demoleuro", k).Value

            'If serve a verificare che i valori relativi all'importo non siano nulli. In questo caso l'anagrafica viene spostata in un foglio a parte.
            If con_max(1) = "0" Or con_max(2) = "0" Or con_max(3) = "0" Then
                ' A row with any zero cost is listed as not imported and receives no scores.
                ' importanuova drops rows from the stage by the same zero-cost test.
                DTGnonimp.Rows.Add()
                ' numcodch is the next free row of DTGnonimp, counting from 0 within this call.
                DTGnonimp.Item(0, numcodch).Value = DTGappoggio.Item("codrich", k).Value
                DTGnonimp.Item(1, numcodch).Value = DTGappoggio.Item("comin", k).Value
                DTGnonimp.Item(2, numcodch).Value = DTGappoggio.Item("Nome", k).Value
                DTGnonimp.Item(3, numcodch).Value = DTGappoggio.Item("Cognome", k).Value
                numcodch = numcodch + 1
                TXBnon.Text = DTGnonimp.RowCount

                'Gestione della linklable contenete il nome delle richieste non importate
                If TXBnon.Text <> "0" And TXBnon.Text <> "" Then
                    ' Enabled as soon as the first skipped row is found.
                    LNLimp.Enabled = True
                Else
                    TXBnon.Text = "0"
                End If

            Else
                'Nel caso il programma non abbia trovato dei valri vuoti all'interno della riga l'istruzione passa alla seconda fase: la valutazione della operazione da gestire

                'Lo switch serve a dare le diverse età al vettore eta()
                pareta()

                'Gestione del caso "C" edificio compatto
                Select Case tipologia
                    ' tip_gen picks which eta entry applies: C takes eta(1), M eta(2), A eta(3).
                    ' Any other tipologia leaves tip_gen unchanged. Since it is declared without
                    ' an initializer inside the loop, it keeps the previous row's value; on the
                    ' first row it is 0, which selects eta(0) and yields a score of 0.
                    Case "C"
                        tip_gen = 1
                    Case "M"
                        tip_gen = 2
                    Case "A"
                        tip_gen = 3
                End Select

                'Formula che calcola il numero massimo di occupanti della stuttura presa in esame. E' una formula che non considera che il numero di occupanti sia legato obbligatoriamente alla presenza del fabbricato. Avrebbe più senso occupanti uguali alle abilitazioni
                occu_max = occup(1) + occup(2) + occup(3)

                ' One pass per option: pass 1 uses the cost from raffeuro, pass 2 from migleuro,
                ' pass 3 from demoleuro.
                For r As Integer = 1 To 3
                    ' Example: livello 3, three occupants and a cost of 50000 give 3 × 200000 × 3
                    ' / 50000 = 36. The same data with a cost of 10000 give 180.
                    Fact(r) = livello * 200000 * occu_max / con_max(r)
                    ' Caps the factor, so the 180 above becomes 100. Beyond that point, more
                    ' damage or cheaper works no longer raise the score.
                    If Fact(r) > 100 Then
                        Fact(r) = 100
                    End If
                    ' Continuing the example with tipologia M, epoca 2 (eta(2) = 90) and alphas
                    ' 0.2, 0.1 and 0: 90 × 36 × 1.3 = 4212. CInt rounds halves to the nearest even
                    ' number, and a result beyond the Integer range raises an overflow.
                    punteggio(r) = CInt(eta(tip_gen) * Fact(r) * (1 + alfv + alfs + alfo))
                    ' These cells are rewritten on every pass. After the third pass they hold all
                    ' three scores.
                    DTGappoggio.Item(20, k).Value = punteggio(1)
                    DTGappoggio.Item(21, k).Value = punteggio(2)
                    DTGappoggio.Item(22, k).Value = punteggio(3)
                    ' controllo is the new first score minus the puntraff already stored in the
                    ' file. Any non-zero difference puts the row into the changed list below.
                    DTGappoggio.Item(23, k).Value = punteggio(1) - DTGappoggio.Item("puntraff", k).Value
                Next

                ' The scores go into DTGnew at the same row index k. copiaTabaggio stages that
                ' grid, so the stored puntraff, puntmigl and puntdemol are replaced by the
                ' recomputed values.
                DTGnew.Item("puntraff", k).Value = DTGappoggio.Item(20, k).Value
                DTGnew.Item("puntmigl", k).Value = DTGappoggio.Item(21, k).Value
                DTGnew.Item("puntdemol", k).Value = DTGappoggio.Item(22, k).Value

                Dim alf_del_rich As String
                ' Column 16 is scelta. Its text decides which score and which cost become the
                ' chosen ones.
                alf_del_rich = DTGappoggio.Item(16, k).Value
                ' A scelta with any other text leaves punteggioscelto and interventoscelto as they
                ' were read from the file.
                Select Case alf_del_rich
                    Case "Rafforzamento_locale"
                        DTGnew.Item("punteggioscelto", k).Value = DTGnew.Item("puntraff", k).Value
                        DTGnew.Item("interventoscelto", k).Value = DTGnew.Item("raffeuro", k).Value
                    Case "Miglioramento_sismico"
                        DTGnew.Item("punteggioscelto", k).Value = DTGnew.Item("puntmigl", k).Value
                        DTGnew.Item("interventoscelto", k).Value = DTGnew.Item("migleuro", k).Value
                    Case "Demolizione_e_ricostruzione"
                        DTGnew.Item("punteggioscelto", k).Value = DTGnew.Item("puntdemol", k).Value
                        DTGnew.Item("interventoscelto", k).Value = DTGnew.Item("demoleuro", k).Value
                End Select

                'Le modifiche effettuate vengono caricate in una tabella a parte dove compreranno solo le richieste che hanno subito delle modifiche.
                If DTGappoggio.Item(23, k).Value <> "0" Then
                    DTGmodif.Rows.Add()
                    ' Code, comune and names come from columns 0, 17, 18 and 19, the positions
                    ' fixed by the select list. nummodif is the next free row of the changed list.
                    DTGmodif.Item(0, nummodif).Value = DTGappoggio.Item(0, k).Value
                    DTGmodif.Item(1, nummodif).Value = DTGappoggio.Item(17, k).Value
                    DTGmodif.Item(2, nummodif).Value = DTGappoggio.Item(18, k).Value
                    DTGmodif.Item(3, nummodif).Value = DTGappoggio.Item(19, k).Value
                    nummodif = nummodif + 1
                    TXBagg.Text = DTGmodif.RowCount
                End If

                'Gestione della linklable contenete il nome delle richieste modificate
                If TXBagg.Text <> "0" And TXBagg.Text <> "" Then
                    ' Evaluated for every scored row, so the link turns on once any changed row
                    ' exists.
                    LNLagg.Enabled = True
                Else
                    LNLagg.Enabled = False
                    TXBagg.Text = "0"
                End If
            End If
        Next

        ' Staging happens only after every row has been scored, because copiaTabaggio copies all
        ' of DTGnew.
        copiaTabaggio()
    End Sub

    'La procedura copiaTabaggio ha l'obbiettivo di mandare l'intero contenuto della DTG1 vale a dire la tabella contenente la lista delle anagrafiche esistenti copiandone l'intero contenuto. Nella tabella appena allineata l'unica linea che viene conservata è quella relativa all'anagrafica più recente.
    Sub copiaTabaggio()
        'Vengono dichiarate tutte le variabili inutili se non per l'allineamento all'interno della DTG1
        Dim codice, codcori, provincor, comune, grado, classif, declassif, nome, cognome As String
        Dim datain, data_na As DateTime
        Dim regest, provest, comgest, regnat, provfis, comnat, vianat, civicon, condfis, qualita As String
        Dim prod_qu, procura, notaio, reper, rag_soc, sede_leg, via_sede, codfis_2 As String
        Dim data_rep As DateTime
        Dim data_pr As DateTime
        Dim frazione, viapiazza, civicoch As String
        Dim foglio1, foglio2, foglio3, foglio4 As String
        Dim particella1a, particella1b, particella1c, particella1d, particella1e, particella1f, particella1g As String
        Dim particella2a, particella2b, particella2c, particella2d, particella2e, particella2f, particella2g As String
        Dim particella3a, particella3b, particella3c, particella3d, particella3e, particella3f, particella3g As String
        Dim particella4a, particella4b, particella4c, particella4d, particella4e, particella4f, particella4g As String
        Dim usoab, usoar, usopr As Integer
        Dim unitab, unitar, unitpr, nocccab, noccar, nocepr, mqab, mqar, mqpr As String
        Dim supfis As Single
        Dim annoreal As String
        Dim punteggiores As Single
        Dim codinterv, dich1, dich1_1, dich1_2 As String
        Dim data1_2 As DateTime
        Dim dich2, dich3, dich4, dich5, dich5_1, dich6, dich6_1, dich7, dich7_1 As String
        Dim datasemb As DateTime
        Dim protocollo, dich8, dich9, epoca, intervento, censcheda, tipologia As String
        Dim datapiano As DateTime
        Dim raffeuro, migleuro, demoleuro, puntraff, puntmigl, puntdemol As Single
        Dim priv As String
        Dim interventoscelto As Single
        Dim nomeprivacy, responsabile, responsabilemodifiche As String
        ' Counts all DTGnew rows, including those listed as not imported. They are staged too, and
        ' importanuova filters them out by their zero costs.
        Dim num_righe As Integer = DTGnew.RowCount
        ' R8FG45.mdb serves as a staging copy. It is emptied and then refilled from DTGnew with
        ' the recomputed scores, and importanuova reads it back as the set of rows to merge.
        Dim stringa As String = "data source=" & System.Windows.Forms.Application.StartupPath & "\" & "R8FG45.mdb;"
        Dim connstring As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringa & "Persist Security Info=True;Jet OLEDB:Database Password=password;"

        ' Removes every row left over from a previous import before the new rows are inserted.
        Dim sqlstring As String = "DELETE * FROM DATI1"
        Dim objconnect As New OleDbConnection(connstring)
        Dim dbcommand As New OleDbCommand(sqlstring, objconnect)

        Try
            objconnect.Open()
        Catch exConn As Exception
            MessageBox.Show(exConn.Message)
        End Try

        If objconnect.State = ConnectionState.Open Then
            Try
                dbcommand.ExecuteNonQuery()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        objconnect.Close()

        'Si va a controllare una riga per volta del database importato e si va a riportare all'interno di questo tutti i dati relativi compreso il nuovo dato
        For i As Integer = 0 To num_righe - 1
            ' Every field is read as displayed text and converted to the variable's type, so the
            ' DateTime and Single fields depend on the current culture's formats.
            codice = DTGnew("codrich", i).FormattedValue
            codcori = DTGnew("regin", i).FormattedValue
            provincor = DTGnew("provin", i).FormattedValue
            comune = DTGnew("comin", i).FormattedValue
            datain = DTGnew("datin", i).FormattedValue
            grado = DTGnew("livello", i).FormattedValue
            classif = DTGnew("classif", i).FormattedValue
            declassif = DTGnew("declassif", i).FormattedValue
            nome = DTGnew("Nome", i).FormattedValue
            cognome = DTGnew("Cognome", i).FormattedValue
            data_na = DTGnew("datana", i).FormattedValue
            regest = DTGnew("regna", i).FormattedValue
            provest = DTGnew("provna", i).FormattedValue
            comgest = DTGnew("comna", i).FormattedValue
            regnat = DTGnew("regre", i).FormattedValue
            provfis = DTGnew("provre", i).FormattedValue
            comnat = DTGnew("comre", i).FormattedValue
            vianat = DTGnew("viare", i).FormattedValue
            civicon = DTGnew("civicore", i).FormattedValue
            condfis = DTGnew("codfis", i).FormattedValue
            qualita = DTGnew("qualità", i).FormattedValue
            ' Columns that the chosen file may lack are read only when present. Otherwise the
            ' variable is left unset.
            If DTGnew.Columns.Contains("prod_qu") Then
                prod_qu = DTGnew("prod_qu", i).FormattedValue
            End If
            If DTGnew.Columns.Contains("procura") Then
                procura = DTGnew("procura", i).FormattedValue
            End If
            ' AndAlso keeps the empty-text test from touching a column that does not exist. A
            ' missing or empty date becomes the date parsed from "02/01/1900" under the current
            ' culture.
            If DTGnew.Columns.Contains("data_pr") AndAlso DTGnew("data_pr", i).FormattedValue <> "" Then
                data_pr = DTGnew("data_pr", i).FormattedValue
            Else
                data_pr = "02/01/1900"
            End If
            If DTGnew.Columns.Contains("notaio") Then
                notaio = DTGnew("notaio", i).FormattedValue
            End If
            If DTGnew.Columns.Contains("reper") Then
                reper = DTGnew("reper", i).FormattedValue
            End If
            If DTGnew.Columns.Contains("data_rep") AndAlso DTGnew("data_rep", i).FormattedValue <> "" Then
                data_rep = DTGnew("data_rep", i).FormattedValue
            Else
                data_rep = "02/01/1900"
            End If
            If DTGnew.Columns.Contains("rag_soc") Then
                rag_soc = DTGnew("rag_soc", i).FormattedValue
            End If
            If DTGnew.Columns.Contains("sede_leg") Then
                sede_leg = DTGnew("sede_leg", i).FormattedValue
            End If
            If DTGnew.Columns.Contains("via_sede") Then
                via_sede = DTGnew("via_sede", i).FormattedValue
            End If
            If DTGnew.Columns.Contains("cf_sede") Then
                codfis_2 = DTGnew("cf_sede", i).FormattedValue
            End If
            frazione = DTGnew("frazione", i).FormattedValue
            viapiazza = DTGnew("viapiazza", i).FormattedValue
            civicoch = DTGnew("civicoch", i).FormattedValue
            foglio1 = DTGnew("foglio1", i).FormattedValue
            particella1a = DTGnew("particella1a", i).FormattedValue
            particella1b = DTGnew("particella1b", i).FormattedValue
            particella1c = DTGnew("particella1c", i).FormattedValue
            particella1d = DTGnew("particella1d", i).FormattedValue
            particella1e = DTGnew("particella1e", i).FormattedValue
            particella1f = DTGnew("particella1f", i).FormattedValue
            particella1g = DTGnew("particella1g", i).FormattedValue
            foglio2 = DTGnew("foglio2", i).FormattedValue
            particella2a = DTGnew("particella2a", i).FormattedValue
            particella2b = DTGnew("particella2b", i).FormattedValue
            particella2c = DTGnew("particella2c", i).FormattedValue
            particella2d = DTGnew("particella2d", i).FormattedValue
            particella2e = DTGnew("particella2e", i).FormattedValue
            particella2f = DTGnew("particella2f", i).FormattedValue
            particella2g = DTGnew("particella2g", i).FormattedValue
            foglio3 = DTGnew("foglio3", i).FormattedValue
            particella3a = DTGnew("particella3a", i).FormattedValue
            particella3b = DTGnew("particella3b", i).FormattedValue
            particella3c = DTGnew("particella3c", i).FormattedValue
            particella3d = DTGnew("particella3d", i).FormattedValue
            particella3e = DTGnew("particella3e", i).FormattedValue
            particella3f = DTGnew("particella3f", i).FormattedValue
            particella3g = DTGnew("particella3g", i).FormattedValue
            foglio4 = DTGnew("foglio4", i).FormattedValue
            particella4a = DTGnew("particella4a", i).FormattedValue
            particella4b = DTGnew("particella4b", i).FormattedValue
            particella4c = DTGnew("particella4c", i).FormattedValue
            particella4d = DTGnew("particella4d", i).FormattedValue
            particella4e = DTGnew("particella4e", i).FormattedValue
            particella4f = DTGnew("particella4f", i).FormattedValue
            particella4g = DTGnew("particella4g", i).FormattedValue
            ' uso_ab, uso_ar and uso_pr are held as Integer, so their text must convert to a whole
            ' number.
            usoab = DTGnew("uso_ab", i).FormattedValue
            usoar = DTGnew("uso_ar", i).FormattedValue
            usopr = DTGnew("uso_pr", i).FormattedValue
            unitab = DTGnew("unita_ab", i).FormattedValue
            unitar = DTGnew("unita_ar", i).FormattedValue
            unitpr = DTGnew("unita_pr", i).FormattedValue
            nocccab = DTGnew("noccup_ab", i).FormattedValue
            noccar = DTGnew("noccup_ar", i).FormattedValue
            nocepr = DTGnew("noccup_pr", i).FormattedValue
            mqab = DTGnew("mq_ab", i).FormattedValue
            mqar = DTGnew("mq_ar", i).FormattedValue
            mqpr = DTGnew("mq_pr", i).FormattedValue
            supfis = DTGnew("superficie", i).FormattedValue
            annoreal = DTGnew("annoreal", i).FormattedValue
            ' aggiorna sets punteggioscelto only for rows whose scelta matched one of the three
            ' options. Other rows carry the file's own value.
            punteggiores = DTGnew("punteggioscelto", i).FormattedValue
            codinterv = DTGnew("scelta", i).FormattedValue
            dich1 = DTGnew("dich_1", i).FormattedValue
            If DTGnew.Columns.Contains("dich_1_1") Then
                dich1_1 = DTGnew("dich_1_1", i).FormattedValue
            End If
            If DTGnew.Columns.Contains("dich_1_2") Then
                dich1_2 = DTGnew("dich_1_2", i).FormattedValue
            End If
            If DTGnew.Columns.Contains("data_1_2") AndAlso DTGnew("data_1_2", i).FormattedValue <> "" Then
                data1_2 = DTGnew("data_1_2", i).FormattedValue
            Else
                data1_2 = "02/01/1900"
            End If
            dich2 = DTGnew("dich_2", i).FormattedValue
            dich3 = DTGnew("dich_3", i).FormattedValue
            dich4 = DTGnew("dich_4", i).FormattedValue
            dich5 = DTGnew("dich_5", i).FormattedValue
            dich5_1 = DTGnew("dich_5_1", i).FormattedValue
            dich6 = DTGnew("dich_6", i).FormattedValue
            dich6_1 = DTGnew("dich_6_1", i).FormattedValue
            dich7 = DTGnew("dich_7", i).FormattedValue
            dich7_1 = DTGnew("dich_7_1", i).FormattedValue
            datasemb = DTGnew("datasgomb", i).FormattedValue
            protocollo = DTGnew("protocollo", i).FormattedValue
            If DTGnew.Columns.Contains("dich_8") Then
                dich8 = DTGnew("dich_8", i).FormattedValue
            End If
            If DTGnew.Columns.Contains("dich_9") Then
                dich9 = DTGnew("dich_9", i).FormattedValue
            End If
            epoca = DTGnew("epoca", i).FormattedValue
            intervento = DTGnew("intervento", i).FormattedValue
            censcheda = DTGnew("censito", i).FormattedValue
            tipologia = DTGnew("tipologia", i).FormattedValue
            datapiano = DTGnew("datapiano", i).FormattedValue
            raffeuro = DTGnew("raffeuro", i).FormattedValue
            migleuro = DTGnew("migleuro", i).FormattedValue
            demoleuro = DTGnew("demoleuro", i).FormattedValue
            puntraff = DTGnew("puntraff", i).FormattedValue
            puntmigl = DTGnew("puntmigl", i).FormattedValue
            puntdemol = DTGnew("puntdemol", i).FormattedValue
            priv = DTGnew("privacy", i).FormattedValue
            interventoscelto = DTGnew("interventoscelto", i).FormattedValue
            nomeprivacy = DTGnew("nomeprivacy", i).FormattedValue
            responsabile = DTGnew("responsabile", i).FormattedValue
            responsabilemodifiche = DTGnew("responsabilemodifica", i).FormattedValue

            ' Uses the same column list as the insert in copiaTabres, so both files keep the same
            ' DATI1 layout.
            Dim sqlstring2 As String = "INSERT into DATI1 (codrich,regin,provin,comin,datin,livello,classif,declassif,Nome,Cognome,datana,regna,provna,comna,regre,provre,comre,viare,civicore,codfis,qualità,prod_qu,procura,data_pr,notaio,reper,data_rep,rag_soc,sede_leg,via_sede,cf_sede,intervento,frazione,viapiazza,civicoch,censito,foglio1,particella1a,particella1b,particella1c,particella1d,particella1e,particella1f,particella1g,foglio2,particella2a,particella2b,particella2c,particella2d,particella2e,particella2f,particella2g,foglio3,particella3a,particella3b,particella3c,particella3d,particella3e,particella3f,particella3g,foglio4,particella4a,particella4b,particella4c,particella4d,particella4e,particella4f,particella4g,uso_ab,uso_ar,uso_pr,unita_ab,noccup_ab,mq_ab,unita_ar,noccup_ar,mq_ar,unita_pr,noccup_pr,mq_pr,tipologia,superficie,annoreal,epoca,dich_1,dich_1_1,dich_1_2,data_1_2,dich_2,dich_3,dich_4,dich_5,dich_5_1,dich_6,dich_6_1,datapiano,dich_7,dich_7_1,datasgomb,protocollo,dich_8,dich_9,raffeuro,migleuro,demoleuro,puntraff,puntmigl,puntdemol,scelta,interventoscelto,punteggioscelto,nomeprivacy,privacy,responsabile,responsabilemodifica) " _
& "VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            ' The command reuses the connection that ran the DELETE, reopened for each row.
            Dim dbcommand2 As New OleDbCommand(sqlstring2, objconnect)
            ' OleDb binds the ? marks by position, so the values follow the order of the column list.
            For Each valore As Object In New Object() {codice, Trim(codcori), Trim(provincor), Trim(comune), datain, grado, classif, declassif, Trim(nome), Trim(cognome), data_na, Trim(regest), Trim(provest), Trim(comgest), Trim(regnat), Trim(provfis), Trim(comnat), Trim(vianat), civicon, condfis, qualita, Trim(prod_qu), Trim(procura), data_pr, Trim(notaio), Trim(reper), data_rep, Trim(rag_soc), Trim(sede_leg), Trim(via_sede), Trim(codfis_2), intervento, Trim(frazione), Trim(viapiazza), civicoch, censcheda, foglio1, particella1a, particella1b, particella1c, particella1d, particella1e, particella1f, particella1g, foglio2, particella2a, particella2b, particella2c, particella2d, particella2e, particella2f, particella2g, foglio3, particella3a, particella3b, particella3c, particella3d, particella3e, particella3f, particella3g, foglio4, particella4a, particella4b, particella4c, particella4d, particella4e, particella4f, particella4g, usoab, usoar, usopr, unitab, nocccab, mqab, unitar, noccar, mqar, unitpr, nocepr, mqpr, tipologia, supfis, annoreal, epoca, dich1, dich1_1, dich1_2, data1_2, dich2, dich3, dich4, dich5, dich5_1, dich6, dich6_1, datapiano, dich7, dich7_1, datasemb, protocollo, dich8, dich9, raffeuro, migleuro, demoleuro, puntraff, puntmigl, puntdemol, codinterv, interventoscelto, punteggiores, Trim(nomeprivacy), priv, Trim(responsabile), responsabilemodifiche}
                ' Every value, dates and numbers included, is bound as text produced by CStr, so
                ' its stored form follows the current culture.
                dbcommand2.Parameters.AddWithValue("?", CStr(valore))
            Next

            Try
                ' A failed open or insert is reported, only that row is lost, and the loop
                ' continues.
                objconnect.Open()
            Catch exConn As Exception
                MessageBox.Show(exConn.Message)
            End Try

            If objconnect.State = ConnectionState.Open Then
                Try
                    dbcommand2.ExecuteNonQuery()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
            objconnect.Close()
        Next
    End Sub

    'Il database importato viene inserito alla fine del database esistente
    Private Sub importanuova(foglionuovo As String)
        ' Merges the staged rows into the main table in memory and passes the result to
        ' copiaTabres for writing. Rows of the main table whose code appears in DTGnew are
        ' dropped, staged rows with a zero cost are dropped, and the remaining staged rows are
        ' added to the main rows.
        Dim stringa1 As String = "data source=" & System.Windows.Forms.Application.StartupPath & "\" & "R8FG45.mdb;"
        ' stringa1 points at the staging file written by copiaTabaggio; stringa points at the main
        ' file.
        Dim stringa As String = "data source=" & System.Windows.Forms.Application.StartupPath & "\" & "R8FG79.mdb;"
        Dim connstream As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringa1 & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        Dim connstring As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringa & "Persist Security Info=True;Jet OLEDB:Database Password=password;"

        Dim sqlstring As String = "SELECT * FROM DATI1"
        Dim objconnect1 As New OleDbConnection(connstream)
        Dim objconnect As New OleDbConnection(connstring)
        Dim dbcommand1 As New OleDbDataAdapter(sqlstring, objconnect1)
        Dim dbcommand As New OleDbDataAdapter(sqlstring, objconnect)
        Dim dati1 As New DataSet("dati")
        Dim dati As New DataSet("dati")
        Try
            objconnect.Open()
        Catch exConn As Exception
            MessageBox.Show(exConn.Message)
        End Try

        If objconnect.State = ConnectionState.Open Then
            Try
                ' Despite the similar names, dati1 holds the main table from R8FG79.mdb and dati
                ' holds the staged rows from R8FG45.mdb.
                dbcommand.Fill(dati1, "codrich")
                ' objconnect1 was never opened explicitly. Fill opens a closed connection itself
                ' and closes it again afterwards.
                dbcommand1.Fill(dati, "codrich")
                objconnect.Close()
                ' The loop runs once per staged row, and that count also sets how many DTGnew rows
                ' have their codes checked.
                Dim num_righe As Integer = dati.Tables(0).Rows.Count
                Dim selezionato As String
                For j As Integer = 0 To num_righe - 1
                    ' Code of the j-th DTGnew row, read from column 1 as in controllauguali.
                    selezionato = DTGnew(1, j).FormattedValue
                    Dim row As DataRow
                    For Each row In dati1.Tables(0).Rows
                        ' Delete only marks the row, which keeps the For Each valid. The row
                        ' leaves the table at AcceptChanges below.
                        If row("codrich") = selezionato Then
                            row.Delete()
                        End If
                    Next
                    Dim righeazzerate As DataRow
                    ' Uses the same zero-cost test as aggiorna. It repeats on every pass of the
                    ' outer loop, but after the first AcceptChanges no such rows remain.
                    For Each righeazzerate In dati.Tables(0).Rows
                        If righeazzerate("raffeuro") = "0" Or righeazzerate("migleuro") = "0" Or righeazzerate("demoleuro") = "0" Then
                            righeazzerate.Delete()
                        End If
                    Next
                    ' Commits the marked deletions, so the merge below sees only the surviving
                    ' rows.
                    dati1.Tables(0).AcceptChanges()
                    dati.Tables(0).AcceptChanges()
                Next
                ' Fill set no key on these tables, so Merge appends the staged rows after the
                ' remaining main rows.
                dati1.Tables(0).Merge(dati.Tables(0))
                Dim tabella As DataTable
                tabella = dati1.Tables("codrich")
                Dim mytabres As DataView = tabella.DefaultView
                Dim Col1 As DataColumn = tabella.Columns(2)
                ' copiaTabres reads the merged rows from this grid, so the binding must be in
                ' place before it runs.
                DTGupdate.DataSource = dati1
                DTGupdate.DataMember = "codrich"
                DTGnew.ReadOnly = True

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

        ' Writes the merged grid back over the main table in R8FG79.mdb.
        copiaTabres()
        ' Clearing DTGnew's columns ends the work on this file; the next browse rebinds the grid.
        DTGnew.Columns.Clear()
    End Sub

    ''' <summary>
    ''' Replaces the whole main table in R8FG79.mdb with the rows shown in DTGupdate: one DELETE,
    ''' then one INSERT per grid row, each on a freshly opened connection.
    ''' </summary>
    Public Sub copiaTabres()
        Dim codice, codcori, provincor, comune, grado, classif, declassif, nome, cognome As String
        Dim datain, data_na As DateTime
        Dim regest, provest, comgest, regnat, provfis, comnat, vianat, civicon, condfis, qualita As String
        Dim prod_qu, procura, notaio, reper, rag_soc, sede_leg, via_sede, codfis_2 As String
        Dim data_rep As DateTime
        Dim data_pr As DateTime
        Dim frazione, viapiazza, civicoch As String
        Dim foglio1, foglio2, foglio3, foglio4 As String
        Dim particella1a, particella1b, particella1c, particella1d, particella1e, particella1f, particella1g As String
        Dim particella2a, particella2b, particella2c, particella2d, particella2e, particella2f, particella2g As String
        Dim particella3a, particella3b, particella3c, particella3d, particella3e, particella3f, particella3g As String
        Dim particella4a, particella4b, particella4c, particella4d, particella4e, particella4f, particella4g As String
        Dim usoab, usoar, usopr As Integer
        Dim unitab, unitar, unitpr, nocccab, noccar, nocepr, mqab, mqar, mqpr As String
        Dim supfis As Single
        Dim annoreal As String
        Dim punteggiores As Single
        Dim codinterv, dich1, dich1_1, dich1_2 As String
        Dim data1_2 As DateTime
        Dim dich2, dich3, dich4, dich5, dich5_1, dich6, dich6_1, dich7, dich7_1 As String
        Dim datasemb As DateTime
        Dim protocollo, dich8, dich9, epoca, intervento, censcheda, tipologia As String
        Dim datapiano As DateTime
        Dim raffeuro, migleuro, demoleuro, puntraff, puntmigl, puntdemol As Single
        Dim priv As String
        Dim interventoscelto As Single
        Dim nomeprivacy, responsabile, responsabilemodifiche As String
        ' Taken from DTGupdate, which importanuova has bound to the merged table.
        Dim num_righe As Integer = DTGupdate.RowCount
        Dim stringa As String = "data source=" & System.Windows.Forms.Application.StartupPath & "\" & "R8FG79.mdb;"
        Dim connstring As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringa & "Persist Security Info=True;Jet OLEDB:Database Password=password;"

        Dim sqlstring As String = "DELETE * FROM DATI1"
        Dim objconnect As New OleDbConnection(connstring)
        Dim dbcommand As New OleDbCommand(sqlstring, objconnect)
        Try
            objconnect.Open()
        Catch exConn As Exception
            MessageBox.Show(exConn.Message)
        End Try
        If objconnect.State = ConnectionState.Open Then
            Try
                dbcommand.ExecuteNonQuery()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        objconnect.Close()

        'Si va a controllare una riga per volta del database importato e si va a riportare all'interno di questo tutti i dati relativi compreso il nuovo dato
        For i As Integer = 0 To num_righe - 1
            codice = DTGupdate("codrich", i).FormattedValue
            codcori = DTGupdate("regin", i).FormattedValue
            provincor = DTGupdate("provin", i).FormattedValue
            comune = DTGupdate("comin", i).FormattedValue
            grado = DTGupdate("livello", i).FormattedValue
            classif = DTGupdate("classif", i).FormattedValue
            declassif = DTGupdate("declassif", i).FormattedValue
            datain = DTGupdate("datin", i).FormattedValue
            data_na = DTGupdate("datana", i).FormattedValue
            nome = DTGupdate("Nome", i).FormattedValue
            cognome = DTGupdate("Cognome", i).FormattedValue
            vianat = DTGupdate("viare", i).FormattedValue
            civicon = DTGupdate("civicore", i).FormattedValue
            condfis = DTGupdate("codfis", i).FormattedValue
            provfis = DTGupdate("provre", i).FormattedValue
            comnat = DTGupdate("comre", i).FormattedValue
            regnat = DTGupdate("regre", i).FormattedValue
            comgest = DTGupdate("comna", i).FormattedValue
            provest = DTGupdate("provna", i).FormattedValue
            regest = DTGupdate("regna", i).FormattedValue
            frazione = DTGupdate("frazione", i).FormattedValue
            viapiazza = DTGupdate("viapiazza", i).FormattedValue
            civicoch = DTGupdate("civicoch", i).FormattedValue
            ' Unlike copiaTabaggio, this method checks no column for presence. The merged table
            ' has the main file's layout, so these columns are expected to exist.
            prod_qu = DTGupdate("prod_qu", i).FormattedValue
            procura = DTGupdate("procura", i).FormattedValue
            data_pr = DTGupdate("data_pr", i).FormattedValue
            notaio = DTGupdate("notaio", i).FormattedValue
            reper = DTGupdate("reper", i).FormattedValue
            data_rep = DTGupdate("data_rep", i).FormattedValue
            rag_soc = DTGupdate("rag_soc", i).FormattedValue
            sede_leg = DTGupdate("sede_leg", i).FormattedValue
            via_sede = DTGupdate("via_sede", i).FormattedValue
            codfis_2 = DTGupdate("cf_sede", i).FormattedValue
            foglio1 = DTGupdate("foglio1", i).FormattedValue
            foglio2 = DTGupdate("foglio2", i).FormattedValue
            foglio3 = DTGupdate("foglio3", i).FormattedValue
            foglio4 = DTGupdate("foglio4", i).FormattedValue
            particella1a = DTGupdate("particella1a", i).FormattedValue
            particella1b = DTGupdate("particella1b", i).FormattedValue
            particella1c = DTGupdate("particella1c", i).FormattedValue
            particella1d = DTGupdate("particella1d", i).FormattedValue
            particella1e = DTGupdate("particella1e", i).FormattedValue
            particella1f = DTGupdate("particella1f", i).FormattedValue
            particella1g = DTGupdate("particella1g", i).FormattedValue
            particella2a = DTGupdate("particella2a", i).FormattedValue
            particella2b = DTGupdate("particella2b", i).FormattedValue
            particella2c = DTGupdate("particella2c", i).FormattedValue
            particella2d = DTGupdate("particella2d", i).FormattedValue
            particella2e = DTGupdate("particella2e", i).FormattedValue
            particella2f = DTGupdate("particella2f", i).FormattedValue
            particella2g = DTGupdate("particella2g", i).FormattedValue
            particella3a = DTGupdate("particella3a", i).FormattedValue
            particella3b = DTGupdate("particella3b", i).FormattedValue
            particella3c = DTGupdate("particella3c", i).FormattedValue
            particella3d = DTGupdate("particella3d", i).FormattedValue
            particella3e = DTGupdate("particella3e", i).FormattedValue
            particella3f = DTGupdate("particella3f", i).FormattedValue
            particella3g = DTGupdate("particella3g", i).FormattedValue
            particella4a = DTGupdate("particella4a", i).FormattedValue
            particella4b = DTGupdate("particella4b", i).FormattedValue
            particella4c = DTGupdate("particella4c", i).FormattedValue
            particella4d = DTGupdate("particella4d", i).FormattedValue
            particella4e = DTGupdate("particella4e", i).FormattedValue
            particella4f = DTGupdate("particella4f", i).FormattedValue
            particella4g = DTGupdate("particella4g", i).FormattedValue
            usoab = DTGupdate("uso_ab", i).FormattedValue
            usoar = DTGupdate("uso_ar", i).FormattedValue
            usopr = DTGupdate("uso_pr", i).FormattedValue
            unitab = DTGupdate("unita_ab", i).FormattedValue
            unitar = DTGupdate("unita_ar", i).FormattedValue
            unitpr = DTGupdate("unita_pr", i).FormattedValue
            nocccab = DTGupdate("noccup_ab", i).FormattedValue
            noccar = DTGupdate("noccup_ar", i).FormattedValue
            nocepr = DTGupdate("noccup_pr", i).FormattedValue
            mqab = DTGupdate("mq_ab", i).FormattedValue
            mqar = DTGupdate("mq_ar", i).FormattedValue
            mqpr = DTGupdate("mq_pr", i).FormattedValue
            supfis = DTGupdate("superficie", i).FormattedValue
            ' An empty year is stored as "0".
            If DTGupdate("annoreal", i).FormattedValue = "" Then
                annoreal = "0"
            Else
                annoreal = DTGupdate("annoreal", i).FormattedValue
            End If
            punteggiores = DTGupdate("punteggioscelto", i).FormattedValue
            codinterv = DTGupdate("scelta", i).FormattedValue
            dich1 = DTGupdate("dich_1", i).FormattedValue
            dich1_1 = DTGupdate("dich_1_1", i).FormattedValue
            dich1_2 = DTGupdate("dich_1_2", i).FormattedValue
            data1_2 = DTGupdate("data_1_2", i).FormattedValue
            dich2 = DTGupdate("dich_2", i).FormattedValue
            dich3 = DTGupdate("dich_3", i).FormattedValue
            dich4 = DTGupdate("dich_4", i).FormattedValue
            dich5 = DTGupdate("dich_5", i).FormattedValue
            dich5_1 = DTGupdate("dich_5_1", i).FormattedValue
            dich6 = DTGupdate("dich_6", i).FormattedValue
            dich6_1 = DTGupdate("dich_6_1", i).FormattedValue
            dich7 = DTGupdate("dich_7", i).FormattedValue
            dich7_1 = DTGupdate("dich_7_1", i).FormattedValue
            datasemb = DTGupdate("datasgomb", i).FormattedValue
            protocollo = DTGupdate("protocollo", i).FormattedValue
            dich8 = DTGupdate("dich_8", i).FormattedValue
            dich9 = DTGupdate("dich_9", i).FormattedValue
            epoca = DTGupdate("epoca", i).FormattedValue
            qualita = DTGupdate("qualità", i).FormattedValue
            intervento = DTGupdate("intervento", i).FormattedValue
            censcheda = DTGupdate("censito", i).FormattedValue
            tipologia = DTGupdate("tipologia", i).FormattedValue
            datapiano = DTGupdate("datapiano", i).FormattedValue
            raffeuro = DTGupdate("raffeuro", i).FormattedValue
            migleuro = DTGupdate("migleuro", i).FormattedValue
            demoleuro = DTGupdate("demoleuro", i).FormattedValue
            puntraff = DTGupdate("puntraff", i).FormattedValue
            puntmigl = DTGupdate("puntmigl", i).FormattedValue
            puntdemol = DTGupdate("puntdemol", i).FormattedValue
            priv = DTGupdate("privacy", i).FormattedValue
            interventoscelto = DTGupdate("interventoscelto", i).FormattedValue
            nomeprivacy = DTGupdate("nomeprivacy", i).FormattedValue
            responsabile = DTGupdate("responsabile", i).FormattedValue
            responsabilemodifiche = DTGupdate("responsabilemodifica", i).FormattedValue

            ' The column list and the value array mirror copiaTabaggio. A column added there must
            ' be added here at the same position in both lists.
            Dim sqlstring2 As String = "INSERT into DATI1 (codrich,regin,provin,comin,datin,livello,classif,declassif,Nome,Cognome,datana,regna,provna,comna,regre,provre,comre,viare,civicore,codfis,qualità,prod_qu,procura,data_pr,notaio,reper,data_rep,rag_soc,sede_leg,via_sede,cf_sede,intervento,frazione,viapiazza,civicoch,censito,foglio1,particella1a,particella1b,particella1c,particella1d,particella1e,particella1f,particella1g,foglio2,particella2a,particella2b,particella2c,particella2d,particella2e,particella2f,particella2g,foglio3,particella3a,particella3b,particella3c,particella3d,particella3e,particella3f,particella3g,foglio4,particella4a,particella4b,particella4c,particella4d,particella4e,particella4f,particella4g,uso_ab,uso_ar,uso_pr,unita_ab,noccup_ab,mq_ab,unita_ar,noccup_ar,mq_ar,unita_pr,noccup_pr,mq_pr,tipologia,superficie,annoreal,epoca,dich_1,dich_1_1,dich_1_2,data_1_2,dich_2,dich_3,dich_4,dich_5,dich_5_1,dich_6,dich_6_1,datapiano,dich_7,dich_7_1,datasgomb,protocollo,dich_8,dich_9,raffeuro,migleuro,demoleuro,puntraff,puntmigl,puntdemol,scelta,interventoscelto,punteggioscelto,nomeprivacy,privacy,responsabile,responsabilemodifica) " _
& "VALUES (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            Dim dbcommand2 As New OleDbCommand(sqlstring2, objconnect)
            ' OleDb binds the ? marks by position, so the values follow the order of the column list.
            For Each valore As Object In New Object() {codice, Trim(codcori), Trim(provincor), Trim(comune), datain, grado, classif, declassif, Trim(nome), Trim(cognome), data_na, Trim(regest), Trim(provest), Trim(comgest), Trim(regnat), Trim(provfis), Trim(comnat), Trim(vianat), civicon, condfis, qualita, Trim(prod_qu), Trim(procura), data_pr, Trim(notaio), Trim(reper), data_rep, Trim(rag_soc), Trim(sede_leg), Trim(via_sede), Trim(codfis_2), intervento, Trim(frazione), Trim(viapiazza), civicoch, censcheda, foglio1, particella1a, particella1b, particella1c, particella1d, particella1e, particella1f, particella1g, foglio2, particella2a, particella2b, particella2c, particella2d, particella2e, particella2f, particella2g, foglio3, particella3a, particella3b, particella3c, particella3d, particella3e, particella3f, particella3g, foglio4, particella4a, particella4b, particella4c, particella4d, particella4e, particella4f, particella4g, usoab, usoar, usopr, unitab, nocccab, mqab, unitar, noccar, mqar, unitpr, nocepr, mqpr, tipologia, supfis, annoreal, epoca, dich1, dich1_1, dich1_2, data1_2, dich2, dich3, dich4, dich5, dich5_1, dich6, dich6_1, datapiano, dich7, dich7_1, datasemb, protocollo, dich8, dich9, raffeuro, migleuro, demoleuro, puntraff, puntmigl, puntdemol, codinterv, interventoscelto, punteggiores, Trim(nomeprivacy), priv, Trim(responsabile), responsabilemodifiche}
                ' Bound as text from CStr, in the order of the column list.
                dbcommand2.Parameters.AddWithValue("?", CStr(valore))
            Next
            Try
                ' A failed open or insert is reported and only that row is lost.
                objconnect.Open()
            Catch exConn As Exception
                MessageBox.Show(exConn.Message)
            End Try

            If objconnect.State = ConnectionState.Open Then
                Try
                    dbcommand2.ExecuteNonQuery()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
            objconnect.Close()
        Next
    End Sub

    'Al termine dell'operazione, la procedura fa un conteggio delle anagrafiche importate ed aggiorna banalmente i due documenti DTG new e DTG updata
    Private Sub conteggiofinale()
        ' Refreshes the two counters from the grids as they stand after the import.
        Dim num_righe_new, num_righe_updata As Integer
        num_righe_new = DTGnew.RowCount()
        TXBnew.Text = num_righe_new

        num_righe_updata = DTGupdate.RowCount
        TXBresid.Text = num_righe_updata
    End Sub
#End Region

    'L'procedura che prende inizio con pareta() serve a regolare l'età del fabbricato in riferimento ad un preciso valore di esposizione al rischio gestito dal programma
    Private Sub pareta()
        ' Sets the three age factors from epoca; tip_gen in aggiorna decides which of them a row
        ' uses. Codes outside 1 to 8 match no case and leave eta as it was.
        Select Case epoca
            'Epoca zero vale a dire prima del 1919
            Case Is = 1
                eta(1) = 100
                eta(2) = 100
                eta(3) = 90
                'Epoca uno vale a dire tra il 1919 e il 1945
            Case Is = 2
                eta(1) = 80
                eta(2) = 90
                eta(3) = 80
                'Epoca due,tre e quattro 1945-1960; 1961-1971;1972-1981 il rischio è bassissimo
            Case Is = 3
                eta(1) = 60
                eta(2) = 70
                eta(3) = 60
            Case Is = 4
                eta(1) = 50
                eta(2) = 60
                eta(3) = 40
            Case Is = 5
                eta(1) = 30
                eta(2) = 40
                eta(3) = 20
                'L'edificio è abbastanza rassicurante
                'Epoca sei 1982-1989
            Case Is = 6
                eta(1) = 20
                eta(2) = 30
                eta(3) = 10
                'L'erea è perfettamente in linea con le normative vigenti e può perfino resistere ad un evento simico inaspettatamente più forte di
                'Epoca sette che prevede un risultato pari a zero per l'edificio costruito secondo le NTC2008
            Case Is = 7
                ' Code 7 sets all three factors to zero, so every score for such a row is 0
                ' whatever its damage or costs.
                eta(1) = 0
                eta(2) = 0
                eta(3) = 0
                'Epoca otto relativa agli edifici realizzati dopo il 2011
            Case Is = 8
                ' Code 8 gives lower factors than code 6 but, unlike code 7, not zero.
                eta(1) = 10
                eta(2) = 15
                eta(3) = 5
        End Select


    End Sub

    ''' <summary>
    ''' Rebinds DTGupdate to a fresh read of R8FG79.mdb, which copiaTabres has just rewritten, so
    ''' the grid shows what was stored rather than the in-memory merge.
    ''' </summary>
    Private Sub aggiorna_DTG()
        Dim stringa As String = "data source=" & System.Windows.Forms.Application.StartupPath & "\" & "R8FG79.mdb;"
        Dim connstring As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringa & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        Dim sqlstring As String = "SELECT * FROM DATI1"
        Dim objconnect As New OleDbConnection(connstring)
        Dim dbcommand As New OleDbDataAdapter(sqlstring, objconnect)
        Dim datires As New DataSet("datires")
        Try
            objconnect.Open()
        Catch exConn As Exception
            MessageBox.Show(exConn.Message)
        End Try

        If objconnect.State = ConnectionState.Open Then
            Try
                dbcommand.Fill(datires, "codrich")
                objconnect.Close()
                Dim tabella As DataTable
                tabella = datires.Tables("codrich")
                Dim mytabres As DataView = tabella.DefaultView
                DTGupdate.DataSource = datires
                DTGupdate.DataMember = "codrich"
                DTGupdate.ReadOnly = True
                DTGupdate.Columns(1).HeaderText = "Codice richiesta"
                ' Same header and hidden column as in Load.
                DTGupdate.Columns(0).Visible = False

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

        ' Placed outside the If, so the wait cursor set by BTTimporta_Click is reset even when the
        ' reload fails.
        Cursor = Cursors.Default

    End Sub
#Region "Usce dalla funzione di raccolta dati senza importazione"
    ''' <summary>
    ''' Closes the form without importing anything.
    ''' </summary>
    Private Sub BTTchiudi_Click(sender As System.Object, e As EventArgs) Handles BTTchiudi.Click
        Close()
    End Sub
#End Region

#Region "Visione delle tabelle di riepilogo"
    ''' <summary>
    ''' Copies the duplicate list into the summary form sintesi_3 and shows it with its row count.
    ''' The link is then disabled until the Activated handler enables it again.
    ''' </summary>
    Private Sub LNLugu_LinkClicked(sender As System.Object, e As LinkLabelLinkClickedEventArgs) Handles LNLugu.LinkClicked
        'Aggiunta delle colonne all'oggetto
        sintesi_3.DTGsintesi.Columns.Add(0, "Codice richiesta")
        sintesi_3.DTGsintesi.Columns.Add(1, "Comune")
        sintesi_3.DTGsintesi.Columns.Add(2, "Nome")
        sintesi_3.DTGsintesi.Columns.Add(3, "Cognome")
        Dim n_lin As Integer = DTGuguali.RowCount
        'Dichiarazione della variabile che gestisce il numero di righe della DTG uguali
        For y As Integer = 0 To n_lin - 1
            ' Rows are added one at a time, so index y always points at the row just added.
            sintesi_3.DTGsintesi.Rows.Add()
            sintesi_3.DTGsintesi(0, y).Value = DTGuguali(0, y).Value
            sintesi_3.DTGsintesi(1, y).Value = DTGuguali(1, y).Value
            sintesi_3.DTGsintesi(2, y).Value = DTGuguali(2, y).Value
            sintesi_3.DTGsintesi(3, y).Value = DTGuguali(3, y).Value
        Next
        sintesi_3.Show()
        ' The count is set from the summary grid after all rows have been copied.
        sintesi_3.TXBrich.Text = sintesi_3.DTGsintesi.RowCount
        LNLugu.Enabled = False
    End Sub

    ''' <summary>
    ''' Does the same for the not-imported list, using sintesi_2.
    ''' </summary>
    Private Sub LNLimp_LinkClicked(sender As System.Object, e As LinkLabelLinkClickedEventArgs) Handles LNLimp.LinkClicked
        'Aggiunta delle colonne all'oggetto
        sintesi_2.DTGsintesi.Columns.Add(0, "Codice richiesta")
        sintesi_2.DTGsintesi.Columns.Add(1, "Comune")
        sintesi_2.DTGsintesi.Columns.Add(2, "Nome")
        sintesi_2.DTGsintesi.Columns.Add(3, "Cognome")
        Dim n_lin As Integer = DTGnonimp.RowCount
        'Dichiarazione della variabile che gestisce il numero di righe della DTG non importati
        For y As Integer = 0 To n_lin - 1
            sintesi_2.DTGsintesi.Rows.Add()
            sintesi_2.DTGsintesi(0, y).Value = DTGnonimp(0, y).Value
            sintesi_2.DTGsintesi(1, y).Value = DTGnonimp(1, y).Value
            sintesi_2.DTGsintesi(2, y).Value = DTGnonimp(2, y).Value
            sintesi_2.DTGsintesi(3, y).Value = DTGnonimp(3, y).Value
        Next
        sintesi_2.Show()
        sintesi_2.TXBrich.Text = sintesi_2.DTGsintesi.RowCount
        LNLimp.Enabled = False
    End Sub

    ''' <summary>
    ''' Does the same for the changed list, using sintesi.
    ''' </summary>
    Private Sub LNLagg_LinkClicked(sender As System.Object, e As LinkLabelLinkClickedEventArgs) Handles LNLagg.LinkClicked
        'Aggiunta delle colonne all'oggetto
        sintesi.DTGsintesi.Columns.Add(0, "Codice richiesta")
        sintesi.DTGsintesi.Columns.Add(1, "Comune")
        sintesi.DTGsintesi.Columns.Add(2, "Nome")
        sintesi.DTGsintesi.Columns.Add(3, "Cognome")
        Dim n_lin As Integer = DTGmodif.RowCount
        'Dichiarazione della variabile che gestisce il numero di righe della DTG modificati
        For y As Integer = 0 To n_lin - 1
            sintesi.DTGsintesi.Rows.Add()
            sintesi.DTGsintesi(0, y).Value = DTGmodif(0, y).Value
            sintesi.DTGsintesi(1, y).Value = DTGmodif(1, y).Value
            sintesi.DTGsintesi(2, y).Value = DTGmodif(2, y).Value
            sintesi.DTGsintesi(3, y).Value = DTGmodif(3, y).Value
        Next
        sintesi.Show()
        sintesi.TXBrich.Text = sintesi.DTGsintesi.RowCount
        LNLagg.Enabled = False
    End Sub
#End Region

#Region "Visualizzazione delle note di caricamento"
    ''' <summary>
    ''' Each picture box opens its own note form; nothing on this form changes.
    ''' </summary>
    Private Sub IPB_1_Click(sender As Object, e As EventArgs) Handles IPB_1.Click
        nota_8.Show()
    End Sub

    Private Sub IPB_2_Click(sender As Object, e As EventArgs) Handles IPB_2.Click
        nota_9.Show()
    End Sub

    Private Sub IPB_3_Click(sender As Object, e As EventArgs) Handles IPB_3.Click
        nota_10.Show()
    End Sub
#End Region
End Class
