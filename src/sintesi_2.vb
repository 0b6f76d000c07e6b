''' <summary>
''' Window listing the requests that were not imported. stampaPDF sets sfilestr to the PDF it
''' writes and opens.
''' </summary>
Public Class sintesi_2
    Public sfilestr As String
    Private Sub BTTchiudi_Click(sender As Object, e As EventArgs) Handles BTTchiudi.Click
        Me.Close()
    End Sub

    Private Sub BTTstampa_Click(sender As Object, e As EventArgs) Handles BTTstampa.Click
        invia_stampa()
    End Sub
    ''' <summary>
    ''' Makes sure the archivio_c folder exists under the application's startup folder before
    ''' stampaPDF runs, because the FileStream that stampaPDF opens in FileMode.Create creates the
    ''' file but not a missing folder; both branches end in the same stampaPDF call.
    ''' </summary>
    Private Sub invia_stampa()
        Dim doc As iTextSharp.text.Document
        doc = New iTextSharp.text.Document
        Dim str As String
        str = Application.StartupPath & "\"
        If IO.Directory.Exists(str & "archivio_c") = "True" Then
            stampaPDF()
        Else
            IO.Directory.CreateDirectory(str & "archivio_c")
            stampaPDF()
        End If
    End Sub

    ''' <summary>
    ''' Builds the PDF from top to bottom in the order the parts are added: a heading with the
    ''' region and date, a title block, a header table, then one table per grid row; it then closes
    ''' the document and stream and opens the file. Since it is Public and does not create
    ''' archivio_c itself, calling it directly needs that folder to exist already.
    ''' </summary>
    Public Sub stampaPDF()
        Dim doc As iTextSharp.text.Document = New iTextSharp.text.Document(iTextSharp.text.PageSize.A4, 30, 30, 30, 20)
        Dim data As Date = Date.Today
        ' The Date is turned into text in the current culture's short format, and the slashes are
        ' replaced with dashes so that no path separator ends up in the file name; for example, a
        ' date shown as dd/mm/yyyy becomes dd-mm-yyyy.
        Dim data_breve As String = Trim(Replace(data, "/", "-"))
        Dim path As String = Application.StartupPath & "\"
        Dim tabella As iTextSharp.text.pdf.PdfPTable
        Dim cella As iTextSharp.text.pdf.PdfPCell
        Dim tabella1 As iTextSharp.text.pdf.PdfPTable
        Dim tabella_righe As iTextSharp.text.pdf.PdfPTable
        Dim tabella_spazio As iTextSharp.text.pdf.PdfPTable
        Dim i As Integer
        Dim rigo1 As Integer
        Dim filePDF As String
        Dim cod_richiesta As String
        Dim cognome As String
        Dim nome As String
        Dim comune As String
        Dim riga As Integer
        Dim valore As String
        If riga < DTGsintesi.Rows.Count Then valore = DTGsintesi.Item(2, riga).Value
        ' The name depends only on the region text and today's date, so a second print for the
        ' same region on the same day overwrites the earlier file, because the stream below uses
        ' FileMode.Create.
        filePDF = path & "archivio_c\" & "Richieste non importate_" & main.TXBregione.Text & " - " & data_breve & ".pdf"
        ' The path is stored before any writing starts, so sfilestr holds it even if building the
        ' document fails later.
        sfilestr = filePDF
        ' The writer must be attached before doc.Open so that the content goes into the file.
        ' This iTextSharp does not close the stream at document.Close, so it is closed after it;
        ' a file left open could not be written again by a second Stampa.
        Dim flusso As New System.IO.FileStream(filePDF, System.IO.FileMode.Create)
        Dim stampa As iTextSharp.text.pdf.PdfWriter = iTextSharp.text.pdf.PdfWriter.GetInstance(doc, flusso)

        doc.Open()
        tabella_spazio = New iTextSharp.text.pdf.PdfPTable(1)
        tabella_spazio.WidthPercentage = 100
        ' With HeaderRows set to 1, the region and date row counts as a table header, which
        ' iTextSharp repeats if the table breaks across pages.
        tabella_spazio.HeaderRows = 1
        cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Paragraph("Regione " & main.TXBregione.Text & " - " & data_breve, iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 8)))
        cella.Padding = 2
        ' The cells use white borders so that, on a white page, the heading rows appear without
        ' visible lines; the title cells below do the same.
        cella.BorderColor = New iTextSharp.text.BaseColor(255, 255, 255)
        cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cella.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        tabella_spazio.AddCell(cella)

        ' This single-space cell adds no text and serves only as a small vertical gap under the
        ' heading.
        cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(" ", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 6)))
        cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cella.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cella.BorderColor = New iTextSharp.text.BaseColor(255, 255, 255)
        tabella_spazio.AddCell(cella)
        doc.Add(tabella_spazio)

        'Titolo

        tabella1 = New iTextSharp.text.pdf.PdfPTable(1)
        tabella1.WidthPercentage = 100
        cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Attuazione dell’articolo 11 del decreto legge 28 aprile 2009 n. 39, convertito, con modificazioni, dalla legge 24 giugno 2009, n. 77, O.C.D.P.C. n. 344 del 09/05/2016", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 8)))
        cella.BorderColor = New iTextSharp.text.BaseColor(255, 255, 255)
        cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cella.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        tabella1.AddCell(cella)

        cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("RICHIESTE NON IMPORTATE", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 14)))
        cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cella.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cella.BorderColor = New iTextSharp.text.BaseColor(255, 255, 255)
        tabella1.AddCell(cella)

        ' The empty cell adds blank space between the title block and the table of requests.
        cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 14)))
        cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cella.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cella.BorderColor = New iTextSharp.text.BaseColor(255, 255, 255)
        tabella1.AddCell(cella)
        doc.Add(tabella1)


        ' The header uses a 10-column grid, with the label cells spanning 4+2+2+2 = 10 columns;
        ' each data row below uses the same grid so its columns line up.
        tabella = New iTextSharp.text.pdf.PdfPTable(10)
        tabella.WidthPercentage = 100

        cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("RICHIESTE", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 10)))
        cella.BorderColor = New iTextSharp.text.BaseColor(0, 0, 0)
        cella.BackgroundColor = New iTextSharp.text.BaseColor(141, 179, 226)

        cella.PaddingBottom = 5
        ' A Colspan of 10 makes the RICHIESTE band fill the whole grid width in one row.
        cella.Colspan = 10
        cella.Rowspan = 1
        cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        tabella.AddCell(cella)

        cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Codice richiesta", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 7)))
        cella.Colspan = 4
        cella.BackgroundColor = New iTextSharp.text.BaseColor(198, 217, 241)
        cella.PaddingBottom = 5
        cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        tabella.AddCell(cella)
        cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Comune", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 7)))
        cella.BackgroundColor = New iTextSharp.text.BaseColor(198, 217, 241)
        cella.Colspan = 2
        cella.PaddingBottom = 5
        cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        tabella.AddCell(cella)
        cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Nome", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 7)))
        cella.BackgroundColor = New iTextSharp.text.BaseColor(198, 217, 241)
        cella.PaddingBottom = 5
        cella.Colspan = 2
        cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        tabella.AddCell(cella)
        cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Cognome", iTextSharp.text.FontFactory.GetFont("Helvetica-Bold", 7)))
        cella.BackgroundColor = New iTextSharp.text.BaseColor(198, 217, 241)
        cella.PaddingBottom = 5
        cella.Colspan = 2
        cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER

        tabella.AddCell(cella)
        doc.Add(tabella)


        rigo1 = DTGsintesi.Rows.Count
        ' If the grid has no rows, the loop does not run, and the PDF contains only the heading,
        ' title and column header.
        For i = 0 To rigo1 - 1
            ' FormattedValue takes the text as the grid shows it, read from columns 0 to 3 by
            ' position, so reordering the grid's columns changes what lands in each PDF cell.
            cod_richiesta = DTGsintesi.Item(0, i).FormattedValue
            cognome = DTGsintesi.Item(1, i).FormattedValue
            comune = DTGsintesi.Item(2, i).FormattedValue
            nome = DTGsintesi.Item(3, i).FormattedValue
            ' Each row becomes its own 10-column table at 100% width, so its cells line up with
            ' the header table, which uses the same column count and width.
            tabella_righe = New iTextSharp.text.pdf.PdfPTable(10)
            tabella_righe.WidthPercentage = 100

            ' Colspan 4 here matches the width of the "Codice richiesta" header cell; the next
            ' three cells each span 2 columns, as in the header.
            cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(cod_richiesta, iTextSharp.text.FontFactory.GetFont("Helvetica", 7)))
            cella.Colspan = 4
            cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
            cella.PaddingBottom = 5
            tabella_righe.AddCell(cella)

            cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(cognome, iTextSharp.text.FontFactory.GetFont("Helvetica", 7)))
            cella.Colspan = 2
            cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
            cella.PaddingBottom = 5
            tabella_righe.AddCell(cella)

            cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(comune, iTextSharp.text.FontFactory.GetFont("Helvetica", 7)))
            cella.Colspan = 2
            cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
            cella.PaddingBottom = 5
            tabella_righe.AddCell(cella)

            cella = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(nome, iTextSharp.text.FontFactory.GetFont("Helvetica", 7)))
            cella.Colspan = 2
            cella.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
            cella.PaddingBottom = 5
            tabella_righe.AddCell(cella)


            doc.Add(tabella_righe)
        Next


        'Chiudo il documento
        doc.Close()
        flusso.Close()
        ' Process.Start hands the file path to the shell, which opens it in whatever program is
        ' registered for PDF files; it runs only after flusso.Close, so the file is complete by
        ' then.
        Process.Start(filePDF)

    End Sub

End Class
