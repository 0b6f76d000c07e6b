' Merges request records from a second database file, chosen by the user, into the DATI1 table of
' the database beside the executable. On load, the existing rows are shown in DTGupdate. Browsing
' loads the chosen file into DTGnew and counts the codes the two grids share. Import then removes
' existing rows whose code also appears in the new file and merges in the new rows. It rebinds
' DTGupdate to the result and rewrites DATI1 from that grid, so DTGupdate's contents become the
' stored table.
Imports System.Data.OleDb


Public Class inceptor_b

    Public numres As Integer
    Public numnew As Integer
    Public numequa As Integer
    ''' <summary>
    ''' Full path of the file picked in BTTsfoglia_Click, kept so BTTimporta_Click can pass it to
    ''' importanuova after the dialog is gone.
    ''' </summary>
    Public foglionuovo As String

    ''' <summary>
    ''' The browse button is usable only while no file is shown. Choosing a file fills the box and
    ''' disables it; a finished import clears the box, which re-enables it.
    ''' </summary>
    Private Sub TXBfile_TextChanged(sender As Object, e As EventArgs) Handles TXBfile.TextChanged
        If TXBfile.Text = "" Then
            BTTsfoglia.Enabled = True
        Else
            BTTsfoglia.Enabled = False

        End If
    End Sub


    ''' <summary>
    ''' Loads every DATI1 row of the resident database into DTGupdate under the table name "codrich"
    ''' and shows the row count in TXBresid.
    ''' </summary>
    Private Sub inceptor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'importa codici richieste DB esistente
        Dim conteggio As Integer

        Dim csange As String
        csange = "data source=" & (Application.StartupPath & "\R8FG70.MDB") & ";"
        Dim cstring As String
        cstring = "Provider=Microsoft.Jet.OLEDB.4.0;" & csange & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        Dim sel As String = "SELECT * FROM DATI1"

        Dim conn As New OleDbConnection(cstring)
        Dim dadatabase As New OleDbDataAdapter(sel, conn)
        Dim tabdati As DataSet = New DataSet("dati")
        Dim tabresidente As DataSet = New DataSet("datires")
        Dim tabcodrich As DataTable
        Dim vista As DataView

        Try

            conn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' A failed Open only shows a message, so this check skips the fill and leaves the grid
        ' unbound.
        If conn.State = ConnectionState.Open Then

            Try
                dadatabase.Fill(tabresidente, "codrich")

                conn.Close()
                tabcodrich = tabresidente.Tables("codrich")
                vista = tabcodrich.DefaultView
                DTGupdate.DataSource = tabresidente
                DTGupdate.DataMember = "codrich"
                DTGupdate.ReadOnly = True

                ' Column 0 is hidden and column 1 holds the request code, which controllauguali
                ' and eliminaduplicati read by index.
                DTGupdate.Columns(0).Visible = False
                DTGupdate.Columns(1).HeaderText = "Codice richiesta"

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

        ' If loading failed, this reads the unbound grid's row count.
        conteggio = DTGupdate.RowCount
        TXBresid.Text = conteggio


    End Sub

    ''' <summary>
    ''' Lets the user pick a .mdb file, loads its DATI1 rows into DTGnew with the same layout as
    ''' DTGupdate, and then counts the codes shared with the resident data.
    ''' </summary>
    Private Sub BTTsfoglia_Click(sender As Object, e As EventArgs) Handles BTTsfoglia.Click

        Dim fdlg As New OpenFileDialog()
        fdlg.Title = "Importa"
        fdlg.Filter = "mdb files (*.mdb)|*.mdb"
        fdlg.FilterIndex = 1
        Dim csange As String
        Dim cstring As String
        Dim select1 As String
        Dim conn As OleDbConnection
        Dim dadatabase As OleDbDataAdapter
        Dim tabdati As DataSet
        Dim vista As DataView

        If fdlg.ShowDialog() = DialogResult.OK Then

            TXBfile.Text = fdlg.FileName
            ' Stored for importanuova, which opens this file a second time to read the rows it
            ' merges.
            foglionuovo = System.IO.Path.GetFullPath(fdlg.FileName)

            'importa codici richieste DB nuovo 
            csange = "data source=" & (System.IO.Path.GetFullPath(fdlg.FileName)) & ";"
            cstring = "Provider=Microsoft.Jet.OLEDB.4.0;" & csange & "Persist Security Info=True;Jet OLEDB:Database Password=password;"

            select1 = "SELECT * FROM DATI1"

            conn = New OleDbConnection(cstring)
            dadatabase = New OleDbDataAdapter(select1, conn)
            tabdati = New DataSet("dati")
            Try

                conn.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            If conn.State = ConnectionState.Open Then

                Try
                    dadatabase.Fill(tabdati, "codrich")

                    conn.Close()
                    Dim tablenew As DataTable = tabdati.Tables("codrich")
                    vista = tablenew.DefaultView
                    Dim column As DataColumn = tablenew.Columns(2)
                    DTGnew.DataSource = tabdati
                    DTGnew.DataMember = "codrich"
                    DTGnew.Columns(1).HeaderText = "Codice richiesta"
                    DTGnew.Columns(0).Visible = False
                    DTGnew.ReadOnly = True

                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            End If
        Else
            ' Cancelling the dialog closes the whole form instead of just returning to it.
            Me.Close()
        End If


        Dim conrighe As Integer
        conrighe = DTGnew.RowCount
        TXBnew.Text = conrighe


        'controllo codici richiesta uguali fra dtgnew e dtgupdate
        controllauguali()

        BTTimporta.Enabled = True


    End Sub

    ''' <summary>
    ''' Counts matching code pairs between the grids by comparing each existing code with each new
    ''' one, using their display text. Duplicates count once per pair: existing A,B against new
    ''' B,B,C gives 2.
    ''' </summary>
    Public Sub controllauguali()
        Dim codnew, codupdate As String
        Dim conequa As Integer

        Dim rch As Integer
        Dim rchup As Integer

        rch = DTGnew.Rows.Count
        rchup = DTGupdate.Rows.Count

        For r1 As Integer = 0 To rchup - 1
            codupdate = DTGupdate.Item(1, r1).FormattedValue
            For r As Integer = 0 To rch - 1
                codnew = DTGnew.Item(1, r).FormattedValue
                If codupdate = codnew Then
                    conequa = conequa + 1
                End If

            Next
        Next

        TXBequa.Text = conequa

    End Sub

    ''' <summary>
    ''' Order matters: importanuova needs foglionuovo from the last browse, and it resets the wait
    ''' cursor itself once the table is rewritten.
    ''' </summary>
    Private Sub BTTimporta_Click(sender As Object, e As EventArgs) Handles BTTimporta.Click


        Cursor = Cursors.WaitCursor
        'eliminazione record duplicati
        eliminaduplicati()
        importanuova(foglionuovo)

        ' Clearing the file box re-enables browsing through TXBfile_TextChanged, and import stays
        ' disabled until another file is loaded.
        TXBfile.Text = ""
        BTTsfoglia.Enabled = True
        BTTimporta.Enabled = False


    End Sub
    ''' <summary>
    ''' Compares each existing code with every new code while a progress bar tracks the outer loop.
    ''' </summary>
    Private Sub eliminaduplicati()

        Dim code, codnew As String
        Dim raight As Integer
        Dim rgh As Integer
        Dim vettval As Integer()
        Dim pbar As New ProgressBar

        raight = DTGnew.Rows.Count
        rgh = DTGupdate.Rows.Count

        ' ReDim takes an upper bound, so the array has rgh + 1 slots, one for each existing row
        ' plus one spare.
        ReDim vettval(rgh)

        pbar.Name = "Eliminazione record obsoleti DB esistente"
        pbar.Minimum = 0
        pbar.MarqueeAnimationSpeed = 100
        pbar.Show()

        For r1 As Integer = 0 To rgh - 1
            code = DTGupdate.Item(1, r1).FormattedValue
            ' The division is floating point and the result is rounded to an Integer. With 4 rows,
            ' row 1 gives 25, inside the bar's default 0 to 100 range.
            pbar.Value = (r1 / rgh) * 100
            For r As Integer = 0 To raight - 1
                codnew = DTGnew.Item(1, r).FormattedValue
                If code = codnew Then

                    vettval(r1) = 1

                Else
                    vettval(r1) = 0

                End If
            Next


        Next
        For b As Integer = 0 To (rgh - 1)
            If vettval(b) = 0 Then
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reads both files again, deletes from the resident copy every row whose codrich matches a
    ''' code in DTGnew, and merges in all the new file's rows. It rebinds DTGupdate to the result,
    ''' writes it back with copiaTabres and refreshes the counts.
    ''' </summary>
    Private Sub importanuova(ByVal foglionuovo As String)

        'importa codici richieste DB nuovo e elimina uguali 
        Dim sdati As String = "data source=" & foglionuovo & ";"
        Dim sres As String = "data source=" & (Application.StartupPath & "\R8FG70.MDB") & ";"
        Dim csanuovo As String
        Dim csaesiste As String
        csanuovo = "Provider=Microsoft.Jet.OLEDB.4.0;" & sdati & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        csaesiste = "Provider=Microsoft.Jet.OLEDB.4.0;" & sres & "Persist Security Info=True;Jet OLEDB:Database Password=password;"

        Dim sellecnuovo As String = "SELECT * FROM DATI1"
        Dim conndati As New OleDbConnection(csaesiste)
        ' conndati points at the resident database and connres at the chosen file, so tabdatires
        ' holds existing rows and tabdati holds the new ones.
        Dim connres As New OleDbConnection(csanuovo)
        Dim dadatabasedati As New OleDbDataAdapter(sellecnuovo, conndati)
        ' Only conndati is opened by hand. The adapter on connres opens and closes that connection
        ' by itself during Fill.
        Dim dadatabaseres As New OleDbDataAdapter(sellecnuovo, connres)
        Dim tabdatires As DataSet = New DataSet("dati")
        Dim tabdati As DataSet = New DataSet("dati")


        Try

            conndati.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        If conndati.State = ConnectionState.Open Then

            Try
                dadatabasedati.Fill(tabdatires, "codrich")
                dadatabaseres.Fill(tabdati, "codrich")

                conndati.Close()
                Dim control1 As Integer

                Dim controlstr As String
                control1 = (tabdati.Tables(0)).Rows.Count

                ' The loop bound comes from the freshly read new table, but the codes are read
                ' from DTGnew by the same index. This relies on the grid still showing that file
                ' in the same row order.
                For i As Integer = 0 To control1 - 1 Step 1

                    controlstr = DTGnew.Item(1, i).FormattedValue

                    ' Delete only marks each row as deleted, so the For Each can keep walking the
                    ' collection. AcceptChanges then removes the marked rows before the next code
                    ' is checked.
                    For Each r As DataRow In tabdatires.Tables(0).Rows
                        If r("codrich") = controlstr Then
                            r.Delete()

                        End If
                    Next

                    tabdatires.Tables(0).AcceptChanges()

                Next

                ' With clashing codes already removed, a code present in both files keeps only the
                ' new file's row once the new rows are merged.
                tabdatires.Tables(0).Merge(tabdati.Tables(0))

                Dim tabcodrich As DataTable
                tabcodrich = tabdatires.Tables("codrich")
                Dim vista As DataView
                vista = tabcodrich.DefaultView

                Dim column As DataColumn = tabcodrich.Columns(2)
                ' DTGupdate now shows the merged table, which copiaTabres reads as the content to
                ' store. It must run before copiaTabres.
                DTGupdate.DataSource = tabdatires
                DTGupdate.DataMember = "codrich"
                DTGnew.ReadOnly = True

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If

        ' Runs even when opening the resident file failed. In that case DTGupdate still shows the
        ' rows loaded earlier.
        copiaTabres()

        ' Removing DTGnew's columns clears the new file's display once its rows have been merged.
        DTGnew.Columns.Clear()
        conteggiofinale()
        Cursor = Cursors.Default
    End Sub

    Private Sub BTTchiudi_Click(sender As Object, e As EventArgs) Handles BTTchiudi.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Replaces the whole DATI1 table of the resident database with the rows currently shown in
    ''' DTGupdate. It first runs a DELETE of every row, then sends one parameterized INSERT per grid
    ''' row.
    ''' </summary>
    Public Sub copiaTabres()
        Dim numrighe As Integer
        numrighe = DTGupdate.RowCount
        Dim domanda, c_rich, c_regione, c_provincia, c_comune, c_livello, c_classif, c_declassif, c_nomerich, c_cognomerich, c_codfis, c_qualita, c_intervento, c_denominato, c_destinazione, c_frazione, c_viapiazza, c_civico, c_coordest, c_coordnord, c_fuso, c_dich_1, c_dich_2, c_dich_3, c_dich_4, c_dich_5, c_dich_6, c_dich_7, c_dich_8, c_dich_9, c_allegati, c_responsabile As String
        Dim c_datin As Date
        Dim c_volume, c_superf, c_qcofin, c_contrib, c_cofin, c_importo As Single
        Dim c_indice As Double
        Dim inputdomanda As String

        Dim csanuovo As String = "data source=" & (Application.StartupPath & "\R8FG70.MDB") & ";"
        Dim cstring As String
        cstring = "Provider=Microsoft.Jet.OLEDB.4.0;" & csanuovo & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' The table is emptied before any insert, so a row missing from DTGupdate is not kept.
        Dim delete As String = "DELETE * FROM DATI1"
        Dim connres As OleDbConnection = New OleDbConnection(cstring)
        Dim cmmres As OleDbCommand = New OleDbCommand(delete, connres)

        Try
            connres.Open()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        'esecuzione svotamento tabella

        If connres.State = ConnectionState.Open Then
            Try
                cmmres.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        connres.Close()

        ' The c_ variables outlive each pass. An empty numeric or date cell leaves the previous
        ' row's value in them, but the matching cellavuota check below sends DBNull, so that old
        ' value is never written.
        For i As Integer = 0 To numrighe - 1 Step 1

            c_nomerich = DTGupdate.Item(3, i).FormattedValue
            c_rich = DTGupdate.Item("codrich", i).FormattedValue
            c_regione = DTGupdate.Item("regin", i).FormattedValue
            c_provincia = DTGupdate.Item("provin", i).FormattedValue
            c_comune = DTGupdate.Item("comin", i).FormattedValue
            c_livello = DTGupdate.Item("livello", i).FormattedValue
            c_classif = DTGupdate.Item("classif", i).FormattedValue
            c_declassif = DTGupdate.Item("declassif", i).FormattedValue
            ' FormattedValue is display text, so non-empty dates and numbers are parsed here with the
            ' current culture. They are sent back as CStr text at 909 and 927 to 941, and empty ones as null.
            If Not cellavuota("datin", i) Then c_datin = DTGupdate.Item("datin", i).FormattedValue
            c_nomerich = DTGupdate.Item("Nome", i).FormattedValue
            c_cognomerich = DTGupdate.Item("Cognome", i).FormattedValue
            c_codfis = DTGupdate.Item("codfis", i).FormattedValue
            c_qualita = DTGupdate.Item("qualità", i).FormattedValue
            c_intervento = DTGupdate.Item("intervento", i).FormattedValue
            c_denominato = DTGupdate.Item("denominato", i).FormattedValue
            c_destinazione = DTGupdate.Item("destinazione", i).FormattedValue
            c_frazione = DTGupdate.Item("frazione", i).FormattedValue
            c_viapiazza = DTGupdate.Item("viapiazza", i).FormattedValue
            c_civico = DTGupdate.Item("civico", i).FormattedValue
            c_coordest = DTGupdate.Item("e", i).FormattedValue
            c_coordnord = DTGupdate.Item("n", i).FormattedValue
            c_fuso = DTGupdate.Item("fuso", i).FormattedValue
            c_dich_1 = DTGupdate.Item("dich_1", i).FormattedValue
            If Not cellavuota("volume", i) Then c_volume = DTGupdate.Item("volume", i).FormattedValue
            If Not cellavuota("superficie", i) Then c_superf = DTGupdate.Item("superficie", i).FormattedValue
            c_dich_2 = DTGupdate.Item("dich_2", i).FormattedValue
            If Not cellavuota("indice", i) Then c_indice = DTGupdate.Item("indice", i).FormattedValue
            c_dich_3 = DTGupdate.Item("dich_3", i).FormattedValue
            c_dich_4 = DTGupdate.Item("dich_4", i).FormattedValue
            c_dich_5 = DTGupdate.Item("dich_5", i).FormattedValue
            c_dich_6 = DTGupdate.Item("dich_6", i).FormattedValue
            c_dich_7 = DTGupdate.Item("dich_7", i).FormattedValue
            c_dich_8 = DTGupdate.Item("dich_8", i).FormattedValue
            c_dich_9 = DTGupdate.Item("dich_9", i).FormattedValue
            If Not cellavuota("quotacofinan", i) Then c_qcofin = DTGupdate.Item("quotacofinan", i).FormattedValue
            If Not cellavuota("contributo", i) Then c_contrib = DTGupdate.Item("contributo", i).FormattedValue
            If Not cellavuota("cofinanziamento", i) Then c_cofin = DTGupdate.Item("cofinanziamento", i).FormattedValue
            If Not cellavuota("importo", i) Then c_importo = DTGupdate.Item("importo", i).FormattedValue
            c_allegati = DTGupdate.Item("allegati", i).FormattedValue
            c_responsabile = DTGupdate.Item("responsabile", i).FormattedValue

            ' The 39 question marks match the 39 columns listed. OleDb binds parameters by
            ' position, not name, so the AddWithValue calls below must follow the column order
            ' exactly.
            inputdomanda = "INSERT into DATI1 (codrich,regin,provin,comin,datin,livello,classif,declassif,Nome,Cognome,codfis,qualità,intervento,denominato,destinazione,frazione,viapiazza,civico,e,n,fuso,dich_1,volume,superficie,dich_2,indice,dich_3,dich_4,dich_5,dich_6,dich_7,dich_8,dich_9,quotacofinan,contributo,cofinanziamento,importo,allegati,responsabile) SELECT " & String.Join(",", Enumerable.Repeat("?", 39))

            Dim cmmnew As OleDbCommand = New OleDbCommand(inputdomanda, connres)
            cmmnew.Parameters.AddWithValue("@codrich", c_rich)
            cmmnew.Parameters.AddWithValue("@regin", Trim(c_regione))
            cmmnew.Parameters.AddWithValue("@provin", Trim(c_provincia))
            cmmnew.Parameters.AddWithValue("@comin", Trim(c_comune))
            ' An empty cell becomes a database null. Otherwise the parsed date is sent back as
            ' text in the current culture's format.
            cmmnew.Parameters.AddWithValue("@datin", If(cellavuota("datin", i), CObj(DBNull.Value), CStr(c_datin)))
            cmmnew.Parameters.AddWithValue("@livello", c_livello)
            cmmnew.Parameters.AddWithValue("@classif", c_classif)
            cmmnew.Parameters.AddWithValue("@declassif", c_declassif)
            cmmnew.Parameters.AddWithValue("@Nome", Trim(c_nomerich))
            cmmnew.Parameters.AddWithValue("@Cognome", Trim(c_cognomerich))
            cmmnew.Parameters.AddWithValue("@codfis", c_codfis)
            cmmnew.Parameters.AddWithValue("@qualita", c_qualita)
            cmmnew.Parameters.AddWithValue("@intervento", c_intervento)
            cmmnew.Parameters.AddWithValue("@denominato", Trim(c_denominato))
            cmmnew.Parameters.AddWithValue("@destinazione", Trim(c_destinazione))
            cmmnew.Parameters.AddWithValue("@frazione", Trim(c_frazione))
            cmmnew.Parameters.AddWithValue("@viapiazza", Trim(c_viapiazza))
            cmmnew.Parameters.AddWithValue("@civico", c_civico)
            cmmnew.Parameters.AddWithValue("@e", c_coordest)
            cmmnew.Parameters.AddWithValue("@n", c_coordnord)
            cmmnew.Parameters.AddWithValue("@fuso", c_fuso)
            cmmnew.Parameters.AddWithValue("@dich_1", c_dich_1)
            cmmnew.Parameters.AddWithValue("@volume", If(cellavuota("volume", i), CObj(DBNull.Value), CStr(c_volume)))
            cmmnew.Parameters.AddWithValue("@superficie", If(cellavuota("superficie", i), CObj(DBNull.Value), CStr(c_superf)))
            cmmnew.Parameters.AddWithValue("@dich_2", c_dich_2)
            cmmnew.Parameters.AddWithValue("@indice", If(cellavuota("indice", i), CObj(DBNull.Value), CStr(c_indice)))
            cmmnew.Parameters.AddWithValue("@dich_3", c_dich_3)
            cmmnew.Parameters.AddWithValue("@dich_4", c_dich_4)
            cmmnew.Parameters.AddWithValue("@dich_5", c_dich_5)
            cmmnew.Parameters.AddWithValue("@dich_6", c_dich_6)
            cmmnew.Parameters.AddWithValue("@dich_7", c_dich_7)
            cmmnew.Parameters.AddWithValue("@dich_8", c_dich_8)
            cmmnew.Parameters.AddWithValue("@dich_9", c_dich_9)
            cmmnew.Parameters.AddWithValue("@quotacofinan", If(cellavuota("quotacofinan", i), CObj(DBNull.Value), CStr(c_qcofin)))
            cmmnew.Parameters.AddWithValue("@contributo", If(cellavuota("contributo", i), CObj(DBNull.Value), CStr(c_contrib)))
            cmmnew.Parameters.AddWithValue("@cofinanziamento", If(cellavuota("cofinanziamento", i), CObj(DBNull.Value), CStr(c_cofin)))
            cmmnew.Parameters.AddWithValue("@importo", If(cellavuota("importo", i), CObj(DBNull.Value), CStr(c_importo)))
            cmmnew.Parameters.AddWithValue("@allegati", c_allegati)
            cmmnew.Parameters.AddWithValue("@responsabile", Trim(c_responsabile))

            Try
                ' The connection is opened and closed around each single insert. A failure shows a
                ' message for that row and the loop moves on to the next.
                connres.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            If connres.State = ConnectionState.Open Then
                Try
                    cmmnew.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try

            End If
            connres.Close()

        Next

    End Sub
    ''' <summary>
    ''' True when a cell's display text is empty, which covers both null values and blank text.
    ''' </summary>
    Private Function cellavuota(ByVal colonna As String, ByVal riga As Integer) As Boolean
        Return CStr(DTGupdate.Item(colonna, riga).FormattedValue) = ""
    End Function
    ''' <summary>
    ''' Zeroes the shared-code box, since the duplicates are gone after import, and shows the row
    ''' counts of both grids as they stand after the import.
    ''' </summary>
    Private Sub conteggiofinale()
        TXBequa.Text = "0"
        TXBnew.Text = ""
        TXBresid.Text = ""
        TXBnew.Text = DTGnew.RowCount
        TXBresid.Text = DTGupdate.RowCount
    End Sub

End Class
