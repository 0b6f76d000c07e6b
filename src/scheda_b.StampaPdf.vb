' Builds an A4 PDF of the request form from the values currently shown in the scheda_b window's
' controls and saves it in the archivio_b folder, named after the request code. STAMPAPDF does all
' the work. It opens a FileStream, binds a PdfWriter to it, opens the Document and then adds
' content top to bottom in reading order: heading, municipality block, applicant block,
' intervention choice, building location, declarations, an optional co-financing declaration, the
' amounts table and the signature lines. Layout uses PdfPTable grids in which the cell spans of
' each row add up to the table's column count. White borders hide the grid everywhere except the
' tick boxes and the amounts.
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.IO
Partial Public Class scheda_b
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads each control's Text at call time and checks none of it, so an empty field prints as an
    ''' empty cell or an empty gap in a sentence. If TXBcodice is empty, the file is named just
    ''' ".pdf".
    ''' </summary>
    Sub STAMPAPDF()
        ' Margins are 30 pt on every side. On A4, which is 595 pt wide, that leaves 535 pt of
        ' content width, and every table with WidthPercentage 100 stretches to that width.
        Dim document As iTextSharp.text.Document = New iTextSharp.text.Document(iTextSharp.text.PageSize.A4, 30, 30, 30, 30)
        ' GetFullPath resolves the relative name against the process's current working directory,
        ' not the program folder. Opening the FileStream fails with DirectoryNotFoundException if
        ' archivio_b does not exist there, because FileMode.Create makes the file but not the
        ' folder.
        Dim sFilePath As String = System.IO.Path.GetFullPath("archivio_b")
        Dim cella As iTextSharp.text.pdf.PdfPCell
        Dim ilcf As String
        Dim tabella As iTextSharp.text.pdf.PdfPTable
        Dim tabella0 As iTextSharp.text.pdf.PdfPTable
        Dim tabellaprinc As iTextSharp.text.pdf.PdfPTable
        Dim tabellaprinc2 As iTextSharp.text.pdf.PdfPTable
        Dim tabellaprinc7 As iTextSharp.text.pdf.PdfPTable
        Dim Vert As String
        Dim Orizz As String
        Dim Diag As String

        ilcf = TXBcf.Text
        ' sfilestr is assigned here but declared outside this method, so the path stays set after
        ' the method returns. A code of B12 gives <working directory>\archivio_b\B12.pdf, and
        ' printing the same code again overwrites that file because of FileMode.Create.
        sfilestr = sFilePath + "\" + TXBcodice.Text + ".pdf"
        ' This iTextSharp does not close the stream at document.Close, so it is closed at the end;
        ' a file left open could not be written again (Stampa after Salva). If any step in between
        ' throws, the file stays open and holds a partial PDF.
        Dim flusso As New FileStream(sfilestr, FileMode.Create)
        ' GetInstance attaches the writer to the document as a listener. It has to run before
        ' document.Open, or the content added afterwards is never written to flusso.
        PdfWriter.GetInstance(document, flusso)

        ' Every document.Add below needs the document open; adding content before Open raises an
        ' exception.
        document.Open()

        tabella = New iTextSharp.text.pdf.PdfPTable(1)
        tabella.WidthPercentage = 100
        ' Marks the first row, the request number, as a header row that would be repeated if the
        ' table ran onto another page.
        tabella.HeaderRows = 1
        cella = New PdfPCell(New Paragraph("Richiesta n° " + TXBcodice.Text, FontFactory.GetFont("Helvetica-Bold", 8)))
        cella.Padding = 2
        ' A white border on a white page is invisible, so the cell shows only its text. The same
        ' trick is used for every unboxed cell below.
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella.AddCell(cella)
        ' A single-space cell in the second row acts as a blank line under the request number.
        cella = New PdfPCell(New Phrase(" ", FontFactory.GetFont("Helvetica-Bold", 6)))
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        cella.BorderColor = New BaseColor(255, 255, 255)
        tabella.AddCell(cella)
        document.Add(tabella)
        Dim tabella1 As iTextSharp.text.pdf.PdfPTable
        tabella1 = New iTextSharp.text.pdf.PdfPTable(1)
        tabella1.WidthPercentage = 100
        cella = New PdfPCell(New Phrase("Attuazione dell’articolo 11 del decreto legge 28 aprile 2009 n. 39, convertito, con modificazioni, dalla legge 24 giugno 2009, n. 77, O.C.D.P.C. n. 344 del 09/05/2016", FontFactory.GetFont("Helvetica-Bold", 8)))
        cella.Padding = 5
        ' The leading is a fixed 3 pt plus 1 times the font size. With this 8 pt font, each
        ' wrapped line of the long legal reference is 3 + 8 = 11 pt high.
        cella.SetLeading(3, 1)
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella1.AddCell(cella)
        cella = New PdfPCell(New Phrase("SCHEMA DI RICHIESTA DI INCENTIVO", FontFactory.GetFont("Helvetica-Bold", 14)))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella1.AddCell(cella)
        cella = New PdfPCell(New Phrase("per interventi strutturali di rafforzamento locale o di miglioramento sismico, o, eventualmente, di demolizione e ricostruzione, di edifici pubblici (art. 2, comma 1, lettera b)", FontFactory.GetFont("Helvetica", 8)))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella1.AddCell(cella)
        document.Add(tabella1)
        document.Add(New Paragraph("  "))

        ' Ten equal columns. Each row's spans add up to exactly 10, so labels and values line up
        ' in every row: Data 1 + value 4 + Regione 1 + value 4; Sindaco label 3 + comune 4 + Prov.
        ' 1 + province 2; the two classification labels 3 and their values 2 each.
        tabellaprinc = New iTextSharp.text.pdf.PdfPTable(10)
        tabellaprinc.WidthPercentage = 100
        cella = New PdfPCell(New Phrase("Data:", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 1
        cella.Rowspan = 1
        tabellaprinc.AddCell(cella)
        ' DTPin.Text is the date as the picker displays it, in the picker's own format, not a
        ' reformatted date.
        cella = New PdfPCell(New Phrase(DTPin.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 4
        cella.Rowspan = 1
        tabellaprinc.AddCell(cella)
        cella = New PdfPCell(New Phrase("Regione:", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 1
        cella.Rowspan = 1
        tabellaprinc.AddCell(cella)
        cella = New PdfPCell(New Phrase(CMBregione.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 4
        cella.Rowspan = 1
        tabellaprinc.AddCell(cella)
        cella = New PdfPCell(New Phrase("Al Sindaco del Comune di:", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 3
        cella.Rowspan = 1
        tabellaprinc.AddCell(cella)
        cella = New PdfPCell(New Phrase(CMBcomune.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 4
        cella.Rowspan = 1
        tabellaprinc.AddCell(cella)
        cella = New PdfPCell(New Phrase("Prov.:", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 1
        cella.Rowspan = 1
        tabellaprinc.AddCell(cella)
        cella = New PdfPCell(New Phrase(CMBprovincia.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 2
        cella.Rowspan = 1
        tabellaprinc.AddCell(cella)
        cella = New PdfPCell(New Phrase("Classificato sismico dal:", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 3
        cella.Rowspan = 1
        tabellaprinc.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBclass1.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 2
        cella.Rowspan = 1
        tabellaprinc.AddCell(cella)
        cella = New PdfPCell(New Phrase("Declassificato nel periodo:", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 3
        cella.Rowspan = 1
        tabellaprinc.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBclass2.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 2
        cella.Rowspan = 1
        tabellaprinc.AddCell(cella)
        document.Add(tabellaprinc)



        document.Add(New Paragraph("   "))
        ' The Phrase is added directly to the document, so it prints as a line of body text
        ' between the spacer and the applicant table.
        document.Add(New Phrase("Ai sensi dell’art. 47 del D.P.R. 28/12/2000, n. 445 e successive modificazioni, il/la sottoscritto/a:", FontFactory.GetFont("Helvetica")))

        ' Applicant grid, also 10 columns, with two rows that each sum to 10: Nome 1 + name 3 +
        ' Cognome 2 + surname 4, and C.F. 1 + code 3 + role label 2 + role 4.
        tabellaprinc7 = New iTextSharp.text.pdf.PdfPTable(10)
        tabellaprinc7.WidthPercentage = 100

        cella = New PdfPCell(New Phrase("Nome", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 1
        cella.Rowspan = 1
        tabellaprinc7.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBnome.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 3
        cella.Rowspan = 1
        tabellaprinc7.AddCell(cella)
        cella = New PdfPCell(New Phrase("Cognome", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 2
        cella.Rowspan = 1
        tabellaprinc7.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBcognome.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 4
        cella.Rowspan = 1
        tabellaprinc7.AddCell(cella)
        cella = New PdfPCell(New Phrase("C.F.", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 1
        cella.Rowspan = 1
        tabellaprinc7.AddCell(cella)
        ' The tax code is printed straight from TXBcf; the ilcf copy taken earlier plays no part
        ' in the output.
        cella = New PdfPCell(New Phrase(TXBcf.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 3
        cella.Rowspan = 1
        tabellaprinc7.AddCell(cella)
        cella = New PdfPCell(New Phrase("In qualità di:", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 2
        cella.Rowspan = 1
        tabellaprinc7.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBqualità.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 4
        cella.Rowspan = 1
        tabellaprinc7.AddCell(cella)

        document.Add(tabellaprinc7)
        document.Add(New Paragraph("   "))

        Dim tabellaprinc10 As iTextSharp.text.pdf.PdfPTable
        tabellaprinc10 = New iTextSharp.text.pdf.PdfPTable(1)
        tabellaprinc10.WidthPercentage = 100

        ' Single-column table, so the heading and the sentence under it each take the full width;
        ' PaddingBottom 5 separates them.
        cella = New PdfPCell(New Phrase("CHIEDE", FontFactory.GetFont("Helvetica-Bold", 14)))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.PaddingBottom = 5
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        tabellaprinc10.AddCell(cella)

        cella = New PdfPCell(New Phrase("di poter accedere agli incentivi previsti dall’articolo 8 dell’ordinanza per interventi strutturali di:", FontFactory.GetFont("Helvetica")))
        cella.PaddingBottom = 5
        cella.BorderColor = New BaseColor(255, 255, 255)
        ' Justified alignment stretches the lines of this sentence to both edges of the cell.
        cella.HorizontalAlignment = Element.ALIGN_JUSTIFIED
        tabellaprinc10.AddCell(cella)


        document.Add(tabellaprinc10)

        Dim tabellaprinc11 As iTextSharp.text.pdf.PdfPTable
        ' A 21-column grid holds three options in one row: each tick box spans 1 column and each
        ' label spans 6, and 3 × (1 + 6) = 21. Each box is therefore 1/21 of the width, about 25
        ' pt of the 535 pt available.
        tabellaprinc11 = New iTextSharp.text.pdf.PdfPTable(21)
        tabellaprinc11.WidthPercentage = 100

        ' All three boxes start blank. If none of the three buttons is checked, the If below
        ' changes nothing and the boxes print blank.
        Vert = " "
        Diag = " "
        Orizz = " "
        ' Checked is a Boolean compared against a string here, so the comparison depends on VB's
        ' implicit conversion, under which "true" and "True" both match. The ElseIf chain tests
        ' rafforzamento, then miglioramento, then demolizione, so even if several buttons were
        ' checked, only the first one found gets the X.
        If RBTraff.Checked = "true" Then
            Vert = "X"
            Orizz = " "
            Diag = " "
        ElseIf RBTmigl.Checked = "true" Then
            Vert = " "
            Orizz = "X"
            Diag = " "
        ElseIf RBTdemo.Checked = "True" Then
            Vert = " "
            Orizz = " "
            Diag = "X"

        End If

        ' Vert fills the rafforzamento box, Orizz the miglioramento box and Diag the demolizione
        ' box. Each box comes just before its label in the row.
        cella = New PdfPCell(New Phrase(Vert, FontFactory.GetFont("Helvetica")))
        ' Black borders make the three boxes and their labels visible as a ruled row, unlike the
        ' white-bordered tables around it.
        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.PaddingBottom = 5
        cella.Colspan = 1
        cella.Rowspan = 1
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        tabellaprinc11.AddCell(cella)
        cella = New PdfPCell(New Phrase("rafforzamento locale", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.PaddingBottom = 5
        cella.Colspan = 6
        cella.Rowspan = 1
        tabellaprinc11.AddCell(cella)
        cella = New PdfPCell(New Phrase(Orizz, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.PaddingBottom = 5
        cella.Colspan = 1
        cella.Rowspan = 1
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        tabellaprinc11.AddCell(cella)
        cella = New PdfPCell(New Phrase("miglioramento sismico", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.PaddingBottom = 5
        cella.Colspan = 6
        cella.Rowspan = 1
        tabellaprinc11.AddCell(cella)
        cella = New PdfPCell(New Phrase(Diag, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.PaddingBottom = 5
        cella.Colspan = 1
        cella.Rowspan = 1
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        tabellaprinc11.AddCell(cella)
        cella = New PdfPCell(New Phrase("demolizione e ricostruzione", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.PaddingBottom = 5
        cella.Colspan = 6
        cella.Rowspan = 1
        tabellaprinc11.AddCell(cella)
        document.Add(tabellaprinc11)

        document.Add(New Paragraph("   "))
        ' Location grid of 10 columns. The name and destination rows split 5 + 5, the two lead-in
        ' sentences span all 10, frazione is 2 + 8, and the address row is 2 + 6 + 1 + 1 for
        ' label, street, "n." and house number.
        tabellaprinc2 = New iTextSharp.text.pdf.PdfPTable(10)
        tabellaprinc2.WidthPercentage = 100

        cella = New PdfPCell(New Phrase("relativi all'edificio denominato ", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 5
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBdenom.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 5
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase("destinato a ", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 5
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBdestin.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 5
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase("ubicato in codesto Comune in:", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 10
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase("frazione/località", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 2
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBfrazione.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 8
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase("via/piazza", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 2
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBviapiazza.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 6
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase("n.", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 1
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBcivico.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 1
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase("le cui coordinate geografiche (ED50 – UTM fuso 32-33) sono :", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 10
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        ' The coordinate row sums to 10 as E 1 + value 3 + N 1 + value 3 + fuso 1 + value 1. The
        ' values are printed exactly as typed, with no conversion or check against the stated
        ' datum.
        cella = New PdfPCell(New Phrase("E ", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 1
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBe.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 3
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase("N ", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 1
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBn.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 3
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase("fuso", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 1
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBfuso.Text, FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.Colspan = 1
        cella.Rowspan = 1
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabellaprinc2.AddCell(cella)
        document.Add(tabellaprinc2)
        document.Add(New Paragraph("   "))

        Dim tabellaprinc8 As iTextSharp.text.pdf.PdfPTable
        tabellaprinc8 = New iTextSharp.text.pdf.PdfPTable(1)
        tabellaprinc8.WidthPercentage = 100

        ' The heading is put in its own one-column table so it can be centred with no visible
        ' border, like the CHIEDE heading.
        cella = New PdfPCell(New Phrase("DICHIARA che:", FontFactory.GetFont("Helvetica-Bold", 14)))
        cella.BorderColor = New BaseColor(255, 255, 255)
        cella.HorizontalAlignment = Element.ALIGN_CENTER
        tabellaprinc8.AddCell(cella)

        document.Add(tabellaprinc8)
        ' Volume and deck area are both spliced into one fixed sentence. Each blank field leaves a
        ' gap before its unit and neither is checked as a number.
        document.Add(New Paragraph("1) il volume dell’edificio o dell’opera interessata dall’intervento è di " + TXBvolume.Text + " mc (o " + TXBsuperficie.Text + " mq di impalcato nel caso di ponti)", FontFactory.GetFont("Helvetica")))
        ' The Rcd risk index is shown only as text; this method does no calculation on it.
        document.Add(New Paragraph("2) il valore dell’indice di rischio Rcd è: " + TXBindice.Text, FontFactory.GetFont("Helvetica")))
        ' Points 3 to 8 are fixed declaration text, printed the same for every request whatever
        ' the form contains.
        document.Add(New Paragraph("3) sono state eseguite le verifiche sismiche ai sensi delle Norme Tecniche per le costruzioni emanate con D.M. 14.1.2008, oppure che le verifiche sono state eseguite ai sensi degli allegati 2 e 3 all’OPCM 3274 del 20 marzo 2003 e s.m.i, con indici di rischio ricondotti alle citate norme tecniche;", FontFactory.GetFont("Helvetica")))
        document.Add(New Paragraph("4) l'edificio o l'opera non è oggetto di interventi strutturali che usufruiscono di contributi a carico di risorse pubbliche per la stessa finalità;", FontFactory.GetFont("Helvetica")))
        document.Add(New Paragraph("5) l'edificio o l'opera non ricade in area classificata R4 dal piano per l'assetto idrogeologico (PAI);", FontFactory.GetFont("Helvetica")))
        document.Add(New Paragraph("6) l'edificio o l'opera non è ridotto allo stato di rudere o abbandonato e non ricade nella fattispecie di cui all’art. 51 del D.P.R. n. 380/2001;", FontFactory.GetFont("Helvetica")))
        document.Add(New Paragraph("7) l'edificio o l'opera non risulta realizzato o adeguato alle norme sismiche emanate dopo il 1984, oppure lo è ma la classificazione sismica è stata successivamente variata in senso sfavorevole;", FontFactory.GetFont("Helvetica")))
        document.Add(New Paragraph("8) per gli interventi di rafforzamento locale, è stata verificata l'assenza di carenze gravi: l’edificio rispetta contemporaneamente tutte le condizioni contenute nell’allegato 5 alla presente ordinanza.", FontFactory.GetFont("Helvetica")))
        document.Add(New Paragraph("   "))
        ' The "DICHIARA inoltre" section, its heading table, the co-financing line and the spacer
        ' after them appear only when CKBdich_9 is checked. Otherwise the text goes straight on to
        ' "Per quanto sopra dichiarato".
        If CKBdich_9.Checked = "True" Then
            Dim tabellaprinc9 As iTextSharp.text.pdf.PdfPTable
            tabellaprinc9 = New iTextSharp.text.pdf.PdfPTable(1)
            tabellaprinc9.WidthPercentage = 100

            cella = New PdfPCell(New Phrase("DICHIARA inoltre che:", FontFactory.GetFont("Helvetica-Bold", 14)))
            cella.BorderColor = New BaseColor(255, 255, 255)
            cella.HorizontalAlignment = Element.ALIGN_CENTER
            tabellaprinc9.AddCell(cella)
            document.Add(tabellaprinc9)


            ' TXBpercofinan is printed as entered, followed by a euro sign; this method does no
            ' formatting or range check.
            document.Add(New Paragraph("1) l’Amministrazione è disponibile a cofinanziare, con mezzi propri, una quota parte pari a: " + TXBpercofinan.Text + " €", FontFactory.GetFont("Helvetica")))

            document.Add(New Paragraph("   "))
        End If

        document.Add(New Phrase("Per quanto sopra dichiarato", FontFactory.GetFont("Helvetica")))

        ' Amounts table of 12 columns. Each row is a label spanning 9 and a value spanning 3, so
        ' labels take 75% of the width and the right-aligned amounts take 25%, about 134 pt.
        tabella0 = New iTextSharp.text.pdf.PdfPTable(12)
        tabella0.WidthPercentage = 100

        cella = New PdfPCell(New Phrase("l'importo del contributo concedibile per l'intervento è pari a: ", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.PaddingBottom = 5
        cella.Colspan = 9
        cella.Rowspan = 1
        cella.HorizontalAlignment = Element.ALIGN_LEFT
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella0.AddCell(cella)
        ' TXBcontributo is printed as typed with " €" added; no number formatting is applied here.
        cella = New PdfPCell(New Phrase(TXBcontributo.Text + " €", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.PaddingBottom = 5
        cella.Colspan = 3
        cella.Rowspan = 1
        cella.HorizontalAlignment = Element.ALIGN_RIGHT
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella0.AddCell(cella)
        cella = New PdfPCell(New Phrase("l'importo del cofinanziamento è pari a: ", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.PaddingBottom = 5
        cella.Colspan = 9
        cella.Rowspan = 1
        cella.HorizontalAlignment = Element.ALIGN_LEFT
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella0.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBcofinanz.Text + " €", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.PaddingBottom = 5
        cella.Colspan = 3
        cella.Rowspan = 1
        cella.HorizontalAlignment = Element.ALIGN_RIGHT
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella0.AddCell(cella)
        ' Only this label is bold. The total on the right is whatever TXBimporto holds; this
        ' method does not add up contribution and co-financing, so the three figures agree only if
        ' the form's values agree.
        cella = New PdfPCell(New Phrase("L'IMPORTO TOTALE DELL'INTERVENTO È PARI A: ", FontFactory.GetFont("Helvetica-Bold")))
        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.PaddingBottom = 5
        cella.Colspan = 9
        cella.Rowspan = 1
        cella.HorizontalAlignment = Element.ALIGN_LEFT
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella0.AddCell(cella)
        cella = New PdfPCell(New Phrase(TXBimporto.Text + " €", FontFactory.GetFont("Helvetica")))
        cella.BorderColor = New BaseColor(0, 0, 0)
        cella.PaddingBottom = 5
        cella.Colspan = 3
        cella.Rowspan = 1
        cella.HorizontalAlignment = Element.ALIGN_RIGHT
        cella.VerticalAlignment = Element.ALIGN_MIDDLE
        tabella0.AddCell(cella)

        document.Add(tabella0)
        document.Add(New Paragraph("   "))
        ' Spacer paragraphs of blanks are the only vertical spacing in this part of the page,
        ' which leaves room for the handwritten signature above the underline.
        document.Add(New Paragraph("Allega alla presente istanza: ", FontFactory.GetFont("Helvetica")))
        document.Add(New Paragraph(" - relazione e schede delle verifiche sismiche.", FontFactory.GetFont("Helvetica")))
        document.Add(New Paragraph("   "))
        document.Add(New Paragraph("   "))
        document.Add(New Phrase("Firma del richiedente", FontFactory.GetFont("Helvetica-Bold")))
        document.Add(New Paragraph("   "))
        document.Add(New Paragraph("_____________________________________"))
        document.Add(New Paragraph("   "))
        document.Add(New Paragraph("   "))
        document.Add(New Paragraph("   "))
        ' The dashed line separates the applicant's signature from the office section that
        ' follows.
        document.Add(New Paragraph("----------------------------------------------------------------------------------------------------------------------------------"))

        ' TLSnomeutente supplies the name printed as the person responsible for the procedure.
        document.Add(New Phrase("Il responsabile del procedimento è " + TLSnomeutente.Text, FontFactory.GetFont("Helvetica")))

        document.Add(New Paragraph("   "))
        document.Add(New Phrase("Firma", FontFactory.GetFont("Helvetica-Bold")))
        document.Add(New Paragraph("   "))
        document.Add(New Paragraph("_____________________________________"))

        ' Close writes the end of the PDF, and flusso.Close releases the file. A document left
        ' unclosed cannot be opened by a reader.
        document.Close()
        ' flusso is closed only after document.Close, because the writer needs the stream open to
        ' write the end of the PDF.
        flusso.Close()
    End Sub
End Class
