' Lets the user narrow requests by region, province and municipality, lists the matching requests
' in a grid, and opens or deletes the one chosen. The three combo lists come from a lookup file
' beside the executable. The grid, the edit windows and the deletes use one of two request data
' files, picked from the form's title text. visualizza chooses the region, province or
' municipality query from which combo texts are filled. A grid click stores the request code in
' codice and TXBrichiesta, and the open and delete paths read it from there. sknowpath and sSQL1
' are rebuilt by each method before use, while inricerca and eliminato carry state through a
' refresh or a delete.
Imports System.Data.OleDb
Public Class DB
    ''' <summary>
    ''' Holds the SQL text of the query run last; every database method overwrites it before
    ''' building its command, so outside a method it only tells which statement ran most recently.
    ''' </summary>
    Public sSQL1 As String
    ''' <summary>
    ''' Data-source fragment of the form "data source=&lt;path&gt;;" spliced into each connection
    ''' string; every database method rebuilds it first, so none relies on the value another method
    ''' left behind.
    ''' </summary>
    Public sknowpath As String
    ''' <summary>
    ''' Request code (the codrich value) chosen in the grid; the cell click sets it, and the open
    ''' and delete methods reload it from TXBrichiesta and bind it as their only query parameter.
    ''' </summary>
    Public codice As String
    ''' <summary>
    ''' True while visualizza is running; a second call made during that time returns at once
    ''' instead of starting another query.
    ''' </summary>
    Private inricerca As Boolean
    ''' <summary>
    ''' Set False just before a delete and set True by elimina_b or elimina only when the DELETE
    ''' reports at least one affected row; BTTelimina_Click reads it to decide whether to show the
    ''' success message.
    ''' </summary>
    Private eliminato As Boolean

    ''' <summary>
    ''' Shows the same user name as the main form's status label, copied once when the form loads.
    ''' </summary>
    Private Sub DB_Load(sender As Object, e As EventArgs) Handles Me.Load
        TLSnomeutente.Text = main.TLSnomeutente.Text
    End Sub

    ''' <summary>
    ''' Turns the listed toolbar and menu commands of the main form back on when this form closes,
    ''' whether it closes through BTTchiudi or through the window's own close box.
    ''' </summary>
    Private Sub DB_FormClosed(sender As Object, e As EventArgs) Handles Me.FormClosed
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
    ''' Handles Click despite its name; each combo rebuilds its own list on every click, so the list
    ''' always reflects the parent selection made just before rather than a list cached earlier.
    ''' </summary>
    Private Sub CMBregione_MouseClick(sender As Object, e As EventArgs) Handles CMBregione.Click
        preregione()
    End Sub

    Private Sub CMBprovincia_Mouseclick(sender As Object, e As EventArgs) Handles CMBprovincia.Click
        preprovincia()
    End Sub

    Private Sub CMBcomune_mouseclick(sender As Object, e As EventArgs) Handles CMBcomune.Click
        precomune()
    End Sub

    ''' <summary>
    ''' Loads every region name into CMBregione and empties the province and municipality lists and
    ''' texts, because a new region choice makes them stale. The lookup file CLASS.MDB is read from
    ''' the program's startup folder, with a connection string that carries no database password,
    ''' unlike the two request files.
    ''' </summary>
    Private Sub preregione()
        CMBregione.Items.Clear()
        CMBprovincia.Items.Clear()
        CMBcomune.Items.Clear()
        CMBprovincia.Text = ""
        CMBcomune.Text = ""
        sknowpath = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        Dim sConnectionString As String
        Dim Conn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Reader As OleDb.OleDbDataReader
        sConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & sknowpath & "Persist Security Info=False"
        ' imposta la stringa di selezione del database Access
        sSQL1 = " SELECT Regione FROM nomeregione ORDER by Regione"
        ' crea l'oggetto connessione e l'oggetto comando
        Conn = New OleDb.OleDbConnection(sConnectionString)
        Cmd = New OleDbCommand(sSQL1, Conn)
        ' A failed open only shows its message; the state test below then skips the query, and the
        ' final Close does nothing harmful on a connection that never opened.
        Try
            Conn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If Conn.State = ConnectionState.Open Then
            Try
                ' Rows arrive in the ORDER BY order, so the list is sorted by name; a null name
                ' makes GetString throw, and the Catch shows the message and stops filling at that
                ' row.
                Reader = Cmd.ExecuteReader()
                Do While Reader.Read()
                    CMBregione.Items.Add(Reader.GetString(0))
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Lists the provinces of whatever region is currently shown in CMBregione, sorted by name, and
    ''' clears the municipality list and text because they belong to the previous province.
    ''' </summary>
    Private Sub preprovincia()
        CMBprovincia.Items.Clear()
        CMBcomune.Items.Clear()
        CMBcomune.Text = ""
        sknowpath = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        Dim sConnectionString As String
        Dim Conn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Reader As OleDb.OleDbDataReader
        sConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & sknowpath & "Persist Security Info=False"
        ' imposta la stringa di selezione del database Access
        sSQL1 = " SELECT Provincia,Regione FROM nomeprovince WHERE Regione = ? ORDER by Provincia"

        Conn = New OleDb.OleDbConnection(sConnectionString)
        Cmd = New OleDbCommand(sSQL1, Conn)
        ' OLE DB binds "?" placeholders by position, not by name, so AddWithValue calls must
        ' follow the placeholder order in the SQL. The region text is bound untrimmed, so any
        ' trailing spaces in it take part in the match.
        Cmd.Parameters.AddWithValue("?", CMBregione.Text)
        Try
            Conn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If Conn.State = ConnectionState.Open Then
            Try
                Reader = Cmd.ExecuteReader()
                Do While Reader.Read()
                    ' Only column 0 (Provincia) goes into the list; the region column selected
                    ' with it is not shown.
                    CMBprovincia.Items.Add(Reader.GetString(0))
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Lists the municipalities of the province in CMBprovincia, read from the CLASS table of the
    ''' lookup file; the list is cleared but the municipality text is left as it was.
    ''' </summary>
    Private Sub precomune()
        CMBcomune.Items.Clear()
        sknowpath = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        Dim sConnectionString As String
        Dim Conn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Reader As OleDb.OleDbDataReader
        sConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & sknowpath & "Persist Security Info=False"
        ' imposta la stringa di selezione del database Access
        sSQL1 = " SELECT Provincia,Comune FROM CLASS WHERE Provincia = ? ORDER by Comune"
        Conn = New OleDb.OleDbConnection(sConnectionString)
        Cmd = New OleDbCommand(sSQL1, Conn)
        ' The province text is trimmed before binding, so a province shown with a trailing space
        ' still matches its stored name.
        Cmd.Parameters.AddWithValue("?", Trim(CMBprovincia.Text))
        Try
            Conn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If Conn.State = ConnectionState.Open Then
            Try
                Reader = Cmd.ExecuteReader()
                Do While Reader.Read()
                    ' Column 1 is Comune here, because the query selects Provincia first.
                    CMBcomune.Items.Add(Reader.GetString(1))
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        Conn.Close()
    End Sub

    ''' <summary>
    ''' When the main form's TXBcomune is empty, the province and municipality texts are blanked as
    ''' well as the grid columns, so the next refresh falls back to the region query. The region
    ''' text is kept in both branches, so a later activation of this form refills the grid through
    ''' DB_Activated.
    ''' </summary>
    Private Sub BTTannulla_Click(sender As Object, e As EventArgs) Handles BTTannulla.Click
        If main.TXBcomune.Text = "" Then
            CMBprovincia.Text = ""
            CMBcomune.Text = ""
            DTGdatabaseR.Columns.Clear()
        Else
            DTGdatabaseR.Columns.Clear()
        End If
    End Sub

    Private Sub BTTvisualizza_Click(sender As Object, e As EventArgs) Handles BTTvisualizza.Click
        ' The refresh runs through visualizza so that the same re-entry guard covers the button
        ' and the activation handler.
        visualizza()
    End Sub

    '----------------------------------VISUALIZZAZIONE NEL DATAGRIDVIEW------------------------------------------

    Private Sub visualizza()
        ' Re-entry guard: the query methods show modal message boxes, and when one closes this
        ' form can be activated again, raising DB_Activated, which calls visualizza while the
        ' first call is still on the stack.
        If inricerca Then Exit Sub
        inricerca = True
        ' The Finally resets the flag even when a query method throws, so one failed refresh does
        ' not block every later one.
        Try
            ' Query choice: province and municipality both empty runs the region query; only the
            ' municipality empty runs the province query; a municipality present always runs the
            ' municipality query, whatever the province says. For example, with region and
            ' province filled and municipality empty, visualizzaProvincia runs.
            If CMBprovincia.Text = "" And CMBcomune.Text = "" Then
                visualizzaRegione()
            Else
                If CMBcomune.Text = "" Then
                    visualizzaProvincia()
                Else
                    visualizzaComune()
                End If
            End If
        Finally
            inricerca = False
        End Try
    End Sub

    ' ------------------------------------------BLOCCO REGIONE------------------------------
    Private Sub visualizzaRegione()
        ' The form's title picks the data file: the "lettera b)" title uses one file and the
        ' "lettera c)" title the other. With any other title nomeDB stays Nothing, which
        ' concatenates as an empty string, so the data source names only the startup folder.
        Dim nomeDB As String = Nothing
        Select Case Text
            ' gestisce il titolo della scheda
            Case "Interventi lettera b)"
                nomeDB = "R8FG70.MDB"
            Case "Interventi lettera c)"
                nomeDB = "R8FG79.MDB"
        End Select
        sknowpath = "data source=" & Application.StartupPath & "\" & nomeDB & ";"

        ' imposta la stringa di selezione del database Access
        Dim sConnectionString As String
        Dim Ds As DataSet
        Dim Dv As DataView
        Dim Conn As OleDb.OleDbConnection
        Dim Da As OleDb.OleDbDataAdapter
        Dim Tbs As DataTable
        Dim Rs As DataRowCollection
        Dim txt As String
        Dim RRR As Integer
        Dim RRF As Integer
        ' Unlike the lookup file, the request files are opened with a database password in the
        ' connection string.
        sConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & sknowpath & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' imposta la stringa di selezione del database Access
        sSQL1 = "SELECT regin,provin,comin,codrich,Cognome,Nome,intervento" &
            " FROM DATI1 WHERE regin = ?"
        ' crea l'oggetto connessione e l'oggetto comando
        Conn = New OleDb.OleDbConnection(sConnectionString)
        ' Selects every row of DATI1 whose regin equals the trimmed region text; there is no ORDER
        ' BY, so rows appear in the order the provider returns them.
        Da = New OleDb.OleDbDataAdapter(sSQL1, Conn)
        Da.SelectCommand.Parameters.AddWithValue("?", Trim(CMBregione.Text))
        ' The DataSet and its single table are both named after the filter column; the table name
        ' is what DataMember has to match below.
        Ds = New DataSet("regin")
        Try
            Conn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If Conn.State = ConnectionState.Open Then
            Try
                ' Fill loads all rows into memory before the connection is closed, so the grid
                ' works from the in-memory table and needs no open connection afterwards.
                Da.Fill(Ds, "regin")
                Conn.Close()
                Tbs = Ds.Tables("regin")
                Dv = Tbs.DefaultView
                'opzioni di visualizzazione nel datagridview
                DTGdatabaseR.DataSource = Ds
                DTGdatabaseR.DataMember = "regin"
                ' Every row shares the same region under this filter, so the region column is
                ' hidden.
                DTGdatabaseR.Columns.Item(0).Visible = False
                ' titoli delle colonne
                DTGdatabaseR.Columns.Item(1).HeaderText = "Provincia"
                DTGdatabaseR.Columns.Item(2).HeaderText = "Comune"
                DTGdatabaseR.Columns.Item(3).HeaderText = "Codice richiesta"
                DTGdatabaseR.Columns.Item(4).HeaderText = "Cognome"
                DTGdatabaseR.Columns.Item(5).HeaderText = "Nome"
                DTGdatabaseR.Columns.Item(6).HeaderText = "Intervento"
                ' stabilisce il numero totale di righe
                Rs = Tbs.Rows
                ' The row count is taken from the grid rather than the table, because the loop
                ' indexes grid rows.
                RRR = DTGdatabaseR.Rows.Count
                ' esegue il ciclo sulle righe e decodifica il tipo di intervento
                For RRF = 0 To RRR - 1
                    txt = DTGdatabaseR.Item(6, RRF).FormattedValue
                    If txt = "R" Then DTGdatabaseR.Item(6, RRF).Value = "Rafforzamento locale"
                    If txt = "M" Then DTGdatabaseR.Item(6, RRF).Value = "Miglioramento sismico"
                    If txt = "D" Then DTGdatabaseR.Item(6, RRF).Value = "Demolizione e ricostruzione"
                Next RRF
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        ' Reached on every path; when the open fails the grid keeps its previous contents, so the
        ' count written to TXBrich below is that of the previous result.
        Conn.Close()
        DTGdatabaseR.ClearSelection()
        ' RowCount is an Integer assigned to a Text property, converted to a string implicitly.
        TXBrich.Text = DTGdatabaseR.RowCount
    End Sub
    ' ------------------------------------------BLOCCO PROVINCIA ------------------------------
    Private Sub visualizzaProvincia()
        ' Same steps as visualizzaRegione, with the same title-to-file choice; only the filter
        ' column and the table name change.
        Dim nomeDB As String = Nothing
        Select Case Text
            ' gestisce il titolo della scheda
            Case "Interventi lettera b)"
                nomeDB = "R8FG70.MDB"
            Case "Interventi lettera c)"
                nomeDB = "R8FG79.MDB"
        End Select
        sknowpath = "data source=" & Application.StartupPath & "\" & nomeDB & ";"

        ' imposta la stringa di selezione del database Access
        Dim sConnectionString As String
        Dim Ds As DataSet
        Dim Dv As DataView
        Dim Conn As OleDb.OleDbConnection
        Dim Da As OleDb.OleDbDataAdapter
        Dim Tbs As DataTable
        Dim Rs As DataRowCollection
        Dim txt As String
        Dim RRR As Integer
        Dim RRF As Integer
        sConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & sknowpath & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' imposta la stringa di selezione del database Access
        sSQL1 = "SELECT regin,provin,comin,codrich,Cognome,Nome,intervento" &
            " FROM DATI1 WHERE provin = ?"
        ' crea l'oggetto connessione e l'oggetto comando
        Conn = New OleDb.OleDbConnection(sConnectionString)
        Da = New OleDb.OleDbDataAdapter(sSQL1, Conn)
        ' Filters on provin with the trimmed province text; the region is not part of the
        ' condition, so the region combo only matters for having filled the province list.
        Da.SelectCommand.Parameters.AddWithValue("?", Trim(CMBprovincia.Text))
        Ds = New DataSet("provin")
        Try
            Conn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If Conn.State = ConnectionState.Open Then
            Try
                ' The table is named "provin" here, and DataMember below must use the same name or
                ' the grid binds nothing.
                Da.Fill(Ds, "provin")
                Conn.Close()
                Tbs = Ds.Tables("provin")
                Dv = Tbs.DefaultView
                'opzioni di visualizzazione nel datagridview
                DTGdatabaseR.DataSource = Ds
                DTGdatabaseR.DataMember = "provin"
                ' The region column is still hidden, and the province column stays visible even
                ' though every row under this filter shares it.
                DTGdatabaseR.Columns.Item(0).Visible = False
                ' titoli delle colonne
                DTGdatabaseR.Columns.Item(1).HeaderText = "Provincia"
                DTGdatabaseR.Columns.Item(2).HeaderText = "Comune"
                DTGdatabaseR.Columns.Item(3).HeaderText = "Codice richiesta"
                DTGdatabaseR.Columns.Item(4).HeaderText = "Cognome"
                DTGdatabaseR.Columns.Item(5).HeaderText = "Nome"
                DTGdatabaseR.Columns.Item(6).HeaderText = "Intervento"
                ' stabilisce il numero totale di righe
                Rs = Tbs.Rows
                ' Count taken from the grid for the same decoding loop as in the region block.
                RRR = DTGdatabaseR.Rows.Count
                ' esegue il ciclo sulle righe e decodifica il tipo di intervento
                For RRF = 0 To RRR - 1
                    txt = DTGdatabaseR.Item(6, RRF).FormattedValue
                    If txt = "R" Then DTGdatabaseR.Item(6, RRF).Value = "Rafforzamento locale"
                    If txt = "M" Then DTGdatabaseR.Item(6, RRF).Value = "Miglioramento sismico"
                    If txt = "D" Then DTGdatabaseR.Item(6, RRF).Value = "Demolizione e ricostruzione"
                Next RRF
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        ' As in the region block, on a failed open the grid and the count keep showing the
        ' previous result.
        Conn.Close()
        DTGdatabaseR.ClearSelection()
        TXBrich.Text = DTGdatabaseR.RowCount
    End Sub

    ' ------------------------------------------BLOCCO COMUNE ------------------------------
    Private Sub visualizzaComune()
        ' Same steps again, filtered on comin; a filled municipality always leads here from
        ' visualizza.
        Dim nomeDB As String = Nothing
        Select Case Text
            ' gestisce il titolo della scheda
            Case "Interventi lettera b)"
                nomeDB = "R8FG70.MDB"
            Case "Interventi lettera c)"
                nomeDB = "R8FG79.MDB"
        End Select
        sknowpath = "data source=" & Application.StartupPath & "\" & nomeDB & ";"

        ' imposta la stringa di selezione del database Access
        Dim sConnectionString As String
        Dim Ds As DataSet
        Dim Dv As DataView
        Dim Conn As OleDb.OleDbConnection
        Dim Da As OleDb.OleDbDataAdapter
        Dim Tbs As DataTable
        Dim Rs As DataRowCollection
        Dim txt As String
        Dim RRR As Integer
        Dim RRF As Integer
        sConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & sknowpath & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' imposta la stringa di selezione del database Access
        sSQL1 = "SELECT regin,provin,comin,codrich,Cognome,Nome,intervento" &
            " FROM DATI1 WHERE comin = ?"
        ' crea l'oggetto connessione e l'oggetto comando
        Conn = New OleDb.OleDbConnection(sConnectionString)
        Da = New OleDb.OleDbDataAdapter(sSQL1, Conn)
        ' The trimmed municipality text is the only condition, so rows from any province whose
        ' comin equals it are listed.
        Da.SelectCommand.Parameters.AddWithValue("?", Trim(CMBcomune.Text))
        Ds = New DataSet("comin")
        Try
            Conn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If Conn.State = ConnectionState.Open Then
            Try
                ' Table name "comin" again has to match the DataMember set below.
                Da.Fill(Ds, "comin")
                Conn.Close()
                Tbs = Ds.Tables("comin")
                Dv = Tbs.DefaultView
                'opzioni di visualizzazione nel datagridview
                DTGdatabaseR.DataSource = Ds
                DTGdatabaseR.DataMember = "comin"
                ' Column order is the same as in the other two blocks, so index 3 still holds
                ' codrich for the cell-click handler.
                DTGdatabaseR.Columns.Item(0).Visible = False
                ' titoli delle colonne
                DTGdatabaseR.Columns.Item(1).HeaderText = "Provincia"
                DTGdatabaseR.Columns.Item(2).HeaderText = "Comune"
                DTGdatabaseR.Columns.Item(3).HeaderText = "Codice richiesta"
                DTGdatabaseR.Columns.Item(4).HeaderText = "Cognome"
                DTGdatabaseR.Columns.Item(5).HeaderText = "Nome"
                DTGdatabaseR.Columns.Item(6).HeaderText = "Intervento"
                ' stabilisce il numero totale di righe
                Rs = Tbs.Rows
                RRR = DTGdatabaseR.Rows.Count
                ' esegue il ciclo sulle righe e decodifica il tipo di intervento
                For RRF = 0 To RRR - 1
                    txt = DTGdatabaseR.Item(6, RRF).FormattedValue
                    If txt = "R" Then DTGdatabaseR.Item(6, RRF).Value = "Rafforzamento locale"
                    If txt = "M" Then DTGdatabaseR.Item(6, RRF).Value = "Miglioramento sismico"
                    If txt = "D" Then DTGdatabaseR.Item(6, RRF).Value = "Demolizione e ricostruzione"
                Next RRF
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        ' Reached on every path, after which the selection is cleared and the row count shown.
        Conn.Close()
        DTGdatabaseR.ClearSelection()
        TXBrich.Text = DTGdatabaseR.RowCount
    End Sub

    '------------------INDIVIDUAZIONE RICHIESTA DA MODIFICARE----

    Private Sub DTGdatabaseR_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DTGdatabaseR.CellClick
        ' Handles CellClick despite its name. It reads the request code from column 3 of the
        ' current row, which is codrich in the SELECT order, and stores it in codice and
        ' TXBrichiesta, where BTTmodifica and BTTelimina read it. The early exit covers a grid
        ' with no current cell, such as an empty one.
        Dim Row As Integer
        If DTGdatabaseR.CurrentCell Is Nothing Then Exit Sub
        Row = DTGdatabaseR.CurrentCell.RowIndex
        codice = DTGdatabaseR.Item(3, Row).FormattedValue
        TXBrichiesta.Text = codice
    End Sub

    Private Sub BTTchiudi_Click(sender As Object, e As EventArgs) Handles BTTchiudi.Click
        ' Closing raises FormClosed, which turns the main form's commands back on.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opening needs a code in TXBrichiesta; the cell-click handler fills it, and a grid refresh
    ''' does not clear it.
    ''' </summary>
    Private Sub BTTmodifica_Click(sender As Object, e As EventArgs) Handles BTTmodifica.Click
        If TXBrichiesta.Text = "" Then
            MessageBox.Show("Selezionare una richiesta", "", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
        Else
            sceglipercorso()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the grid queries, which leave the data file unset for unknown titles, any title other
    ''' than the "lettera b)" one goes to the scheda_c path and its data file.
    ''' </summary>
    Private Sub sceglipercorso()
        Select Case Text
            ' gestisce il titolo della scheda
            Case "Interventi lettera b)"
                apriecompila_b()
            Case Else
                apriecompila()
        End Select
    End Sub

    ' -----------------------------APRI E COMPILA A SECONDA DELLA REGIONE E DELLA SCHEDA--------------------

    Private Sub apriecompila_b()
        ' istanzia il form della scheda_b
        Dim caricascheda_b As New scheda_b
        ' visualizza il form
        caricascheda_b.Show()
        '---------------------inizio abilitazione dei groupbox per poter visualizzare i dati------------- 
        caricascheda_b.GRBdatiper.Enabled = "true"
        ' Opens a new scheda_b window for the selected request and fills it from the b data file.
        ' The window is shown and its groups enabled before the query runs, so if the open or any
        ' read fails the window stays visible with whatever fields were filled by then. Enabled
        ' receives the string "true", which Visual Basic converts to True.
        caricascheda_b.GRBdenom.Enabled = "true"
        caricascheda_b.GRBubicaz.Enabled = "true"
        caricascheda_b.GRBdichiara_2.Enabled = "true"
        caricascheda_b.GRBdatigen.Enabled = "true"
        caricascheda_b.TXBpercofinan.Enabled = "true"
        caricascheda_b.GRBinterv.Enabled = "true"
        caricascheda_b.GRBcoordin.Enabled = "true"
        ' ------------------------fine abilitazione dei groupbox per poter visualizzare i dati------------

        codice = TXBrichiesta.Text
        ' codice has just been reloaded from TXBrichiesta; this path always reads the b data file,
        ' whatever file the grid last showed.
        sknowpath = "data source=" & Application.StartupPath & "\R8FG70.MDB;"

        ' imposta la stringa di selezione del database Access
        Dim sConnectionString As String
        Dim Conn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Reader As OleDb.OleDbDataReader
        sConnectionString = _
        "Provider=Microsoft.Jet.OLEDB.4.0;" & sknowpath & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' imposta la stringa di selezione del database Access
        sSQL1 = "SELECT codrich,regin,provin,comin,datin,livello,classif,declassif,Nome,Cognome,codfis,qualità,intervento,denominato,destinazione,frazione,viapiazza,civico,e,n,fuso,dich_1,volume,superficie,dich_2,indice,dich_3,dich_4,dich_5,dich_6,dich_7,dich_8,dich_9,quotacofinan,contributo,cofinanziamento,importo,allegati,responsabile FROM DATI1 WHERE codrich = ?"

        ' crea l'oggetto connessione e l'oggetto comando
        Conn = New OleDb.OleDbConnection(sConnectionString)
        Cmd = New OleDb.OleDbCommand(sSQL1, Conn)
        ' The request code is the only parameter; if no row has that code, the loop body never
        ' runs and the window stays open with its fields empty but enabled.
        Cmd.Parameters.AddWithValue("?", codice)
        Try
            Conn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If Conn.State = ConnectionState.Open Then '  recupera i valori nel datareader  
            Try
                Reader = Cmd.ExecuteReader()
                ' If several rows share the code, each one is written over the same controls and
                ' the last row read wins. Every index below follows the SELECT list, for example 0
                ' codrich, 4 datin, 12 intervento, 21 dich_1 through 32 dich_9 and 37 allegati, so
                ' adding or moving a column in the query shifts them all.
                Do While Reader.Read()
                    caricascheda_b.TXBcodice.Text = Reader.GetString(0)
                    ' The combo style is switched to DropDown first so that Text can hold a value
                    ' that is not among the combo's items.
                    caricascheda_b.CMBregione.DropDownStyle = ComboBoxStyle.DropDown
                    caricascheda_b.CMBregione.Text = Reader.GetString(1)
                    caricascheda_b.CMBprovincia.DropDownStyle = ComboBoxStyle.DropDown
                    caricascheda_b.CMBprovincia.Text = Reader.GetString(2)
                    caricascheda_b.CMBcomune.DropDownStyle = ComboBoxStyle.DropDown
                    caricascheda_b.CMBcomune.Text = Reader.GetString(3)
                    ' GetString and GetDateTime throw on a null or differently typed column; the
                    ' Catch then shows the message and every later field stays unfilled.
                    caricascheda_b.DTPin.Value = Reader.GetDateTime(4)
                    caricascheda_b.TXBaccg.Text = Reader.GetString(5)
                    caricascheda_b.TXBclass1.Text = Reader.GetString(6)
                    caricascheda_b.TXBclass2.Text = Reader.GetString(7)
                    caricascheda_b.TXBnome.Text = Reader.GetString(8)
                    caricascheda_b.TXBcognome.Text = Reader.GetString(9)
                    caricascheda_b.TXBcf.Text = Reader.GetString(10)
                    caricascheda_b.TXBqualità.Text = Reader.GetString(11)
                    ' The intervention codes R, M and D each check one of three radio buttons; any
                    ' other value leaves all three as the new window set them.
                    Dim strintervento As String = Reader.GetString(12)
                    Select Case strintervento
                        Case "R"
                            caricascheda_b.RBTraff.Checked = "true"
                        Case "M"
                            caricascheda_b.RBTmigl.Checked = "true"
                        Case "D"
                            caricascheda_b.RBTdemo.Checked = "true"
                    End Select
                    caricascheda_b.TXBdenom.Text = Reader.GetString(13)
                    caricascheda_b.TXBdestin.Text = Reader.GetString(14)
                    caricascheda_b.TXBfrazione.Text = Reader.GetString(15)
                    caricascheda_b.TXBviapiazza.Text = Reader.GetString(16)
                    caricascheda_b.TXBcivico.Text = Reader.GetString(17)
                    caricascheda_b.TXBe.Text = Reader.GetString(18)
                    caricascheda_b.TXBn.Text = Reader.GetString(19)
                    caricascheda_b.TXBfuso.Text = Reader.GetString(20)

                    ' Flag columns are read with GetValue into a String and then compared with
                    ' numbers, so Visual Basic converts the text back to a number: a stored 1
                    ' becomes "1" and matches Case 1. Values other than 0 and 1 leave the check
                    ' box untouched.
                    Dim strdich_a As String = Reader.GetValue(21)
                    Select Case strdich_a
                        Case 0
                            caricascheda_b.CKBdich_1.Checked = "FALSE"
                        Case 1
                            caricascheda_b.CKBdich_1.Checked = "TRUE"
                    End Select
                    ' Numeric columns are assigned to Text through implicit conversion to a
                    ' string, with no formatting applied.
                    caricascheda_b.TXBvolume.Text = Reader.GetValue(22)
                    caricascheda_b.TXBsuperficie.Text = Reader.GetValue(23)
                    Dim strdich_b As String = Reader.GetValue(24)
                    Select Case strdich_b
                        Case 0
                            caricascheda_b.CKBdich_2.Checked = "FALSE"
                        Case 1
                            caricascheda_b.CKBdich_2.Checked = "TRUE"
                    End Select
                    caricascheda_b.TXBindice.Text = Reader.GetValue(25)
                    Dim strdich_c As String = Reader.GetValue(26)
                    Select Case strdich_c
                        Case 0
                            caricascheda_b.CKBdich_3.Checked = "FALSE"
                        Case 1
                            caricascheda_b.CKBdich_3.Checked = "TRUE"
                    End Select
                    Dim strdich_d As String = Reader.GetValue(27)
                    Select Case strdich_d
                        Case 0
                            caricascheda_b.CKBdich_4.Checked = "FALSE"
                        Case 1
                            caricascheda_b.CKBdich_4.Checked = "TRUE"
                    End Select
                    Dim strdich_e As String = Reader.GetValue(28)
                    Select Case strdich_e
                        Case 0
                            caricascheda_b.CKBdich_5.Checked = "FALSE"
                        Case 1
                            caricascheda_b.CKBdich_5.Checked = "TRUE"
                    End Select
                    Dim strdich_f As String = Reader.GetValue(29)
                    Select Case strdich_f
                        Case 0
                            caricascheda_b.CKBdich_6.Checked = "FALSE"
                        Case 1
                            caricascheda_b.CKBdich_6.Checked = "TRUE"
                    End Select
                    Dim strdich_g As String = Reader.GetValue(30)
                    Select Case strdich_g
                        Case 0
                            caricascheda_b.CKBdich_7.Checked = "FALSE"
                        Case 1
                            caricascheda_b.CKBdich_7.Checked = "TRUE"
                    End Select
                    Dim strdich_h As String = Reader.GetValue(31)
                    Select Case strdich_h
                        Case 0
                            caricascheda_b.CKBdich_8.Checked = "FALSE"
                        Case 1
                            caricascheda_b.CKBdich_8.Checked = "TRUE"
                    End Select
                    Dim strdich_i As String = Reader.GetValue(32)
                    Select Case strdich_i
                        Case 0
                            caricascheda_b.CKBdich_9.Checked = "FALSE"
                        Case 1
                            caricascheda_b.CKBdich_9.Checked = "TRUE"
                    End Select
                    ' Columns 33 to 36 are copied as text only; no amount is recalculated while
                    ' the window is loaded.
                    caricascheda_b.TXBpercofinan.Text = Reader.GetValue(33)
                    caricascheda_b.TXBcontributo.Text = Reader.GetValue(34)
                    caricascheda_b.TXBcofinanz.Text = Reader.GetValue(35)
                    caricascheda_b.TXBimporto.Text = Reader.GetValue(36)
                    Dim strallegati As String = Reader.GetValue(37)
                    Select Case strallegati
                        Case 0
                            caricascheda_b.CKBallegati.Checked = "FALSE"
                        Case 1
                            caricascheda_b.CKBallegati.Checked = "TRUE"
                    End Select
                    ' Copied inside the loop, so for a code with no matching rows the window keeps
                    ' its own default user label.
                    caricascheda_b.TLSnomeutente.Text = main.TLSnomeutente.Text
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If
        ' Reached after both success and failure; the window opened above stays open either way.
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Opens a new scheda_c window for the selected request and fills it from the c data file,
    ''' following the same pattern as apriecompila_b with a much longer column list. The window is
    ''' shown and its groups enabled before the query, so a failed read leaves a partly filled
    ''' window on screen.
    ''' </summary>
    Private Sub apriecompila()

        ' istanzia il form della scheda_c
        Dim caricascheda_c As New scheda_c
        ' visualizza il form
        caricascheda_c.Show()
        '---------------------inizio abilitazione dei groupbox per poter visualizzare i dati------------- 
        caricascheda_c.GRBdatiper.Enabled = "true"
        caricascheda_c.GRBubicaz.Enabled = "true"
        caricascheda_c.GRBcensito.Enabled = "true"
        caricascheda_c.GRBdatigen.Enabled = "true"
        caricascheda_c.GRBdichiara.Enabled = "true"
        caricascheda_c.GRBinqual.Enabled = "true"
        caricascheda_c.GRBprodut.Enabled = "true"
        caricascheda_c.GRBinterv.Enabled = "true"
        caricascheda_c.GRBtip.Enabled = "true"
        caricascheda_c.GRBuso.Enabled = "true"
        caricascheda_c.GRBanno.Enabled = "true"
        ' ------------------------fine abilitazione dei groupbox per poter visualizzare i dati------------

        codice = TXBrichiesta.Text
        ' This path always uses the c data file; sceglipercorso sends every title except the b one
        ' here.
        sknowpath = "data source=" & Application.StartupPath & "\R8FG79.MDB;"

        Dim sConnectionString As String
        Dim Conn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        Dim Reader As OleDb.OleDbDataReader
        sConnectionString = _
        "Provider=Microsoft.Jet.OLEDB.4.0;" & sknowpath & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' imposta la stringa di selezione del database Access
        sSQL1 = "SELECT codrich,regin,provin,comin,datin,livello,classif,declassif,Nome,Cognome,datana,regna,provna," & _
            "comna,regre,provre,comre,viare,civicore,codfis,qualità,prod_qu,procura,data_pr,notaio,reper,data_rep," & _
            "rag_soc,sede_leg,via_sede,cf_sede,intervento,frazione,viapiazza,civicoch,censito,foglio1,particella1a," & _
            "particella1b,particella1c,particella1d,particella1e,particella1f,particella1g,foglio2,particella2a," & _
            "particella2b,particella2c,particella2d,particella2e,particella2f,particella2g,foglio3,particella3a,particella3b," & _
            "particella3c,particella3d,particella3e,particella3f,particella3g,foglio4,particella4a,particella4b,particella4c," & _
            "particella4d,particella4e,particella4f,particella4g,uso_ab,uso_ar,uso_pr,unita_ab,noccup_ab,mq_ab,unita_ar,noccup_ar,mq_ar,unita_pr,noccup_pr,mq_pr,tipologia,superficie,annoreal," & _
            "epoca,dich_1,dich_1_1,dich_1_2,data_1_2,dich_2,dich_3,dich_4,dich_5,dich_5_1,dich_6,dich_6_1,datapiano,dich_7,dich_7_1," & _
            "datasgomb,protocollo,dich_8,dich_9,raffeuro,migleuro,demoleuro,puntraff,puntmigl,puntdemol,scelta,interventoscelto," & _
            "punteggioscelto,nomeprivacy,privacy,responsabile FROM DATI1 WHERE codrich = ?"

        ' These variables hold GetValue results converted to String, which are later compared with
        ' numbers in Select Case. intpiano is reused: it holds epoca from column 83 until the
        ' choice of the paired radio buttons, and then column 94.
        Dim uso_ab, uso_ar, uso_pr, dich_1, dich_1_1, dich_1_2, dich_2, dich_3, dich_4, intpiano, intsgomb, intscelta As String

        ' crea l'oggetto connessione e l'oggetto comando
        Conn = New OleDb.OleDbConnection(sConnectionString)
        Cmd = New OleDb.OleDbCommand(sSQL1, Conn)
        ' Bound by position to the single "?" in the WHERE clause.
        Cmd.Parameters.AddWithValue("?", codice)
        Try
            Conn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If Conn.State = ConnectionState.Open Then '  recupera i valori nel datareader  
            Try
                Reader = Cmd.ExecuteReader()
                ' Indexes follow the SELECT list; some anchors are 10 datana, 20 qualità, 31
                ' intervento, 35 censito, 68 uso_ab, 80 tipologia, 83 epoca, 99 protocollo and 108
                ' scelta. Inserting a column into the query shifts every later index.
                Do While Reader.Read()
                    caricascheda_c.TXBcodice.Text = Reader.GetString(0)
                    caricascheda_c.CMBregione.DropDownStyle = ComboBoxStyle.DropDown
                    caricascheda_c.CMBregione.Text() = Reader.GetString(1)
                    caricascheda_c.CMBprovincia.DropDownStyle = ComboBoxStyle.DropDown
                    caricascheda_c.CMBprovincia.Text() = Reader.GetString(2)
                    caricascheda_c.CMBcomune.DropDownStyle = ComboBoxStyle.DropDown
                    caricascheda_c.CMBcomune.Text = Reader.GetString(3)
                    caricascheda_c.DTPin.Value = Reader.GetDateTime(4)
                    caricascheda_c.TXBaccg.Text() = Reader.GetString(5)
                    caricascheda_c.TXBclass1.Text() = Reader.GetString(6)
                    caricascheda_c.TXBclass2.Text() = Reader.GetString(7)
                    caricascheda_c.TXBnome.Text = Reader.GetString(8)
                    caricascheda_c.TXBcognome.Text = Reader.GetString(9)
                    caricascheda_c.DTPna.Value = Reader.GetDateTime(10)
                    ' An empty column 11 (regna) checks RBTestero and clears RBTitalia; the three
                    ' combos below are filled from columns 11 to 13 in both branches, empty or
                    ' not.
                    If Reader.GetString(11) = "" Then
                        caricascheda_c.RBTitalia.Checked = False
                        caricascheda_c.RBTestero.Checked = True
                    Else
                        caricascheda_c.RBTitalia.Checked = True And Not caricascheda_c.RBTestero.Checked
                    End If
                    caricascheda_c.CMBregione2.DropDownStyle = ComboBoxStyle.DropDown
                    caricascheda_c.CMBregione2.Text() = Reader.GetString(11)
                    caricascheda_c.CMBprovincia2.DropDownStyle = ComboBoxStyle.DropDown
                    caricascheda_c.CMBprovincia2.Text() = Reader.GetString(12)
                    caricascheda_c.CMBcomune2.DropDownStyle = ComboBoxStyle.DropDown
                    caricascheda_c.CMBcomune2.Text() = Reader.GetString(13)
                    ' The same empty test on column 14 (regre) drives the second pair of radio
                    ' buttons, ahead of the third group of combos filled from columns 14 to 16.
                    If Reader.GetString(14) = "" Then
                        caricascheda_c.RBTitalia2.Checked = False
                        caricascheda_c.RBTestero2.Checked = True
                    Else
                        caricascheda_c.RBTitalia2.Checked = True And Not caricascheda_c.RBTestero2.Checked
                    End If
                    caricascheda_c.CMBregione3.DropDownStyle = ComboBoxStyle.DropDown
                    caricascheda_c.CMBregione3.Text() = Reader.GetString(14)
                    caricascheda_c.CMBprovincia3.DropDownStyle = ComboBoxStyle.DropDown
                    caricascheda_c.CMBprovincia3.Text() = Reader.GetString(15)
                    caricascheda_c.CMBcomune3.DropDownStyle = ComboBoxStyle.DropDown
                    caricascheda_c.CMBcomune3.Text() = Reader.GetString(16)
                    caricascheda_c.TXBvia.Text() = Reader.GetString(17)
                    caricascheda_c.TXBcivico.Text() = Reader.GetString(18)
                    caricascheda_c.TXBcf.Text() = Reader.GetString(19)
                    ' The qualità letters P, A and R each check one of three radio buttons;
                    ' anything else checks none.
                    Dim strqualità As String = Reader.GetString(20)
                    Select Case strqualità
                        Case "P"
                            caricascheda_c.RBTpropr.Checked() = "true"
                        Case "A"
                            caricascheda_c.RBTammin.Checked() = "true"
                        Case "R"
                            caricascheda_c.RBTrappr.Checked() = "true"
                    End Select
                    caricascheda_c.TXBprod.Text() = Reader.GetString(21)
                    caricascheda_c.TXBprocura.Text() = Reader.GetString(22)
                    ' Dates are read with GetDateTime, which throws on a null value; DTPrepertorio
                    ' gets its date through Text as a converted string, while the other pickers
                    ' use Value.
                    caricascheda_c.DTPprocura.Value = Reader.GetDateTime(23)
                    caricascheda_c.TXBnotaio.Text() = Reader.GetString(24)
                    caricascheda_c.TXBrepertorio.Text() = Reader.GetString(25)
                    caricascheda_c.DTPrepertorio.Text() = Reader.GetDateTime(26)
                    caricascheda_c.TXBpropri.Text() = Reader.GetString(27)
                    caricascheda_c.TXBsede.Text() = Reader.GetString(28)
                    caricascheda_c.TXBsedevia.Text() = Reader.GetString(29)
                    caricascheda_c.TXBcf2.Text() = Reader.GetString(30)
                    Dim strintervento As String = Reader.GetString(31)
                    Select Case strintervento
                        Case "R"
                            caricascheda_c.RBTraff.Checked() = "true"
                        Case "M"
                            caricascheda_c.RBTmig.Checked() = "true"
                        Case "D"
                            caricascheda_c.RBTdem.Checked() = "true"
                    End Select
                    caricascheda_c.TXBfrazione.Text() = Reader.GetString(32)
                    caricascheda_c.TXBviapiazza.Text() = Reader.GetString(33)
                    caricascheda_c.TXBcivico2.Text() = Reader.GetString(34)
                    ' The censito letters F and T choose between RBTcatfab and RBTcatter; any
                    ' other value checks neither.
                    Dim strtipo As String = Reader.GetString(35)
                    Select Case strtipo
                        Case "F"
                            caricascheda_c.RBTcatfab.Checked() = "true"
                        Case "T"
                            caricascheda_c.RBTcatter.Checked() = "true"
                    End Select
                    ' Four groups of one foglio and seven particelle each, eight columns per group
                    ' starting at 36: group k has its foglio at 36 + 8×(k−1), followed by
                    ' particelle a to g. For group 3 the foglio is at 52, particella 3a at 53 and
                    ' 3g at 59.
                    caricascheda_c.TXBfog1.Text() = Reader.GetString(36)
                    caricascheda_c.TXBpar1a.Text() = Reader.GetString(37)
                    caricascheda_c.TXBpar1b.Text() = Reader.GetString(38)
                    caricascheda_c.TXBpar1c.Text() = Reader.GetString(39)
                    caricascheda_c.TXBpar1d.Text() = Reader.GetString(40)
                    caricascheda_c.TXBpar1e.Text() = Reader.GetString(41)
                    caricascheda_c.TXBpar1f.Text() = Reader.GetString(42)
                    caricascheda_c.TXBpar1g.Text() = Reader.GetString(43)
                    caricascheda_c.TXBfog2.Text() = Reader.GetString(44)
                    caricascheda_c.TXBpar2a.Text() = Reader.GetString(45)
                    caricascheda_c.TXBpar2b.Text() = Reader.GetString(46)
                    caricascheda_c.TXBpar2c.Text() = Reader.GetString(47)
                    caricascheda_c.TXBpar2d.Text() = Reader.GetString(48)
                    caricascheda_c.TXBpar2e.Text() = Reader.GetString(49)
                    caricascheda_c.TXBpar2f.Text() = Reader.GetString(50)
                    caricascheda_c.TXBpar2g.Text() = Reader.GetString(51)
                    caricascheda_c.TXBfog3.Text() = Reader.GetString(52)
                    caricascheda_c.TXBpar3a.Text() = Reader.GetString(53)
                    caricascheda_c.TXBpar3b.Text() = Reader.GetString(54)
                    caricascheda_c.TXBpar3c.Text() = Reader.GetString(55)
                    caricascheda_c.TXBpar3d.Text() = Reader.GetString(56)
                    caricascheda_c.TXBpar3e.Text() = Reader.GetString(57)
                    caricascheda_c.TXBpar3f.Text() = Reader.GetString(58)
                    caricascheda_c.TXBpar3g.Text() = Reader.GetString(59)
                    caricascheda_c.TXBfog4.Text() = Reader.GetString(60)
                    caricascheda_c.TXBpar4a.Text() = Reader.GetString(61)
                    caricascheda_c.TXBpar4b.Text() = Reader.GetString(62)
                    caricascheda_c.TXBpar4c.Text() = Reader.GetString(63)
                    caricascheda_c.TXBpar4d.Text() = Reader.GetString(64)
                    caricascheda_c.TXBpar4e.Text() = Reader.GetString(65)
                    caricascheda_c.TXBpar4f.Text() = Reader.GetString(66)
                    caricascheda_c.TXBpar4g.Text() = Reader.GetString(67)
                    ' The three use flags are set first, because the enabling checks below read
                    ' the check boxes rather than the raw column values.
                    uso_ab = Reader.GetValue(68)
                    Select Case uso_ab
                        Case 0
                            caricascheda_c.CKBabit.Checked = "FALSE"
                        Case 1
                            caricascheda_c.CKBabit.Checked = "TRUE"
                    End Select
                    uso_ar = Reader.GetValue(69)
                    Select Case uso_ar
                        Case 0
                            caricascheda_c.CKBarte.Checked = "FALSE"
                        Case 1
                            caricascheda_c.CKBarte.Checked = "TRUE"
                    End Select
                    uso_pr = Reader.GetValue(70)
                    Select Case uso_pr
                        Case 0
                            caricascheda_c.CKBprod.Checked = "FALSE"
                        Case 1
                            caricascheda_c.CKBprod.Checked = "TRUE"
                    End Select
                    ' Each checked use enables its three text boxes; nothing here disables them,
                    ' so for an unchecked use they stay as the new window created them. Columns 71
                    ' to 79 then fill them three per use, in the order unita, noccup, mq.
                    If caricascheda_c.CKBabit.Checked = True Then
                        caricascheda_c.TXBunitaAbit.Enabled = True
                        caricascheda_c.TXBoccupAbit.Enabled = True
                        caricascheda_c.TXBmq_abit.Enabled = True
                    End If
                    If caricascheda_c.CKBarte.Checked = True Then
                        caricascheda_c.TXBunitaArte.Enabled = True
                        caricascheda_c.TXBoccupArte.Enabled = True
                        caricascheda_c.TXBmq_arte.Enabled = True
                    End If
                    If caricascheda_c.CKBprod.Checked = True Then
                        caricascheda_c.TXBunitaProd.Enabled = True
                        caricascheda_c.TXBoccupProd.Enabled = True
                        caricascheda_c.TXBmq_prod.Enabled = True
                    End If
                    caricascheda_c.TXBunitaAbit.Text() = Reader.GetString(71)
                    caricascheda_c.TXBoccupAbit.Text() = Reader.GetString(72)
                    caricascheda_c.TXBmq_abit.Text() = Reader.GetString(73)
                    caricascheda_c.TXBunitaArte.Text() = Reader.GetString(74)
                    caricascheda_c.TXBoccupArte.Text() = Reader.GetString(75)
                    caricascheda_c.TXBmq_arte.Text() = Reader.GetString(76)
                    caricascheda_c.TXBunitaProd.Text() = Reader.GetString(77)
                    caricascheda_c.TXBoccupProd.Text() = Reader.GetString(78)
                    caricascheda_c.TXBmq_prod.Text() = Reader.GetString(79)
                    ' The tipologia letters C, M and A each check one of three radio buttons;
                    ' anything else checks none.
                    Dim strtipologia As String = Reader.GetString(80)
                    Select Case strtipologia
                        Case "C"
                            caricascheda_c.RBTcls.Checked() = "true"
                        Case "M"
                            caricascheda_c.RBTmurat.Checked() = "true"
                        Case "A"
                            caricascheda_c.RBTacc.Checked() = "true"
                    End Select
                    caricascheda_c.TXBmq.Text() = Reader.GetString(81)
                    caricascheda_c.TXBannoreal.Text() = Reader.GetString(82)
                    ' epoca values 1 to 8 each check an epoch radio button, with 7 and 8 checking
                    ' the same one; the pair set after dich_4 is what tells those two apart. Any
                    ' other value checks none.
                    intpiano = Reader.GetValue(83)
                    Select Case intpiano
                        Case 1
                            caricascheda_c.RBT1919.Checked = "true"
                        Case 2
                            caricascheda_c.RBT1920.Checked = "true"
                        Case 3
                            caricascheda_c.RBT1946.Checked = "true"
                        Case 4
                            caricascheda_c.RBT1962.Checked = "true"
                        Case 5
                            caricascheda_c.RBT1972.Checked = "true"
                        Case 6
                            caricascheda_c.RBT1982.Checked = "true"
                        Case 7
                            caricascheda_c.RBT1984.Checked = "true"
                        Case 8
                            caricascheda_c.RBT1984.Checked = "true"
                    End Select
                    dich_1 = Reader.GetValue(84)
                    Select Case dich_1
                        Case 0
                            caricascheda_c.CKBdich1.Checked = "FALSE"
                        Case 1
                            caricascheda_c.CKBdich1.Checked = "true"
                    End Select
                    ' dich_1_1 value 2 checks RBTnolav and also enables GRBlav2; value 1 checks
                    ' RBTsilav without enabling that group here.
                    dich_1_1 = Reader.GetValue(85)
                    Select Case dich_1_1
                        Case 1
                            caricascheda_c.RBTsilav.Checked = "true"
                        Case 2
                            caricascheda_c.RBTnolav.Checked = "true"
                            caricascheda_c.GRBlav2.Enabled = "true"
                    End Select
                    ' The empty-string case comes first, so an empty value is handled before any
                    ' comparison with a number: empty clears both radio buttons, while 1 and 2
                    ' each check one.
                    dich_1_2 = Reader.GetValue(86)
                    Select Case dich_1_2
                        Case ""
                            caricascheda_c.RBTsiconcl.Checked = "false"
                            caricascheda_c.RBTnoconcl.Checked = "false"
                        Case 1
                            caricascheda_c.RBTsiconcl.Checked = "true"
                        Case 2
                            caricascheda_c.RBTnoconcl.Checked = "true"
                    End Select
                    caricascheda_c.DTPconcl.Value = Reader.GetDateTime(87)
                    ' The same 0/1 flag pattern repeats for dich_2, dich_3 and dich_4 in columns
                    ' 88 to 90.
                    dich_2 = Reader.GetValue(88)
                    Select Case dich_2
                        Case 0
                            caricascheda_c.CKBdich2.Checked = "FALSE"
                        Case 1
                            caricascheda_c.CKBdich2.Checked = "TRUE"
                    End Select
                    dich_3 = Reader.GetValue(89)
                    Select Case dich_3
                        Case 0
                            caricascheda_c.CKBdich3.Checked = "FALSE"
                        Case 1
                            caricascheda_c.CKBdich3.Checked = "TRUE"
                    End Select
                    dich_4 = Reader.GetValue(90)
                    Select Case dich_4
                        Case 0
                            caricascheda_c.CKBdich4.Checked = "FALSE"
                        Case 1
                            caricascheda_c.CKBdich4.Checked = "TRUE"
                    End Select
                    ' definisce la scelta delle due tipologie di rischio
                    If intpiano = 7 Then
                        ' intpiano still holds epoca here, because column 94 overwrites it further
                        ' down: 7 checks RBTvariano and 8 checks RBTvariasi, each clearing the
                        ' other, and other epochs leave the pair unchanged.
                        caricascheda_c.RBTvariasi.Checked = "False"
                        caricascheda_c.RBTvariano.Checked = "True"
                    ElseIf intpiano = 8 Then
                        caricascheda_c.RBTvariasi.Checked = "True"
                        caricascheda_c.RBTvariano.Checked = "False"
                    End If
                    Dim strdich As String = Reader.GetValue(91)
                    Select Case strdich
                        Case 0
                            caricascheda_c.CKBclassificazione.Checked = "FALSE"
                        Case 1
                            caricascheda_c.CKBclassificazione.Checked = "TRUE"
                    End Select
                    ' dich_5_1 is stored as a weight: 0.0 checks RBTsiclass and 0.2 checks
                    ' RBTnoclass. The value goes through a String and back to a number, so only a
                    ' stored value equal to one of these checks a button.
                    intscelta = Reader.GetValue(92)
                    Select Case intscelta
                        Case 0.0
                            caricascheda_c.RBTsiclass.Checked = "TRUE"
                        Case 0.2
                            caricascheda_c.RBTnoclass.Checked = "TRUE"
                    End Select
                    Dim strfuga As String = Reader.GetValue(93)
                    Select Case strfuga
                        Case 0
                            caricascheda_c.CKBfuga.Checked = "false"
                        Case 1
                            caricascheda_c.CKBfuga.Checked = "true"
                    End Select
                    ' From here on intpiano holds dich_6_1: 0.5 checks RBTsipiano and 0.0 checks
                    ' RBTnopiano, while other values check neither.
                    intpiano = Reader.GetValue(94)
                    Select Case intpiano
                        Case 0.5
                            caricascheda_c.RBTsipiano.Checked = "TRUE"
                        Case 0.0
                            caricascheda_c.RBTnopiano.Checked = "TRUE"
                    End Select
                    caricascheda_c.DTPdatapiano.Value = Reader.GetDateTime(95)
                    Dim icksgomb As String = Reader.GetValue(96)
                    Select Case icksgomb
                        Case 0
                            caricascheda_c.CKBsgombero.Checked = "False"
                        Case 1
                            caricascheda_c.CKBsgombero.Checked = "True"
                    End Select
                    ' dich_7_1 follows the same weight pattern, with 0.3 checking RBTsisgomb and
                    ' 0.0 checking RBTnosgomb.
                    intsgomb = Reader.GetValue(97)
                    Select Case intsgomb
                        Case 0.3
                            caricascheda_c.RBTsisgomb.Checked = "TRUE"
                        Case 0.0
                            caricascheda_c.RBTnosgomb.Checked = "TRUE"

                    End Select
                    caricascheda_c.DTPdatasgombero.Value = Reader.GetDateTime(98)
                    ' protocollo goes to the text box through implicit string conversion.
                    caricascheda_c.TXBprotocollo.Text = Reader.GetValue(99)
                    Dim strallegato As String = Reader.GetValue(100)
                    Select Case strallegato
                        Case 0
                            caricascheda_c.CKBdich8.Checked = "false"
                        Case 1
                            caricascheda_c.CKBdich8.Checked = "true"
                    End Select
                    Dim strconfidenzialità As String = Reader.GetValue(101)
                    Select Case strconfidenzialità
                        Case 0
                            caricascheda_c.CKBdich9.Checked = "false"
                        Case 1
                            caricascheda_c.CKBdich9.Checked = "true"
                    End Select
                    ' The amounts and scores in columns 102 to 107 are shown as text through
                    ' implicit conversion; nothing is recalculated here.
                    caricascheda_c.TXBcontraff.Text = Reader.GetValue(102)
                    caricascheda_c.TXBcontmigl.Text = Reader.GetValue(103)
                    caricascheda_c.TXBcontdem.Text = Reader.GetValue(104)
                    caricascheda_c.TXBpuntraff.Text = Reader.GetValue(105)
                    caricascheda_c.TXBpuntmigl.Text = Reader.GetValue(106)
                    caricascheda_c.TXBpuntdem.Text = Reader.GetValue(107)
                    ' Column 108 has to hold one of the three underscore-joined names exactly to
                    ' check an incentive radio button; any other text checks none.
                    Dim strscelto As String = Reader.GetString(108)
                    Select Case strscelto
                        Case "Rafforzamento_locale"
                            caricascheda_c.RBTincent1.Checked = "True"
                        Case "Miglioramento_sismico"
                            caricascheda_c.RBTincent2.Checked = "True"
                        Case "Demolizione_e_ricostruzione"
                            caricascheda_c.RBTincen3.Checked = "True"
                    End Select
                    ' Column 111 fills TXBprivacy, and column 112 chooses RBTdo for "S" or
                    ' RBTnondo for "N".
                    caricascheda_c.TXBprivacy.Text = Reader.GetString(111)
                    Dim strresp As String = Reader.GetString(112)
                    Select Case strresp
                        Case "S"
                            caricascheda_c.RBTdo.Checked = "True"
                        Case "N"
                            caricascheda_c.RBTnondo.Checked = "True"
                    End Select
                    ' Copied inside the loop, as in the b form, so a code with no rows leaves the
                    ' window's own user label.
                    caricascheda_c.TLSnomeutente.Text = main.TLSnomeutente.Text
                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        Conn.Close()

    End Sub

    '-------------------CANCELLAZIONE RICHIESTE DAL DATABASE-----------
    Private Sub BTTelimina_Click(sender As Object, e As EventArgs) Handles BTTelimina.Click


        ' Nothing is deleted unless the user confirms with OK.
        If (MessageBox.Show("Eliminare i dati inseriti?", "",
            MessageBoxButtons.OKCancel, MessageBoxIcon.Warning,
            MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign) = Windows.Forms.DialogResult.OK) Then
            ' The grid is re-queried after the delete so the removed row disappears. The success
            ' message follows only when the delete removed at least one row; open or delete
            ' errors appear in the earlier message boxes.
            eliminato = False
            ' The code deleted is the one in TXBrichiesta, and it is not cleared afterwards, so
            ' repeating the delete affects no rows and shows no success message.
            sceglipercorso_2()
            visualizza()
            If eliminato Then
                MessageBox.Show("I dati selezionati sono stati eliminati correttamente", "",
                MessageBoxButtons.OK, MessageBoxIcon.Information,
                MessageBoxDefaultButton.Button1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same title dispatch as sceglipercorso: the "lettera b)" title deletes from the b data file,
    ''' and every other title from the c file.
    ''' </summary>
    Private Sub sceglipercorso_2()
        Select Case Text
            ' gestisce il titolo della scheda
            Case "Interventi lettera b)"
                elimina_b()
            Case Else
                elimina()
        End Select
    End Sub

    ''' <summary>
    ''' Deletes every DATI1 row in the b data file whose codrich equals the text box value; the row
    ''' in the c file is never touched from here.
    ''' </summary>
    Private Sub elimina_b()
        codice = TXBrichiesta.Text
        sknowpath = "data source=" & Application.StartupPath & "\R8FG70.MDB;"

        Dim sConnectionString As String
        Dim Conn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        sConnectionString = _
        "Provider=Microsoft.Jet.OLEDB.4.0;" & sknowpath & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' imposta la stringa di cancellazione del database Access
        sSQL1 = "DELETE FROM DATI1 WHERE codrich = ?"
        ' crea l'oggetto connessione e l'oggetto comando
        Conn = New OleDb.OleDbConnection(sConnectionString)
        Cmd = New OleDb.OleDbCommand(sSQL1, Conn)
        Cmd.Parameters.AddWithValue("?", codice)
        Try
            Conn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        If Conn.State = ConnectionState.Open Then
            Try
                ' ExecuteNonQuery returns the number of rows deleted; zero, when no row has the
                ' code, leaves eliminato False, and so does an exception, because the assignment
                ' never completes.
                eliminato = Cmd.ExecuteNonQuery() > 0

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Same as elimina_b but against the c data file, which any title other than the b one selects.
    ''' </summary>
    Private Sub elimina()
        codice = TXBrichiesta.Text
        sknowpath = "data source=" & Application.StartupPath & "\R8FG79.MDB;"

        Dim sConnectionString As String
        Dim Conn As OleDb.OleDbConnection
        Dim Cmd As OleDb.OleDbCommand
        sConnectionString = _
        "Provider=Microsoft.Jet.OLEDB.4.0;" & sknowpath & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' imposta la stringa di cancellazione del database Access
        sSQL1 = "DELETE FROM DATI1 WHERE codrich = ?"
        ' crea l'oggetto connessione e l'oggetto comando
        Conn = New OleDb.OleDbConnection(sConnectionString)
        Cmd = New OleDb.OleDbCommand(sSQL1, Conn)
        Cmd.Parameters.AddWithValue("?", codice)
        Try
            Conn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        If Conn.State = ConnectionState.Open Then
            Try
                ' Same rule: eliminato becomes True only when at least one row was removed.
                eliminato = Cmd.ExecuteNonQuery() > 0

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        Conn.Close()
    End Sub

    ''' <summary>
    ''' Each activation re-runs the grid query while a region is shown, so the grid is refreshed
    ''' when this form gets focus back from a scheda window; the inricerca guard stops this from
    ''' nesting inside a refresh that is already running.
    ''' </summary>
    Private Sub DB_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If CMBregione.Text <> "" Then
            visualizza()
        End If
    End Sub

End Class
