' Builds an A4 PDF report from the rows of the DTGsintesi grid and opens it for viewing. The
' Stampa button goes through invia_stampa, which makes sure the archivio_c folder exists, and then
' stampaPDF writes the file there. That file is named after the region in main.TXBregione and
' today's date. The PDF has a title block, a fixed "RICHIESTE MODIFICATE" heading, a shaded column
' header and then one table line per grid row.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Public Class sintesi
    ''' <summary>
    ''' Holds the full path of the PDF most recently written by stampaPDF; each print replaces it.
    ''' </summary>
    Public sfilestr As String

    Private Sub BTTchiudi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTTchiudi.Click
        Close()
    End Sub

    Private Sub BTTstampa_Click(sender As Object, e As EventArgs) Handles BTTstampa.Click
        invia_stampa()
    End Sub

    ''' <summary>
    ''' stampaPDF creates its FileStream inside archivio_c, which fails if that folder is missing,
    ''' so the folder is created first when it is absent.
    ''' </summary>
    Private Sub invia_stampa()

        Dim document As New Document
        Dim sdir As String = Application.StartupPath & "\"

        If Directory.Exists(sdir & "archivio_c") = "True" Then
            stampaPDF()
        Else
            Directory.CreateDirectory(sdir & "archivio_c")
            stampaPDF()
        End If
    End Sub


    Sub stampaPDF()
        Dim document As New Document(PageSize.A4, 30, 30, 30, 20)

        Dim sdata, scodric, scod, sdir, scomune, snome, scogn As String
        Dim i, riga, nrighe As Integer
        Dim myTable, tableSTAMP, titolo_t, head As PdfPTable
        Dim cell As PdfPCell

        Dim data As DateTime = Date.Today
        ' The date is turned into text in the current culture's short format, and slashes are
        ' replaced because they cannot appear in a file name: a dd/MM/yyyy date becomes
        ' dd-MM-yyyy.
        sdata = Trim(Replace(data, "/", "-"))
        sdir = Application.StartupPath & "\"
        ' riga is still 0 here, so the guard only reads column 2 of the first row, and only when
        ' the grid has at least one row; an empty grid skips it instead of throwing.
        If riga < DTGsintesi.Rows.Count Then scodric = DTGsintesi.Item(2, riga).Value 'variabile di salvataggio codice richiesta da salvare
        ' One file per region per day, so printing again on the same day replaces that day's file.
        sfilestr = sdir & "archivio_c\Richieste modificate_" & main.TXBregione.Text & " - " & sdata & ".pdf"
        ' FileMode.Create overwrites an existing file. It throws if that file is still open in a
        ' viewer.
        ' This iTextSharp does not close the stream at document.Close, so it is closed after it;
        ' a file left open could not be written again by a second Stampa.
        Dim flusso As New FileStream(sfilestr, FileMode.Create)
        ' Binds the document to the stream, so everything added after Open is written into this
        ' file.
        PdfWriter.GetInstance(document, flusso)

        document.Open()

        titolo_t = New PdfPTable(1)
        titolo_t.WidthPercentage = 100
        ' Marks the title row as a header row, which iTextSharp repeats if this table breaks
        ' across pages.
        titolo_t.HeaderRows = 1
        cell = New PdfPCell(New Paragraph("Regione " & main.TXBregione.Text & " - " & sdata, FontFactory.GetFont("Helvetica-Bold", 8)))
        cell.Padding = 2
        ' White borders make the title cells appear borderless on the white page.
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        titolo_t.AddCell(cell)
        'spazio
        cell = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 6)))
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.BorderColor = New BaseColor(255, 255, 255)
        titolo_t.AddCell(cell)

        document.Add(titolo_t)

        'spazio
        myTable = New PdfPTable(1)
        myTable.WidthPercentage = 100
        cell = New PdfPCell(New Phrase("Attuazione dell’articolo 11 del decreto legge 28 aprile 2009 n. 39, convertito, con modificazioni, dalla legge 24 giugno 2009, n. 77, O.P.C.M. n. 4007 del 29/02/2012 ", FontFactory.GetFont("Helvetica-Bold", 8)))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myTable.AddCell(cell)

        cell = New PdfPCell(New Phrase("RICHIESTE MODIFICATE", FontFactory.GetFont("Helvetica-Bold", 14)))
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.BorderColor = New BaseColor(255, 255, 255)
        myTable.AddCell(cell)

        ' An empty cell that serves only as vertical space before the column header.
        cell = New PdfPCell(New Phrase("", FontFactory.GetFont("Helvetica-Bold", 14)))
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.BorderColor = New BaseColor(255, 255, 255)
        myTable.AddCell(cell)

        document.Add(myTable)

        ' Ten columns split as 4+2+2+2, so the code column gets 40% of the width and the other
        ' three get 20% each. The spans add up to exactly 10, so each row is filled.
        head = New PdfPTable(10)
        head.WidthPercentage = 100

        cell = New PdfPCell(New Phrase("RICHIESTE", FontFactory.GetFont("Helvetica-Bold", 10)))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.BackgroundColor = New BaseColor(141, 179, 226)
        ' Spans all ten columns, so the "RICHIESTE" banner fills a full row above the column
        ' titles.
        cell.Colspan = 10
        cell.Rowspan = 1
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        head.AddCell(cell)


        cell = New PdfPCell(New Phrase("Codice richiesta", FontFactory.GetFont("Helvetica-Bold", 7)))
        cell.Colspan = 4
        cell.BackgroundColor = New BaseColor(198, 217, 241)
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        head.AddCell(cell)

        cell = New PdfPCell(New Phrase("Comune", FontFactory.GetFont("Helvetica-Bold", 7)))
        cell.BackgroundColor = New BaseColor(198, 217, 241)
        cell.PaddingBottom = 5
        cell.Colspan = 2
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        head.AddCell(cell)

        cell = New PdfPCell(New Phrase("Nome", FontFactory.GetFont("Helvetica-Bold", 7)))
        cell.BackgroundColor = New BaseColor(198, 217, 241)
        cell.PaddingBottom = 5
        cell.Colspan = 2
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        head.AddCell(cell)

        cell = New PdfPCell(New Phrase("Cognome", FontFactory.GetFont("Helvetica-Bold", 7)))
        cell.BackgroundColor = New BaseColor(198, 217, 241)
        cell.PaddingBottom = 5
        cell.Colspan = 2
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        head.AddCell(cell)

        document.Add(head)

        nrighe = DTGsintesi.Rows.Count
        ' Each grid row becomes its own ten-column table with the same spans as the header, so its
        ' cells line up under those column titles. An empty grid gives a report with headers only.
        ' FormattedValue takes the text as the grid shows it.
        For i = 0 To nrighe - 1

            scod = DTGsintesi.Item(0, i).FormattedValue
            scomune = DTGsintesi.Item(1, i).FormattedValue
            snome = DTGsintesi.Item(2, i).FormattedValue
            scogn = DTGsintesi.Item(3, i).FormattedValue

            tableSTAMP = New PdfPTable(10)
            tableSTAMP.WidthPercentage = 100

            cell = New PdfPCell(New Phrase(scod, FontFactory.GetFont("Helvetica", 7)))
            cell.Colspan = 4
            cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
            cell.PaddingBottom = 5
            tableSTAMP.AddCell(cell)

            cell = New PdfPCell(New Phrase(scomune, FontFactory.GetFont("Helvetica", 7)))
            cell.Colspan = 2
            cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
            cell.PaddingBottom = 5
            tableSTAMP.AddCell(cell)

            cell = New PdfPCell(New Phrase(snome, FontFactory.GetFont("Helvetica", 7)))
            cell.Colspan = 2
            cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
            cell.PaddingBottom = 5
            tableSTAMP.AddCell(cell)

            cell = New PdfPCell(New Phrase(scogn, FontFactory.GetFont("Helvetica", 7)))
            cell.Colspan = 2
            cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
            cell.PaddingBottom = 5
            tableSTAMP.AddCell(cell)

            document.Add(tableSTAMP)

        Next

        ' Closing the document finishes the PDF and writes its remaining content. It must come
        ' before the stream is closed, or the file would be incomplete.
        document.Close()
        flusso.Close()
        ' Opens the finished PDF with whatever program the system has associated with PDF files.
        Process.Start(sfilestr)
    End Sub
End Class
