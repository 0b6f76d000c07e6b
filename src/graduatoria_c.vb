' Lets the user pick a region, province or comune from lookup tables in CLASS.MDB. It loads the
' matching requests from R8FG79.MDB into the grid, ranks them by score, and marks which ones fit
' within a regional budget the user types in. The three combo boxes cascade: each Click reloads
' that list from the selection above it and clears the lists below. Grid column positions 0 to 8
' follow the SELECT column order, and the view, ranking, budget, save and PDF code all read cells
' by those positions, so they must stay in step. Buttons unlock in sequence: viewing enables
' ranking, ranking enables saving and budget marking, and saving enables printing. Saving copies
' the grid rows into GRADUATORIA in R8FG90.MDB, and printing writes them to a PDF under the
' startup folder and opens it.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Public Class graduatoria_c
    ''' <summary>
    ''' Full path of the PDF most recently written by stampaPDF, which sets it and then opens the
    ''' file from it.
    ''' </summary>
    Public sfilestr As String


    Private Sub Graduatorie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the same user name as the main form's status label.
        TLSnomeutente.Text = main.TLSnomeutente.Text
    End Sub

    ''' <summary>
    ''' Closing this window turns the main form's toolbar and menu commands back on.
    ''' </summary>
    Private Sub Graduatorie_FormClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosed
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
    ''' The region list is rebuilt from the database on every click, not only once at load.
    ''' </summary>
    Private Sub CMBregione_MouseClick(sender As Object, e As EventArgs) Handles CMBregione.Click
        preregione()

    End Sub

    ''' <summary>
    ''' Rebuilds the province list for whatever region text is current at the moment of the click.
    ''' </summary>
    Private Sub CMBprovincia_Mouseclick(sender As Object, e As EventArgs) Handles CMBprovincia.Click

        preprovincia()

    End Sub

    ''' <summary>
    ''' Rebuilds the comune list for the province text current at the moment of the click.
    ''' </summary>
    Private Sub CMBcomune_mouseclick(sender As Object, e As EventArgs) Handles CMBcomune.Click

        precomune()

    End Sub

    ''' <summary>
    ''' Fills the region combo from the nomeregione table, sorted by name, and resets both lower
    ''' levels.
    ''' </summary>
    Private Sub preregione()
        ' Clearing the province and comune lists and text first prevents a province or comune from
        ' an earlier region staying selected under a new one.
        CMBregione.Items.Clear()
        CMBprovincia.Items.Clear()
        CMBcomune.Items.Clear()
        CMBprovincia.Text = ""
        CMBcomune.Text = ""

        Dim connessione As OleDb.OleDbConnection
        Dim stringadb As String
        Dim stringaconnessione As String
        Dim comando As OleDb.OleDbCommand
        Dim stringacomando As String
        Dim stringadb2 As String
        Dim risultato As OleDb.OleDbDataReader

        stringadb2 = "data source=" & System.Windows.Forms.Application.StartupPath & "\CLASS.MDB;"
        stringadb = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringadb2 & "Persist Security Info=False"
        stringacomando = " SELECT Regione FROM nomeregione ORDER by Regione"
        connessione = New OleDb.OleDbConnection(stringadb)
        comando = New OleDb.OleDbCommand(stringacomando, connessione)
        ' If Open fails, the message is shown and the connection stays closed, so the If below
        ' skips the query. The Close at the end has no effect on a closed connection.
        Try
            connessione.Open()
        Catch eccezione As Exception
            MessageBox.Show(eccezione.Message)

        End Try
        If connessione.State = ConnectionState.Open Then
            Try
                risultato = comando.ExecuteReader()
                ' Adds the first selected field of each row. A null Regione makes GetString throw;
                ' the Catch reports it and keeps the entries already added.
                While risultato.Read()

                    CMBregione.Items.Add(risultato.GetString(0))
                End While
            Catch eccezione As Exception
                MessageBox.Show(eccezione.Message)
            End Try
        End If
        connessione.Close()
    End Sub

    ''' <summary>
    ''' Fills the province combo with the provinces whose Regione equals the region combo text, then
    ''' resets the comune level.
    ''' </summary>
    Private Sub preprovincia()
        CMBprovincia.Items.Clear()
        CMBcomune.Items.Clear()
        CMBcomune.Text = ""

        Dim connessione As OleDb.OleDbConnection
        Dim stringadb As String
        Dim stringaconnessione As String
        Dim comando As OleDb.OleDbCommand
        Dim stringacomando As String
        Dim stringadb2 As String
        Dim risultato As OleDb.OleDbDataReader

        stringadb2 = "data source=" & System.Windows.Forms.Application.StartupPath & "\CLASS.MDB;"
        stringadb = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringadb2 & "Persist Security Info=False"
        ' OleDb parameters are positional, so the "?" name given below is ignored and only the
        ' order of the values matters.
        stringacomando = " SELECT Provincia,Regione FROM nomeprovince WHERE Regione = ? ORDER by Provincia"

        connessione = New OleDb.OleDbConnection(stringadb)
        comando = New OleDb.OleDbCommand(stringacomando, connessione)
        ' Unlike the other lookups, the region text is passed without Trim, so it must match the
        ' stored value exactly, spaces included.
        comando.Parameters.AddWithValue("?", CMBregione.Text)
        Try
            connessione.Open()
        Catch eccezione As Exception
            MessageBox.Show(eccezione.Message)

        End Try
        If connessione.State = ConnectionState.Open Then
            Try
                risultato = comando.ExecuteReader()
                While risultato.Read()
                    CMBprovincia.Items.Add(risultato.GetString(0))

                End While
            Catch eccezione As Exception
                MessageBox.Show(eccezione.Message)
            End Try
        End If
        connessione.Close()
    End Sub


    ''' <summary>
    ''' Fills the comune combo from the CLASS table for the trimmed province text.
    ''' </summary>
    Private Sub precomune()

        CMBcomune.Items.Clear()


        Dim connessione As OleDb.OleDbConnection
        Dim stringadb As String
        Dim stringaconnessione As String
        Dim comando As OleDb.OleDbCommand
        Dim stringacomando As String
        Dim stringadb2 As String
        Dim risultato As OleDb.OleDbDataReader

        stringadb2 = "data source=" & System.Windows.Forms.Application.StartupPath & "\CLASS.MDB;"
        stringadb = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringadb2 & "Persist Security Info=False"

        ' Provincia is selected as well, but only the second field (Comune, read by index 1 below)
        ' goes into the list.
        stringacomando = " SELECT Provincia,Comune FROM CLASS WHERE Provincia = ? " & "ORDER by Comune"

        connessione = New OleDb.OleDbConnection(stringadb)
        comando = New OleDb.OleDbCommand(stringacomando, connessione)
        comando.Parameters.AddWithValue("?", Trim(CMBprovincia.Text))
        Try
            connessione.Open()

        Catch eccezione As Exception
            MessageBox.Show(eccezione.Message)


        End Try
        If connessione.State = ConnectionState.Open Then
            Try
                risultato = comando.ExecuteReader()
                While risultato.Read()
                    CMBcomune.Items.Add(risultato.GetString(1))

                End While
            Catch eccezione As Exception
                MessageBox.Show(eccezione.Message)
            End Try
        End If
        connessione.Close()
    End Sub
    ''' <summary>
    ''' Picks the narrowest filter that has a value. With province and comune both blank it filters
    ''' by region. With only the comune blank it filters by province. Otherwise it filters by
    ''' comune, even if the province is blank.
    ''' </summary>
    Private Sub BTTvisualizza_Click(sender As System.Object, e As System.EventArgs) Handles BTTvisualizza.Click

        If CMBprovincia.Text = "" And CMBcomune.Text = "" Then
            visualizzaRegione()
        Else
            If CMBcomune.Text = "" Then
                visualizzaProvincia()
            Else
                visualizzaComune()
            End If

        End If
        ' Ranking becomes available once a view has been requested, whether or not it loaded rows.
        BTTgraduatoria.Enabled = True

    End Sub


    ''' <summary>
    ''' When the main form's comune box is empty, the province and comune selections are reset as
    ''' well. Otherwise only the grid columns are removed.
    ''' </summary>
    Private Sub BTTannulla2_Click(sender As System.Object, e As System.EventArgs) Handles BTTannulla.Click
        If main.TXBcomune.Text = "" Then
            CMBprovincia.Text = ""
            CMBcomune.Text = ""
            DTGrichieste.Columns.Clear()

        Else
            DTGrichieste.Columns.Clear()
        End If
        ' With no columns there is nothing to rank until the next view.
        BTTgraduatoria.Enabled = False
    End Sub


    ''' <summary>
    ''' Loads the requests whose regin matches the region combo into the grid, labels the columns
    ''' and turns off header sorting. visualizzaProvincia and visualizzaComune repeat these steps,
    ''' filtering on provin and comin instead.
    ''' </summary>
    Private Sub visualizzaRegione()

        Dim nomedb As String = "R8FG79.MDB"
        Dim connessione As OleDb.OleDbConnection
        Dim totali As OleDb.OleDbDataAdapter
        Dim insiemedati As DataSet
        Dim vista As DataView
        Dim provenienza As String
        Dim provenienza2 As String
        Dim comando As String

        provenienza2 = "data source=" & System.Windows.Forms.Application.StartupPath & "\" & nomedb & ";"

        provenienza = "Provider=Microsoft.Jet.OLEDB.4.0;" & provenienza2 & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' The order of these nine columns sets the grid column indexes 0 to 8 used throughout the
        ' form. Adding or reordering fields shifts every Columns(n) and Item(n, row) lookup.
        comando = "SELECT codrich,Cognome,Nome,regin,provin,comin,scelta,punteggioscelto,interventoscelto FROM DATI1 WHERE regin = ?"
        connessione = New OleDb.OleDbConnection(provenienza)
        totali = New OleDb.OleDbDataAdapter(comando, connessione)
        totali.SelectCommand.Parameters.AddWithValue("?", Trim(CMBregione.Text))


        ' The DataSet and its single table share the name "regin", and that table name is then
        ' used as the grid's DataMember.
        insiemedati = New DataSet("regin")
        Try
            connessione.Open()
        Catch eccezione As Exception
            MessageBox.Show(eccezione.Message)

        End Try
        If connessione.State = ConnectionState.Open Then

            Try
                ' Fill runs on the already-open connection and leaves it open, so it is closed
                ' right after. The second Close further down covers the case where this Try fails.
                totali.Fill(insiemedati, "regin")
                connessione.Close()
                Dim tabella As DataTable = insiemedati.Tables("regin")
                vista = tabella.DefaultView
                ' Binding to the DataSet plus a DataMember makes the grid generate one column per
                ' selected field, in SELECT order.
                DTGrichieste.DataSource = insiemedati
                DTGrichieste.DataMember = "regin"

                ' Maps grid columns to fields: 6 holds scelta shown as Intervento, 7 holds
                ' punteggioscelto shown as Punteggio, and 8 holds interventoscelto shown as
                ' Contributo. Columns 3 and 4, region and province, are hidden.
                DTGrichieste.Columns(0).HeaderText = "Codice richiesta"
                DTGrichieste.Columns(1).HeaderText = "Cognome"
                DTGrichieste.Columns(2).HeaderText = "Nome"
                DTGrichieste.Columns(3).Visible = False
                DTGrichieste.Columns(4).Visible = False
                DTGrichieste.Columns(5).HeaderText = "Comune"
                DTGrichieste.Columns(6).HeaderText = "Intervento"
                DTGrichieste.Columns(7).HeaderText = "Punteggio"
                DTGrichieste.Columns(8).HeaderText = "Contributo"

                ' Header clicks cannot reorder the rows, so the row order seen and saved comes
                ' only from the sort done by the ranking button.
                DTGrichieste.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(8).SortMode = DataGridViewColumnSortMode.NotSortable

            Catch scarico As Exception

                MessageBox.Show(scarico.Message)
            End Try
        End If


        connessione.Close()
        ' Leaves no row highlighted, so the budget colouring applied later is not hidden by the
        ' selection colour.
        DTGrichieste.ClearSelection()

    End Sub

    ''' <summary>
    ''' Same steps as visualizzaRegione, filtered on provin with the trimmed province text. DataSet
    ''' and table are named "provin".
    ''' </summary>
    Private Sub visualizzaProvincia()

        Dim nomedb As String = "R8FG79.MDB"
        Dim connessione As OleDb.OleDbConnection
        Dim totali As OleDb.OleDbDataAdapter
        Dim insiemedati As DataSet
        Dim vista As DataView
        Dim provenienza As String
        Dim provenienza2 As String
        Dim comando As String

        provenienza2 = "data source=" & System.Windows.Forms.Application.StartupPath & "\" & nomedb & ";"

        provenienza = "Provider=Microsoft.Jet.OLEDB.4.0;" & provenienza2 & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        comando = "SELECT codrich,Cognome,Nome,regin,provin,comin,scelta,punteggioscelto,interventoscelto FROM DATI1 WHERE provin = ?"
        connessione = New OleDb.OleDbConnection(provenienza)
        totali = New OleDb.OleDbDataAdapter(comando, connessione)
        totali.SelectCommand.Parameters.AddWithValue("?", Trim(CMBprovincia.Text))


        insiemedati = New DataSet("provin")
        Try
            connessione.Open()
        Catch eccezione As Exception
            MessageBox.Show(eccezione.Message)

        End Try
        If connessione.State = ConnectionState.Open Then

            Try
                totali.Fill(insiemedati, "provin")
                connessione.Close()
                Dim tabella As DataTable = insiemedati.Tables("provin")
                vista = tabella.DefaultView
                DTGrichieste.DataSource = insiemedati
                DTGrichieste.DataMember = "provin"


                DTGrichieste.Columns(0).HeaderText = "Codice richiesta"
                DTGrichieste.Columns(1).HeaderText = "Cognome"
                DTGrichieste.Columns(2).HeaderText = "Nome"
                DTGrichieste.Columns(3).Visible = False
                DTGrichieste.Columns(4).Visible = False
                DTGrichieste.Columns(5).HeaderText = "Comune"
                DTGrichieste.Columns(6).HeaderText = "Intervento"
                DTGrichieste.Columns(7).HeaderText = "Punteggio"
                DTGrichieste.Columns(8).HeaderText = "Contributo"

                DTGrichieste.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(8).SortMode = DataGridViewColumnSortMode.NotSortable

            Catch scarico As Exception

                MessageBox.Show(scarico.Message)
            End Try
        End If


        connessione.Close()
        DTGrichieste.ClearSelection()

    End Sub

    ''' <summary>
    ''' Same steps as visualizzaRegione, filtered on comin with the trimmed comune text. DataSet and
    ''' table are named "comin".
    ''' </summary>
    Private Sub visualizzaComune()

        Dim nomedb As String = "R8FG79.MDB"
        Dim connessione As OleDb.OleDbConnection
        Dim totali As OleDb.OleDbDataAdapter
        Dim insiemedati As DataSet
        Dim vista As DataView
        Dim provenienza As String
        Dim provenienza2 As String
        Dim comando As String

        provenienza2 = "data source=" & System.Windows.Forms.Application.StartupPath & "\" & nomedb & ";"

        provenienza = "Provider=Microsoft.Jet.OLEDB.4.0;" & provenienza2 & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        comando = "SELECT codrich,Cognome,Nome,regin,provin,comin,scelta,punteggioscelto,interventoscelto FROM DATI1 WHERE comin = ?"
        connessione = New OleDb.OleDbConnection(provenienza)
        totali = New OleDb.OleDbDataAdapter(comando, connessione)
        totali.SelectCommand.Parameters.AddWithValue("?", Trim(CMBcomune.Text))


        insiemedati = New DataSet("comin")
        Try
            connessione.Open()
        Catch eccezione As Exception
            MessageBox.Show(eccezione.Message)

        End Try
        If connessione.State = ConnectionState.Open Then

            Try
                totali.Fill(insiemedati, "comin")
                connessione.Close()
                Dim tabella As DataTable = insiemedati.Tables("comin")
                vista = tabella.DefaultView
                DTGrichieste.DataSource = insiemedati
                DTGrichieste.DataMember = "comin"
                DTGrichieste.Columns(0).HeaderText = "Codice richiesta"
                DTGrichieste.Columns(1).HeaderText = "Cognome"
                DTGrichieste.Columns(2).HeaderText = "Nome"
                DTGrichieste.Columns(3).Visible = False
                DTGrichieste.Columns(4).Visible = False
                DTGrichieste.Columns(5).HeaderText = "Comune"
                DTGrichieste.Columns(6).HeaderText = "Intervento"
                DTGrichieste.Columns(7).HeaderText = "Punteggio"
                DTGrichieste.Columns(8).HeaderText = "Contributo"

                DTGrichieste.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(8).SortMode = DataGridViewColumnSortMode.NotSortable

            Catch scarico As Exception

                MessageBox.Show(scarico.Message)
            End Try
        End If


        connessione.Close()
        DTGrichieste.ClearSelection()

    End Sub


    ''' <summary>
    ''' Ranks the requests by column 7 (Punteggio), highest first. Saving and budget marking are
    ''' enabled only after this, so they work on the ranked order.
    ''' </summary>
    Private Sub BTTgraduatoria_Click(sender As System.Object, e As System.EventArgs) Handles BTTgraduatoria.Click

        DTGrichieste.Sort(DTGrichieste.Columns(7), System.ComponentModel.ListSortDirection.Descending)
        BTTsalva.Enabled = True
        BTTammessi.Enabled = True

    End Sub
    ''' <summary>
    ''' Validates the budget text, clears the old colouring, then marks the rows that fit the
    ''' budget.
    ''' </summary>
    Private Sub BTTammessi_Click(sender As System.Object, e As System.EventArgs) Handles BTTammessi.Click

        Try
            Dim contributot As Double
            ' Used only as a check: text that cannot be converted to Double throws and shows the
            ' prompt to enter the regional contribution. Any exception raised inside
            ' sommacontributo shows the same prompt.
            contributot = CDbl(TXBcontributo.Text)
            ' Resets the grid-wide row colour first, so rows that sommacontributo does not mark
            ' show white.
            cancella_selezione()
            sommacontributo()
            DTGrichieste.Refresh() ' Mono does not repaint a row whose colour changed.

        Catch Eccezione As Exception
            MessageBox.Show("Inserire il contributo regionale")
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then saves every grid row to GRADUATORIA. The wait cursor set here is
    ''' reset at the end of salgrad_c.
    ''' </summary>
    Private Sub BTTsalva_Click(sender As System.Object, e As System.EventArgs) Handles BTTsalva.Click


        If MessageBox.Show("Salvare i dati inseriti?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign) = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            salgrad_c()
        End If
        ' Printing is enabled whether the user pressed OK or Cancel.
        BTTstampa2.Enabled = True
    End Sub

    ''' <summary>
    ''' For each grid row in its current order, deletes any GRADUATORIA record with the same request
    ''' code and inserts the row again. Saving twice therefore replaces records instead of
    ''' duplicating them.
    ''' </summary>
    Private Sub salgrad_c()

        Dim coda As String
        Dim nome As String
        Dim cognomec As String
        Dim comunec As String
        Dim interventoc As String
        Dim contributoc As Single
        Dim scorec As Single

        Dim connessione As OleDb.OleDbConnection
        Dim stringadb As String
        Dim comando As OleDb.OleDbCommand
        Dim comando2 As OleDb.OleDbCommand
        Dim comandostring As String
        Dim comandostring2 As String
        Dim stringadb2 As String
        Dim risultato As OleDb.OleDbDataReader

        Dim numero As Integer
        ' RowCount is read once, so the loop covers the rows present at the start.
        numero = DTGrichieste.RowCount

        For miadato As Integer = 0 To numero - 1

            ' Cells are read as displayed text. Column 1 (Cognome) goes into nome and column 2
            ' (Nome) into cognomec, and the INSERT below puts them back into Cognome and Nome in
            ' that order.
            coda = CStr(DTGrichieste.Item(0, miadato).FormattedValue)
            nome = CStr(DTGrichieste.Item(1, miadato).FormattedValue)
            cognomec = CStr(DTGrichieste.Item(2, miadato).FormattedValue)
            comunec = CStr(DTGrichieste.Item(5, miadato).FormattedValue)
            interventoc = CStr(DTGrichieste.Item(6, miadato).FormattedValue)
            ' Score and contribution go through Single and back to text in the current culture,
            ' for example the cell "12,5" becomes 12.5 and is stored as "12,5" under an Italian
            ' culture. These conversions sit outside the Try, so non-numeric text raises an error
            ' here instead of showing a message.
            scorec = CSng(DTGrichieste.Item(7, miadato).FormattedValue)
            contributoc = CSng(DTGrichieste.Item(8, miadato).FormattedValue)

            stringadb2 = "data source=" & System.Windows.Forms.Application.StartupPath & "\R8FG90.MDB;"
            stringadb = "Provider=Microsoft.Jet.OLEDB.4.0;" & stringadb2 & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
            comandostring = "DELETE FROM GRADUATORIA WHERE codrich = ?"
            comandostring2 = "INSERT into GRADUATORIA (codrich,Cognome,Nome,comin,scelta,punteggioscelto,interventoscelto) " & "VALUES (?, ?, ?, ?, ?, ?, ?)"

            ' Each row opens and closes its own connection.
            connessione = New OleDb.OleDbConnection(stringadb)
            comando = New OleDb.OleDbCommand(comandostring, connessione)
            comando.Parameters.AddWithValue("?", coda)
            comando2 = New OleDb.OleDbCommand(comandostring2, connessione)
            ' The seven values must be added in the same order as the seven "?" marks, because
            ' OleDb binds them by position.
            comando2.Parameters.AddWithValue("?", coda)
            comando2.Parameters.AddWithValue("?", Trim(nome))
            comando2.Parameters.AddWithValue("?", Trim(cognomec))
            comando2.Parameters.AddWithValue("?", Trim(comunec))
            comando2.Parameters.AddWithValue("?", interventoc)
            comando2.Parameters.AddWithValue("?", CStr(scorec))
            comando2.Parameters.AddWithValue("?", CStr(contributoc))
            Try
                connessione.Open()
            Catch errore As Exception
                MessageBox.Show(errore.Message)

            End Try
            If connessione.State = ConnectionState.Open Then
                Try
                    ' The delete runs first, so the insert never collides with an earlier copy of
                    ' the same codrich.
                    comando.ExecuteNonQuery()
                    comando2.ExecuteNonQuery()
                Catch errore As Exception
                    MessageBox.Show(errore.Message)
                End Try
            End If

            connessione.Close()

        Next
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BTTchiudi2_Click(sender As System.Object, e As System.EventArgs) Handles BTTchiudi2.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints once; the button stays off until the next save enables it.
    ''' </summary>
    Private Sub BTTstampa2_Click(sender As System.Object, e As System.EventArgs) Handles BTTstampa2.Click
        invia_stampa()
        BTTstampa2.Enabled = False
    End Sub

    ''' <summary>
    ''' Ensures the graduatoria_regionale_c folder exists under the startup path, then writes the
    ''' PDF into it.
    ''' </summary>
    Private Sub invia_stampa()

        Dim miodocumento As New iTextSharp.text.Document


        Dim mioPath As String
        mioPath = Application.StartupPath() & "\"

        If Directory.Exists(mioPath & "graduatoria_regionale_c") = True Then

            stampaPDF()
        Else

            Directory.CreateDirectory(mioPath & "graduatoria_regionale_c")
            stampaPDF()

        End If

    End Sub
    ''' <summary>
    ''' Writes an A4 PDF with a title block, a header row and one table row per grid row, in the
    ''' grid's current order, then opens it with the shell's default program.
    ''' </summary>
    Sub stampaPDF()

        Dim miodocumento As New iTextSharp.text.Document(PageSize.A4, 30, 30, 30, 20)
        Dim dataodierna As Date
        Dim dataodierna2 As String
        Dim celltestata As PdfPCell
        Dim cellmiadata As PdfPCell
        Dim province As String
        Dim comuni As String
        Dim cognome As String
        Dim nome As String
        Dim richiesta As String
        Dim interventoa As String
        Dim punteggioa As String
        Dim contributoa As String
        dataodierna = Date.Today
        ' The culture's short date text has "/" replaced by "-" so it can be part of a file name,
        ' for example a date shown as dd/MM/yyyy becomes dd-MM-yyyy.
        dataodierna2 = Trim(Replace(CStr(dataodierna), "/", "-"))

        province = Me.CMBregione.Text


        Dim mioPath As String = Application.StartupPath() & "\"
        ' The name is region plus date. FileMode.Create below overwrites an earlier file for the
        ' same region on the same day.
        Me.sfilestr = mioPath & "graduatoria_regionale_c\" & Me.CMBregione.Text & " - " & dataodierna2 & ".pdf"


        ' The writer must be attached before Open, and Close below flushes the file; Process.Start
        ' opens it only after that. Closing the document does not close this stream
        ' (iTextSharp.LGPLv2.Core), so it is closed after the document.
        Dim flusso As New FileStream(sfilestr, FileMode.Create)
        PdfWriter.GetInstance(miodocumento, flusso)
        miodocumento.Open()

        ' One-column table used as a title block. Its white borders are invisible on the white
        ' page.
        Dim miatesta As New PdfPTable(1)


        With miatesta

            .WidthPercentage = 100
            ' Marks the first row as a header row, which iTextSharp repeats if the table splits
            ' across pages.
            .HeaderRows = 1

            celltestata = New PdfPCell(New Paragraph("Regione " & Me.CMBregione.Text & " - " & dataodierna2, FontFactory.GetFont("Helvetica-Bold", 8)))
            celltestata.Padding = 2

            celltestata.BorderColor = New BaseColor(255, 255, 255)
            celltestata.HorizontalAlignment = Element.ALIGN_CENTER
            celltestata.VerticalAlignment = Element.ALIGN_MIDDLE
            .AddCell(celltestata)
            celltestata = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 6)))

            celltestata.HorizontalAlignment = Element.ALIGN_CENTER
            celltestata.VerticalAlignment = Element.ALIGN_MIDDLE
            celltestata.BorderColor = New BaseColor(255, 255, 255)
            .AddCell(celltestata)
        End With
        miodocumento.Add(miatesta)

        ' Second title block holding the legal reference and the GRADUATORIA REGIONALE heading.
        Dim miatesta2 As New PdfPTable(1)
        With miatesta2
            .WidthPercentage = 100
            cellmiadata = New PdfPCell(New Phrase("Attuazione dell’articolo 11 del decreto legge 28 aprile 2009 n. 39, convertito, con modificazioni, dalla legge 24 giugno 2009, n. 77, O.C.D.P.C. n. 344 del 09/05/2016", FontFactory.GetFont("Helvetica-Bold", 8)))
            cellmiadata.Padding = 5
            ' Leading of 3 points plus 1 times the font size.
            cellmiadata.SetLeading(3, 1)
            cellmiadata.BorderColor = New BaseColor(255, 255, 255)
            cellmiadata.HorizontalAlignment = Element.ALIGN_CENTER
            cellmiadata.VerticalAlignment = Element.ALIGN_MIDDLE
            .AddCell(cellmiadata)
            cellmiadata = New PdfPCell(New Phrase("GRADUATORIA REGIONALE", FontFactory.GetFont("Helvetica-Bold", 14)))
            cellmiadata.SetLeading(3, 1)
            cellmiadata.BorderColor = New BaseColor(255, 255, 255)
            cellmiadata.HorizontalAlignment = Element.ALIGN_CENTER
            cellmiadata.VerticalAlignment = Element.ALIGN_MIDDLE
            .AddCell(cellmiadata)
            cellmiadata = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 12)))
            cellmiadata.SetLeading(3, 1)
            cellmiadata.BorderColor = New BaseColor(255, 255, 255)
            cellmiadata.HorizontalAlignment = Element.ALIGN_CENTER
            cellmiadata.VerticalAlignment = Element.ALIGN_MIDDLE
            .AddCell(cellmiadata)

        End With
        miodocumento.Add(miatesta2)

        ' The header table uses 10 columns so widths can be set through Colspan. The spans
        ' 3+1+1+2+1+1+1 add up to exactly 10, so each set of headers fills one row.
        Dim mioboxa As New PdfPTable(10)
        With mioboxa

            .WidthPercentage = 100

            cellmiadata = New PdfPCell(New Phrase("RICHIESTE", FontFactory.GetFont("Helvetica-Bold", 10)))
            cellmiadata.BorderColor = New BaseColor(0, 0, 0)
            cellmiadata.BorderWidth = 0.5!
            cellmiadata.BackgroundColor = New BaseColor(141, 179, 226)
            ' The RICHIESTE band spans all ten columns.
            cellmiadata.Colspan = 10
            cellmiadata.Rowspan = 1
            cellmiadata.HorizontalAlignment = Element.ALIGN_CENTER
            cellmiadata.VerticalAlignment = Element.ALIGN_MIDDLE
            cellmiadata.PaddingBottom = 5
            .AddCell(cellmiadata)

            cellmiadata = New PdfPCell(New Phrase("Codice richiesta", FontFactory.GetFont("Helvetica-Bold", 7)))
            cellmiadata.BorderColor = New BaseColor(0, 0, 0)
            cellmiadata.BorderWidth = 0.5!
            cellmiadata.HorizontalAlignment = Element.ALIGN_CENTER
            cellmiadata.VerticalAlignment = Element.ALIGN_MIDDLE
            cellmiadata.PaddingBottom = 5
            cellmiadata.Colspan = 3
            cellmiadata.BackgroundColor = New BaseColor(198, 217, 241)
            .AddCell(cellmiadata)

            cellmiadata = New PdfPCell(New Phrase("Cognome", FontFactory.GetFont("Helvetica-Bold", 7)))
            cellmiadata.BorderColor = New BaseColor(0, 0, 0)
            cellmiadata.BorderWidth = 0.5!
            cellmiadata.HorizontalAlignment = Element.ALIGN_CENTER
            cellmiadata.VerticalAlignment = Element.ALIGN_MIDDLE
            cellmiadata.PaddingBottom = 5
            cellmiadata.Colspan = 1
            cellmiadata.BackgroundColor = New BaseColor(198, 217, 241)
            .AddCell(cellmiadata)

            cellmiadata = New PdfPCell(New Phrase("Nome", FontFactory.GetFont("Helvetica-Bold", 7)))
            cellmiadata.BorderColor = New BaseColor(0, 0, 0)
            cellmiadata.BorderWidth = 0.5!
            cellmiadata.HorizontalAlignment = Element.ALIGN_CENTER
            cellmiadata.VerticalAlignment = Element.ALIGN_MIDDLE
            cellmiadata.PaddingBottom = 5
            cellmiadata.Colspan = 1
            cellmiadata.BackgroundColor = New BaseColor(198, 217, 241)
            .AddCell(cellmiadata)

            cellmiadata = New PdfPCell(New Phrase("Comune", FontFactory.GetFont("Helvetica-Bold", 7)))
            cellmiadata.BorderColor = New BaseColor(0, 0, 0)
            cellmiadata.BorderWidth = 0.5!
            cellmiadata.HorizontalAlignment = Element.ALIGN_CENTER
            cellmiadata.VerticalAlignment = Element.ALIGN_MIDDLE
            cellmiadata.PaddingBottom = 5
            cellmiadata.Colspan = 2
            cellmiadata.BackgroundColor = New BaseColor(198, 217, 241)
            .AddCell(cellmiadata)

            cellmiadata = New PdfPCell(New Phrase("Intervento", FontFactory.GetFont("Helvetica-Bold", 7)))
            cellmiadata.BorderColor = New BaseColor(0, 0, 0)
            cellmiadata.BorderWidth = 0.5!
            cellmiadata.HorizontalAlignment = Element.ALIGN_CENTER
            cellmiadata.VerticalAlignment = Element.ALIGN_MIDDLE
            cellmiadata.PaddingBottom = 5
            cellmiadata.Colspan = 1
            cellmiadata.BackgroundColor = New BaseColor(198, 217, 241)
            .AddCell(cellmiadata)

            cellmiadata = New PdfPCell(New Phrase("Punteggio", FontFactory.GetFont("Helvetica-Bold", 7)))
            cellmiadata.BorderColor = New BaseColor(0, 0, 0)
            cellmiadata.BorderWidth = 0.5!
            cellmiadata.HorizontalAlignment = Element.ALIGN_CENTER
            cellmiadata.VerticalAlignment = Element.ALIGN_MIDDLE
            cellmiadata.PaddingBottom = 5
            cellmiadata.Colspan = 1
            cellmiadata.BackgroundColor = New BaseColor(198, 217, 241)
            .AddCell(cellmiadata)

            cellmiadata = New PdfPCell(New Phrase("Contributo", FontFactory.GetFont("Helvetica-Bold", 7)))
            cellmiadata.BorderColor = New BaseColor(0, 0, 0)
            cellmiadata.BorderWidth = 0.5!
            cellmiadata.HorizontalAlignment = Element.ALIGN_CENTER
            cellmiadata.VerticalAlignment = Element.ALIGN_MIDDLE
            cellmiadata.PaddingBottom = 5
            cellmiadata.Colspan = 1
            cellmiadata.BackgroundColor = New BaseColor(198, 217, 241)
            .AddCell(cellmiadata)
        End With
        miodocumento.Add(mioboxa)

        ' Each data row is a separate 10-column table with the same spans as the header (code 3,
        ' comune 2, the others 1), so its cells line up under the header cells.
        Dim numero As Integer
        numero = Me.DTGrichieste.Rows.Count
        For miadato As Integer = 0 To numero - 1
            ' Reads the same grid positions as salgrad_c, so hidden columns 3 and 4 are skipped.
            richiesta = CStr(Me.DTGrichieste.Item(0, miadato).FormattedValue)

            cognome = CStr(Me.DTGrichieste.Item(1, miadato).FormattedValue)
            nome = CStr(Me.DTGrichieste.Item(2, miadato).FormattedValue)

            comuni = CStr(Me.DTGrichieste.Item(5, miadato).FormattedValue)
            interventoa = CStr(Me.DTGrichieste.Item(6, miadato).FormattedValue)
            punteggioa = CStr(Me.DTGrichieste.Item(7, miadato).FormattedValue)
            contributoa = CStr(Me.DTGrichieste.Item(8, miadato).FormattedValue)

            Dim miodati As New PdfPTable(10)
            With miodati

                .WidthPercentage = 100
                'cella del codice richiesta
                cellmiadata = New PdfPCell(New Phrase(richiesta, FontFactory.GetFont("Helvetica", 7)))
                cellmiadata.Colspan = 3
                cellmiadata.HorizontalAlignment = Element.ALIGN_LEFT
                cellmiadata.PaddingBottom = 5
                .AddCell(cellmiadata)
                cellmiadata = New PdfPCell(New Phrase(cognome, FontFactory.GetFont("Helvetica", 7)))
                cellmiadata.Colspan = 1
                cellmiadata.HorizontalAlignment = Element.ALIGN_LEFT
                cellmiadata.PaddingBottom = 5
                .AddCell(cellmiadata)
                cellmiadata = New PdfPCell(New Phrase(nome, FontFactory.GetFont("Helvetica", 7)))
                cellmiadata.Colspan = 1
                cellmiadata.HorizontalAlignment = Element.ALIGN_LEFT
                cellmiadata.PaddingBottom = 5
                .AddCell(cellmiadata)
                cellmiadata = New PdfPCell(New Phrase(comuni, FontFactory.GetFont("Helvetica", 7)))
                cellmiadata.Colspan = 2
                cellmiadata.HorizontalAlignment = Element.ALIGN_LEFT
                cellmiadata.PaddingBottom = 5
                .AddCell(cellmiadata)
                cellmiadata = New PdfPCell(New Phrase(interventoa, FontFactory.GetFont("Helvetica", 7)))
                cellmiadata.Colspan = 1
                cellmiadata.HorizontalAlignment = Element.ALIGN_LEFT
                cellmiadata.PaddingBottom = 5
                .AddCell(cellmiadata)

                cellmiadata = New PdfPCell(New Phrase(punteggioa, FontFactory.GetFont("Helvetica", 7)))
                cellmiadata.Colspan = 1
                cellmiadata.HorizontalAlignment = Element.ALIGN_LEFT
                cellmiadata.PaddingBottom = 5
                .AddCell(cellmiadata)
                cellmiadata = New PdfPCell(New Phrase(contributoa, FontFactory.GetFont("Helvetica", 7)))
                cellmiadata.Colspan = 1
                cellmiadata.HorizontalAlignment = Element.ALIGN_LEFT
                cellmiadata.PaddingBottom = 5
                .AddCell(cellmiadata)

            End With
            miodocumento.Add(miodati)

        Next

        miodocumento.Close()
        flusso.Close()
        ' The stream is already closed here, so the default PDF program receives a complete file.
        Process.Start(sfilestr)

    End Sub

    ''' <summary>
    ''' Sets the grid-wide default row colour to white. Rows whose own style is Color.Empty inherit
    ''' it.
    ''' </summary>
    Private Sub cancella_selezione()

        Me.DTGrichieste.RowsDefaultCellStyle.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Marks the rows that fit the budget typed in TXBcontributo. It walks the rows in their
    ''' current order, adds up column 8, and colours each row CornflowerBlue while the running total
    ''' stays within the budget.
    ''' </summary>
    Sub sommacontributo()
        Dim contributogenerale As Double
        contributogenerale = CDbl(Me.TXBcontributo.Text)
        Dim contributotot As Integer
        contributotot = DTGrichieste.Rows.Count
        Dim cont As Integer
        Dim totalecontributo As Single = 0
        ' Sets every row's own colour to Color.Empty, so rows not marked below fall back to the
        ' grid-wide default.
        For cont = 1 To contributotot
            DTGrichieste.Rows(cont - 1).DefaultCellStyle.BackColor = Color.Empty
        Next
        ' Indexes run from 1 to the row count and are shifted by one, so rows 0 to count-1 are
        ' visited. With zero rows neither loop runs.
        For cont = 1 To contributotot
            Dim contributoriga As Single = CSng(Me.DTGrichieste.Item(8, (cont - 1)).FormattedValue)
            totalecontributo = contributoriga + totalecontributo

            ' Example: budget 100 and column 8 values 40, 50, 30 give totals 40 and 90, which are
            ' marked. The total then reaches 120, which exceeds 100, so the third row stays
            ' unmarked. A total exactly equal to the budget still counts as fitting.
            If totalecontributo <= contributogenerale Then
                DTGrichieste.Rows(cont - 1).DefaultCellStyle.BackColor = Color.CornflowerBlue
            Else
                ' Stops at the first row that overflows the budget, so later rows stay unmarked
                ' even if their own amounts would fit.
                Exit Sub
            End If
        Next
    End Sub


    ''' <summary>
    ''' Orders the rows by column 6 (Intervento), descending, and enables saving and budget marking
    ''' just as the ranking button does.
    ''' </summary>
    Private Sub ContributoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

        DTGrichieste.Sort(DTGrichieste.Columns(6), System.ComponentModel.ListSortDirection.Descending)
        BTTsalva.Enabled = True
        BTTammessi.Enabled = True

    End Sub
    ''' <summary>
    ''' Orders the rows by column 8 (Contributo), descending, and enables saving and budget marking.
    ''' </summary>
    Private Sub ImportoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        DTGrichieste.Sort(DTGrichieste.Columns(8), System.ComponentModel.ListSortDirection.Descending)
        BTTsalva.Enabled = True
        BTTammessi.Enabled = True

    End Sub

    ''' <summary>
    ''' Filters keystrokes in the budget box so only digits, ".", ",", Backspace and code 24 pass
    ''' through.
    ''' </summary>
    Private Sub TXBcontributo_Keypress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TXBcontributo.KeyPress
        'il codice seguente è costituito da istruzioni proposte da 
        'Visual studio,che permettono di far digitare su una textbox sono
        'caratteri numerici,il punto o la virgola,e la cancellazione
        Dim mioCara As Short = CShort(Asc(e.KeyChar))
        Dim miagaby As Boolean
        ' Codes below Keys.D0 (48) are rejected unless they are 24, Backspace (8), "." or ",". For
        ' example, "." (46) is kept, while a space (32) is replaced.
        miagaby = mioCara < Keys.D0 And mioCara <> 24 And mioCara <> Keys.Back And e.KeyChar <> "." And e.KeyChar <> ","

        If miagaby Then
            mioCara = 0
        ElseIf mioCara > Keys.D9 Then
            mioCara = 0
        End If
        ' A rejected key is replaced by character code 0, and the original key is not inserted.
        e.KeyChar = Chr(mioCara)
    End Sub

End Class
