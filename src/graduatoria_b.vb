' Builds a regional ranking of funding requests and turns it into a saved table, a PDF and an
' Excel sheet. The region, province and commune lists are filled from CLASS.MDB each time the user
' clicks the matching combo. Visualizza then loads the matching rows from DATI1 into DTGrichieste,
' filtered at the narrowest level chosen. The grid is sorted by contribution or by risk index, and
' Ammessi marks the leading rows whose running contribution total fits the typed budget. Salva
' writes every grid row into GRADUATORIA, which Esporta copies to an .xls file, while Stampa
' prints the grid to a PDF under the startup folder.
Imports iTextSharp.text
Imports iTextSharp.text.pdf


''' <summary>
''' The form keeps its working state in its controls: the grid's current row order decides what is
''' admitted, saved and printed. Several buttons are switched on only by an earlier step: Visualizza
''' enables BTTgraduatoria, either sort button enables Salva and Ammessi, and Salva enables Stampa
''' and Esporta.
''' </summary>
Public Class graduatoria_b

    ''' <summary>
    ''' Full path of the PDF written by the latest stampaPDF call; it is set before the file is
    ''' created and is then passed to Process.Start.
    ''' </summary>
    Public sfilestr As String

    Private Sub Graduatorie_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Copies the user name text from the label of the same name on main.
        TLSnomeutente.Text = main.TLSnomeutente.Text
    End Sub


    Private Sub Graduatorie_FormClosed(sender As Object, e As EventArgs) Handles MyBase.FormClosed
        ' Turns main's toolbar and menu items back on when this form closes, whichever way it is
        ' closed.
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

    Private Sub CMBregione_MouseClick(sender As Object, e As EventArgs) Handles CMBregione.Click, ComboBox4.Click
        ' Clicking either combo rebuilds the region list from scratch, and this also empties the
        ' province and commune lists, since those depend on the region.
        preregione()
    End Sub

    Private Sub CMBprovincia_Mouseclick(sender As Object, e As EventArgs) Handles CMBprovincia.Click
        ' The province list is reloaded on every click, so it always follows the region text shown
        ' at that moment.
        preprovincia()
    End Sub

    Private Sub CMBcomune_mouseclick(sender As Object, e As EventArgs) Handles CMBcomune.Click
        ' The commune list is reloaded on every click from the province text shown at that moment.
        precomune()
    End Sub

    Private Sub preregione()
        ' The lists and texts of province and commune are emptied because they were filtered by
        ' the previous region and would no longer match.
        CMBregione.Items.Clear()
        CMBprovincia.Items.Clear()
        CMBcomune.Items.Clear()
        CMBprovincia.Text = ""
        CMBcomune.Text = ""
        ' The Jet 4.0 provider opens CLASS.MDB from the application's startup folder; the same
        ' pattern is used by the other two list loaders.
        Dim strConn As String = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        Dim ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & strConn &
            "Persist Security Info=False"

        Dim strSql As String

        strSql = " SELECT Regione" & _
                 " FROM nomeregione " & _
                 "ORDER by Regione"


        Dim myConn2 As New OleDb.OleDbConnection(ConnString)
        Dim myCmd2 As New OleDb.OleDbCommand(strSql, myConn2)
        Dim myReader As OleDb.OleDbDataReader

        Try
            ' If Open fails, the error is shown and the State check below skips the query. Close
            ' at the end is still called, and it does nothing on a connection that never opened.
            myConn2.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If myConn2.State = ConnectionState.Open Then
            Try
                myReader = myCmd2.ExecuteReader()
                Do While myReader.Read()
                    ' Only the first column is read. GetString throws on a null Regione; the Catch
                    ' then reports it, and the list keeps the items added before that row.
                    CMBregione.Items.Add(myReader.GetString(0))

                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        myConn2.Close()
    End Sub

    Private Sub preprovincia()
        ' Communes are cleared because they belong to the previously chosen province. The province
        ' text itself is left for the user to pick.
        CMBprovincia.Items.Clear()
        CMBcomune.Items.Clear()
        CMBcomune.Text = ""
        Dim strConn As String = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        Dim ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & strConn &
            "Persist Security Info=False"

        Dim strSql As String

        strSql = " SELECT Provincia,Regione" & _
                 " FROM nomeprovince " & _
                 "WHERE Regione =?" & _
             " ORDER by Provincia"


        Dim myConn2 As New OleDb.OleDbConnection(ConnString)
        Dim myCmd2 As New OleDb.OleDbCommand(strSql, myConn2)
        ' OleDb binds each ? placeholder by position, so the parameter name is only a label; the
        ' single value is the current region text.
        myCmd2.Parameters.AddWithValue("@Regione", CMBregione.Text)
        Dim myReader As OleDb.OleDbDataReader

        Try
            myConn2.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If myConn2.State = ConnectionState.Open Then
            Try
                myReader = myCmd2.ExecuteReader()
                Do While myReader.Read()
                    ' Column 0 is Provincia; Regione is selected but not read.
                    CMBprovincia.Items.Add(myReader.GetString(0))

                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        myConn2.Close()
    End Sub


    Private Sub precomune()
        CMBcomune.Items.Clear()
        '******
        Dim strConn As String = "data source=" & Application.StartupPath & "\CLASS.MDB;"
        Dim ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & strConn &
            "Persist Security Info=False"

        Dim strSql As String

        ' Unlike preprovincia, the province goes into the SQL text itself. Trim drops spaces at
        ' both ends, and each single quote is doubled so that a name containing an apostrophe
        ' still forms one string literal.
        strSql = " SELECT Provincia,Comune" & _
             " FROM CLASS " & _
             "WHERE Provincia ='" & Trim(Replace(CMBprovincia.Text, "'", "''")) & _
             "' ORDER by Comune"


        Dim myConn2 As New OleDb.OleDbConnection(ConnString)
        Dim myCmd2 As New OleDb.OleDbCommand(strSql, myConn2)
        Dim myReader As OleDb.OleDbDataReader

        Try
            myConn2.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If myConn2.State = ConnectionState.Open Then
            Try
                myReader = myCmd2.ExecuteReader()
                Do While myReader.Read()
                    ' Column 1 is Comune, because the SELECT lists Provincia first.
                    CMBcomune.Items.Add(myReader.GetString(1))

                Loop
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        myConn2.Close()
    End Sub

    Private Sub BTTchiudi2_Click(sender As Object, e As EventArgs) Handles BTTchiudi2.Click
        Me.Close()
    End Sub


    Private Sub BTTstampa2_Click(sender As Object, e As EventArgs) Handles BTTstampa2.Click
        ' invia_stampa writes the PDF and opens it. The button then stays off until Salva turns it
        ' on again.
        invia_stampa()

        BTTstampa2.Enabled = False
    End Sub


    Private Sub invia_stampa()
        Dim doc As Document = New Document
        Dim percorso As String = Application.StartupPath & "\"
        ' The output folder is created on first use, and both branches then produce the same PDF.
        If IO.Directory.Exists(percorso & "graduatoria_regionale_b") = "True" Then
            stampaPDF()
        Else
            IO.Directory.CreateDirectory(percorso & "graduatoria_regionale_b")
            stampaPDF()
        End If
    End Sub

    Public Sub stampaPDF()

        Dim cellF As PdfPCell
        ' A4 page with 30-point left, right and top margins and a 20-point bottom margin.
        Dim doc As Document = New Document(PageSize.A4, 30, 30, 30, 20)
        Dim mydate As Date = Date.Today()
        ' Date.Today is turned into text in the current culture's format, and slashes become
        ' dashes. A short date written as dd/mm/yyyy becomes dd-mm-yyyy, which can be used in a
        ' file name.
        Dim stringdate As String = Trim(Replace(mydate, "/", "-"))
        Dim percorso As String = Application.StartupPath & "\"
        ' One file per region per day: a second print of the same region on the same day
        ' overwrites it, because the stream below uses FileMode.Create.
        sfilestr = percorso & "graduatoria_regionale_b\" & CMBregione.Text & " - " & stringdate & ".pdf"
        ' This iTextSharp does not close the stream at document.Close, so it is closed after it;
        ' a file left open could not be written again by a second Stampa.
        Dim flusso As New System.IO.FileStream(sfilestr, System.IO.FileMode.Create)
        ' The writer is attached to doc and writes every element added to it into flusso until
        ' doc.Close.
        PdfWriter.GetInstance(doc, flusso)
        doc.Open()


        ' Top block: a one-column table whose first row, holding the region and the date, is
        ' marked as the header row, followed by a blank spacer row. White borders keep the cell
        ' frames from showing.
        Dim table2 As New PdfPTable(1)
        table2.WidthPercentage = 100.0
        table2.HeaderRows = 1

        cellF = New PdfPCell(New Paragraph("Regione " & CMBregione.Text & " - " & stringdate, FontFactory.GetFont("Helvetica-Bold", 8)))
        cellF.Padding = 2
        cellF.BorderColor = New BaseColor(255, 255, 255)
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        table2.AddCell(cellF)

        cellF = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 6)))
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cellF.BorderColor = New BaseColor(255, 255, 255)
        table2.AddCell(cellF)
        doc.Add(table2)

        ' Second block: the legal reference line, the title and a blank row, each in its own
        ' full-width cell without visible borders.
        Dim table3 As New PdfPTable(1)
        table3.WidthPercentage = 100.0

        cellF = New PdfPCell(New Phrase("Attuazione dell’articolo 11 del decreto legge 28 aprile 2009 n. 39, convertito, con modificazioni, dalla legge 24 giugno 2009, n. 77, O.C.D.P.C. n. 344 del 09/05/2016 ", FontFactory.GetFont("Helvetica-Bold", 8)))
        cellF.Padding = 5
        cellF.SetLeading(3, 1)
        cellF.BorderColor = New BaseColor(255, 255, 255)
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        table3.AddCell(cellF)

        cellF = New PdfPCell(New Phrase("GRADUATORIA REGIONALE", FontFactory.GetFont("Helvetica-Bold", 14)))
        cellF.SetLeading(3, 1)
        cellF.BorderColor = New BaseColor(255, 255, 255)
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        table3.AddCell(cellF)

        cellF = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 12)))
        cellF.SetLeading(3, 1)
        cellF.BorderColor = New BaseColor(255, 255, 255)
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        table3.AddCell(cellF)

        doc.Add(table3)

        ' The heading table is 20 units wide. The title spans all 20, and the seven headings span
        ' 6+3+3+2+2+2+2 = 20, so each fills exactly one row. Every data row below uses the same
        ' spans, so its cells sit under these headings.
        Dim table As New PdfPTable(20)
        table.WidthPercentage = 100.0

        cellF = New PdfPCell(New Phrase("RICHIESTE", FontFactory.GetFont("Helvetica-Bold", 10)))
        cellF.BorderColor = New BaseColor(0, 0, 0)
        cellF.BorderWidth = 0.5
        cellF.BackgroundColor = New BaseColor(141, 179, 226)
        cellF.Colspan = 20
        cellF.Rowspan = 1
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cellF.PaddingBottom = 5
        table.AddCell(cellF)


        cellF = New PdfPCell(New Phrase("Codice richiesta", FontFactory.GetFont("Helvetica-Bold", 7)))
        cellF.BorderColor = New BaseColor(0, 0, 0)
        cellF.BorderWidth = 0.5
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cellF.PaddingBottom = 5
        cellF.Colspan = 6
        cellF.BackgroundColor = New BaseColor(198, 217, 241)
        table.AddCell(cellF)

        cellF = New PdfPCell(New Phrase("Comune", FontFactory.GetFont("Helvetica-Bold", 7)))
        cellF.BorderColor = New BaseColor(0, 0, 0)
        cellF.BorderWidth = 0.5
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cellF.PaddingBottom = 5
        cellF.Colspan = 3
        cellF.BackgroundColor = New BaseColor(198, 217, 241)
        table.AddCell(cellF)

        cellF = New PdfPCell(New Phrase("Intervento", FontFactory.GetFont("Helvetica-Bold", 7)))
        cellF.BorderColor = New BaseColor(0, 0, 0)
        cellF.BorderWidth = 0.5
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cellF.PaddingBottom = 5
        cellF.Colspan = 3
        cellF.BackgroundColor = New BaseColor(198, 217, 241)
        table.AddCell(cellF)

        cellF = New PdfPCell(New Phrase("Opera", FontFactory.GetFont("Helvetica-Bold", 7)))
        cellF.BorderColor = New BaseColor(0, 0, 0)
        cellF.BorderWidth = 0.5
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cellF.PaddingBottom = 5
        cellF.Colspan = 2
        cellF.BackgroundColor = New BaseColor(198, 217, 241)
        table.AddCell(cellF)

        cellF = New PdfPCell(New Phrase("Contributo", FontFactory.GetFont("Helvetica-Bold", 7)))
        cellF.BorderColor = New BaseColor(0, 0, 0)
        cellF.BorderWidth = 0.5
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cellF.PaddingBottom = 5
        cellF.Colspan = 2
        cellF.BackgroundColor = New BaseColor(198, 217, 241)
        table.AddCell(cellF)

        cellF = New PdfPCell(New Phrase("Cofinanziamento", FontFactory.GetFont("Helvetica-Bold", 7)))
        cellF.BorderColor = New BaseColor(0, 0, 0)
        cellF.BorderWidth = 0.5
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cellF.PaddingBottom = 5
        cellF.Colspan = 2
        cellF.BackgroundColor = New BaseColor(198, 217, 241)
        table.AddCell(cellF)

        cellF = New PdfPCell(New Phrase("Importo", FontFactory.GetFont("Helvetica-Bold", 7)))
        cellF.BorderColor = New BaseColor(0, 0, 0)
        cellF.BorderWidth = 0.5
        cellF.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cellF.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cellF.PaddingBottom = 5
        cellF.Colspan = 2
        cellF.BackgroundColor = New BaseColor(198, 217, 241)
        table.AddCell(cellF)
        doc.Add(table)

        ' Each grid row becomes its own 20-unit table added straight to the document. The rows
        ' follow the grid's current display order, so the PDF matches whatever sort was last
        ' applied. Because the headings are a separate table, they are not repeated on later
        ' pages.
        Dim i As Integer
        Dim x As String
        Dim w As String
        Dim y As String
        Dim t As String
        Dim u As String
        Dim v As String
        Dim z As String
        For i = 0 To DTGrichieste.Rows.Count - 1
            ' Reads grid columns 0, 3, 4, 5, 7, 8 and 9. Columns 1, 2 and 6 are not printed.
            x = CStr(DTGrichieste(0, i).FormattedValue)
            ' The values are placed in heading order: code, commune, intervention, work,
            ' contribution, cofinancing and amount.
            y = CStr(DTGrichieste(3, i).FormattedValue)
            z = CStr(DTGrichieste(4, i).FormattedValue)
            t = CStr(DTGrichieste(5, i).FormattedValue)
            w = CStr(DTGrichieste(7, i).FormattedValue)
            u = CStr(DTGrichieste(8, i).FormattedValue)
            v = CStr(DTGrichieste(9, i).FormattedValue)

            Dim table4 As New PdfPTable(20)
            table4.WidthPercentage = 100.0

            cellF = New PdfPCell(New Phrase(x, FontFactory.GetFont("Helvetica", 7)))
            cellF.Colspan = 6
            cellF.HorizontalAlignment = Element.ALIGN_LEFT
            cellF.PaddingBottom = 5
            table4.AddCell(cellF)

            cellF = New PdfPCell(New Phrase(y, FontFactory.GetFont("Helvetica", 7)))
            cellF.Colspan = 3
            cellF.HorizontalAlignment = Element.ALIGN_LEFT
            cellF.PaddingBottom = 5
            table4.AddCell(cellF)

            cellF = New PdfPCell(New Phrase(z, FontFactory.GetFont("Helvetica", 7)))
            cellF.Colspan = 3
            cellF.HorizontalAlignment = Element.ALIGN_LEFT
            cellF.PaddingBottom = 5
            table4.AddCell(cellF)

            cellF = New PdfPCell(New Phrase(t, FontFactory.GetFont("Helvetica", 7)))
            cellF.Colspan = 2
            cellF.HorizontalAlignment = Element.ALIGN_LEFT
            cellF.PaddingBottom = 5
            table4.AddCell(cellF)

            cellF = New PdfPCell(New Phrase(w, FontFactory.GetFont("Helvetica", 7)))
            cellF.Colspan = 2
            cellF.HorizontalAlignment = Element.ALIGN_LEFT
            cellF.PaddingBottom = 5
            table4.AddCell(cellF)

            cellF = New PdfPCell(New Phrase(u, FontFactory.GetFont("Helvetica", 7)))
            cellF.Colspan = 2
            cellF.HorizontalAlignment = Element.ALIGN_LEFT
            cellF.PaddingBottom = 5
            table4.AddCell(cellF)

            cellF = New PdfPCell(New Phrase(v, FontFactory.GetFont("Helvetica", 7)))
            cellF.Colspan = 2
            cellF.HorizontalAlignment = Element.ALIGN_LEFT
            cellF.PaddingBottom = 5
            table4.AddCell(cellF)

            doc.Add(table4)
        Next
        ' doc.Close writes the end of the PDF. flusso is closed after it, for the reason given
        ' above, and only then is the file complete and ready to open.
        doc.Close()
        flusso.Close()
        ' Asks the operating system to open the finished file with its registered viewer.
        Process.Start(sfilestr)
    End Sub

    Private Sub BTTannulla_Click(sender As Object, e As EventArgs) Handles BTTannulla.Click
        ' When main has no commune text, the province and commune texts are blanked as well, so
        ' the next Visualizza works at region level; otherwise they are kept. In both cases the
        ' grid loses its columns.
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


    Private Sub BTTsalva_Click(sender As Object, e As EventArgs) Handles BTTsalva.Click
        ' Only OK writes to the database; whatever the answer, Stampa and Esporta are turned on
        ' afterwards.
        Dim msgbox As DialogResult = MessageBox.Show("Salvare i dati inseriti?", "", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.RightAlign)
        If msgbox = DialogResult.OK Then
            salgrad_b()
        End If
        BTTstampa2.Enabled = True
        BTTesporta.Enabled = True
    End Sub

    Private Sub salgrad_b()

        Dim codrich1 As String
        Dim comune1 As String
        Dim regin1 As String
        Dim provin1 As String
        Dim denoc1 As String
        Dim denominato1 As Single
        Dim interv1 As String
        Dim contr1 As Double
        Dim cofin1 As Double
        Dim imp1 As Double
        ' Every grid row is saved in its current display order, and each row opens and closes its
        ' own connection inside the loop.
        Dim r As Integer = DTGrichieste.RowCount
        Dim i As Integer
        For i = 0 To r - 1
            ' Whatever the variable names suggest, grid column 1 feeds regin, 3 feeds comin, 4
            ' feeds intervento and 5 feeds denominato. This follows the column order set in the
            ' visualizza methods. Column 4 holds the full intervention text written there when the
            ' grid was filled, not the single-letter code.
            codrich1 = CStr(DTGrichieste(0, i).FormattedValue)
            comune1 = CStr(DTGrichieste(1, i).FormattedValue)
            provin1 = CStr(DTGrichieste(2, i).FormattedValue)
            regin1 = CStr(DTGrichieste(3, i).FormattedValue)
            denoc1 = CStr(DTGrichieste(4, i).FormattedValue)
            interv1 = CStr(DTGrichieste(5, i).FormattedValue)
            ' These conversions run outside any Try and before the row's database work. A
            ' non-numeric cell therefore throws out of the loop: rows already processed stay
            ' saved, and later rows are not written.
            denominato1 = CSng(DTGrichieste(6, i).FormattedValue)
            contr1 = CDbl(DTGrichieste(7, i).FormattedValue)
            cofin1 = CDbl(DTGrichieste(8, i).FormattedValue)
            imp1 = CDbl(DTGrichieste(9, i).FormattedValue)

            '*******************************************************************
            Dim strConn As String = "data source=" & Application.StartupPath & "\R8FG91.MDB;"
            Dim ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & strConn &
                "Persist Security Info=True;Jet OLEDB:Database Password=password;"

            Dim strSql As String

            ' Deleting by codrich before inserting means that a request saved twice keeps a single
            ' row in GRADUATORIA, holding the latest values.
            strSql = "DELETE FROM GRADUATORIA" &
                " WHERE codrich=?"


            Dim strUpdate As String = "INSERT into GRADUATORIA (codrich,regin,provin,comin,intervento,denominato,contributo,cofinanziamento,importo)" &
                " VALUES (?,?,?,?,?,?,?,?,?)"

            Dim myConn As New OleDb.OleDbConnection(ConnString)
            Dim myCmd As New OleDb.OleDbCommand(strSql, myConn)
            Dim myCmd1 As New OleDb.OleDbCommand(strUpdate, myConn)
            ' The DELETE has one placeholder and the INSERT has nine. Each command receives its
            ' values in placeholder order, which is what OleDb matches on.
            myCmd.Parameters.AddWithValue("@codrich", codrich1)
            myCmd1.Parameters.AddWithValue("@codrich", codrich1)
            myCmd1.Parameters.AddWithValue("@regin", Trim(comune1))
            myCmd1.Parameters.AddWithValue("@provin", Trim(provin1))
            myCmd1.Parameters.AddWithValue("@comin", Trim(regin1))
            myCmd1.Parameters.AddWithValue("@intervento", denoc1)
            myCmd1.Parameters.AddWithValue("@denominato", interv1)
            ' Amounts are stored as text made by CStr from a Double, so their format follows the
            ' current culture.
            myCmd1.Parameters.AddWithValue("@contributo", CStr(contr1))
            myCmd1.Parameters.AddWithValue("@cofinanziamento", CStr(cofin1))
            myCmd1.Parameters.AddWithValue("@importo", CStr(imp1))



            Try
                myConn.Open()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            If myConn.State = ConnectionState.Open Then
                Try
                    ' DELETE runs before INSERT inside the same Try. If DELETE throws, the INSERT
                    ' for that row is skipped, and the loop moves on after the message.
                    myCmd.ExecuteNonQuery()
                    myCmd1.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
            myConn.Close()
        Next
    End Sub


    Private Sub BTTammessi_Click(sender As Object, e As EventArgs) Handles BTTammessi.Click
        Try
            ' Parsing the budget here only checks that the text box holds a number. Any exception
            ' in this block, including one thrown by the steps below, shows the same prompt.
            Dim contributo As Double = CDbl(TXBcontributo.Text)
            cancella_selezione()
            sommacontributo()
            DTGrichieste.Refresh() ' Mono does not repaint a row whose colour changed.

        Catch ex As Exception
            MessageBox.Show("Inserire il contributo regionale")

        End Try

    End Sub

    ''' <summary>
    ''' Sets the grid-wide default row colour to white. Rows whose own colour is Empty fall back to
    ''' this default.
    ''' </summary>
    Private Sub cancella_selezione()
        '*******Cancella eventuale selezione precedente
        DTGrichieste.RowsDefaultCellStyle.BackColor = System.Drawing.Color.White

    End Sub

    Private Sub sommacontributo()
        '**********Somma dei contributi
        Dim contributo As Double = CDbl(TXBcontributo.Text)
        ' The budget and the row count are read once. Rows are addressed as riga - 1 because the
        ' loops count from 1.
        Dim numrow As Integer = DTGrichieste.Rows.Count
        Dim riga As Integer
        Dim sommacontributo As Single = 0
        Dim contributoC As Single
        For riga = 1 To numrow
            ' The first pass gives every row an Empty colour of its own, so each row falls back to
            ' the white default and the marks of an earlier run disappear.
            DTGrichieste.Rows(riga - 1).DefaultCellStyle.BackColor = System.Drawing.Color.Empty
        Next
        For riga = 1 To numrow
            ' The second pass adds up column 7 in display order and colours each row while the
            ' running total stays within the budget. It stops at the first row that goes over, so
            ' no later row is marked, even one that would fit on its own. With a budget of 100 and
            ' contributions of 40, 50, 30 and 10, the totals 40 and 90 are marked, 120 ends the
            ' loop, and the 10 stays unmarked.
            contributoC = CSng(DTGrichieste(7, riga - 1).FormattedValue)
            sommacontributo = contributoC + sommacontributo
            If sommacontributo <= contributo Then
                DTGrichieste.Rows(riga - 1).DefaultCellStyle.BackColor = System.Drawing.Color.CornflowerBlue
            Else : Exit For
            End If
        Next

    End Sub


    Private Sub BTTvisualizza_Click(sender As Object, e As EventArgs) Handles BTTvisualizza.Click
        ' Both texts empty loads the whole region; province set without a commune loads that
        ' province; a commune set loads that commune, whatever the province text is.
        If CMBprovincia.Text = "" And CMBcomune.Text = "" Then
            visualizzaRegione()
        ElseIf CMBcomune.Text = "" Then
            visualizzaProvincia()
        Else
            visualizzaComune()
        End If
        ' BTTgraduatoria is switched on after any of the three loads, even when the load showed an
        ' error.
        BTTgraduatoria.Enabled = True
    End Sub

    Private Sub visualizzaRegione()

        '***Apri il database di aggiornamento
        Dim databasename As String = "R8FG70.MDB"
        Dim strConn As String = "data source=" & Application.StartupPath & "\" & databasename & ";"
        Dim ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & strConn &
            "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        Dim strSql As String

        ' The region name goes into the SQL text, with quotes doubled and spaces at both ends
        ' trimmed. This column order fixes the grid indices 0 to 9 that are used by the header
        ' texts, by the sorts on columns 6 and 7, and by printing, saving and the budget check.
        strSql = "SELECT codrich,regin,provin,comin,intervento,denominato,indice,contributo,cofinanziamento,importo" &
            " FROM DATI1 WHERE regin ='" & Trim(Replace(CMBregione.Text, "'", "''")) & "'"


        '******************************
        Dim myConn2 As New OleDb.OleDbConnection(ConnString)
        Dim myRA As New OleDb.OleDbDataAdapter(strSql, myConn2)

        Dim myDS As New DataSet("regin")


        Try
            myConn2.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If myConn2.State = ConnectionState.Open Then
            Try
                ' Fill uses the connection that is already open. The grid is then bound to the
                ' DataSet, with DataMember naming the filled table, so its columns are generated
                ' in SELECT order.
                myRA.Fill(myDS, "regin")
                myConn2.Close()
                Dim myDT As DataTable = myDS.Tables("regin")
                Dim myDV As DataView = myDT.DefaultView
                DTGrichieste.DataSource = myDS
                DTGrichieste.DataMember = "regin"
                DTGrichieste.Columns(0).HeaderText = "Codice richiesta"
                DTGrichieste.Columns(1).HeaderText = "Regione"
                DTGrichieste.Columns(2).HeaderText = "Provincia"
                DTGrichieste.Columns(3).HeaderText = "Comune"
                DTGrichieste.Columns(4).HeaderText = "Intervento"
                DTGrichieste.Columns(5).HeaderText = "Opera"
                DTGrichieste.Columns(6).HeaderText = "Indice di rischio"
                DTGrichieste.Columns(7).HeaderText = "Contributo"
                DTGrichieste.Columns(8).HeaderText = "Cofinanziamento"
                DTGrichieste.Columns(9).HeaderText = "Importo"
                ' In this view a header click does not re-sort; the row order comes only from the
                ' two sort buttons.
                DTGrichieste.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(8).SortMode = DataGridViewColumnSortMode.NotSortable
                DTGrichieste.Columns(9).SortMode = DataGridViewColumnSortMode.NotSortable


                Dim i As Integer
                Dim codint As String

                Dim r As Integer = DTGrichieste.Rows.Count
                ' Each single-letter intervention code is replaced by its full text in the bound
                ' data, and any other value is left as loaded. After this the column no longer
                ' holds the codes, so saving stores the full text.
                For i = 0 To r - 1
                    codint = CStr(DTGrichieste(4, i).FormattedValue)
                    If codint = "R" Then
                        DTGrichieste(4, i).Value = "Rafforzamento locale"
                    ElseIf codint = "M" Then
                        DTGrichieste(4, i).Value = "Miglioramento sismico"
                    ElseIf codint = "D" Then
                        DTGrichieste(4, i).Value = "Demolizione e ricostruzione"
                    End If
                Next

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If
        myConn2.Close()
        ' Leaves no row selected after binding.
        DTGrichieste.ClearSelection()

    End Sub

    Private Sub visualizzaProvincia()

        '***Apri il database di aggiornamento
        Dim databasename As String = "R8FG70.MDB"
        Dim strConn As String = "data source=" & Application.StartupPath & "\" & databasename & ";"
        Dim ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & strConn &
            "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        Dim strSql As String

        ' Same load as visualizzaRegione, filtered by province text. The headers and the code
        ' expansion are repeated, while header-click sorting keeps the grid's default.
        strSql = "SELECT codrich,regin,provin,comin,intervento,denominato,indice,contributo,cofinanziamento,importo" &
            " FROM DATI1 WHERE provin ='" & Trim(Replace(CMBprovincia.Text, "'", "''")) & "'"

        '******************************
        Dim myConn2 As New OleDb.OleDbConnection(ConnString)
        Dim myRA As New OleDb.OleDbDataAdapter(strSql, myConn2)

        Dim myDS As New DataSet("provin")


        Try
            myConn2.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If myConn2.State = ConnectionState.Open Then
            Try
                myRA.Fill(myDS, "provin")
                myConn2.Close()
                Dim myDT As DataTable = myDS.Tables("provin")
                Dim myDV As DataView = myDT.DefaultView
                DTGrichieste.DataSource = myDS
                DTGrichieste.DataMember = "provin"
                DTGrichieste.Columns(0).HeaderText = "Codice richiesta"
                DTGrichieste.Columns(1).HeaderText = "Regione"
                DTGrichieste.Columns(2).HeaderText = "Provincia"
                DTGrichieste.Columns(3).HeaderText = "Comune"
                DTGrichieste.Columns(4).HeaderText = "Intervento"
                DTGrichieste.Columns(5).HeaderText = "Opera"
                DTGrichieste.Columns(6).HeaderText = "Indice di rischio"
                DTGrichieste.Columns(7).HeaderText = "Contributo"
                DTGrichieste.Columns(8).HeaderText = "Cofinanziamento"
                DTGrichieste.Columns(9).HeaderText = "Importo"


                Dim i As Integer
                Dim codint As String

                Dim r As Integer = DTGrichieste.Rows.Count
                For i = 0 To r - 1
                    codint = CStr(DTGrichieste(4, i).FormattedValue)
                    If codint = "R" Then
                        DTGrichieste(4, i).Value = "Rafforzamento locale"
                    ElseIf codint = "M" Then
                        DTGrichieste(4, i).Value = "Miglioramento sismico"
                    ElseIf codint = "D" Then
                        DTGrichieste(4, i).Value = "Demolizione e ricostruzione"
                    End If
                Next

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If
        myConn2.Close()
        DTGrichieste.ClearSelection()

    End Sub

    Private Sub visualizzaComune()

        '***Apri il database di aggiornamento
        Dim databasename As String = "R8FG70.MDB"
        Dim strConn As String = "data source=" & Application.StartupPath & "\" & databasename & ";"
        Dim ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & strConn &
            "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        Dim strSql As String

        ' Same load as visualizzaRegione, filtered by commune text. The headers and the code
        ' expansion are repeated, while header-click sorting keeps the grid's default.
        strSql = "SELECT codrich,regin,provin,comin,intervento,denominato,indice,contributo,cofinanziamento,importo" &
            " FROM DATI1 WHERE comin ='" & Trim(Replace(CMBcomune.Text, "'", "''")) & "'"

        '******************************
        Dim myConn2 As New OleDb.OleDbConnection(ConnString)
        Dim myRA As New OleDb.OleDbDataAdapter(strSql, myConn2)

        Dim myDS As New DataSet("comin")


        Try
            myConn2.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        If myConn2.State = ConnectionState.Open Then
            Try
                myRA.Fill(myDS, "comin")
                myConn2.Close()
                Dim myDT As DataTable = myDS.Tables("comin")
                Dim myDV As DataView = myDT.DefaultView
                DTGrichieste.DataSource = myDS
                DTGrichieste.DataMember = "comin"
                DTGrichieste.Columns(0).HeaderText = "Codice richiesta"
                DTGrichieste.Columns(1).HeaderText = "Regione"
                DTGrichieste.Columns(2).HeaderText = "Provincia"
                DTGrichieste.Columns(3).HeaderText = "Comune"
                DTGrichieste.Columns(4).HeaderText = "Intervento"
                DTGrichieste.Columns(5).HeaderText = "Opera"
                DTGrichieste.Columns(6).HeaderText = "Indice di rischio"
                DTGrichieste.Columns(7).HeaderText = "Contributo"
                DTGrichieste.Columns(8).HeaderText = "Cofinanziamento"
                DTGrichieste.Columns(9).HeaderText = "Importo"


                Dim i As Integer
                Dim codint As String

                Dim r As Integer = DTGrichieste.Rows.Count
                For i = 0 To r - 1
                    codint = CStr(DTGrichieste(4, i).FormattedValue)
                    If codint = "R" Then
                        DTGrichieste(4, i).Value = "Rafforzamento locale"
                    ElseIf codint = "M" Then
                        DTGrichieste(4, i).Value = "Miglioramento sismico"
                    ElseIf codint = "D" Then
                        DTGrichieste(4, i).Value = "Demolizione e ricostruzione"
                    End If
                Next

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If
        myConn2.Close()
        DTGrichieste.ClearSelection()

    End Sub

    Private Sub BTTcontributo_Click(sender As Object, e As EventArgs) Handles BTTcontributo.Click
        ' Sorts the bound rows by contribution, largest first, so Ammessi admits the biggest
        ' requests while the budget lasts. This order is also the one Salva walks and Stampa
        ' prints.
        DTGrichieste.Sort(DTGrichieste.Columns(7), System.ComponentModel.ListSortDirection.Descending)
        BTTsalva.Enabled = True
        BTTammessi.Enabled = True
    End Sub

    Private Sub BTTindice_Click(sender As Object, e As EventArgs) Handles BTTindice.Click
        ' Sorts by risk index, lowest value first, so Ammessi admits the rows with the lowest
        ' index first.
        DTGrichieste.Sort(DTGrichieste.Columns(6), System.ComponentModel.ListSortDirection.Ascending)
        BTTsalva.Enabled = True
        BTTammessi.Enabled = True
    End Sub

    Private Sub TXBcontributo_Keypress(sender As Object, e As KeyPressEventArgs) Handles TXBcontributo.KeyPress
        Dim Tasto As Short = Asc(e.KeyChar)

        ' Keys.D0 and Keys.D9 equal the codes of '0' and '9' (48 and 57), and Keys.Back is 8. A
        ' character below '0' survives only if it is backspace, '.', ',' or code 24, and any
        ' character above '9' becomes code 0. For example, '-' (45) and 'a' (97) both become
        ' Chr(0), while '7' (55) and ',' (44) pass unchanged.
        If Tasto < Keys.D0 And Tasto <> 24 And Tasto <> Keys.Back And e.KeyChar <> "." And e.KeyChar <> "," Then
            Tasto = 0
        Else
            If Tasto > Keys.D9 Then Tasto = 0
        End If

        e.KeyChar = Chr(Tasto)

    End Sub

    Private Sub BTTesporta_Click(sender As Object, e As EventArgs) Handles BTTesporta.Click
        esporta()
    End Sub

    Private Sub esporta()
        Dim currentTimeString As DateTime = System.DateTime.Now
        ' Slashes, dots, spaces and colons become underscores so the timestamp can sit in a file
        ' name. The exact text depends on the current culture's date and time format.
        Dim stringdate As String = Trim(Replace(currentTimeString, "/", "_"))
        stringdate = Trim(Replace(stringdate, ".", "_"))
        stringdate = Trim(Replace(stringdate, " ", "_"))
        stringdate = Trim(Replace(stringdate, ":", "_"))
        '***Apri il database di aggiornamento
        Dim databasename As String = "R8FG91.MDB"
        Dim strConn As String = "data source=" & Application.StartupPath & "\" & databasename & ";"
        Dim ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & strConn & "Persist Security Info=True;Jet OLEDB:Database Password=password;"
        Dim myConn As New Data.OleDb.OleDbConnection(ConnString)
        ' The connection is opened before the dialog is shown, so both exits below close it.
        myConn.Open()
        Dim filename As String = "\graduatoria_" & stringdate
        Dim ExportFile As SaveFileDialog = New SaveFileDialog() 'Opens a new instance of SaveFileDialog
        ExportFile.Title = "Esporta graduatoria"
        ' The suggested name carries the timestamp, so each export gets a different default name
        ' down to the second.
        ExportFile.FileName = "graduatoria_" & stringdate & ".xls"
        ExportFile.Filter = "xls files (*.xls)|*.xls"
        ExportFile.FilterIndex = 1
        Dim Path As String
        ' Path is set only when the user confirms. On Cancel it stays Nothing, and the method
        ' returns without exporting.
        If ExportFile.ShowDialog() = DialogResult.OK Then 'Displays the SaveFileDialog 
            ExportFile.Dispose()
            Path = ExportFile.FileName 'If the user clicks "SaveAs", store the path in the variable Path 
        End If
        If Path Is Nothing Then
            myConn.Close()
            Exit Sub
        End If

        ' SELECT INTO creates the sheet Foglio1 in an Excel 8.0 workbook at the chosen path. It
        ' copies the whole GRADUATORIA table, so every saved row is included, not just the ones in
        ' the grid.
        ' A file that the dialog let the user replace is removed first: SELECT INTO would find its
        ' Foglio1 and refuse. A failure is shown, and the connection is closed in any case.
        Dim myCmd As New Data.OleDb.OleDbCommand("SELECT * INTO [Excel 8.0;DATABASE=" & Path & ";HDR=NO;].[Foglio1]from[GRADUATORIA]", myConn)
        Try
            IO.File.Delete(Path)
            myCmd.ExecuteNonQuery()
            MessageBox.Show("Il file è stato salvato")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        myConn.Close()
    End Sub

End Class
