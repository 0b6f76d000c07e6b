' Writes the rows of the DTGsintesi grid to an A4 PDF in the archivio_c folder beside the
' executable, then opens that file. The Stampa button calls invia_stampa, which makes sure the
' folder exists before stampaPDF builds the file. stampaPDF stacks separate full-width tables in
' order: a region and date heading, a title block, column captions, then one table per grid row.
' The region text is read from main.TXBregione both for the heading and for the file name.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Data.SqlClient
Imports System.IO
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports iTextSharp.text.html


''' <summary>
''' Lists duplicate requests. sfilestr holds the path of the last PDF written.
''' </summary>
Public Class sintesi_3
    ''' <summary>
    ''' Used only in stampaPDF, as a row index into the grid, and only when it is below the row
    ''' count.
    ''' </summary>
    Public icnt As Integer
    Public sfilestr As String
    Private Sub BTTchiudi_Click(sender As Object, e As EventArgs) Handles BTTchiudi.Click
        Me.Close()
    End Sub

    Private Sub BTTstampa_Click(sender As Object, e As EventArgs) Handles BTTstampa.Click
        invia_stampa()
    End Sub

    ''' <summary>
    ''' Both branches end in stampaPDF; the folder is created first when absent because a FileStream
    ''' opened with FileMode.Create does not create missing directories.
    ''' </summary>
    Private Sub invia_stampa()
        Dim MyDoc As New Document
        Dim cartella As String = Application.StartupPath & "\"
        If Directory.Exists(cartella & "archivio_c") Then
            stampaPDF()
        Else
            Directory.CreateDirectory(cartella & "archivio_c")
            stampaPDF()
        End If
    End Sub

    Sub stampaPDF()
        Dim str As String

        Dim stm As String

        Dim MyDoc As New Document(PageSize.A4, 30.0, 30.0, 30.0, 20.0)

        Dim ogg As Date = Date.Today

        ' Date.Today becomes text through the implicit conversion of the current culture, and
        ' slashes are swapped for dashes because they are not allowed in a file name; a date shown
        ' as dd/MM/yyyy becomes dd-MM-yyyy.
        str = Trim(Replace(ogg, "/", "-"))

        Dim cartella As String = Application.StartupPath & "\"

        Dim cella As PdfPCell

        If icnt < DTGsintesi.Rows.Count Then stm = DTGsintesi.Item(2, icnt).Value

        ' There is one file per region per day: FileMode.Create below overwrites an earlier PDF
        ' with the same region and date.
        sfilestr = cartella & "archivio_c\Richieste uguali_" & main.TXBregione.Text & " - " & str & ".pdf"

        ' The writer must be attached before MyDoc.Open, or nothing reaches the file.
        ' This iTextSharp does not close the stream at document.Close, so it is closed after it;
        ' a file left open could not be written again by a second Stampa.
        Dim flusso As New FileStream(sfilestr, FileMode.Create)
        PdfWriter.GetInstance(MyDoc, flusso)

        MyDoc.Open()

        Dim Gr1 As PdfPTable = New PdfPTable(1)
        Gr1.WidthPercentage = 100
        ' With HeaderRows set to 1, iTextSharp treats the first row as a header and repeats it if
        ' the table breaks across pages.
        Gr1.HeaderRows = 1

        cella = New PdfPCell(New Paragraph("Regione " & main.TXBregione.Text & " - " & str, FontFactory.GetFont("Helvetica-Bold", 8)))
        cella.Padding = 2
        ' White borders make the cell frame invisible on the white page, so these heading cells
        ' read as plain text.
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        Gr1.AddCell(cella)

        cella = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 6)))
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        cella.BorderColor = New BaseColor(255, 255, 255)
        Gr1.AddCell(cella)
        MyDoc.Add(Gr1)

        Dim Gr0 As PdfPTable = New PdfPTable(1)
        Gr0.WidthPercentage = 100

        cella = New PdfPCell(New Phrase("Attuazione dell’articolo 11 del decreto legge 28 aprile 2009 n. 39, convertito, con modificazioni, dalla legge 24 giugno 2009, n. 77, O.C.D.P.C. n. 344 del 09/05/2016", FontFactory.GetFont("Helvetica-Bold", 8)))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        Gr0.AddCell(cella)

        cella = New PdfPCell(New Phrase("RICHIESTE UGUALI", FontFactory.GetFont("Helvetica-Bold", 14)))
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        cella.BorderColor = New BaseColor(255, 255, 255)
        Gr0.AddCell(cella)

        cella = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 12)))
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        cella.BorderColor = New BaseColor(255, 255, 255)
        Gr0.AddCell(cella)
        MyDoc.Add(Gr0)


        ' Ten columns give a shared grid. The title spans all 10, and the captions take 4+2+2+2 =
        ' 10, the same split the row tables use, so each caption sits above its values.
        Dim Gr3 As PdfPTable = New PdfPTable(10)
        Gr3.WidthPercentage = 100
        cella = New PdfPCell(New Phrase("RICHIESTE", FontFactory.GetFont("Helvetica-Bold", 10)))

        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.BackgroundColor = New BaseColor(141, 179, 226)
        cella.Colspan = 10
        cella.Rowspan = 1
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        cella.PaddingBottom = 5

        Gr3.AddCell(cella)

        cella = New PdfPCell(New Phrase("Codice richiesta", FontFactory.GetFont("Helvetica-Bold", 7)))
        cella.Colspan = 4
        cella.BackgroundColor = New BaseColor(198, 217, 241)
        cella.PaddingBottom = 5
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        Gr3.AddCell(cella)

        cella = New PdfPCell(New Phrase("Comune", FontFactory.GetFont("Helvetica-Bold", 7)))
        cella.BackgroundColor = New BaseColor(198, 217, 241)
        cella.PaddingBottom = 5
        cella.Colspan = 2
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        Gr3.AddCell(cella)

        cella = New PdfPCell(New Phrase("Nome", FontFactory.GetFont("Helvetica-Bold", 7)))
        cella.BackgroundColor = New BaseColor(198, 217, 241)
        cella.PaddingBottom = 5
        cella.Colspan = 2
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        Gr3.AddCell(cella)

        cella = New PdfPCell(New Phrase("Cognome", FontFactory.GetFont("Helvetica-Bold", 7)))
        cella.BackgroundColor = New BaseColor(198, 217, 241)
        cella.PaddingBottom = 5
        cella.Colspan = 2
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        Gr3.AddCell(cella)
        MyDoc.Add(Gr3)

        Dim shead As String
        Dim scod_fiscale As String
        Dim scogn As String
        Dim Sind As String

        Dim cnt As Integer = DTGsintesi.Rows.Count

        ' Each grid row becomes its own one-row table added straight to the document. With an
        ' empty grid the loop does not run and the PDF holds only the headings.
        For i = 0 To cnt - 1
            ' FormattedValue takes the text as the grid displays it. Columns 0 to 3 fill the four
            ' cells from left to right, under Codice richiesta, Comune, Nome and Cognome in that
            ' order.
            shead = DTGsintesi.Item(0, i).FormattedValue
            scod_fiscale = DTGsintesi.Item(1, i).FormattedValue
            Sind = DTGsintesi.Item(2, i).FormattedValue
            scogn = DTGsintesi.Item(3, i).FormattedValue


            Dim Gr1nd As PdfPTable = New PdfPTable(10)
            Gr1nd.WidthPercentage = 100

            cella = New PdfPCell(New Phrase(shead, FontFactory.GetFont("Helvetica", 7)))
            cella.Colspan = 4
            cella.HorizontalAlignment = Element.ALIGN_LEFT
            cella.PaddingBottom = 5
            Gr1nd.AddCell(cella)

            cella = New PdfPCell(New Phrase(scod_fiscale, FontFactory.GetFont("Helvetica", 7)))
            cella.Colspan = 2
            cella.HorizontalAlignment = Element.ALIGN_LEFT
            cella.PaddingBottom = 5
            Gr1nd.AddCell(cella)

            cella = New PdfPCell(New Phrase(Sind, FontFactory.GetFont("Helvetica", 7)))
            cella.Colspan = 2
            cella.HorizontalAlignment = Element.ALIGN_LEFT
            cella.PaddingBottom = 5
            Gr1nd.AddCell(cella)

            cella = New PdfPCell(New Phrase(scogn, FontFactory.GetFont("Helvetica", 7)))
            cella.Colspan = 2
            cella.HorizontalAlignment = Element.ALIGN_LEFT
            cella.PaddingBottom = 5
            Gr1nd.AddCell(cella)

            MyDoc.Add(Gr1nd)
        Next

        ' Closing the document writes out the finished PDF, so it must come before the stream is
        ' closed and before the file is opened.
        MyDoc.Close()
        flusso.Close()
        ' Process.Start on a file path opens the PDF in the program the system associates with the
        ' .pdf extension.
        System.Diagnostics.Process.Start(sfilestr)


    End Sub
End Class
