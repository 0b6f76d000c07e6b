Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
''' <summary>
''' Keeps the UTENTI table of the R8FG02.MDB Jet database in step with a form: it lists users in the
''' DTGutenti grid, adds, edits and deletes them from the text boxes, and prints the list to a PDF
''' with iTextSharp. DButenza fills the grid on Load and again after every write. Clicking a row
''' copies its values into the boxes and into the hidden TXBcf_nascosto, which keeps the CODFISC the
''' row had when loaded and serves as the key of UPDATE and DELETE. Adding runs BTTaggiungi2_Click,
''' controllalogin, controllapass, carica and then DButenza, and each check stops with a message
''' when it fails. Edit and delete need a Yes and an OK from LoginForm2, and every database method
''' opens its own connection and shows exceptions in a message box rather than raising them.
''' </summary>
Public Class gestoute_co
	''' <summary>
	''' Form title captured at Load; controllalogin reads Text again into a local of the same name
	''' rather than using this field.
	''' </summary>
	Public crea As String
	Public gestione As Form
	''' <summary>
	''' The date picker starts on today's date with no time part, and the grid is filled before the
	''' user can click anything.
	''' </summary>
	Private Sub gestoute_co_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		Dim tday As Date = DateTime.Now.Date
		DTBin.Value = tday
		crea = Text
		DButenza()
	End Sub
	''' <summary>
	''' Loads every UTENTI row into DTGutenti. The click handler and stampaPDF read cells by column
	''' index, so the SELECT column order is the contract: 0 nome, 1 cognome, 2 CODFISC, 3
	''' qualifica, 4 regione, 5 provincia, 6 comune, 7 telefono, 8 email, 9 login, 10 pass.
	''' </summary>
	Private Sub DButenza()
		Dim percorso As String

		Dim strConn As String
		Dim strSql As String
		percorso = "data source=" & Application.StartupPath & "\R8FG02.MDB;"
		strConn = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
		strSql = "SELECT nome,cognome,CODFISC,qualifica,regione,provincia,comune,telefono,email,login,pass FROM UTENTI"
		Dim myConnection As New System.Data.OleDb.OleDbConnection(strConn)
		Dim myAdapter As New OleDb.OleDbDataAdapter(strSql, myConnection)
		Dim dataSet As DataSet = New DataSet("dati")
		Try
			' If Open fails, the message is shown and the state test below skips the fill, so the
			' grid keeps whatever it showed before.
			myConnection.Open()
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
		If myConnection.State = ConnectionState.Open Then
			Try
				' The filled DataTable is named "cognome", and DataMember below must use the same
				' name or the grid binds to nothing.
				myAdapter.Fill(dataSet, "cognome")

				myConnection.Close()

				Dim dt = dataSet.Tables("cognome")
				Dim dv As DataView
				dv = dt.DefaultView
				' The grid creates one column per selected field, so Columns(0) to Columns(10)
				' exist only because the SELECT returns eleven fields.
				DTGutenti.DataSource = dataSet


				DTGutenti.DataMember = "cognome"
				DTGutenti.Columns(0).HeaderText = "Nome"
				DTGutenti.Columns(1).HeaderText = "Cognome"
				DTGutenti.Columns(2).HeaderText = "Codice fiscale"
				DTGutenti.Columns(3).HeaderText = "Qualifica"
				DTGutenti.Columns(4).HeaderText = "Regione"
				DTGutenti.Columns(5).HeaderText = "Provincia"
				DTGutenti.Columns(6).HeaderText = "Comune"
				DTGutenti.Columns(7).HeaderText = "Telefono"
				DTGutenti.Columns(8).HeaderText = "Email"
				DTGutenti.Columns(9).HeaderText = "Login"
				' Regione, provincia and pass are only hidden, not removed, so DTGutenti_Click can
				' still read indexes 4, 5 and 10.
				DTGutenti.Columns(4).Visible = False
				DTGutenti.Columns(5).Visible = False
				DTGutenti.Columns(10).Visible = False
				' Binding selects the first row by default; clearing it means no user looks chosen
				' until the grid is clicked.
				DTGutenti.ClearSelection()

			Catch ex As Exception
				MessageBox.Show(ex.Message)
			End Try
		End If


	End Sub
	''' <summary>
	''' Inserts one user built from the text boxes. It is reached only through controllapass, after
	''' the required-field, login and password checks have passed.
	''' </summary>
	Private Sub carica()
		Dim nome As String = TXBnome.Text
		Dim cognome As String = TXBcognome.Text
		Dim qualifica As String = TXBqualifica.Text
		Dim cf As String = TXBcf.Text
		' The picker text is parsed into a Date under the current culture, and CStr later turns it
		' back into text, so the Data column gets the culture's date string.
		Dim data As Date = DTBin.Text
		Dim regione As String = TXBregio.Text
		Dim provincia As String = TXBprovi.Text
		Dim comune As String = TXBcomune.Text
		Dim telefono As String = TXBrecapito.Text
		Dim email As String = TXBmail.Text
		Dim login As String = TXBlogin.Text
		Dim pass1 As String = TXBpass1.Text
		Dim pass2 As String = TXBpass2.Text
		Dim percorso As String
		Dim db As String = "R8FG02.MDB"
		Dim strSql As String

		Dim strConn As String

		percorso = "data source=" & Application.StartupPath & "\" & db & ";"
		strConn = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
		' OleDb ignores parameter names and binds the ? marks by position, so the AddWithValue
		' calls below must follow this column list (Comune, Provincia, Regione), not the grid's
		' order.
		strSql = "INSERT into UTENTI (Nome,Cognome,CODFISC,Qualifica,Data,Comune,Provincia,Regione,Telefono,Email,Login,Pass) VALUES (?,?,?,?,?,?,?,?,?,?,?,?)"
		Dim myConnection As New System.Data.OleDb.OleDbConnection(strConn)
		Dim myCommand As New System.Data.OleDb.OleDbCommand(strSql, myConnection)
		myCommand.Parameters.AddWithValue("@Nome", Trim(nome))
		myCommand.Parameters.AddWithValue("@Cognome", Trim(cognome))
		' CODFISC, Telefono, Email and Pass are stored exactly as typed, while the other text
		' fields have their surrounding spaces trimmed.
		myCommand.Parameters.AddWithValue("@CODFISC", cf)
		myCommand.Parameters.AddWithValue("@Qualifica", Trim(qualifica))
		myCommand.Parameters.AddWithValue("@Data", CStr(data))
		myCommand.Parameters.AddWithValue("@Comune", Trim(comune))
		myCommand.Parameters.AddWithValue("@Provincia", Trim(provincia))
		myCommand.Parameters.AddWithValue("@Regione", Trim(regione))
		myCommand.Parameters.AddWithValue("@Telefono", telefono)
		myCommand.Parameters.AddWithValue("@Email", email)
		myCommand.Parameters.AddWithValue("@Login", Trim(login))
		myCommand.Parameters.AddWithValue("@Pass", pass1)
		Try
			myConnection.Open()
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
		If myConnection.State = ConnectionState.Open Then
			Try
				myCommand.ExecuteNonQuery()
			Catch ex As Exception
				MessageBox.Show(ex.Message)
			End Try

		End If
		' Close is also reached when Open failed, and closing a connection that is not open does
		' nothing.
		myConnection.Close()
		' Records the new row's CODFISC as the key for a later edit or delete without first
		' clicking the grid.
		TXBcf_nascosto.Text = TXBcf.Text
	End Sub
	''' <summary>
	''' Password gate before the insert. Length 6 is accepted: "abc12" (5) is rejected, "abc123" (6)
	''' passes on to the equality test with TXBpass2.
	''' </summary>
	Private Sub controllapass()
		If TXBpass1.Text.Length < 6 Then

			MessageBox.Show("La password deve essere superiore a 6 caratteri")
		ElseIf TXBpass1.Text <> TXBpass2.Text Then


			MessageBox.Show("Ripeti correttamente la password scelta")
		Else
            ' The grid is reloaded after the insert so the new user appears. It runs even when
            ' carica only showed an error.
            carica()
            DButenza()


        End If


	End Sub
	''' <summary>
	''' Checks that the trimmed login is not already in UTENTI before going on to controllapass. The
	''' database file is chosen from the form title: "Crea Utente Regione" reads R8FG01.MDB and
	''' "Crea Utente Comune" reads R8FG02.MDB.
	''' </summary>
	Private Sub controllalogin()

		Dim login As String = TXBlogin.Text
		Dim crea As String = Text
		Dim db As String
		Select Case crea
			Case "Crea Utente Regione"
				db = "R8FG01.MDB"
			Case "Crea Utente Comune"
				db = "R8FG02.MDB"
        End Select
        Dim utenti As String

		Dim percorso, strsql As String
		Dim strConn As String
		percorso = "data source=" & Application.StartupPath & "\" & db & ";"
		strConn = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
		' Login is compared by the database with the trimmed text bound to the single ?
		' placeholder.
		strSql = "SELECT Login, Pass, Nome, Cognome FROM UTENTI WHERE Login = ?"
		Dim myConnection As New System.Data.OleDb.OleDbConnection(strConn)
		Dim myCommand As New System.Data.OleDb.OleDbCommand(strSql, myConnection)
		myCommand.Parameters.AddWithValue("@Login", Trim(login))
		Try
			myConnection.Open()
		Catch ex As Exception
			MessageBox.Show(ex.Message)
		End Try
		If myConnection.State = ConnectionState.Open Then
			Try
				Dim reader = myCommand.ExecuteReader()

				' utenti is left holding the Login of the last matching row, if any. Only whether
				' it is Nothing matters afterwards.
				While reader.Read()
					utenti = reader.GetString(0)
				End While

			Catch ex As Exception
				MessageBox.Show(ex.Message)
			End Try

		End If
		myConnection.Close()
		' A query error also leaves utenti as Nothing, so in that case the flow goes on to the
		' password check.
		If utenti IsNot Nothing Then

			MessageBox.Show("Il login scelto è già in uso", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			
		Else
			controllapass()

		End If
	End Sub
	Private Sub login_pass()
		Dim db As New TextBox
		db.MaxLength = 10
		db.PasswordChar = "*"
		db.CharacterCasing = CharacterCasing.Lower
	End Sub
	Private Sub login_pass_2()
		Dim db As New TextBox
		db.MaxLength = 10
		db.PasswordChar = "*"
		db.CharacterCasing = CharacterCasing.Lower
	End Sub
	''' <summary>
	''' Copies the clicked row into the edit boxes. Hidden columns are read by index, so this
	''' depends on the column order set in DButenza.
	''' </summary>
	Private Sub DTGutenti_Click(sender As Object, e As EventArgs) Handles DTGutenti.Click
		Dim row As Integer

		' A click on an empty grid area or on a header leaves CurrentCell as Nothing, and there is
		' no row to copy.
		If DTGutenti.CurrentCell Is Nothing Then Exit Sub
		row = DTGutenti.CurrentCell.RowIndex

		Dim nome As String = DTGutenti(0, row).FormattedValue
		Dim cognome As String = DTGutenti(1, row).FormattedValue
		Dim cf As String = DTGutenti(2, row).FormattedValue
		Dim qualifica As String = DTGutenti(3, row).FormattedValue
		Dim regione As String = DTGutenti(4, row).FormattedValue
		Dim provincia As String = DTGutenti(5, row).FormattedValue
		Dim comune As String = DTGutenti(6, row).FormattedValue
		Dim recapito As String = DTGutenti(7, row).FormattedValue
		Dim mail As String = DTGutenti(8, row).FormattedValue
		Dim login As String = DTGutenti(9, row).FormattedValue
		Dim pass As String = DTGutenti(10, row).FormattedValue
		TXBnome.Text = nome
		TXBcognome.Text = cognome
		TXBqualifica.Text = qualifica
		TXBregio.Text = regione
		TXBprovi.Text = provincia
		TXBcomune.Text = comune
		TXBrecapito.Text = recapito
		TXBmail.Text = mail
		TXBcf.Text = cf
		TXBlogin.Text = login
		' The stored password goes into both boxes, so the pair already match for any later check.
		TXBpass1.Text = pass
		TXBpass2.Text = pass
		' Remembers the loaded CODFISC, so modifica can still find the row after the user changes
		' TXBcf.
		TXBcf_nascosto.Text = TXBcf.Text
	End Sub

	''' <summary>
	''' Comune, qualifica, telefono and email may be empty. Every other box must hold text before
	''' the login check runs.
	''' </summary>
	Private Sub BTTaggiungi2_Click(sender As Object, e As EventArgs) Handles BTTaggiungi2.Click
		If TXBnome.Text = "" Or TXBcognome.Text = "" Or TXBcf.Text = "" Or TXBlogin.Text = "" Or TXBpass1.Text = "" Or TXBpass2.Text = "" Or TXBregio.Text = "" Or TXBprovi.Text = "" Then


			MessageBox.Show("Inserire i dati mancanti")

		Else
			controllalogin()
		End If
	End Sub

	''' <summary>
	''' An empty TXBcf is taken to mean no user is selected, which is the state BTTannulla2 and
	''' elimina leave.
	''' </summary>
	Private Sub BTTmodifica2_Click(sender As Object, e As EventArgs) Handles BTTmodifica2.Click
		If TXBcf.Text = "" Then
			MessageBox.Show("Selezionare un utente da modificare", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)

		Else
			modifica()

		End If
	End Sub

	Private Sub BTTelimina2_Click(sender As Object, e As EventArgs) Handles BTTelimina2.Click
		If TXBcf.Text = "" Then
            MessageBox.Show("Selezionare un utente da eliminare", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)

		Else
			elimina()

		End If


	End Sub
	''' <summary>
	''' Rewrites the row whose CODFISC equals TXBcf_nascosto with all current box values, after a
	''' Yes and an OK from LoginForm2.
	''' </summary>
	Private Sub modifica()
		Dim conferma As Boolean = MessageBox.Show("Modificare l'utente selezionato?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign) = DialogResult.Yes
		If conferma Then
			' The title is set before ShowDialog so that LoginForm2 opens with "Utente Comune" as
			' its caption.
			LoginForm2.Text = "Utente Comune"
            If LoginForm2.ShowDialog = System.Windows.Forms.DialogResult.OK Then

				Dim nome As String = TXBnome.Text
				Dim cognome As String = TXBcognome.Text
				Dim qualifica As String = TXBqualifica.Text
				Dim cf As String = TXBcf.Text
				Dim data As Date = DTBin.Text
				Dim regione As String = TXBregio.Text
				Dim provincia As String = TXBprovi.Text
				Dim comune As String = TXBcomune.Text
				Dim telefono As String = TXBrecapito.Text
				Dim email As String = TXBmail.Text
				Dim login As String = TXBlogin.Text
				Dim pass1 As String = TXBpass1.Text
				Dim pass2 As String = TXBpass2.Text
				Dim percorso As String
				Dim strConn As String
				Dim strSql As String
				percorso = "data source=" & Application.StartupPath & "\R8FG02.MDB;"
				strConn = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
				' Thirteen positional parameters: twelve new values in SET order, then the old
				' CODFISC for the WHERE. Reordering the AddWithValue calls would write fields into
				' the wrong columns.
				strSql = "UPDATE UTENTI SET Nome = ?, Cognome = ?, CODFISC = ?, Qualifica = ?, Data = ?, Comune = ?, Provincia = ?, Regione = ?, Telefono = ?, Email = ?, Login = ?, Pass = ? WHERE CODFISC = ?"
				Dim myConnection As New System.Data.OleDb.OleDbConnection(strConn)
				Dim myCommand As New System.Data.OleDb.OleDbCommand(strSql, myConnection)
				myCommand.Parameters.AddWithValue("@Nome", Trim(nome))
				myCommand.Parameters.AddWithValue("@Cognome", Trim(cognome))
				myCommand.Parameters.AddWithValue("@CODFISC", cf)
				myCommand.Parameters.AddWithValue("@Qualifica", Trim(qualifica))
				myCommand.Parameters.AddWithValue("@Data", CStr(data))
				myCommand.Parameters.AddWithValue("@Comune", Trim(comune))
				myCommand.Parameters.AddWithValue("@Provincia", Trim(provincia))
				myCommand.Parameters.AddWithValue("@Regione", Trim(regione))
				myCommand.Parameters.AddWithValue("@Telefono", telefono)
				myCommand.Parameters.AddWithValue("@Email", email)
				myCommand.Parameters.AddWithValue("@Login", Trim(login))
				myCommand.Parameters.AddWithValue("@Pass", pass1)
				' The key comes from the hidden box, not TXBcf, so changing the fiscal code itself
				' still updates the original row.
				myCommand.Parameters.AddWithValue("@CODFISC_old", TXBcf_nascosto.Text)
				Try
					myConnection.Open()
				Catch ex As Exception
					MessageBox.Show(ex.Message)
				End Try
				If myConnection.State = ConnectionState.Open Then
					Try
						myCommand.ExecuteNonQuery()
					Catch ex As Exception
						MessageBox.Show(ex.Message)
					End Try


				End If
				myConnection.Close()
				' After an edit the hidden key follows the new CODFISC, so a second edit without
				' reloading still targets the same row.
				TXBcf_nascosto.Text = TXBcf.Text

				DButenza()

			End If
		End If

	End Sub
	''' <summary>
	''' Deletes the row whose CODFISC equals TXBcf_nascosto after the same two confirmations as
	''' modifica, then reloads the grid and empties most of the boxes.
	''' </summary>
	Private Sub elimina()
		Dim conferma As Boolean = MessageBox.Show("Eliminare l'utente selezionato?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign) = DialogResult.Yes
		If conferma Then
			LoginForm2.Text = "Utente Comune"
            If LoginForm2.ShowDialog = System.Windows.Forms.DialogResult.OK Then
				Dim nome As String = TXBnome.Text
				Dim cognome As String = TXBcognome.Text
				Dim qualifica As String = TXBqualifica.Text
				Dim cf As String = TXBcf.Text
				Dim data As Date = DTBin.Text
				Dim regione As String = TXBregio.Text
				Dim provincia As String = TXBprovi.Text
				Dim comune As String = TXBcomune.Text
				Dim telefono As String = TXBrecapito.Text
				Dim email As String = TXBmail.Text
				Dim login As String = TXBlogin.Text
				Dim pass1 As String = TXBpass1.Text
				Dim pass2 As String = TXBpass2.Text

				Dim percorso As String
				Dim strConn As String
				Dim strSql As String
				percorso = "data source=" & Application.StartupPath & "\R8FG02.MDB;"
				strConn = "Provider=Microsoft.Jet.OLEDB.4.0;" & percorso & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
				strSql = "DELETE FROM UTENTI WHERE CODFISC = ?"
				Dim myConnection As New System.Data.OleDb.OleDbConnection(strConn)
				Dim myCommand As New System.Data.OleDb.OleDbCommand(strSql, myConnection)
				' The only bound value is the remembered key; the locals read above do not take
				' part in the DELETE.
				myCommand.Parameters.AddWithValue("@CODFISC_old", TXBcf_nascosto.Text)
				Try
					myConnection.Open()
				Catch ex As Exception
					MessageBox.Show(ex.Message)
				End Try
				If myConnection.State = ConnectionState.Open Then
					Try
						myCommand.ExecuteNonQuery()
					Catch ex As Exception
						MessageBox.Show(ex.Message)
					End Try
				End If
				myConnection.Close()
				DButenza()
				TXBnome.Text = ""
				TXBcognome.Text = ""
				TXBqualifica.Text = ""
				TXBrecapito.Text = ""
				TXBmail.Text = ""
				' Emptying TXBcf makes the edit and delete buttons ask for a selection again until
				' a row is clicked.
				TXBcf.Text = ""
				TXBlogin.Text = ""
				TXBpass1.Text = ""
				TXBpass2.Text = ""

				DButenza()

			End If
		End If
	End Sub

	''' <summary>
	''' Clears the input boxes and the hidden key, so no later UPDATE or DELETE can reuse a previous
	''' selection.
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

	Private Sub BTTchiudi2_Click(sender As Object, e As EventArgs) Handles BTTchiudi2.Click
		Close()

	End Sub


	''' <summary>
	''' Makes sure the utenze_comunali folder exists under the current working directory, then
	''' prints in either case.
	''' </summary>
	Private Sub BTTstampa2_Click(sender As Object, e As EventArgs) Handles BTTstampa2.Click

		Dim doc As New Document()

		If IO.Directory.Exists("utenze_comunali") = "True" Then
			stampaPDF()


		Else
			IO.Directory.CreateDirectory("utenze_comunali")
			stampaPDF()
		End If

	End Sub
	''' <summary>
	''' Writes the grid contents to an A4 PDF in utenze_comunali and opens it. The name of the file
	''' holds TLSnomeutente.Text and the current date, so a second print on the same day replaces
	''' the first through FileMode.Create.
	''' </summary>
	Public Sub stampaPDF()
        ' Margins are 30 points left, right and top, and 20 points at the bottom.
        Dim doc2 As Document = New Document(PageSize.A4, 30, 30, 30, 20)
        Dim dataOggi As Date = DateTime.Today
		' The Date is turned into text with the current culture and slashes become dashes, so a
		' dd/MM/yyyy form gives dd-MM-yyyy, which can be used in a file name.
		Dim data As String = Trim(Replace(dataOggi, "/", "-"))
		Dim mypaht As String = System.IO.Path.GetFullPath("utenze_comunali")
		Dim myFilePDF As String
		myFilePDF = mypaht & "\" & "UTENZE " & TLSnomeutente.Text & " - " & data & ".pdf"
        ' This iTextSharp does not close the stream at document.Close, so it is closed after it;
        ' a file left open could not be written again by a second Stampa.
        Dim flusso As New FileStream(myFilePDF, FileMode.Create)
        PdfWriter.GetInstance(doc2, flusso)

        'APERTURA
        doc2.Open()
		Dim cell As PdfPCell
        Dim tabella_0 = New PdfPTable(1)
        tabella_0.WidthPercentage = 100
        ' Marks the first row as a header, so it repeats on a new page if this table is split.
        tabella_0.HeaderRows = 1
        cell = New PdfPCell(New Paragraph("Comune di " & TLSnomeutente.Text & " - " & data, FontFactory.GetFont("Helvetica-Bold", 8)))
        cell.Padding = 2
        ' White borders on these heading cells make the table frame invisible on a white page.
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella_0.AddCell(cell)
        cell = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 6)))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
		cell.BorderColor = New BaseColor(255, 255, 255)
		tabella_0.AddCell(cell)
        doc2.Add(tabella_0)

        Dim tabella_1 = New PdfPTable(1)
        tabella_1.WidthPercentage = 100
        cell = New PdfPCell(New Phrase("Attuazione dell’articolo 11 del decreto legge 28 aprile 2009 n. 39, convertito, con modificazioni, dalla legge 24 giugno 2009, n. 77,  O.C.D.P.C. n. 344 del 09/05/2016", FontFactory.GetFont("Helvetica-Bold", 8)))
        cell.Padding = 5
        cell.SetLeading(3, 1)
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella_1.AddCell(cell)
        cell = New PdfPCell(New Phrase("UTENZE COMUNALI", FontFactory.GetFont("Helvetica-Bold", 14)))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.BorderColor = New BaseColor(255, 255, 255)
        tabella_1.AddCell(cell)
        cell = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 12)))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.BorderColor = New BaseColor(255, 255, 255)
        tabella_1.AddCell(cell)
        doc2.Add(tabella_1)
        ' Twelve columns let each of the six fields take a two-column span. The banner spans all
        ' twelve and the six labels fill 6 × 2 = 12, so each makes one complete row.
        Dim tabella_2 = New PdfPTable(12)
        tabella_2.WidthPercentage = 100
        cell = New PdfPCell(New Phrase("UTENZE", FontFactory.GetFont("Helvetica-Bold", 10)))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.BorderWidth = 0.5
        cell.BackgroundColor = New BaseColor(141, 179, 226)
        cell.Colspan = 12
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.PaddingBottom = 5
        tabella_2.AddCell(cell)

        cell = New PdfPCell(New Phrase("Nome", FontFactory.GetFont("Helvetica-Bold", 9)))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.BorderWidth = 0.5
        cell.Colspan = 2
        cell.BackgroundColor = New BaseColor(198, 217, 241)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.PaddingBottom = 5
        tabella_2.AddCell(cell)

        cell = New PdfPCell(New Phrase("Cognome", FontFactory.GetFont("Helvetica-Bold", 9)))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.BorderWidth = 0.5
        cell.Colspan = 2
        cell.BackgroundColor = New BaseColor(198, 217, 241)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.PaddingBottom = 5
        tabella_2.AddCell(cell)

        cell = New PdfPCell(New Phrase("Codice fiscale", FontFactory.GetFont("Helvetica-Bold", 9)))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.BorderWidth = 0.5
        cell.Colspan = 2
        cell.BackgroundColor = New BaseColor(198, 217, 241)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.PaddingBottom = 5
        tabella_2.AddCell(cell)

        cell = New PdfPCell(New Phrase("Qualifica", FontFactory.GetFont("Helvetica-Bold", 9)))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.BorderWidth = 0.5
        cell.Colspan = 2
        cell.BackgroundColor = New BaseColor(198, 217, 241)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.PaddingBottom = 5
        tabella_2.AddCell(cell)

        cell = New PdfPCell(New Phrase("Telefono", FontFactory.GetFont("Helvetica-Bold", 9)))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.BorderWidth = 0.5
        cell.Colspan = 2
        cell.BackgroundColor = New BaseColor(198, 217, 241)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.PaddingBottom = 5
        tabella_2.AddCell(cell)

        cell = New PdfPCell(New Phrase("Email", FontFactory.GetFont("Helvetica-Bold", 9)))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.BorderWidth = 0.5
        cell.Colspan = 2
        cell.BackgroundColor = New BaseColor(198, 217, 241)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.PaddingBottom = 5
        tabella_2.AddCell(cell)

        doc2.Add(tabella_2)
        Dim i As Integer
        Dim nome As String
        Dim cognome As String
        Dim cf As String
        Dim qualifica As String
        ' Rows.Count covers every grid row, including rows whose columns are hidden on screen.
        Dim numero As Integer = DTGutenti.Rows.Count
        For i = 0 To numero - 1
			nome = DTGutenti(0, i).FormattedValue
			cognome = DTGutenti(1, i).FormattedValue
			cf = DTGutenti(2, i).FormattedValue
			qualifica = DTGutenti(3, i).FormattedValue
			' Only columns 0, 1, 2, 3, 7 and 8 are printed, matching the six header labels above.
			Dim telefono As String = DTGutenti(7, i).FormattedValue
			Dim email As String = DTGutenti(8, i).FormattedValue
			' Each user gets a separate twelve-column table at 100% width, so its equal cells line
			' up under the header table's cells.
			Dim tabella_body = New PdfPTable(12)
			tabella_body.WidthPercentage = 100

			cell = New PdfPCell(New Phrase(nome, FontFactory.GetFont("Helvetica", 8)))
			cell.Colspan = 2
			cell.HorizontalAlignment = Element.ALIGN_LEFT
			cell.PaddingBottom = 5
			tabella_body.AddCell(cell)

			cell = New PdfPCell(New Phrase(cognome, FontFactory.GetFont("Helvetica", 8)))
			cell.Colspan = 2
			cell.HorizontalAlignment = Element.ALIGN_LEFT
			cell.PaddingBottom = 5
			tabella_body.AddCell(cell)

			cell = New PdfPCell(New Phrase(cf, FontFactory.GetFont("Helvetica", 8)))
			cell.Colspan = 2
			cell.HorizontalAlignment = Element.ALIGN_LEFT
			cell.PaddingBottom = 5
			tabella_body.AddCell(cell)

			cell = New PdfPCell(New Phrase(qualifica, FontFactory.GetFont("Helvetica", 8)))
			cell.Colspan = 2
			cell.HorizontalAlignment = Element.ALIGN_LEFT
			cell.PaddingBottom = 5
			tabella_body.AddCell(cell)

			cell = New PdfPCell(New Phrase(telefono, FontFactory.GetFont("Helvetica", 8)))
			cell.Colspan = 2
			cell.HorizontalAlignment = Element.ALIGN_LEFT
			cell.PaddingBottom = 5
			tabella_body.AddCell(cell)

			cell = New PdfPCell(New Phrase(email, FontFactory.GetFont("Helvetica", 8)))
			cell.Colspan = 2
			cell.HorizontalAlignment = Element.ALIGN_LEFT
			cell.PaddingBottom = 5
			tabella_body.AddCell(cell)

			doc2.Add(tabella_body)
		Next
		' CHIUSURA DEL DOC
		doc2.Close()
		flusso.Close()
		' Opens the finished file with the program that the system associates with PDF files.
		Process.Start(myFilePDF)
	End Sub



    ''' <summary>
    ''' Typed keys outside this set are rewritten to code 0 rather than kept: ASCII letters, space,
    ''' backspace and the apostrophe (39).
    ''' </summary>
    Private Sub TXBcognome_Keypress(sender As Object, e As KeyPressEventArgs) Handles TXBnome.KeyPress, TXBcognome.KeyPress
        Dim AsciiCode As Short
        AsciiCode = Asc(e.KeyChar)
        ' Keys.A is 65, so digits and most punctuation fall below it. For example, "5" is 53,
        ' which is under 65 and none of the allowed codes, so it becomes 0.
        If AsciiCode < Keys.A And AsciiCode <> Keys.Back And AsciiCode <> Keys.Space And AsciiCode <> 39 Then AsciiCode = 0
        ' Codes 91 to 96 sit between "Z" (90) and "a" (97) and are symbols such as "[" or "_".
        If AsciiCode > 90 And AsciiCode < 97 Then AsciiCode = 0
        If AsciiCode > 122 Then AsciiCode = 0
        e.KeyChar = Chr(AsciiCode)
    End Sub

	''' <summary>
	''' Only digits, space and backspace pass into the phone number box: Keys.D0 is 48 and Keys.D9
	''' is 57, so "+" (43) or "-" (45) become 0.
	''' </summary>
	Private Sub TXBrecapito_Keypress(sender As Object, e As KeyPressEventArgs) Handles TXBrecapito.KeyPress
		Dim AsciiCode As Short = Nothing
		AsciiCode = Asc(e.KeyChar)
		If AsciiCode < Keys.D0 And AsciiCode <> Keys.Back And AsciiCode <> Keys.Space Then AsciiCode = 0
		If AsciiCode > Keys.D9 Then AsciiCode = 0
		e.KeyChar = Chr(AsciiCode)
	End Sub
End Class
