' Fills in a printable request for a seismic-prevention incentive from the values on this form and
' saves it as an A4 PDF in an archive folder for the town. STAMPAPDF opens an iTextSharp Document
' bound to a FileStream and appends content strictly top to bottom: a header, a title block, and a
' run of PdfPTable grids and free paragraphs that follow the printed form. Each table's cells take
' their text either directly from a control's Text or from a mark ("X" or blank) derived from
' Checked flags. A single cell variable is rebuilt for every cell and handed to AddCell, so a
' cell's settings never carry over to the next. The document must be opened before the first Add
' and closed before the stream, or the file is left unreadable.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.IO
Partial Public Class scheda_c
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole PDF in one pass and returns nothing; its only lasting effects are the file
    ''' on disk and the path left in sfilestr. Control text is copied as typed with no validation,
    ''' so an empty field simply prints an empty cell. Where several Checked flags feed one choice,
    ''' the If chains test them in a fixed order and the first one set wins.
    ''' </summary>
    Sub STAMPAPDF()

        ' A4 page with a 30-point margin on every side; every table below uses WidthPercentage
        ' 100, so each one spans exactly the width left between these margins.
        Dim myDoc As New Document(PageSize.A4, 30.0F, 30.0F, 30.0F, 30.0F)

        ' StartupPath has no trailing separator, so one is appended here before the archive
        ' subfolder is added.
        Dim percorso As String = System.Windows.Forms.Application.StartupPath + "\"

        ' The path is made of the startup folder, the fixed archive_c-style subfolder, the town
        ' shown in CMBcomune and the code in TXBcodice; for example a startup folder C:\App, town
        ' "Rieti" and code "12" give C:\App\archivio_c\Rieti\12.pdf. The value goes into sfilestr,
        ' declared outside this method, so it remains available after the call. FileMode.Create
        ' creates the file but not its folders, so the town folder has to exist already or the
        ' FileStream constructor throws.
        sfilestr = percorso + "archivio_c\" + CMBcomune.Text + "\" + TXBcodice.Text + ".pdf"

        ' FileMode.Create replaces any earlier file for the same town and code, so generating
        ' again overwrites the previous form. The writer must be attached before Open so that
        ' everything added afterwards goes to this file. Closing the document does not close this
        ' stream (iTextSharp.LGPLv2.Core), so it is closed after the document.
        Dim flusso As New FileStream(sfilestr, FileMode.Create)
        ' GetInstance is called only for its side effect of linking the writer to myDoc; the
        ' returned writer is not kept because nothing below needs it.
        PdfWriter.GetInstance(myDoc, flusso)
        myDoc.Open()

        ''''''''''TABELLA header

        Dim headertab As New PdfPTable(1)
        ' 100 percent makes the single column fill the usable page width.
        headertab.WidthPercentage = 100
        ' Marks the first row (the request number) as a header row, which PdfPTable repeats at the
        ' top of each page if the table ever splits across pages.
        headertab.HeaderRows = 1


        ' The request number printed at the top is the same TXBcodice value used to name the file,
        ' so the printed number and the file name always match.
        Dim cell As PdfPCell = New PdfPCell(New Paragraph("Richiesta n° " + TXBcodice.Text, FontFactory.GetFont("Helvetica-Bold", 8)))
        cell.Padding = 2
        ' White borders on a white page make the grid invisible; this is how most label-and-value
        ' tables below look like plain text while still being laid out in columns.
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        headertab.AddCell(cell)

        ' A blank second row adds a small gap under the request number.
        cell = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 6)))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.BorderColor = New BaseColor(255, 255, 255)
        headertab.AddCell(cell)

        ' Adding a PdfPTable to the document lays it out at the current position; later changes to
        ' the same table object would not appear because it is already written.
        myDoc.Add(headertab)

        ''''''Tabella titolo PDF'''''

        Dim titletab1 As New PdfPTable(1)
        ' One-column table used only to centre the title lines, each in its own row with its own
        ' font size (10, 12, 14, then 10 regular).
        titletab1.WidthPercentage = 100

        ' Fixed legal reference text, printed exactly as written in the string.
        cell = New PdfPCell(New Phrase("Attuazione dell’articolo 11 del decreto legge 28 aprile 2009 n. 39, convertito, con modificazioni, dalla legge 24 giugno 2009, n. 77, O.C.D.P.C. n. 344 del 09/05/2016", FontFactory.GetFont("Helvetica-Bold", 10)))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        titletab1.AddCell(cell)


        cell = New PdfPCell(New Phrase("Fondo per la prevenzione del rischio sismico", FontFactory.GetFont("Helvetica-Bold", 12)))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.BorderColor = New BaseColor(255, 255, 255)
        titletab1.AddCell(cell)

        cell = New PdfPCell(New Phrase("SCHEMA DI RICHIESTA DI INCENTIVO", FontFactory.GetFont("Helvetica-Bold", 14)))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.BorderColor = New BaseColor(255, 255, 255)
        titletab1.AddCell(cell)

        cell = New PdfPCell(New Phrase("per interventi strutturali di rafforzamento locale o di miglioramento sismico, o, eventualmente, di demolizione e ricostruzione, di edifici privati (art. 2, comma 1, lettera c)", FontFactory.GetFont("Helvetica", 10)))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.BorderColor = New BaseColor(255, 255, 255)
        titletab1.AddCell(cell)


        myDoc.Add(titletab1)
        ' A paragraph made of spaces is used throughout as a vertical spacer between blocks.
        myDoc.Add(New Paragraph("   "))

        'AI SENSI DELL'ART 47
        Dim tab1 As New PdfPTable(10)
        ' Ten columns of equal width; each row's Colspan values add up to 10 (for example 1 + 4 +
        ' 1 + 4 in the first row), which keeps every row complete, since iText does not draw a
        ' final row left short of the column count.
        tab1.WidthPercentage = 100

        ' Pattern used for every cell in this table: a label cell followed by a value cell that
        ' copies a control's Text.
        cell = New PdfPCell(New Phrase("Data:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab1.AddCell(cell)

        ' The date text is whatever DTPin currently displays, so its format depends on that
        ' control's own settings.
        cell = New PdfPCell(New Phrase(DTPin.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 4
        cell.Rowspan = 1
        tab1.AddCell(cell)

        cell = New PdfPCell(New Phrase("Regione:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab1.AddCell(cell)

        cell = New PdfPCell(New Phrase(CMBregione.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 4
        cell.Rowspan = 1
        tab1.AddCell(cell)

        ' Second row: 3 + 4 + 1 + 2 columns, giving the town and its province.
        cell = New PdfPCell(New Phrase("Al Sindaco del Comune di:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 3
        cell.Rowspan = 1
        tab1.AddCell(cell)

        cell = New PdfPCell(New Phrase(CMBcomune.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 4
        cell.Rowspan = 1
        tab1.AddCell(cell)

        cell = New PdfPCell(New Phrase("Prov.:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab1.AddCell(cell)

        cell = New PdfPCell(New Phrase(CMBprovincia.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.Rowspan = 1
        tab1.AddCell(cell)

        ' Third row: 3 + 2 + 3 + 2 columns; the extra bottom padding on all four cells separates
        ' this block from the declaration sentence that follows.
        cell = New PdfPCell(New Phrase("Classificato sismico dal:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 3
        cell.Rowspan = 1
        cell.PaddingBottom = 10
        tab1.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBclass1.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.PaddingBottom = 10
        cell.Rowspan = 1
        tab1.AddCell(cell)

        cell = New PdfPCell(New Phrase("Declassificato nel periodo:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 3
        cell.PaddingBottom = 10
        cell.Rowspan = 1
        tab1.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBclass2.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.Rowspan = 1
        cell.PaddingBottom = 10
        tab1.AddCell(cell)

        ' Empty TXBclass1 or TXBclass2 fields still produce their cells, so the grid shape never
        ' depends on what was typed.
        myDoc.Add(tab1)

        ' Added as a Phrase, not a Paragraph, so the sentence starts on the line after the table
        ' without extra paragraph spacing.
        myDoc.Add(New Phrase("Ai sensi dell’art. 47 del D.P.R. 28/12/2000, n. 445 e successive modificazioni, il/la sottoscritto/a:", FontFactory.GetFont("Helvetica")))

        ' Applicant identity grid, ten columns again; rows sum to 10 as 1+3+2+4, 1+4+1+4, 1+9,
        ' 2+4+1+3, 2+6+1+1 and 1+3+2+4.
        Dim tab3 As New PdfPTable(10)
        tab3.WidthPercentage = 100

        cell = New PdfPCell(New Phrase("Nome", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBnome.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 3
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase("Cognome", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBcognome.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 4
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase("Nato a", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase(CMBcomune2.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 4
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase("prov.", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase(CMBprovincia2.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 4
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase("il", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3.AddCell(cell)

        ' The birth date takes the remaining 9 columns so that "il" plus the date form a full row
        ' on their own.
        cell = New PdfPCell(New Phrase(DTPna.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 9
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase("Residente a", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase(CMBcomune3.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 4
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase("Prov.", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase(CMBprovincia3.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 3
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase("Via/Piazza", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBvia.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 6
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase("n.", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBcivico.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase("C.F.", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBcf.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 3
        cell.Rowspan = 1
        tab3.AddCell(cell)

        cell = New PdfPCell(New Phrase("In qualità di:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.Rowspan = 1
        tab3.AddCell(cell)

        ' This blank 4-column cell finishes the last row (1+3+2+4), leaving room after "In qualità
        ' di:" because the actual role is shown as ticked boxes in the next table.
        cell = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 4
        cell.Rowspan = 1
        cell.PaddingBottom = 10
        tab3.AddCell(cell)

        ' The role choice is rendered in a separate 20-column table so each tick box can be one
        ' narrow column next to a 19-column label.
        myDoc.Add(tab3)

        ' Twenty equal columns: a tick box is 1/20 of the page width and its label the other
        ' 19/20, giving three rows for the three roles.
        Dim tab3As As New PdfPTable(20)
        tab3As.WidthPercentage = 100

        ' The starting values are the Checked flags turned into text ("True" or "False"), but
        ' every branch below replaces them, so only "X" or a space is ever printed.
        Dim t1 As String = RBTpropr.Checked
        Dim t2 As String = RBTammin.Checked
        Dim t3 As String = RBTrappr.Checked

        ' Comparing a Boolean with the string "true" makes Visual Basic convert the string to
        ' Boolean, so this is an ordinary test of Checked. The chain gives priority in the order
        ' propr, ammin, rappr: if more than one were set, only the first gets the "X".
        If RBTpropr.Checked = "true" Then
            t1 = "X"
            t2 = " "
            t3 = " "
        Else

            If RBTammin.Checked = "true" Then
                t1 = " "
                t2 = "X"
                t3 = " "
            Else

                If RBTrappr.Checked = "true" Then
                    t1 = " "
                    t2 = " "
                    t3 = "X"
                Else

                    ' Reaching this test means none of the three flags is set, so it is always
                    ' true here and all three boxes print blank.
                    If RBTpropr.Checked = False And RBTammin.Checked = False And RBTrappr.Checked = False Then
                        t1 = " "
                        t2 = " "
                        t3 = " "
                    End If

                End If

            End If

        End If

        ' These cells set no BorderColor, so they keep iText's default border and appear as
        ' visible boxes, unlike the white-bordered cells above.
        cell = New PdfPCell(New Phrase(t1, FontFactory.GetFont("Helvetica")))
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab3As.AddCell(cell)

        ' Each mark cell is immediately followed by its label, so the order of AddCell calls
        ' decides which label a mark sits beside.
        cell = New PdfPCell(New Phrase("Proprietario di edificio singolo", FontFactory.GetFont("Helvetica")))
        cell.Colspan = 19
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab3As.AddCell(cell)

        cell = New PdfPCell(New Phrase(t2, FontFactory.GetFont("Helvetica")))
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab3As.AddCell(cell)

        cell = New PdfPCell(New Phrase("Amministratore di edificio condominiale formalmente costituito", FontFactory.GetFont("Helvetica")))
        cell.Colspan = 19
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab3As.AddCell(cell)

        cell = New PdfPCell(New Phrase(t3, FontFactory.GetFont("Helvetica")))
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab3As.AddCell(cell)

        cell = New PdfPCell(New Phrase("Rappresentante della comunione designato all’unanimità", FontFactory.GetFont("Helvetica")))
        cell.Colspan = 19
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab3As.AddCell(cell)

        myDoc.Add(tab3As)

        ' Spacer paragraph at 8 points, smaller than the default spacer, to keep the gap between
        ' boxes and the next block tight.
        myDoc.Add(New Paragraph("  ", FontFactory.GetFont("Helvetica", 8)))

        'Qualora il richiedente sia in società
        Dim tab3bis As New PdfPTable(10)
        ' Block for a company applicant; its cells are always printed, filled or not, and its rows
        ' sum to 10 as 10, 6+4, 5+2+1+2, 2+3+1+1+1+2, 10, 3+7, 3+1+3+3 and 3+7.
        tab3bis.WidthPercentage = 100

        ' A full-width 10-column label row, so the following hint and value start on a fresh row.
        cell = New PdfPCell(New Phrase("Per le attività produttive: in qualità di", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 10
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase("(es. amministratore delegato, presidente consiglio amm.)", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 6
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBprod.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 4
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        ' Power-of-attorney line: the kind of procura, then its date in the same row.
        cell = New PdfPCell(New Phrase("(eventuale) giusta procura (generale/speciale)", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 5
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBprocura.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase("in data", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(DTPprocura.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        ' Notary, repertory number and its date share one row; the 2 + 3 + 1 + 1 + 1 + 2 spans are
        ' tight, so long texts in these fields wrap inside their cells.
        cell = New PdfPCell(New Phrase("A rogito del notaio", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBnotaio.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 3
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase("n. rep.", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBrepertorio.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase("del", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(DTPrepertorio.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        ' Full-width sentence row introducing the owner entity described by the next cells.
        cell = New PdfPCell(New Phrase("Autorizzato a rappresentare legalmente il seguente soggetto proprietario dell’immobile:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 10
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase("(ragione sociale)", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 3
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBpropri.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 7
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase("Con sede legale in", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 3
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBsede.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 3
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase("Via", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBsedevia.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 3
        cell.Rowspan = 1
        tab3bis.AddCell(cell)

        ' The bottom padding on this final row separates the company block from the request
        ' heading below.
        cell = New PdfPCell(New Phrase("Codice fiscale", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 3
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        tab3bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBcf2.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 7
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        tab3bis.AddCell(cell)

        myDoc.Add(tab3bis)

        ' One-column table used to centre the "CHIEDE" heading and hold the justified sentence
        ' under it.
        Dim tab4 As New PdfPTable(1)
        tab4.WidthPercentage = 100

        cell = New PdfPCell(New Phrase("CHIEDE", FontFactory.GetFont("Helvetica-Bold", 14)))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.PaddingBottom = 5
        tab4.AddCell(cell)

        ' ALIGN_JUSTIFIED spreads the words of this sentence to both edges of the cell.
        cell = New PdfPCell(New Phrase("di poter accedere agli incentivi previsti dall’articolo 12 dell’ordinanza per interventi strutturali di:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.PaddingBottom = 10
        cell.HorizontalAlignment = Element.ALIGN_JUSTIFIED
        tab4.AddCell(cell)

        myDoc.Add(tab4)


        ' Intervention type grid of 20 columns; the first row holds two choices (1 + 9 + 1 + 9)
        ' and the second one choice (1 + 19), so three options fit in two rows.
        Dim tab5 As New PdfPTable(20)
        tab5.WidthPercentage = 100
        ' All three marks start blank, so when none of the flags below is set every box stays
        ' empty.
        Dim w As String = " "
        Dim bx As String = " "
        Dim x As String = " "

        ' Priority order is raff, then mig, then dem; the first set flag gets the "X" and the
        ' others are forced blank.
        If RBTraff.Checked = "true" Then
            w = "X"
            bx = " "
            x = " "
        Else

            If RBTmig.Checked = "true" Then
                w = " "
                bx = "X"
                x = " "
            Else

                If RBTdem.Checked = "true" Then
                    x = "X"
                    w = " "
                    bx = " "
                End If

            End If

        End If

        ' Black borders draw each mark cell as a visible tick box.
        cell = New PdfPCell(New Phrase(w, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5.AddCell(cell)

        cell = New PdfPCell(New Phrase("rafforzamento locale", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.Colspan = 9
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5.AddCell(cell)

        ' The second box on the first row is x, the demolition mark, so the first row reads local
        ' strengthening and demolition, not the three options in the order they were tested.
        cell = New PdfPCell(New Phrase(x, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5.AddCell(cell)

        cell = New PdfPCell(New Phrase("demolizione e ricostruzione", FontFactory.GetFont("Helvetica")))
        cell.Colspan = 9
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.PaddingBottom = 5
        tab5.AddCell(cell)

        ' bx, the improvement mark, opens the second row and its label spans the remaining 19
        ' columns.
        cell = New PdfPCell(New Phrase(bx, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5.AddCell(cell)

        cell = New PdfPCell(New Phrase("miglioramento sismico", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.Colspan = 19
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5.AddCell(cell)

        ' Spacer at 8 points after the tick boxes, as after the role table.
        myDoc.Add(tab5)

        myDoc.Add(New Paragraph("  ", FontFactory.GetFont("Helvetica", 8)))


        ' Building location block in 10 columns: rows 10, 2+8, 2+6+1+1 and a final full-width
        ' label introducing the cadastral boxes.
        Dim tab5bis As New PdfPTable(10)
        tab5bis.WidthPercentage = 100

        cell = New PdfPCell(New Phrase("relativi all'edificio ubicato in codesto Comune in:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 10
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5bis.AddCell(cell)

        cell = New PdfPCell(New Phrase("frazione/località", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBfrazione.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 8
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5bis.AddCell(cell)

        cell = New PdfPCell(New Phrase("via/piazza", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 2
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBviapiazza.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5bis.AddCell(cell)

        cell = New PdfPCell(New Phrase("n.", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5bis.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBcivico2.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5bis.AddCell(cell)

        ' The bottom padding on this closing label leaves space before the land-registry tick
        ' boxes.
        cell = New PdfPCell(New Phrase("censito al catasto", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 10
        cell.PaddingBottom = 10
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab5bis.AddCell(cell)

        myDoc.Add(tab5bis)

        ' Same 20-column tick box layout as above, with two choices side by side (1 + 9 + 1 + 9).
        Dim tabb As New PdfPTable(20)
        tabb.WidthPercentage = 100

        ' Both marks start blank; catfab is tested before catter, so if both are set only the
        ' buildings box gets the "X".
        Dim zf As String = " "
        Dim ff As String = " "

        If RBTcatfab.Checked = "true" Then
            zf = "X"
            ff = " "
        Else

            If RBTcatter.Checked = "true" Then
                ff = "X"
                zf = " "
            End If

        End If

        cell = New PdfPCell(New Phrase(zf, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.Colspan = 1
        cell.PaddingBottom = 5
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tabb.AddCell(cell)

        cell = New PdfPCell(New Phrase("fabbricati", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.Colspan = 9
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.PaddingBottom = 5
        tabb.AddCell(cell)

        cell = New PdfPCell(New Phrase(ff, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.Colspan = 1
        cell.PaddingBottom = 5
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tabb.AddCell(cell)

        cell = New PdfPCell(New Phrase("terreni", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.Colspan = 9
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.PaddingBottom = 5
        tabb.AddCell(cell)

        ' The cadastral grid follows the tick boxes with a small spacer between them.
        myDoc.Add(tabb)
        myDoc.Add(New Paragraph("  ", FontFactory.GetFont("Helvetica", 8)))

        ' Up to four sheet and parcel lines, each 1 + 1 + 1 + 7 columns; all four rows are printed
        ' even when their fields are empty.
        Dim tab6 As New PdfPTable(10)
        tab6.WidthPercentage = 100

        cell = New PdfPCell(New Phrase("foglio", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        ' The sheet number gets a single column, so longer values wrap inside that narrow cell.
        cell = New PdfPCell(New Phrase(TXBfog1.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        cell = New PdfPCell(New Phrase("particella", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        ' Seven parcel fields are joined with "-" into one text, and the six separators are always
        ' present: a first field of "12" with the other six empty prints "12------".
        cell = New PdfPCell(New Phrase(TXBpar1a.Text + "-" + TXBpar1b.Text + "-" + TXBpar1c.Text + "-" + TXBpar1d.Text + "-" + TXBpar1e.Text + "-" + TXBpar1f.Text + "-" + TXBpar1g.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 7
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        cell = New PdfPCell(New Phrase("foglio", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBfog2.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        cell = New PdfPCell(New Phrase("particella", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        ' Second sheet line, built exactly like the first from its own seven parcel fields.
        cell = New PdfPCell(New Phrase(TXBpar2a.Text + "-" + TXBpar2b.Text + "-" + TXBpar2c.Text + "-" + TXBpar2d.Text + "-" + TXBpar2e.Text + "-" + TXBpar2f.Text + "-" + TXBpar2g.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 7
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        cell = New PdfPCell(New Phrase("foglio", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBfog3.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        cell = New PdfPCell(New Phrase("particella", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        ' Third sheet line, same join of seven fields with six dashes.
        cell = New PdfPCell(New Phrase(TXBpar3a.Text + "-" + TXBpar3b.Text + "-" + TXBpar3c.Text + "-" + TXBpar3d.Text + "-" + TXBpar3e.Text + "-" + TXBpar3f.Text + "-" + TXBpar3g.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 7
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        cell = New PdfPCell(New Phrase("foglio", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBfog4.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        cell = New PdfPCell(New Phrase("particella", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        ' Fourth and last sheet line, same join of seven fields with six dashes.
        cell = New PdfPCell(New Phrase(TXBpar4a.Text + "-" + TXBpar4b.Text + "-" + TXBpar4c.Text + "-" + TXBpar4d.Text + "-" + TXBpar4e.Text + "-" + TXBpar4f.Text + "-" + TXBpar4g.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 7
        cell.Rowspan = 1
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab6.AddCell(cell)

        myDoc.Add(tab6)

        ' One-column table used only to centre the "DICHIARA che:" heading.
        Dim tab7 As New PdfPTable(1)
        tab7.WidthPercentage = 100

        cell = New PdfPCell(New Phrase("DICHIARA che:", FontFactory.GetFont("Helvetica-Bold", 14)))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab7.AddCell(cell)
        myDoc.Add(tab7)

        ' Free paragraph whose wording refers to the columns of the table added next, so the two
        ' must stay in this order.
        myDoc.Add(New Paragraph("- l’edificio è composto dalle unità immobiliari riportate nella seconda colonna del seguente quadro, ospita il numero medio di occupanti giornalmente riportato nella terza colonna e ha una superficie lorda per ciascun uso riportata nella quarta colonna:", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("  ", FontFactory.GetFont("Helvetica", 8)))

        ' Twenty-five columns allow the label column to be slightly wider (7) than the three value
        ' columns (6 each), 7 + 6 + 6 + 6 = 25 per row, giving one header row and three use rows.
        Dim tab8 As New PdfPTable(25)
        tab8.WidthPercentage = 100

        ' Header row; its cells are ordinary cells, not set as HeaderRows, so they are not
        ' repeated if the table crosses a page.
        cell = New PdfPCell(New Phrase("USO", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 7
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase("Numero unità immobiliari", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase("Numero occupanti", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase("Superfici lorde (mq)", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        ' Each use row pairs a fixed label with three control values in the same order as the
        ' header: units, occupants, gross area.
        cell = New PdfPCell(New Phrase("Abitativo", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 7
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBunitaAbit.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBoccupAbit.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBmq_abit.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase("Eserc. arte o professione", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 7
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBunitaArte.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBoccupArte.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBmq_arte.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase("Produttivo", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 7
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBunitaProd.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBoccupProd.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBmq_prod.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 6
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab8.AddCell(cell)

        ' The counts and areas are printed as typed; nothing here sums or checks them.
        myDoc.Add(tab8)

        myDoc.Add(New Paragraph("- l’edificio per cui si chiede l’incentivo ha le seguenti caratteristiche relative alla tipologia costruttiva e all’epoca di costruzione:", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("  ", FontFactory.GetFont("Helvetica", 8)))

        ' Ten-column grid with two rows: construction type (3 + 7) and year plus era (3 + 1 + 3 +
        ' 3).
        Dim tab9 As New PdfPTable(10)
        tab9.WidthPercentage = 100

        ' Both texts are chosen from Checked flags below; if no flag matches they keep a single
        ' space and the cell prints empty.
        Dim tp As String
        Dim tip As String


        tp = " "


        ' Era chain tested from oldest to newest; the first set flag decides the text, so with
        ' more than one set the oldest period wins.
        If RBT1919.Checked = "true" Then
            tp = "prima del 1919"
        Else

            If RBT1920.Checked = "true" Then
                tp = "tra il 1920 ed il 1945"
            Else

                If RBT1946.Checked = "true" Then
                    tp = "tra il 1946 ed il 1961"
                Else

                    If RBT1962.Checked = "true" Then
                        tp = "tra il 1962 ed il 1971"
                    Else

                        If RBT1972.Checked = "true" Then
                            tp = "tra il 1972 ed il 1981"
                        Else

                            If RBT1982.Checked = "true" Then
                                tp = "tra il 1982 ed il 1984"

                            Else

                                ' Last option; if this flag is also clear, tp keeps the space it
                                ' was given before the chain.
                                If RBT1984.Checked = "true" Then
                                    tp = "dopo il 1984"
                                End If

                            End If

                        End If

                    End If

                End If

            End If

        End If

        ' Reset to a space so an unchosen construction type prints an empty cell, not nothing at
        ' all.
        tip = " "

        ' Priority order is cls, then murat, then acc.
        If RBTcls.Checked = "true" Then
            tip = "calcestruzzo armato"
        Else

            If RBTmurat.Checked = "true" Then
                tip = "muratura o mista"
            Else

                If RBTacc.Checked = "true" Then
                    tip = "acciaio"
                End If

            End If

        End If

        cell = New PdfPCell(New Phrase("Tipologia costruttiva:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 3
        cell.Rowspan = 1
        tab9.AddCell(cell)

        cell = New PdfPCell(New Phrase(tip, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 7
        cell.Rowspan = 1
        tab9.AddCell(cell)

        cell = New PdfPCell(New Phrase("Anno di realizzazione:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 3
        cell.Rowspan = 1
        tab9.AddCell(cell)

        ' The typed year of construction gets only one of ten columns, which fits a four-digit
        ' year; longer text wraps.
        cell = New PdfPCell(New Phrase(TXBannoreal.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 1
        cell.Rowspan = 1
        tab9.AddCell(cell)

        cell = New PdfPCell(New Phrase("Epoca di realizzazione:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 3
        cell.Rowspan = 1
        tab9.AddCell(cell)

        ' The era text chosen above is shown beside the typed year, but the two are not compared.
        cell = New PdfPCell(New Phrase(tp, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 3
        cell.Rowspan = 1
        tab9.AddCell(cell)

        myDoc.Add(tab9)

        ' The total area from TXBmq is inserted inside the sentence, followed by " mq;", so an
        ' empty field still prints the unit.
        myDoc.Add(New Paragraph("- la superficie lorda coperta complessiva di edificio soggetta ad interventi è di: " + TXBmq.Text + " mq;", FontFactory.GetFont("Helvetica")))

        ' This sentence ends mid-clause on purpose of layout: its continuation is the pair of tick
        ' box rows added next.
        myDoc.Add(New Paragraph("- l'edificio non è oggetto di interventi strutturali che usufruiscono di contributi a carico di risorse pubbliche per la stessa finalità e che i lavori per i quali è prodotta la presente istanza di contributo", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("  ", FontFactory.GetFont("Helvetica", 8)))

        ' Ten-column works-status grid: two 1 + 9 rows, then a third row 1 + 1 + 3 + 1 + 4 that
        ' nests two sub-choices under the second option.
        Dim tab10 As New PdfPTable(10)
        tab10.WidthPercentage = 100

        ' As with the role marks, these start as the Checked flags in text form but every branch
        ' below replaces them with "X" or a space.
        Dim jz As String = RBTsilav.Checked
        Dim jk As String = RBTnolav.Checked

        ' silav is tested before nolav; the first set flag gets the "X".
        If RBTsilav.Checked = "true" Then
            jz = "X"
            jk = " "
        Else

            If RBTnolav.Checked = "true" Then
                jz = " "
                jk = "X"
            Else

                ' Only reached when both flags are clear, so both boxes print blank.
                If RBTsilav.Checked = False And RBTnolav.Checked = False Then
                    jz = " "
                    jk = " "
                End If

            End If

        End If

        ' Second pair, for whether the works are concluded or still under way, handled with the
        ' same pattern and priority (siconcl first).
        Dim jj As String = RBTsiconcl.Checked
        Dim gp As String = RBTnoconcl.Checked

        If RBTsiconcl.Checked = "true" Then
            jj = "X"
            gp = " "
        Else

            If RBTnoconcl.Checked = "true" Then
                jj = " "
                gp = "X"
            Else

                ' Only reached when both flags are clear, so both sub-boxes print blank.
                If RBTsiconcl.Checked = False And RBTnoconcl.Checked = False Then
                    jj = " "
                    gp = " "
                End If

            End If

        End If

        ' jz marks the "not yet started" line.
        cell = New PdfPCell(New Phrase(jz, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab10.AddCell(cell)

        cell = New PdfPCell(New Phrase("non sono ancora iniziati alla data di presentazione della presente domanda", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 9
        cell.Rowspan = 1
        tab10.AddCell(cell)

        ' jk marks the second option, whose sub-choices follow on the next row.
        cell = New PdfPCell(New Phrase(jk, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab10.AddCell(cell)

        cell = New PdfPCell(New Phrase("non sono stati già eseguiti o erano in corso alla data di pubblicazione dell'OPCM 3907 e sono:", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 9
        cell.Rowspan = 1
        tab10.AddCell(cell)

        ' This blank bordered cell sits under the upper tick boxes, indenting the two sub-choices
        ' that follow.
        cell = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab10.AddCell(cell)

        ' jj marks "concluded"; it has no horizontal alignment set, unlike the upper boxes.
        cell = New PdfPCell(New Phrase(jj, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 1
        cell.Rowspan = 1
        tab10.AddCell(cell)

        ' The completion date is appended whatever the choice, so it is printed even when "in
        ' progress" is marked or nothing is marked.
        cell = New PdfPCell(New Phrase("conclusi in data: " + DTPconcl.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 3
        cell.Rowspan = 1
        tab10.AddCell(cell)

        ' gp marks "still in progress", the last option in the row.
        cell = New PdfPCell(New Phrase(gp, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 1
        cell.Rowspan = 1
        tab10.AddCell(cell)

        cell = New PdfPCell(New Phrase("ancora in corso alla data di presentazione della presente domanda", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 4
        cell.Rowspan = 1
        tab10.AddCell(cell)

        myDoc.Add(tab10)

        ' These declarations are fixed text with no related control; they print the same on every
        ' form.
        myDoc.Add(New Paragraph("- l’edificio non ricade in area classificata R4 dal piano per l’assetto idrogeologico (PAI);", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("- l’edificio non è ridotto allo stato di rudere o abbandonato e non ricade nella fattispecie di cui all’art. 51 del decreto del Presidente della Repubblica del 6 giugno 2001, n. 380;", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("- oltre due terzi dei millesimi di proprietà delle unità immobiliari dell’edificio sono destinati a residenza stabile e continuativa di nuclei familiari, oppure all’esercizio continuativo di arte o professione o attività produttiva.", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("- l’edificio è stato progettato o costruito quando il Comune:", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("  ", FontFactory.GetFont("Helvetica", 8)))

        ' Twenty-column tick box pair (1 + 9 + 1 + 9) for the classification answer; the cells use
        ' iText's default border.
        Dim tab11 As New PdfPTable(20)
        tab11.WidthPercentage = 100

        ' Both marks start blank; siclass is tested before noclass.
        Dim vc As String = " "
        Dim nz As String = " "

        If RBTsiclass.Checked = "true" Then
            vc = "X"
            nz = " "
        Else

            If RBTnoclass.Checked = "true" Then
                nz = "X"
                vc = " "
            End If

        End If

        cell = New PdfPCell(New Phrase(vc, FontFactory.GetFont("Helvetica")))
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab11.AddCell(cell)

        cell = New PdfPCell(New Phrase("Era classificato sismico", FontFactory.GetFont("Helvetica")))
        cell.Colspan = 9
        cell.PaddingBottom = 5
        cell.Rowspan = 1
        tab11.AddCell(cell)

        cell = New PdfPCell(New Phrase(nz, FontFactory.GetFont("Helvetica")))
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab11.AddCell(cell)

        cell = New PdfPCell(New Phrase("Non era classificato sismico", FontFactory.GetFont("Helvetica")))
        cell.Colspan = 9
        cell.Rowspan = 1
        cell.PaddingBottom = 5
        tab11.AddCell(cell)

        myDoc.Add(tab11)

        ' Escape-route question, followed by a yes/no pair where the yes label also carries the
        ' plan date.
        myDoc.Add(New Paragraph("- l’edificio è prospiciente una via di fuga secondo quanto riportato nei piani di protezione civile del Comune:", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("  ", FontFactory.GetFont("Helvetica", 8)))

        Dim tab12 As New PdfPTable(20)
        tab12.WidthPercentage = 100

        ' Both marks start blank; sipiano is tested before nopiano.
        Dim tg As String = " "
        Dim tf As String = " "
        If RBTsipiano.Checked = "true" Then
            tg = "X"
            tf = " "
        Else

            If RBTnopiano.Checked = "true" Then
                tf = "X"
                tg = " "
            End If

        End If

        ' The plan date from DTPdatapiano is printed by default.
        Dim db As String
        db = DTPdatapiano.Text

        ' The date is dropped only when "no" is checked; if neither answer is set the date still
        ' appears after "Sì: data piano".
        If RBTnopiano.Checked = "true" Then db = " "

        cell = New PdfPCell(New Phrase(tg, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab12.AddCell(cell)

        ' The date is concatenated into the yes label, so the label text changes length with the
        ' date.
        cell = New PdfPCell(New Phrase("Sì: data piano " + db, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 9
        cell.Rowspan = 1
        tab12.AddCell(cell)

        cell = New PdfPCell(New Phrase(tf, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.Colspan = 1
        cell.PaddingBottom = 5
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab12.AddCell(cell)

        cell = New PdfPCell(New Phrase("No o il piano non individua le vie di fuga", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 9
        cell.Rowspan = 1
        tab12.AddCell(cell)

        myDoc.Add(tab12)


        ' Evacuation-order question with a yes/no pair; the yes label also carries date and
        ' protocol.
        myDoc.Add(New Paragraph("- l’edificio è soggetto ad ordinanza sindacale di sgombero in regime ordinario motivata da gravi deficienze statiche:", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("  ", FontFactory.GetFont("Helvetica", 8)))

        ' The spans here are 1 + 11 + 1 + 7, wider for the yes label because it holds both a date
        ' and a protocol number.
        Dim tab13 As New PdfPTable(20)
        tab13.WidthPercentage = 100

        ' Both marks start blank; sisgomb is tested before nosgomb.
        Dim nq As String = " "
        Dim yp As String = " "

        If RBTsisgomb.Checked = "true" Then
            nq = "X"
            yp = " "
        Else

            If RBTnosgomb.Checked = "true" Then
                yp = "X"
                nq = " "
            End If

        End If

        ' Date and protocol are taken from their controls by default.
        Dim up As String
        Dim vb As String
        up = DTPdatasgombero.Text
        vb = TXBprotocollo.Text

        ' Both are blanked only when "no" is checked, so with neither answer set they still print
        ' after "Sì".
        If RBTnosgomb.Checked = "true" Then
            up = " "
            vb = " "
        End If

        cell = New PdfPCell(New Phrase(nq, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab13.AddCell(cell)

        ' Two spaces separate the date from the word "protocollo" inside the single yes label.
        cell = New PdfPCell(New Phrase("Sì: data " + up + "  protocollo " + vb, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 11
        cell.Rowspan = 1
        tab13.AddCell(cell)

        cell = New PdfPCell(New Phrase(yp, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 1
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        tab13.AddCell(cell)

        cell = New PdfPCell(New Phrase("No", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 7
        cell.Rowspan = 1
        tab13.AddCell(cell)

        myDoc.Add(tab13)

        ' Fixed declarations, then a spacer and the sentence introducing the amounts table.
        myDoc.Add(New Paragraph("- limitatamente alle attività produttive o artigianali, di non ricadere nel regime degli 'aiuti di stato'", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("- relativamente alla tipologia di 'rafforzamento locale', che sono rispettate tutte le condizioni di ammissibilità previste dall'ordinanza, con particolare riferimento agli artt. 9 e 11 e al relativo Allegato 5.", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("   "))
        myDoc.Add(New Paragraph("Per quanto sopra dichiarato l’importo massimo dell’incentivo è di:", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("  ", FontFactory.GetFont("Helvetica", 8)))

        ' Twelve columns split into three equal groups of 4, one per intervention type; first row
        ' holds the type names, second row the amounts.
        Dim tab14 As New PdfPTable(12)
        tab14.WidthPercentage = 100

        cell = New PdfPCell(New Phrase("Rafforzamento locale", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 4
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab14.AddCell(cell)

        cell = New PdfPCell(New Phrase("Miglioramento sismico", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 4
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab14.AddCell(cell)

        cell = New PdfPCell(New Phrase("Demolizione e ricostruzione", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 4
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab14.AddCell(cell)

        ' " euro" is appended to whatever is typed, so an empty amount prints just " euro".
        cell = New PdfPCell(New Phrase(TXBcontraff.Text + " euro", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.Colspan = 4
        cell.PaddingBottom = 5
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab14.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBcontmigl.Text + " euro", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 4
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab14.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBcontdem.Text + " euro", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 4
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab14.AddCell(cell)

        myDoc.Add(tab14)

        ' Score table with the same 4 + 4 + 4 layout as the amounts table.
        myDoc.Add(New Paragraph("Per quanto sopra dichiarato il punteggio è di:", FontFactory.GetFont("Helvetica")))
        myDoc.Add(New Paragraph("  ", FontFactory.GetFont("Helvetica", 8)))

        Dim tab15 As New PdfPTable(12)
        tab15.WidthPercentage = 100

        cell = New PdfPCell(New Phrase("Rafforzamento locale", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 4
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab15.AddCell(cell)

        cell = New PdfPCell(New Phrase("Miglioramento sismico", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 4
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab15.AddCell(cell)

        cell = New PdfPCell(New Phrase("Demolizione e ricostruzione", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 4
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab15.AddCell(cell)

        ' Scores are printed as typed, with no unit and no calculation here.
        cell = New PdfPCell(New Phrase(TXBpuntraff.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 4
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab15.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBpuntmigl.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 4
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab15.AddCell(cell)

        cell = New PdfPCell(New Phrase(TXBpuntdem.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(0, 0, 0)
        cell.PaddingBottom = 5
        cell.Colspan = 4
        cell.Rowspan = 1
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        tab15.AddCell(cell)

        myDoc.Add(tab15)

        Dim af1 As String
        ' Or on three Booleans gives True or False, stored here as text; the chain below always
        ' replaces it, so this value is never printed.
        af1 = RBTincent1.Checked Or RBTincent2.Checked Or RBTincen3.Checked

        ' Priority order is incent1, incent2, incen3; each chosen text starts with a space so it
        ' stays separated from the sentence it is printed after.
        If RBTincent1.Checked = "true" Then
            af1 = " RAFFORZAMENTO LOCALE"
        Else

            If RBTincent2.Checked = "true" Then
                af1 = " MIGLIORAMENTO SISMICO"
            Else

                If RBTincen3.Checked = "true" Then
                    af1 = " DEMOLIZIONE E RICOSTRUZIONE"
                Else

                    ' Reached only when all three flags are clear, so every comparison with
                    ' "False" is true and the undefined-intervention text is always used in that
                    ' case.
                    If RBTincent1.Checked = "False" Or RBTincent2.Checked = "False" Or RBTincen3.Checked = "False" Then
                        af1 = " intervento strutturale ancora non definito"
                    End If

                End If

            End If

        End If


        myDoc.Add(New Paragraph("   "))
        ' Two Phrases added one after another flow on the same line, which is why af1 starts with
        ' a space.
        myDoc.Add(New Phrase("Si richiede di poter accedere all'incentivo per l'intervento strutturale di:", FontFactory.GetFont("Helvetica-Bold")))
        myDoc.Add(New Phrase(af1, FontFactory.GetFont("Helvetica-Bold")))

        myDoc.Add(New Paragraph("   "))
        ' Signature block: a label, a spacer and an underscore line to sign on.
        myDoc.Add(New Phrase("Firma del richiedente", FontFactory.GetFont("Helvetica-Bold")))
        myDoc.Add(New Paragraph("   "))
        myDoc.Add(New Paragraph("_____________________________________"))
        myDoc.Add(New Paragraph("   "))

        ' Privacy consent block in two full-width rows (10 columns each) with invisible borders,
        ' so it reads as running text.
        Dim tab16 As New PdfPTable(10)
        tab16.WidthPercentage = 100

        ' The typed name is appended after "Il sottoscritto/a ", so an empty field leaves just the
        ' fixed words.
        cell = New PdfPCell(New Phrase("Il sottoscritto/a " + TXBprivacy.Text, FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 10
        cell.Rowspan = 1
        tab16.AddCell(cell)

        cell = New PdfPCell(New Phrase("acquisite le informazioni fornite dal titolare del trattamento ai sensi dell'articolo 13 del D.Lgs. 196/2003, presta il suo consenso al trattamento dei dati personali per i fini indicati nella suddetta ordinanza.", FontFactory.GetFont("Helvetica")))
        cell.BorderColor = New BaseColor(255, 255, 255)
        cell.Colspan = 10
        cell.Rowspan = 1
        tab16.AddCell(cell)

        myDoc.Add(tab16)

        ' Second signature block, this one for the privacy consent.
        myDoc.Add(New Paragraph("   "))
        myDoc.Add(New Phrase("Firma del richiedente", FontFactory.GetFont("Helvetica-Bold")))
        myDoc.Add(New Paragraph("   "))
        myDoc.Add(New Paragraph("_____________________________________"))
        myDoc.Add(New Paragraph("   "))

        ' A dashed paragraph separates the applicant's part from the town office section.
        myDoc.Add(New Paragraph("----------------------------------------------------------------------------------------------------------------------------------"))
        ' The officer's name is taken from TLSnomeutente's Text at the moment the PDF is built.
        myDoc.Add(New Phrase("Il Responsabile del Procedimento (RUP) del Comune è " & TLSnomeutente.Text, FontFactory.GetFont("Helvetica")))

        myDoc.Add(New Paragraph("   "))
        myDoc.Add(New Phrase("Firma", FontFactory.GetFont("Helvetica-Bold")))
        myDoc.Add(New Paragraph("   "))
        myDoc.Add(New Paragraph("_____________________________________"))

        ' Close writes the remaining PDF structures through the writer into flusso; only after
        ' that can the stream itself be closed.
        myDoc.Close()
        flusso.Close()


    End Sub

End Class
