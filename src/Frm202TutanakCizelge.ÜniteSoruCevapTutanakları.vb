' Three methods each append one committee form to the shared PDF document raporum, for the units,
' the questions or the answer key. Each ends with NewPage, so they can be called in any sequence
' and each form starts its own page. Each method builds the page as a stack of iTextSharp
' PdfPTable objects. Tables are filled cell by cell, left to right and row by row, and each is
' added to raporum before the next is built. Heading text comes from the Kurum* and Sınav* values,
' fonts from Font8, Font8b, Font9b and Font16b, signers from the rows of GridÜye, and the shared
' Yazi value is reused as scratch text for every cell. Each method calls DersÜyeAl before anything
' else, and raporum must already be open to accept the tables.
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Math
Partial Public Class Frm202TutanakCizelge
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one page: a heading block, a decision paragraph with dotted blanks to fill by hand, a
    ''' bordered unit table and a row of signature cells.
    ''' </summary>
    Public Sub PDFüniteTutanak()
        ' Called first; GridÜye is read only at the end of this method, when the signature row is
        ' built.
        DersÜyeAl()
        Dim KurumSinavBaslik = KurumBaşlık
        ' Builds the exam line, "<year> ÖĞRETİM YILI <term> DÖNEMİ <exam> SINAVI ", which is
        ' printed under the institution heading.
        Dim Başlik As String = KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem & " DÖNEMİ " & KurumSınavAdı & " SINAVI "
        Dim KurumParaftable As PdfPTable
        Dim cell As PdfPCell
        KurumParaftable = New PdfPTable(1)
        ' This is the usable page width, the page width minus both margins. With LockedWidth set
        ' to True, iTextSharp lays the table out at this absolute width.
        KurumParaftable.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        KurumParaftable.LockedWidth = True
        ' A single cell holds KurumBaşlık, a blank line and the exam line, centred and without a
        ' border.
        cell = New PdfPCell(New Phrase(KurumSinavBaslik & vbCrLf & vbCrLf & Başlik, Font8b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cell.BorderWidth = 0
        KurumParaftable.AddCell(cell)
        ' The spaced-letter title comes after the heading in this form; MinimumHeight 30 gives it
        ' a band at least 30 points tall.
        cell = New PdfPCell(New Phrase("Ü N İ T E   V E   S Ü R E   T U T A N A Ğ I", Font16b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cell.MinimumHeight = 30
        cell.BorderWidth = 0
        KurumParaftable.AddCell(cell)
        raporum.Add(KurumParaftable)
        Dim ColCount As Integer = 1
        Dim table As PdfPTable
        table = New PdfPTable(ColCount)
        table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        table.SpacingBefore = 15
        table.LockedWidth = True
        ' The paragraph is built up in Yazi by concatenation. Leading spaces act as first-line
        ' indents, and each vbCrLf pair leaves a blank line between items. Only SınavSeviyeDers,
        ' SınavTürü and SınavTarihi are filled from data; every dotted run is left for
        ' handwriting.
        Yazi = "               Aşağıdaki isimlerden oluşan "
        Yazi = Yazi & SınavSeviyeDers & " (" & SınavTürü & ") dersi komisyonumuz "
        Yazi = Yazi & SınavTarihi & " tarihinde saat .....:..... de toplanarak; " & vbCrLf & vbCrLf
        Yazi = Yazi & "               1.  20..... - 20 ......  Öğretim Yılı sonu ders kesim raporları ve müfredat programlarının incelenmesi sonucu aşağıda maddeler halinde belirtilen ünitelerden soruların sorulmasına," & vbCrLf & vbCrLf
        Yazi = Yazi & "               2. Sınav Süresinin .......... (................................) dakika olmasına," & vbCrLf & vbCrLf
        Yazi = Yazi & "               3. ..........................................................................................................................................................." & vbCrLf & vbCrLf
        Yazi = Yazi & "               4. ..........................................................................................................................................................." & vbCrLf & vbCrLf
        Yazi = Yazi & "Karar vermiştir." & vbCrLf & vbCrLf
        Yazi = Yazi & "               İş bu tutanak tarafımızdan imza altına alınmıştır. ....../....../20......"

        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0
        table.AddCell(cell)
        raporum.Add(table)
        ' The unit table has 3 columns and 12 rows: one header row, ten numbered rows and a TOPLAM
        ' row. A row is complete once three cells have been added.
        ColCount = 3
        table = New PdfPTable(ColCount)
        ' This table is 100 points narrower than the usable width, and the relative widths 1:9:2
        ' split what remains. For example, a usable width of 500 gives a total of 400, split into
        ' about 33.3, 300 and 66.7 points.
        table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin - 100
        table.SpacingBefore = 10
        table.LockedWidth = True
        Dim ColWits() As Single = {1, 9, 2}
        table.SetWidths(ColWits)
        ' Header row: three centred bold labels, each with a 0.3-point border.
        Yazi = "SIRA"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        table.AddCell(cell)
        Yazi = "ÜNİTE ADI"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        table.AddCell(cell)
        Yazi = "SORU SAYISI"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        table.AddCell(cell)
        ' Each pass adds exactly three cells, so every label stays in the first column. For i =
        ' 1..10 the label is the number itself, and for i = 11 it is TOPLAM. Adding or dropping a
        ' cell inside the loop would shift every later cell into the wrong column.
        For i As Integer = 1 To 11
            If i = 11 Then
                Yazi = "TOPLAM"
            Else
                Yazi = i
            End If
            cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
            cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
            cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
            cell.MinimumHeight = 25
            cell.BorderWidth = 0.3
            table.AddCell(cell)
            ' Empty cells still get the 25-point minimum height and the border, so blank rows
            ' print as visible boxes to write in.
            Yazi = ""
            cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
            cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
            cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
            cell.MinimumHeight = 25
            cell.BorderWidth = 0.3
            table.AddCell(cell)
            Yazi = ""
            cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
            cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
            cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
            cell.MinimumHeight = 25
            cell.BorderWidth = 0.3
            table.AddCell(cell)
        Next
        ' The table holds 36 cells, which is exactly 12 full rows. iTextSharp leaves out an
        ' incomplete last row, so a cell count not divisible by 3 would drop the trailing cells.
        raporum.Add(table)
        ' The signature row has one column per GridÜye row, with a minimum of three. With 2 grid
        ' rows it gets 3 columns: cells 0 and 1 come from the grid and cell 2 is a dotted KOMİSYON
        ' ÜYESİ placeholder. With 5 grid rows it gets 5 columns, all from the grid.
        ColCount = GridÜye.Rows.Count
        If GridÜye.Rows.Count < 3 Then ColCount = 3
        If ColCount > 0 Then
            table = New PdfPTable(ColCount)
            table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
            table.SpacingBefore = 15

            For i As Integer = 0 To ColCount - 1
                ' An index past the last grid row gets a placeholder, which happens only when the
                ' grid has fewer than three rows. An empty grid gives three placeholders.
                If i > GridÜye.Rows.Count - 1 Then
                    Yazi = "....................." & vbCrLf & "KOMİSYON ÜYESİ"
                Else
                    ' Cells 1 and 2 of the grid row become two lines of one centred cell. Because
                    ' & turns a Nothing value into empty text, a blank grid cell prints as an
                    ' empty line.
                    Yazi = GridÜye.Rows(i).Cells(1).Value & vbCrLf & GridÜye.Rows(i).Cells(2).Value & ""
                End If

                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                ' Bottom alignment with a 50-point minimum height puts each name at the foot of
                ' its cell, leaving room above it.
                cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_BOTTOM
                cell.MinimumHeight = 50
                cell.BorderWidth = 0
                table.AddCell(cell)

            Next
            raporum.Add(table)
        End If
        ' Ends this form's page so that whatever is added next begins on a new page.
        raporum.NewPage()
    End Sub
    ''' <summary>
    ''' Writes the question record. It contains a title, an institution block, a four-column info
    ''' table, a decision sentence, a 12-column scoring grid, a signature row and a ruled SORULAR
    ''' heading, then ends the page.
    ''' </summary>
    Public Sub PDFSoruTutanak()
        DersÜyeAl()
        ' Here the block starts with KurumOkulAdı on its own line and is printed below the title,
        ' the reverse of the order in PDFüniteTutanak.
        Dim KurumSinavBaslik = KurumOkulAdı & vbCrLf & KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem & " DÖNEMİ " & KurumSınavAdı & " SINAVI"
        Dim KurumParaftable As PdfPTable
        Dim cell As PdfPCell
        KurumParaftable = New PdfPTable(1)
        KurumParaftable.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        KurumParaftable.LockedWidth = True
        cell = New PdfPCell(New Phrase("S I N A V    S O R U    T U T A N A Ğ I", Font16b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cell.BorderWidth = 0
        KurumParaftable.AddCell(cell)
        cell = New PdfPCell(New Phrase(KurumSinavBaslik, Font9b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cell.BorderWidth = 0
        KurumParaftable.AddCell(cell)
        raporum.Add(KurumParaftable)


        ' The four columns have relative widths 1:3:1:1, so the course value column gets half the
        ' width. Eight borderless cells make two rows: DERS ADI, course, SINAV TARİHİ, date; then
        ' SINAV SÜRESİ, a dotted blank, SINAV SAATİ, SınavSaati. Labels use Font8 and values use
        ' Font8b.
        Dim ColCount As Integer = 4
        Dim table As PdfPTable
        table = New PdfPTable(ColCount)
        table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        table.SpacingBefore = 10
        table.LockedWidth = True
        Dim ColWits() As Single = {1, 3, 1, 1}
        table.SetWidths(ColWits)
        Yazi = "DERS ADI:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)
        Yazi = SınavSeviyeDers
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)
        Yazi = "SINAV TARİHİ :"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)
        Yazi = SınavTarihi
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)
        Yazi = "SINAV SÜRESİ:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)
        ' The exam duration is not taken from any value; it prints as a dotted blank to fill by
        ' hand.
        Yazi = "..............."
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)
        Yazi = "SINAV SAATİ:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)

        Yazi = SınavSaati
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)

        raporum.Add(table)
        ColCount = 1
        table = New PdfPTable(ColCount)
        table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        table.SpacingBefore = 10
        table.LockedWidth = True
        ' The decision sentence leaves the date, weekday and hour as dotted blanks.
        Yazi = "          Sınav Komisyonumuz ....../....../20......  ......................... günü saat .....:..... ' da toplanarak sınav sorularının ve puanlama bareminin aşağıdaki gibi olmasına karar vermiştir."
        Dim yazı2 As String
        yazı2 = Yazi
        Yazi = yazı2
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0
        table.AddCell(cell)
        raporum.Add(table)
        ' The scoring grid has 12 columns and exactly two rows.
        ColCount = 12
        table = New PdfPTable(ColCount)
        table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        table.SpacingBefore = 10
        table.LockedWidth = True
        ' In the first row, i = 1 adds PUANLAMA spanning two rows, i = 2..11 add the numbers 1..10
        ' and i = 12 adds TOPLAM, for 12 cells. In the second row, i = 1 matches no branch,
        ' because its column is already taken by the spanning cell. i = 2..12 then add 11 empty
        ' cells to finish the row. Adding a cell for i = 1 there would push one cell into a third,
        ' incomplete row.
        For s As Integer = 1 To 2
            For i As Integer = 1 To 12
                If s = 1 And i = 1 Then
                    Yazi = "PUANLAMA"
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.MinimumHeight = 15
                    cell.BorderWidth = 0.3
                    cell.Rowspan = 2
                    table.AddCell(cell)
                ElseIf s = 1 And i > 1 Then
                    If i = 12 Then
                        Yazi = "TOPLAM"
                    Else
                        ' The label is one less than the column index: i = 2 prints "1" and i = 11
                        ' prints "10", leaving i = 12 for TOPLAM.
                        Yazi = i - 1
                    End If
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.MinimumHeight = 15
                    cell.BorderWidth = 0.3
                    table.AddCell(cell)

                ElseIf s = 2 And i > 1 Then
                    Yazi = ""
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.MinimumHeight = 15
                    cell.BorderWidth = 0.3
                    table.AddCell(cell)
                End If
            Next
        Next
        raporum.Add(table)
        ' Uses the same column rule as in PDFüniteTutanak, with at least three signer columns, but
        ' with a 25-point cell height and 10 points of spacing.
        ColCount = GridÜye.Rows.Count
        If GridÜye.Rows.Count < 3 Then ColCount = 3
        If ColCount > 0 Then
            table = New PdfPTable(ColCount)
            table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
            table.SpacingBefore = 10

            For i As Integer = 0 To ColCount - 1
                If i > GridÜye.Rows.Count - 1 Then
                    Yazi = "....................." & vbCrLf & "KOMİSYON ÜYESİ"
                Else
                    ' Grid cells 1 and 2 become two lines of the cell; a Nothing value prints as
                    ' empty text.
                    Yazi = GridÜye.Rows(i).Cells(1).Value & vbCrLf & GridÜye.Rows(i).Cells(2).Value & ""
                End If

                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_BOTTOM
                cell.MinimumHeight = 25
                cell.BorderWidth = 0
                table.AddCell(cell)

            Next
            raporum.Add(table)
        End If
        ColCount = 1
        table = New PdfPTable(ColCount)
        table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        table.SpacingBefore = 10
        table.LockedWidth = True
        ' The closing heading is borderless except for a 2-point rule along its bottom edge.
        Yazi = "S O R U L A R  :"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        cell.MinimumHeight = 21
        cell.BorderWidthBottom = 2
        table.AddCell(cell)
        raporum.Add(table)
        ' Nothing is added after the rule, so the rest of the page below it stays blank for the
        ' questions.
        raporum.NewPage()
    End Sub
    ''' <summary>
    ''' Writes the answer-key record. Its layout matches PDFSoruTutanak cell for cell and differs
    ''' only in the title, the decision sentence and the closing CEVAPLAR heading, so a layout
    ''' change in one needs the same change in the other to keep the two forms alike.
    ''' </summary>
    Public Sub PDFCevapTutanak()
        DersÜyeAl()
        Dim KurumSinavBaslik = KurumOkulAdı & vbCrLf & KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem & " DÖNEMİ " & KurumSınavAdı & " SINAVI"

        Dim KurumParaftable As PdfPTable
        Dim cell As PdfPCell
        KurumParaftable = New PdfPTable(1)
        KurumParaftable.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        KurumParaftable.LockedWidth = True
        cell = New PdfPCell(New Phrase("C E V A P    A N A H T A R I     T U T A N A Ğ I", Font16b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cell.BorderWidth = 0
        KurumParaftable.AddCell(cell)
        cell = New PdfPCell(New Phrase(KurumSinavBaslik, Font9b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        cell.BorderWidth = 0
        KurumParaftable.AddCell(cell)
        raporum.Add(KurumParaftable)


        ' Builds the same four-column info table as the question form: eight cells in two rows,
        ' with the duration left as a dotted blank.
        Dim ColCount As Integer = 4
        Dim table As PdfPTable
        table = New PdfPTable(ColCount)
        table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        table.SpacingBefore = 10
        table.LockedWidth = True
        Dim ColWits() As Single = {1, 3, 1, 1}
        table.SetWidths(ColWits)
        Yazi = "DERS ADI:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)
        Yazi = SınavSeviyeDers
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)
        Yazi = "SINAV TARİHİ :"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)
        Yazi = SınavTarihi
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)
        Yazi = "SINAV SÜRESİ:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)
        Yazi = "..............."
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)
        Yazi = "SINAV SAATİ:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)

        Yazi = SınavSaati
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        table.AddCell(cell)

        raporum.Add(table)
        ColCount = 1
        table = New PdfPTable(ColCount)
        table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        table.SpacingBefore = 10
        table.LockedWidth = True
        ' This sentence refers to answers instead of questions; the date, weekday and hour are
        ' again dotted blanks.
        Yazi = "          Sınav Komisyonumuz ....../....../20......  ......................... günü saat .....:..... ' da toplanarak sınav cevaplarının ve puanlama bareminin aşağıdaki gibi olmasına karar vermiştir."
        Dim yazı2 As String
        yazı2 = Yazi
        Yazi = yazı2
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0
        table.AddCell(cell)
        raporum.Add(table)
        ColCount = 12
        table = New PdfPTable(ColCount)
        table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        table.SpacingBefore = 10
        table.LockedWidth = True
        ' Uses the same two-row fill as the question form. Row one gets PUANLAMA spanning both
        ' rows, then 1..10 and TOPLAM. Row two gets 11 empty cells, because i = 1 is skipped where
        ' the spanning cell already sits.
        For s As Integer = 1 To 2
            For i As Integer = 1 To 12
                If s = 1 And i = 1 Then
                    Yazi = "PUANLAMA"
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.MinimumHeight = 15
                    cell.BorderWidth = 0.3
                    cell.Rowspan = 2
                    table.AddCell(cell)
                ElseIf s = 1 And i > 1 Then
                    If i = 12 Then
                        Yazi = "TOPLAM"
                    Else
                        Yazi = i - 1
                    End If
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.MinimumHeight = 15
                    cell.BorderWidth = 0.3
                    table.AddCell(cell)

                ElseIf s = 2 And i > 1 Then
                    Yazi = ""
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.MinimumHeight = 15
                    cell.BorderWidth = 0.3
                    table.AddCell(cell)
                End If
            Next
        Next
        raporum.Add(table)
        ' There are at least three signer columns; positions beyond the grid's rows get dotted
        ' KOMİSYON ÜYESİ placeholders.
        ColCount = GridÜye.Rows.Count
        If GridÜye.Rows.Count < 3 Then ColCount = 3
        If ColCount > 0 Then
            table = New PdfPTable(ColCount)
            table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
            table.SpacingBefore = 10
            For i As Integer = 0 To ColCount - 1
                If i > GridÜye.Rows.Count - 1 Then
                    Yazi = "....................." & vbCrLf & "KOMİSYON ÜYESİ"
                Else
                    ' As in the other forms, grid cells 1 and 2 give two lines per signer, and &
                    ' turns a Nothing value into empty text.
                    Yazi = GridÜye.Rows(i).Cells(1).Value & vbCrLf & GridÜye.Rows(i).Cells(2).Value & ""
                End If

                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_BOTTOM
                cell.MinimumHeight = 25
                cell.BorderWidth = 0
                table.AddCell(cell)

            Next
            raporum.Add(table)
        End If
        ColCount = 1
        table = New PdfPTable(ColCount)
        table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        table.SpacingBefore = 10
        table.LockedWidth = True
        ' The answers heading has the same 2-point bottom rule as the questions heading; the page
        ' area below it stays blank.
        Yazi = "C E V A P L A R :"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9b))
        cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        cell.BorderWidth = 0
        cell.MinimumHeight = 21
        cell.BorderWidthBottom = 2
        table.AddCell(cell)
        raporum.Add(table)
        ' Ends the answer-key page so that any following form starts on a new page.
        raporum.NewPage()
    End Sub
End Class
