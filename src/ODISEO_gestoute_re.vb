Imports System.Data.OleDb
Imports System.IO
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Public Class gestoute_re
    ''' <summary>
    ''' Holds the SELECT used to fill the grid. DButenza rewrites it on every reload, so any value
    ''' set elsewhere is replaced before the next fill.
    ''' </summary>
    Public sSQL1 As String
    ''' <summary>
    ''' A "data source=..." fragment that DButenza and modifica both write before building their
    ''' connection strings. elimina declares its own local variable of the same name instead of
    ''' using this field.
    ''' </summary>
    Public sknowpath As String
    ''' <summary>
    ''' Copy of the form title, taken once at load. controllalogin reads Me.Text directly rather
    ''' than this copy.
    ''' </summary>
    Public crea As String
    Public gestione As Form
    Public logu As String
    Public passu As String


#Region "Creazione utente"
    ''' <summary>
    ''' Runs once when the form opens. It stamps today's date (time part dropped by .Date) into
    ''' DTBin, records the title, and fills the grid. carica, modifica and elimina later read DTBin
    ''' back through its Text and convert it to a Date.
    ''' </summary>
    Private Sub gestoute_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '******** Data fissa di inserimento account regione ***********
        Dim dd As Date
        dd = Date.Now.Date
        DTBin.Value = dd
        crea = Me.Text
        DButenza()
    End Sub

    '--------------- popolo la tabella ----------------

    Private Sub DButenza() 'Visualizza dati nella datagrid allo start
        ' The database file is looked up next to the executable (Application.StartupPath), not in
        ' the current directory. So the .MDB file must ship alongside the program.
        sknowpath = "data source=" & Application.StartupPath & "\R8FG01.MDB;"
        Dim sConnect As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & sknowpath & _
                                            "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        ' The grid columns are addressed by position everywhere in this form, so this column order
        ' is a contract. 0 nome, 1 cognome, 2 CODFISC, 3 qualifica, 4 regione, 5 telefono, 6
        ' email, 7 login, 8 pass. Reordering or inserting a column here shifts every index used by
        ' the header setup, DTGutenti_Click and stampaPDF.
        sSQL1 = "SELECT nome,cognome,CODFISC,qualifica,regione,telefono,email,login,pass FROM UTENTI"
        Dim oleConn As OleDbConnection = New OleDbConnection(sConnect)
        Dim oleDa As OleDbDataAdapter = New OleDbDataAdapter(sSQL1, oleConn)
        Dim oleDs As DataSet = New DataSet("dati")
        ' A failed Open only shows a message box. The State check below then skips the fill, so
        ' the grid keeps its previous contents.
        Try
            oleConn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If oleConn.State = ConnectionState.Open Then
            Try
                ' The result goes into a DataSet table named "cognome". The DataMember below must
                ' use the same name, or the grid binds to nothing.
                oleDa.Fill(oleDs, "cognome") 'ordine di visualizzazione

                ' The data is already held in the DataSet, so the connection can be closed before
                ' binding.
                oleConn.Close()
                Dim Dt As DataTable = oleDs.Tables("cognome")
                Dim dv As DataView = Dt.DefaultView
                Me.DTGutenti.DataSource = oleDs
                Me.DTGutenti.DataMember = "cognome" 'ordine di visualizzazione
                'formattazione datagrid
                Me.DTGutenti.Columns(0).HeaderText = "Nome"
                Me.DTGutenti.Columns(1).HeaderText = "Cognome"
                Me.DTGutenti.Columns(2).HeaderText = "Codice fiscale"
                Me.DTGutenti.Columns(3).HeaderText = "Qualifica"
                Me.DTGutenti.Columns(4).HeaderText = "Regione"
                Me.DTGutenti.Columns(5).HeaderText = "Telefono"
                Me.DTGutenti.Columns(6).HeaderText = "Email"
                Me.DTGutenti.Columns(7).HeaderText = "Login"

                ' Regione (index 4) and the password (index 8) stay in the bound data but are
                ' hidden. DTGutenti_Click still reads both by index to refill the form.
                Me.DTGutenti.Columns(4).Visible = False
                Me.DTGutenti.Columns(8).Visible = False
                Me.DTGutenti.ClearSelection() 'rimuove il colore blu della prima riga del datagrid

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Inserts a new UTENTI row from the form fields. It is reached only through controllalogin →
    ''' controllapass, after the login is checked for uniqueness and the password for length and
    ''' match. The target is always the R8FG01.MDB file, whatever the form title.
    ''' </summary>
    Private Sub carica()
        Dim rn As String = Me.TXBnome.Text
        Dim rc As String = Me.TXBcognome.Text
        Dim rq As String = Me.TXBqualifica.Text
        ' The control's Text is converted implicitly to Date under the current culture. It is then
        ' sent back as a string (CStr) in the Data parameter.
        Dim bin As Date = Me.DTBin.Text
        Dim rr As String = Me.TXBregione.Text
        Dim rrt As String = Me.TXBrecapito.Text
        Dim rm As String = Me.TXBmail.Text
        Dim rl As String = Me.TXBlogin.Text
        Dim rp1 As String = Me.TXBpass1.Text
        Dim rp2 As String = Me.TXBpass2.Text
        Dim codf As String = Me.TXBcf.Text

        Dim nomedb As String = "R8FG01.MDB"
        Dim sSQL As String 'str "Stringa"
        Dim sknows As String 'skownpath "Percorso conosciuto"
        Dim spath As String
        spath = "data source=" & Application.StartupPath & "\" & nomedb & ";"
        sknows = "Provider=Microsoft.Jet.OLEDB.4.0;" & spath & _
        "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        '*****************************************
        sSQL = "INSERT into UTENTI (Nome,Cognome,CODFISC,Qualifica,Data,Regione,Telefono,Email,Login,Pass) VALUES (?,?,?,?,?,?,?,?,?,?)"
        Dim oleConnection As New OleDbConnection(sknows)
        Dim oleCommand As New OleDbCommand(sSQL, oleConnection)
        ' OleDb "?" placeholders are bound by position, not by name. The ten AddWithValue calls
        ' must stay in the same order as the column list in the INSERT. Name, surname,
        ' qualification, region and login are trimmed; codice fiscale, phone, email and password
        ' are stored exactly as typed.
        oleCommand.Parameters.AddWithValue("?", Trim(rn))
        oleCommand.Parameters.AddWithValue("?", Trim(rc))
        oleCommand.Parameters.AddWithValue("?", codf)
        oleCommand.Parameters.AddWithValue("?", Trim(rq))
        oleCommand.Parameters.AddWithValue("?", CStr(bin))
        oleCommand.Parameters.AddWithValue("?", Trim(rr))
        oleCommand.Parameters.AddWithValue("?", rrt)
        oleCommand.Parameters.AddWithValue("?", rm)
        oleCommand.Parameters.AddWithValue("?", Trim(rl))
        oleCommand.Parameters.AddWithValue("?", rp1)
        ' An Open failure is reported and the insert is skipped by the State check. The Close
        ' below still runs either way.
        Try
            oleConnection.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If oleConnection.State = ConnectionState.Open Then
            Try
                oleCommand.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        oleConnection.Close()
        ' TXBcf_nascosto keeps the codice fiscale of the record currently on screen. modifica and
        ' elimina use it as their WHERE key, so setting it here lets the new row be edited or
        ' deleted straight away.
        TXBcf_nascosto.Text = TXBcf.Text
    End Sub

    '-------------ricerca dati inseriti---------------
    Private Sub controllapass()
        'controllo che la password scelta 
        'sia come minimo di sei caratteri   
        If TXBpass1.Text.Length < 6 Then
            ' The test is Length < 6, so a password of exactly six characters is accepted. Five
            ' characters is rejected.
            MessageBox.Show("La password deve essere superiore a 6 caratteri")
        Else
            'controllo che la password sia stata
            'scritta correttamente nei due Textbox     
            If TXBpass1.Text <> TXBpass2.Text Then
                MessageBox.Show("Ripeti correttamente la password scelta")
            Else 'se tutto va bene...
                ' Only after both checks pass is the row written and the grid rebuilt. This makes
                ' the grid show the new user.
                carica()
                'ricarico la griglia con i valori aggiornati
                DButenza()
            End If
        End If
    End Sub

    ''' <summary>
    ''' First validation step for Add. It looks up TXBlogin (trimmed) in UTENTI, warns if the login
    ''' is already taken, and otherwise hands over to controllapass.
    ''' </summary>
    Private Sub controllalogin()

        '-----inizio---------   
        'definizione della query per il recupero dell'utente-----
        'per il confronto con i dati già inseriti

        Dim pg As String = Me.TXBlogin.Text
        Dim OGGETTO As String = Me.Text
        Dim nomedb As String

        ' The database file is chosen from the form title. "Crea Utente Regione" maps to
        ' R8FG01.MDB and "Crea Utente Comune" to R8FG02.MDB. Any other title matches neither case.
        Select Case OGGETTO
            Case "Crea Utente Regione"
                nomedb = "R8FG01.MDB"
            Case "Crea Utente Comune"
                nomedb = "R8FG02.MDB"
        End Select

        Dim sSQL As String 'str "Stringa"
        Dim sknows As String 'skownpath "Percorso conosciuto"
        Dim spath As String

        spath = "data source=" & Application.StartupPath & "\" & nomedb & ";"
        sknows = "Provider=Microsoft.Jet.OLEDB.4.0;" & spath & _
        "Persist Security Info=True;Jet OLEDB:Database Password=password;"

        'recupero dell'utente nella tabella UTENTI
        sSQL = "SELECT Login, Pass, Nome, Cognome FROM UTENTI WHERE Login = ?"

        Dim oleConnection As New OleDbConnection(sknows)
        Dim oleCommand As New OleDbCommand(sSQL, oleConnection)
        oleCommand.Parameters.AddWithValue("?", Trim(pg))
        Dim oleRead As OleDbDataReader
        ' p stays Nothing unless the reader returns at least one row. After the loop it holds the
        ' Login of the last matching row.
        Dim p As String
        Try
            oleConnection.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' If the connection could not be opened, no query runs and p stays Nothing. Flow then
        ' continues to the password checks as if the login were free.
        If oleConnection.State = ConnectionState.Open Then
            Try
                oleRead = oleCommand.ExecuteReader
                While oleRead.Read
                    p = oleRead.GetString(0)
                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        oleConnection.Close()
        '------------------
        If p IsNot Nothing Then
            MessageBox.Show("Il login scelto è già in uso", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            controllapass()
        End If
    End Sub

    ''' <summary>
    ''' Both helpers configure a TextBox created locally. It is never added to the form, so the
    ''' settings do not reach the on-screen password boxes.
    ''' </summary>
    Private Sub login_pass()
        Dim txtPass As New TextBox
        With txtPass
            .MaxLength = 10
            .PasswordChar = "*"
            .CharacterCasing = CharacterCasing.Lower
        End With
    End Sub

    Private Sub login_pass_2()
        Dim txtPass As New TextBox
        With txtPass
            .MaxLength = 10
            .PasswordChar = "*"
            .CharacterCasing = CharacterCasing.Lower
        End With
    End Sub
#End Region
#Region "recupero dati da datagrid"
    ''' <summary>
    ''' Copies the clicked row back into the edit fields so it can be modified or deleted. Both
    ''' password boxes get the stored password, so they match until the user edits one.
    ''' </summary>
    Private Sub DTGutenti_Click(sender As Object, e As EventArgs) Handles DTGutenti.Click
        Dim us_nome As String '0
        Dim us_cognome As String '1
        Dim us_cf As String '2
        Dim us_qualifica As String '3
        Dim us_regione As String '4
        Dim us_telefono As String '5
        Dim us_mail As String '6
        Dim us_login As String '7
        Dim us_pass As String '8
        ' Clicking a header or empty area can leave no current cell. Returning early avoids
        ' indexing a row that does not exist.
        If Me.DTGutenti.CurrentCell Is Nothing Then Exit Sub
        ' FormattedValue is used, so values arrive as the grid displays them. A null in the table
        ' becomes an empty string.
        Dim rowindex As Integer = Me.DTGutenti.CurrentCell.RowIndex
        us_nome = CStr(Me.DTGutenti.Item(0, rowindex).FormattedValue)
        us_cognome = CStr(Me.DTGutenti.Item(1, rowindex).FormattedValue)
        us_cf = CStr(Me.DTGutenti.Item(2, rowindex).FormattedValue)
        us_qualifica = CStr(Me.DTGutenti.Item(3, rowindex).FormattedValue)
        us_regione = CStr(Me.DTGutenti.Item(4, rowindex).FormattedValue)
        us_telefono = CStr(Me.DTGutenti.Item(5, rowindex).FormattedValue)
        us_mail = CStr(Me.DTGutenti.Item(6, rowindex).FormattedValue)
        us_login = CStr(Me.DTGutenti.Item(7, rowindex).FormattedValue)
        us_pass = CStr(Me.DTGutenti.Item(8, rowindex).FormattedValue)

        TXBnome.Text = us_nome
        TXBcognome.Text = us_cognome
        TXBqualifica.Text = us_qualifica
        TXBregione.Text = us_regione
        TXBrecapito.Text = us_telefono
        TXBmail.Text = us_mail
        TXBcf.Text = us_cf
        TXBlogin.Text = us_login
        TXBpass1.Text = us_pass
        TXBpass2.Text = us_pass
        ' Records the codice fiscale as loaded. If the user then edits TXBcf, modifica still finds
        ' the original row through this hidden copy.
        TXBcf_nascosto.Text = TXBcf.Text
    End Sub
#End Region
#Region "Stampa PDF"
    Private Sub BTTchiudi2_Click(sender As Object, e As EventArgs) Handles BTTchiudi2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Makes sure the relative folder "utenze_regionali" exists before writing the PDF. The path
    ''' resolves against the process's current directory, not the startup path used for the
    ''' database.
    ''' </summary>
    Private Sub BTTstampa2_Click(sender As Object, e As EventArgs) Handles BTTstampa2.Click
        Dim document As New Document

        If Directory.Exists("utenze_regionali") = True Then
            stampaPDF()
        Else
            Dim PERCORSO_UTENZE_REGIONALI = IO.Directory.CreateDirectory("utenze_regionali")
            stampaPDF()
        End If
    End Sub

    ''' <summary>
    ''' Builds an A4 PDF listing every row currently in the grid and then opens it with the system's
    ''' default handler. The layout is stacked tables: a title, a fixed heading, one 12-column
    ''' header table, then one small 12-column table per user. Each field cell spans two columns,
    ''' giving six equal-width fields per row.
    ''' </summary>
    Public Sub stampaPDF()
        Dim document As New Document(PageSize.A4, 30, 30, 30, 20)

        Dim titoletto, intestazione1 As PdfPCell
        Dim oggi As Date = Date.Today
        Dim ora_minuti As String
        ' Replace turns the Date into its current-culture string, then swaps slashes for dashes so
        ' the text can appear in a file name. For example, a date shown as dd/mm/yyyy becomes
        ' dd-mm-yyyy.
        Dim TodayD As String = Trim(Replace(oggi, "/", "-"))
        Dim PDFpath As String
        Dim PDFfilename As String
        PDFpath = Path.GetFullPath("utenze_regionali")
        ' The name depends only on TLSnomeutente and today's date. A second print on the same day
        ' for the same user hits the same path, and FileMode.Create overwrites the earlier file.
        PDFfilename = PDFpath & "\UTENZE " & TLSnomeutente.Text & " - " & TodayD & ".pdf"
        ' This iTextSharp does not close the stream at document.Close, so it is closed after it;
        ' a file left open could not be written again by a second Stampa.
        Dim flusso As New FileStream(PDFfilename, FileMode.Create)
        PdfWriter.GetInstance(document, flusso)

        document.Open()
        'inserimento data e ora + nome regione
        Dim tabella6 As New PdfPTable(1)
        tabella6.WidthPercentage = 100
        ' Marks the first row as a header row, which iTextSharp repeats if this table breaks
        ' across pages.
        tabella6.HeaderRows = 1
        titoletto = New PdfPCell(New Paragraph("Regione " & TLSnomeutente.Text & " - " & TodayD, FontFactory.GetFont("Helvetica-Bold", 8)))
        titoletto.Padding = 1.0F
        ' White borders keep the title cells without a visible frame on a white page.
        titoletto.BorderColor = New BaseColor(255, 255, 255)

        titoletto.HorizontalAlignment = Element.ALIGN_CENTER
        titoletto.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella6.AddCell(titoletto)
        titoletto = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 4)))
        titoletto.HorizontalAlignment = Element.ALIGN_CENTER
        titoletto.VerticalAlignment = Element.ALIGN_MIDDLE
        titoletto.BorderColor = New BaseColor(255, 255, 255)
        tabella6.AddCell(titoletto)
        document.Add(tabella6)

        Dim intestazione As New PdfPTable(1)
        intestazione.WidthPercentage = 100

        titoletto = New PdfPCell(New Paragraph("Attuazione dell’articolo 11 del decreto legge 28 aprile 2009 n. 39, convertito, con modificazioni, dalla legge 24 giugno 2009, n. 77,  O.C.D.P.C. n. 344 del 09/05/2016", FontFactory.GetFont("Helvetica-Bold", 8)))
        titoletto.Padding = 5.0F
        titoletto.SetLeading(3, 1)
        titoletto.BorderColor = New BaseColor(255, 255, 255)
        titoletto.HorizontalAlignment = Element.ALIGN_CENTER
        titoletto.VerticalAlignment = Element.ALIGN_MIDDLE
        intestazione.AddCell(titoletto)
        titoletto = New PdfPCell(New Phrase("UTENZE REGIONALI", FontFactory.GetFont("Helvetica-Bold", 14)))
        titoletto.HorizontalAlignment = Element.ALIGN_CENTER
        titoletto.VerticalAlignment = Element.ALIGN_MIDDLE
        titoletto.BorderColor = New BaseColor(255, 255, 255)
        intestazione.AddCell(titoletto)
        titoletto = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 12)))
        titoletto.HorizontalAlignment = Element.ALIGN_CENTER
        titoletto.VerticalAlignment = Element.ALIGN_MIDDLE
        titoletto.BorderColor = New BaseColor(255, 255, 255)
        intestazione.AddCell(titoletto)
        document.Add(intestazione)
        '*****************************************
        Dim intestazione3 As New PdfPTable(12)
        intestazione3.WidthPercentage = 100
        titoletto = New PdfPCell(New Phrase("UTENZE", FontFactory.GetFont("Helvetica-Bold", 10)))
        titoletto.BorderColor = New BaseColor(0, 0, 0)
        titoletto.BorderWidth = 0.5F
        titoletto.BackgroundColor = New BaseColor(141, 179, 226)
        ' Colspan 12 fills the whole first row. The six header cells that follow (6 × 2 = 12) then
        ' fill exactly one more row.
        titoletto.Colspan = 12
        titoletto.Rowspan = 1
        titoletto.HorizontalAlignment = Element.ALIGN_CENTER
        titoletto.VerticalAlignment = Element.ALIGN_MIDDLE
        titoletto.PaddingBottom = 5.0F
        intestazione3.AddCell(titoletto)
        titoletto = New PdfPCell(New Phrase("Nome", FontFactory.GetFont("Helvetica-Bold", 9)))
        titoletto.BorderColor = New BaseColor(0, 0, 0)
        titoletto.BorderWidth = 0.5F
        titoletto.Colspan = 2
        titoletto.BackgroundColor = New BaseColor(198, 217, 241)
        titoletto.HorizontalAlignment = Element.ALIGN_CENTER
        titoletto.VerticalAlignment = Element.ALIGN_MIDDLE
        titoletto.PaddingBottom = 5.0F
        intestazione3.AddCell(titoletto)
        titoletto = New PdfPCell(New Phrase("Cognome", FontFactory.GetFont("Helvetica-Bold", 9)))
        titoletto.BorderColor = New BaseColor(0, 0, 0)
        titoletto.BorderWidth = 0.5F
        titoletto.Colspan = 2
        titoletto.BackgroundColor = New BaseColor(198, 217, 241)
        titoletto.HorizontalAlignment = Element.ALIGN_CENTER

        titoletto.VerticalAlignment = Element.ALIGN_MIDDLE
        titoletto.PaddingBottom = 5.0F
        intestazione3.AddCell(titoletto)
        titoletto = New PdfPCell(New Phrase("Codice fiscale", FontFactory.GetFont("Helvetica-Bold", 9)))
        titoletto.BorderColor = New BaseColor(0, 0, 0)
        titoletto.BorderWidth = 0.5F
        titoletto.Colspan = 2
        titoletto.BackgroundColor = New BaseColor(198, 217, 241)
        titoletto.HorizontalAlignment = Element.ALIGN_CENTER
        titoletto.VerticalAlignment = Element.ALIGN_MIDDLE
        titoletto.PaddingBottom = 5.0F
        intestazione3.AddCell(titoletto)
        titoletto = New PdfPCell(New Phrase("Qualifica", FontFactory.GetFont("Helvetica-Bold", 9)))
        titoletto.BorderColor = New BaseColor(0, 0, 0)
        titoletto.BorderWidth = 0.5F
        titoletto.Colspan = 2
        titoletto.BackgroundColor = New BaseColor(198, 217, 241)
        titoletto.HorizontalAlignment = Element.ALIGN_CENTER
        titoletto.VerticalAlignment = Element.ALIGN_MIDDLE
        titoletto.PaddingBottom = 5.0F
        intestazione3.AddCell(titoletto)
        titoletto = New PdfPCell(New Phrase("Telefono", FontFactory.GetFont("Helvetica-Bold", 9)))
        titoletto.BorderColor = New BaseColor(0, 0, 0)
        titoletto.BorderWidth = 0.5F
        titoletto.Colspan = 2
        titoletto.BackgroundColor = New BaseColor(198, 217, 241)
        titoletto.HorizontalAlignment = Element.ALIGN_CENTER
        titoletto.VerticalAlignment = Element.ALIGN_MIDDLE
        titoletto.PaddingBottom = 5.0F
        intestazione3.AddCell(titoletto)
        titoletto = New PdfPCell(New Phrase("Email", FontFactory.GetFont("Helvetica-Bold", 9)))
        titoletto.BorderColor = New BaseColor(0, 0, 0)
        titoletto.BorderWidth = 0.5F
        titoletto.Colspan = 2
        titoletto.BackgroundColor = New BaseColor(198, 217, 241)
        titoletto.HorizontalAlignment = Element.ALIGN_CENTER
        titoletto.VerticalAlignment = Element.ALIGN_MIDDLE
        titoletto.PaddingBottom = 5.0F
        intestazione3.AddCell(titoletto)
        document.Add(intestazione3)

        Dim contarighe As Integer
        'inserisce il numero delle righe presenti in esse nella variabile "contarighe"
        contarighe = Me.DTGutenti.Rows.Count ' qui va il totale delle righe 
        Dim i As Integer

        Dim us_nome As String '0
        Dim us_cognome As String '1
        Dim us_cf As String '2
        Dim us_qualifica As String '3
        Dim us_regione As String '4
        Dim us_telefono As String '5
        Dim us_mail As String '6
        Dim us_login As String '7
        Dim us_pass As String '8


        For i = 0 To contarighe - 1
            us_nome = CStr(Me.DTGutenti.Item(0, i).FormattedValue)
            us_cognome = CStr(Me.DTGutenti.Item(1, i).FormattedValue)
            us_cf = CStr(Me.DTGutenti.Item(2, i).FormattedValue)
            us_qualifica = CStr(Me.DTGutenti.Item(3, i).FormattedValue)
            ' Despite the variable name, index 5 is the telefono column. That matches the
            ' "Telefono" header printed in this position.
            us_regione = CStr(Me.DTGutenti.Item(5, i).FormattedValue)
            us_mail = CStr(Me.DTGutenti.Item(6, i).FormattedValue)

            ' A new single-row table is added per user, with the same 12-column split as the
            ' header table. The columns therefore line up under the header.
            Dim intestazione2 As New PdfPTable(12)
            intestazione2.WidthPercentage = 100

            titoletto = New PdfPCell(New Phrase(us_nome, FontFactory.GetFont("Helvetica", 7)))
            titoletto.Colspan = 2
            titoletto.HorizontalAlignment = Element.ALIGN_LEFT
            titoletto.PaddingBottom = 5.0F
            intestazione2.AddCell(titoletto)
            'Aggiungo alcune celle
            titoletto = New PdfPCell(New Phrase(us_cognome, FontFactory.GetFont("Helvetica", 7)))
            titoletto.Colspan = 2
            titoletto.HorizontalAlignment = Element.ALIGN_LEFT
            titoletto.PaddingBottom = 5.0F
            intestazione2.AddCell(titoletto)

            titoletto = New PdfPCell(New Phrase(us_cf, FontFactory.GetFont("Helvetica", 7)))
            titoletto.Colspan = 2
            titoletto.HorizontalAlignment = Element.ALIGN_LEFT
            titoletto.PaddingBottom = 5.0F
            intestazione2.AddCell(titoletto)
            titoletto = New PdfPCell(New Phrase(us_qualifica, FontFactory.GetFont("Helvetica", 7)))
            titoletto.Colspan = 2
            titoletto.HorizontalAlignment = Element.ALIGN_LEFT
            titoletto.PaddingBottom = 5.0F
            intestazione2.AddCell(titoletto)
            titoletto = New PdfPCell(New Phrase(us_regione, FontFactory.GetFont("Helvetica", 7)))
            titoletto.Colspan = 2
            titoletto.HorizontalAlignment = Element.ALIGN_LEFT
            titoletto.PaddingBottom = 5.0F
            intestazione2.AddCell(titoletto)
            titoletto = New PdfPCell(New Phrase(us_mail, FontFactory.GetFont("Helvetica", 7)))
            titoletto.Colspan = 2
            titoletto.HorizontalAlignment = Element.ALIGN_LEFT
            titoletto.PaddingBottom = 5.0F
            intestazione2.AddCell(titoletto)
            document.Add(intestazione2)
        Next

        ' Closing the document flushes the remaining PDF content into the stream. The stream is
        ' closed only after that, as the existing comment explains.
        document.Close()
        flusso.Close()
        ' Process.Start on a file path opens it with whatever application the system associates
        ' with .pdf.
        Process.Start(PDFfilename)
    End Sub
#End Region
#Region "MODULO CRUD"

    Private Sub BTTaggiungi2_Click(sender As Object, e As EventArgs) Handles BTTaggiungi2.Click
        ' Name, surname, codice fiscale, login and both password boxes are required. Qualifica,
        ' phone and email may be left empty. Passing this check starts the chain controllalogin →
        ' controllapass → carica → DButenza.
        If TXBnome.Text = "" Or TXBcognome.Text = "" Or TXBcf.Text = "" Or TXBlogin.Text = "" Or TXBpass1.Text = "" Or TXBpass2.Text = "" Then
            MessageBox.Show("Inserire i dati mancanti")
        Else
            controllalogin()
        End If
    End Sub

    Private Sub BTTmodifica2_Click(sender As Object, e As EventArgs) Handles BTTmodifica2.Click
        ' TXBcf being empty is taken to mean no user is selected. It is filled by DTGutenti_Click
        ' and cleared by Annulla and elimina.
        If TXBcf.Text = "" Then
            MessageBox.Show("Selezionare un utente da modificare", "", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            modifica()
        End If
    End Sub

    Private Sub BTTelimina2_Click(sender As Object, e As EventArgs) Handles BTTelimina2.Click
        If TXBcf.Text = "" Then
            MessageBox.Show("Selezionare un utente da eliminare", "", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            elimina()
        End If
    End Sub

    ''' <summary>
    ''' Clears every edit field, including the hidden key. Modifica and Elimina will then refuse to
    ''' run until a row is selected again. TXBregione is not cleared.
    ''' </summary>
    Private Sub BTTannulla2_Click(sender As Object, e As EventArgs) Handles BTTannulla2.Click
        TXBnome.Text = ""
        TXBcognome.Text = ""
        TXBcf.Text = ""
        TXBqualifica.Text = ""
        TXBrecapito.Text = ""
        TXBmail.Text = ""
        TXBlogin.Text = ""
        TXBpass1.Text = ""
        TXBpass2.Text = ""
        TXBcf_nascosto.Text = ""
    End Sub
    ''' <summary>
    ''' Deletes the selected user only after two confirmations: a Yes/No box, then LoginForm2
    ''' returning DialogResult.OK. Cancelling either one leaves the data untouched.
    ''' </summary>
    Private Sub elimina()

        Dim eliminautente As DialogResult = MessageBox.Show("Eliminare l'utente selezionato?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        If eliminautente = Windows.Forms.DialogResult.Yes Then
            ' LoginForm2 is given this title before it is shown, so the login dialog opens with
            ' "Utente Regione" as its caption.
            LoginForm2.Text = "Utente Regione"
            Dim login_ANEG As DialogResult
            login_ANEG = LoginForm2.ShowDialog()
            '-----------------------------LOGIN ADMIN----------
            If login_ANEG = Windows.Forms.DialogResult.OK Then ' apro login per l'autorizzazione
                Dim ru As String = Me.TXBnome.Text
                Dim rc As String = Me.TXBcognome.Text
                Dim rq As String = Me.TXBqualifica.Text
                Dim cod_fis As String = Me.TXBcf.Text
                Dim bin As Date = Me.DTBin.Text
                Dim rr As String = Me.TXBregione.Text
                Dim rrt As String = Me.TXBrecapito.Text
                Dim rm As String = Me.TXBmail.Text
                Dim rl As String = Me.TXBlogin.Text
                Dim rp1 As String = Me.TXBpass1.Text
                Dim rp2 As String = Me.TXBpass2.Text
                Dim sknowpath As String

                '*********connessione al database*********
                Dim nomedb As String = "R8FG01.MDB"
                Dim sSQL As String 'str "Stringa"
                Dim spath As String
                '*****************************************

                'set coneection string
                spath = "data source=" & Application.StartupPath & "\" & nomedb & ";"
                sknowpath = "Provider=Microsoft.Jet.OLEDB.4.0;" & spath & _
                "Persist Security Info=True;Jet OLEDB:Database Password=password;"
                ' The row is found by the hidden codice fiscale captured when the row was selected
                ' or saved, not by the editable TXBcf. Every row sharing that value is deleted.
                Dim sql As String = "DELETE FROM UTENTI WHERE CODFISC = ?"
                Dim oleConn As OleDbConnection = New OleDbConnection(sknowpath)
                Dim oleCommand As OleDbCommand = New OleDbCommand(sql, oleConn)
                oleCommand.Parameters.AddWithValue("?", TXBcf_nascosto.Text)
                Try
                    oleConn.Open()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                If oleConn.State = ConnectionState.Open Then
                    Try
                        oleCommand.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
                oleConn.Close()

                'ripulisce il contenuto delle textbox
                Me.TXBnome.Text = ""
                Me.TXBcognome.Text = ""
                Me.TXBqualifica.Text = ""
                Me.TXBrecapito.Text = ""
                Me.TXBmail.Text = ""
                Me.TXBcf.Text = ""
                Me.TXBlogin.Text = ""
                Me.TXBpass1.Text = ""
                Me.TXBpass2.Text = ""
                'ricarico la griglia con i valori aggiornati
                DButenza()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Updates the selected user after the same Yes/No plus LoginForm2 authorisation used by
    ''' elimina. All ten columns are rewritten from the edit fields. The row is located by the
    ''' codice fiscale held in TXBcf_nascosto, so the codice fiscale itself can be changed.
    ''' </summary>
    Private Sub modifica()

        Dim modificautente As DialogResult = MessageBox.Show("Modificare l'utente selezionato?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        If modificautente = Windows.Forms.DialogResult.Yes Then
            LoginForm2.Text = "Utente Regione"
            Dim login_ANEG As DialogResult
            login_ANEG = LoginForm2.ShowDialog()
            '-----------------------------LOGIN ADMIN----------
            If login_ANEG = Windows.Forms.DialogResult.OK Then ' apro login per l'autorizzazione
                Dim ru As String = Me.TXBnome.Text
                Dim rc As String = Me.TXBcognome.Text
                Dim rq As String = Me.TXBqualifica.Text
                Dim cod_fis As String = Me.TXBcf.Text
                Dim bin As Date = Me.DTBin.Text
                Dim rr As String = Me.TXBregione.Text
                Dim rrt As String = Me.TXBrecapito.Text
                Dim rm As String = Me.TXBmail.Text
                Dim rl As String = Me.TXBlogin.Text
                Dim rp1 As String = Me.TXBpass1.Text
                Dim rp2 As String = Me.TXBpass2.Text
                Dim nome_file As String
                Dim sSQL As String 'str "Stringa"
                Dim sknows As String 'stringa di connessione
                '*********connessione al database*********
                Dim nomedb As String = "R8FG01.MDB"
                Dim spath As String
                '*****************************************
                sknowpath = "data source=" & Application.StartupPath & "\" & nomedb & ";"
                sknows = "Provider=Microsoft.Jet.OLEDB.4.0;" & sknowpath & _
                "Persist Security Info=True;Jet OLEDB:Database Password=password;"
                ' The SQL has eleven placeholders: ten new values, then the old CODFISC for the
                ' WHERE clause. The parameters below must follow exactly this order.
                sSQL = "UPDATE UTENTI SET Nome = ?, Cognome = ?, CODFISC = ?, Qualifica = ?, Data = ?, Regione = ?, Telefono = ?, Email = ?, Login = ?, Pass = ? WHERE CODFISC = ?"
                Dim oleConn As OleDbConnection = New OleDbConnection(sknows)

                Dim oleCommand As OleDbCommand = New OleDbCommand(sSQL, oleConn)
                oleCommand.Parameters.AddWithValue("?", Trim(ru))
                oleCommand.Parameters.AddWithValue("?", Trim(rc))
                oleCommand.Parameters.AddWithValue("?", Me.TXBcf.Text)
                oleCommand.Parameters.AddWithValue("?", Trim(rq))
                oleCommand.Parameters.AddWithValue("?", CStr(bin))
                oleCommand.Parameters.AddWithValue("?", Trim(rr))
                oleCommand.Parameters.AddWithValue("?", rrt)
                oleCommand.Parameters.AddWithValue("?", rm)
                oleCommand.Parameters.AddWithValue("?", Trim(rl))
                oleCommand.Parameters.AddWithValue("?", rp1)
                ' The last parameter is the pre-edit codice fiscale. If this were replaced with
                ' TXBcf.Text, changing the codice fiscale would match no row and the update would
                ' silently affect nothing.
                oleCommand.Parameters.AddWithValue("?", TXBcf_nascosto.Text)
                Try
                    oleConn.Open()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                If oleConn.State = ConnectionState.Open Then
                    Try
                        oleCommand.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End If
                oleConn.Close()
                ' Moves the key forward to the new codice fiscale so a following modifica or
                ' elimina targets the row just updated.
                TXBcf_nascosto.Text = TXBcf.Text
                'ricarico la griglia con i valori aggiornati
                DButenza()
                '---------------------------------------------------------
            End If
        End If
    End Sub
#End Region
#Region "filtro per caratteri in Nome e Cognome"
    ''' <summary>
    ''' Shared by the name and surname boxes. It lets through A–Z (65–90), a–z (97–122), backspace,
    ''' space and the apostrophe (code 39), and replaces any other key with Chr(0). For example, '5'
    ''' is 53, below 65 and not an allowed code, so it is replaced. '[' is 91, inside the 91–96 gap,
    ''' so it is replaced. Any code above 122, such as accented letters, is also replaced.
    ''' </summary>
    Private Sub TXBcognome_Keypress(ByVal sender As Object, ByVal E As System.Windows.Forms.KeyPressEventArgs) Handles TXBcognome.KeyPress, TXBnome.KeyPress
        Dim num As Short
        num = Asc(E.KeyChar)
        If num < Keys.A And num <> Keys.Back And num <> Keys.Space And num <> 39 Then
            num = 0
        ElseIf num > 90 And num < 97 Then
            num = 0
        ElseIf num > 122 Then
            num = 0
        End If
        E.KeyChar = Chr(num)
    End Sub

#End Region
#Region "filtro per numeri in Telefono"
    ''' <summary>
    ''' Lets through the digits 0–9 (Keys.D0 = 48 to Keys.D9 = 57), backspace and space. Everything
    ''' else becomes Chr(0). For example, '+' is 43, below 48, so it is replaced. Letters are all
    ''' above 57, so they are replaced too.
    ''' </summary>
    Private Sub TXBrecapito_Keypress(ByVal sender As Object, ByVal E As System.Windows.Forms.KeyPressEventArgs) Handles TXBrecapito.KeyPress
        Dim num As Short
        num = Asc(E.KeyChar)
        If num < Keys.D0 And num <> Keys.Back And num <> Keys.Space Then
            num = 0
        ElseIf num > Keys.D9 Then
            num = 0
        End If
        E.KeyChar = Chr(num)
    End Sub
#End Region

''' <summary>
''' A page-event helper that draws a header table, two rules and "Page n of N" at top and bottom of
''' each page. The total N is not known until the document closes. So OnEndPage leaves a template
''' placeholder after "of", and OnCloseDocument writes the final count into that same template once.
''' Every page then shows it.
''' </summary>
Public Class ITextEvents
    Inherits iTextSharp.text.pdf.PdfPageEventHelper
#Region "Fields"
    Dim cb As PdfContentByte
    Dim headerTemplate As PdfTemplate
    Dim footerTemplate As PdfTemplate
    Dim bf As iTextSharp.text.pdf.BaseFont = Nothing
    ''' <summary>
    ''' Captured at construction and refreshed in OnOpenDocument. The Date cell uses this value,
    ''' while the TIME cell reads the clock again on every page.
    ''' </summary>
    Dim PrintTime As DateTime = DateTime.Now
    Dim _header As String
#End Region
#Region "Properties"
    Public Property Header() As String
        Get
            Return _header
        End Get
        Set(ByVal Value As String)
            _header = Value
        End Set
    End Property
#End Region
#Region "Events"
    ''' <summary>
    ''' Prepares the shared state for the other events: a non-embedded Helvetica base font, the
    ''' writer's direct content, and two blank templates (100×100 and 50×50). The templates are
    ''' filled later with the page total. OnEndPage and OnCloseDocument rely on these being set here
    ''' first.
    ''' </summary>
    Public Overrides Sub OnOpenDocument(ByVal writer As PdfWriter, ByVal document As Document)
        Try
            PrintTime = Date.Now
            bf = iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.HELVETICA, iTextSharp.text.pdf.BaseFont.CP1252, iTextSharp.text.pdf.BaseFont.NOT_EMBEDDED)
            cb = writer.DirectContent
            headerTemplate = cb.CreateTemplate(100, 100)
            footerTemplate = cb.CreateTemplate(50, 50)
        Catch de As DocumentException
        Catch ioe As System.IO.IOException
        End Try
    End Sub
    Public Overrides Sub OnEndPage(ByVal writer As PdfWriter, ByVal document As Document)
        MyBase.OnEndPage(writer, document)
        Dim baseFont As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 12, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK)
        Dim baseFontBig As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.HELVETICA, 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)
        Dim h As Single
        Dim headerTextTable As PdfPTable = New PdfPTable(3)
        Dim p1 As Phrase = New Phrase("Sample Header Here", baseFont)
        Dim pCell1 As PdfPCell = New PdfPCell
        Dim pCell2 As PdfPCell = New PdfPCell(p1)
        Dim pCell3 As PdfPCell = New PdfPCell
        ' The text stops at "of ". The total page count is drawn by the template placed
        ' immediately after it.
        Dim textBase As String = "Page " & writer.PageNumber & " of "

        cb.BeginText()
        cb.SetFontAndSize(bf, 12)
        ' Coordinates are in points from the bottom-left corner. GetRight(200) is 200 points in
        ' from the right edge and GetTop(45) is 45 points below the top.
        cb.SetTextMatrix(document.PageSize.GetRight(200), document.PageSize.GetTop(45))
        cb.ShowText(textBase)
        cb.EndText()
        ' h is the measured width of "Page n of " at 12 points. It offsets each template so the
        ' total starts right after the text. The footer reuses the same h because it prints the
        ' same string in the same font.
        h = bf.GetWidthPoint(textBase, 12)
        cb.AddTemplate(headerTemplate, document.PageSize.GetRight(200) + h, document.PageSize.GetTop(45))
        cb.BeginText()
        cb.SetFontAndSize(bf, 12)
        cb.SetTextMatrix(document.PageSize.GetRight(180), document.PageSize.GetBottom(30))
        cb.ShowText(textBase)
        cb.EndText()
        cb.AddTemplate(footerTemplate, document.PageSize.GetRight(180) + h, document.PageSize.GetBottom(30))
        'Set up the second row
        Dim p4 As Phrase = New Phrase("Sub Header Description", baseFont)
        Dim p5 As Phrase = New Phrase("Date:" & PrintTime.ToShortDateString(), baseFontBig)
        Dim pCell4 As PdfPCell = New PdfPCell(p4)
        Dim pCell5 As PdfPCell = New PdfPCell(p5)
        Dim pCell6 As PdfPCell = New PdfPCell
        Dim p6 As Phrase = New Phrase("TIME:" & String.Format("{0:t}", DateTime.Now), baseFontBig)
        Dim pCell7 As PdfPCell = New PdfPCell(p6)
        'Set Alignment for each Cell
        pCell1.HorizontalAlignment = Element.ALIGN_CENTER
        pCell2.HorizontalAlignment = Element.ALIGN_CENTER
        pCell3.HorizontalAlignment = Element.ALIGN_CENTER
        pCell4.HorizontalAlignment = Element.ALIGN_CENTER
        pCell5.HorizontalAlignment = Element.ALIGN_CENTER
        pCell6.HorizontalAlignment = Element.ALIGN_CENTER
        pCell7.HorizontalAlignment = Element.ALIGN_CENTER
        pCell2.VerticalAlignment = Element.ALIGN_BOTTOM
        pCell3.VerticalAlignment = Element.ALIGN_MIDDLE
        pCell4.VerticalAlignment = Element.ALIGN_TOP
        pCell5.VerticalAlignment = Element.ALIGN_MIDDLE
        pCell6.VerticalAlignment = Element.ALIGN_MIDDLE
        pCell7.VerticalAlignment = Element.ALIGN_MIDDLE
        'Set Colspan
        pCell4.Colspan = 3
        pCell1.Border = 0
        pCell2.Border = 0
        pCell3.Border = 0
        pCell4.Border = 0
        pCell5.Border = 0
        pCell6.Border = 0
        pCell7.Border = 0
        headerTextTable.AddCell(pCell1)
        headerTextTable.AddCell(pCell2)
        headerTextTable.AddCell(pCell3)
        headerTextTable.AddCell(pCell4)
        headerTextTable.AddCell(pCell5)
        headerTextTable.AddCell(pCell6)
        headerTextTable.AddCell(pCell7)
        ' Writing with WriteSelectedRows needs an absolute width. Page width minus 80 leaves
        ' 40-point margins, matching the x = 40 start. On an A4 page (595 × 842 points) that gives
        ' 515 points, with the table top at y = 812.
        headerTextTable.TotalWidth = document.PageSize.Width - 80
        headerTextTable.WidthPercentage = 70
        ' Rows 0 to -1 means all rows. They are drawn straight onto the page content, outside the
        ' normal document flow.
        headerTextTable.WriteSelectedRows(0, -1, 40, (document.PageSize.Height - 30), writer.DirectContent)
        ' Draws a rule across the page 100 points below the top edge (y = 742 on A4) to separate
        ' the header. The second rule sits 50 points above the bottom edge.
        cb.MoveTo(40, document.PageSize.Height - 100)
        cb.LineTo(document.PageSize.Width - 40, document.PageSize.Height - 100)
        cb.Stroke()
        cb.MoveTo(40, document.PageSize.GetBottom(50))
        cb.LineTo(document.PageSize.Width - 40, document.PageSize.GetBottom(50))
        cb.Stroke()
    End Sub
    ''' <summary>
    ''' Fills both placeholders with the page total. By the time close runs, the writer's page
    ''' counter has moved one past the last written page, so PageNumber - 1 is the number of pages.
    ''' Because each page references the same template objects, this single write appears on all of
    ''' them.
    ''' </summary>
    Public Overrides Sub OnCloseDocument(ByVal writer As PdfWriter, ByVal document As Document)
        MyBase.OnCloseDocument(writer, document)
        headerTemplate.BeginText()
        headerTemplate.SetFontAndSize(bf, 12)
        headerTemplate.SetTextMatrix(0, 0)
        headerTemplate.ShowText((writer.PageNumber - 1).ToString())
        headerTemplate.EndText()
        footerTemplate.BeginText()
        footerTemplate.SetFontAndSize(bf, 12)
        footerTemplate.SetTextMatrix(0, 0)
        footerTemplate.ShowText((writer.PageNumber - 1).ToString())
        footerTemplate.EndText()
    End Sub
#End Region
End Class
End Class
