Imports lorvabex.merlifmodul
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Frm202TutanakCizelge
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the oral exam scoring sheet twice, one copy per commission member, each followed by a
    ''' page break. Any exam type other than "SÖZLÜ" leaves the document unchanged.
    ''' </summary>
    Sub PDFÖlcekSözlü()
        ' Because this block runs only for "SÖZLÜ", the lesson cell built further down always ends
        ' in " (SÖZLÜ)". For example, a lesson value of "X" prints as "X (SÖZLÜ)".
        If SınavTürü = "SÖZLÜ" Then

            ' Both copies rebuild all their tables inside the loop, so the two copies share no
            ' table objects.
            For k = 1 To 2
                'BİRİNCİ ÇİZELGE ---------------------------------------------------
                Dim tablo_Yüks As Integer = 20

                'BAŞLIK Tablosu..........................................................................
                Dim tablo As New PdfPTable(1)
                ' Width is the printable area between the margins. LockedWidth below makes iText
                ' use this absolute width instead of a percentage.
                tablo.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                tablo.LockedWidth = True
                ' The title is a single borderless cell in a table that spans the full locked
                ' width, so Font16b text centred in it is centred between the margins.
                Dim hcell7 As New PdfPCell(New Phrase("SÖZLÜ SINAV DEĞERLENDİRME ÇİZELGESİ", Font16b))
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                hcell7.HorizontalAlignment = Element.ALIGN_CENTER
                hcell7.BorderWidth = 0
                tablo.AddCell(hcell7)
                ' Each section is added to raporum as soon as it is complete, so the page reads
                ' top to bottom in the order of these Add calls.
                raporum.Add(tablo)

                'ÜST Bilgi Tablosu..........................................................................
                Dim sütünsayısı As Integer = 2
                ' Cells fill the two columns left to right, so each label cell followed by its
                ' value cell makes one row. The four pairs below give four rows.
                Dim tablo_Üst As New PdfPTable(sütünsayısı)
                tablo_Üst.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                tablo_Üst.SpacingBefore = 15.0F
                tablo_Üst.LockedWidth = True
                ' The label column gets 1/6 of the width and the value column gets 5/6.
                Dim widths As Single() = New Single() {1.0F, 5.0F}
                ' The array needs one entry per column. iTextSharp rejects a SetWidths array whose
                ' length differs from the column count given to the constructor.
                tablo_Üst.SetWidths(widths)

                '''''''''''''''KURUM ADI''''''''
                Yazi = "Okul Adı :"
                ' Labels use the bold Font8b and values the plain Font8. Every pair in this table
                ' follows that pattern.
                hcell7 = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                hcell7.HorizontalAlignment = Element.ALIGN_LEFT
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                ' Info rows use half the grid row height: 20 / 2 = 10 points minimum.
                hcell7.MinimumHeight = tablo_Yüks / 2
                hcell7.BorderWidth = 0
                tablo_Üst.AddCell(hcell7)

                ' The school name is not assigned in this method. It comes from shared state, as
                ' do the other values printed in this block.
                Yazi = KurumOkulAdı
                hcell7 = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                hcell7.HorizontalAlignment = Element.ALIGN_LEFT
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                hcell7.MinimumHeight = tablo_Yüks / 2
                hcell7.BorderWidth = 0
                tablo_Üst.AddCell(hcell7)
                '''''''''''''''DÖNEM''''''''
                Yazi = "Öğretim Yılı - Dönem :"
                hcell7 = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                hcell7.HorizontalAlignment = Element.ALIGN_LEFT
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                hcell7.MinimumHeight = tablo_Yüks / 2
                hcell7.BorderWidth = 0
                tablo_Üst.AddCell(hcell7)

                ' Year, term and exam name go into one cell, joined with " - ".
                Yazi = KurumÖgretimYılı & " - " & KurumDönem & " - " & KurumSınavAdı
                hcell7 = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                hcell7.HorizontalAlignment = Element.ALIGN_LEFT
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                hcell7.MinimumHeight = tablo_Yüks / 2
                hcell7.BorderWidth = 0
                tablo_Üst.AddCell(hcell7)
                '''''''''''''''Dersin Adı''''''''
                Yazi = "Dersin Adı :"
                hcell7 = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                hcell7.HorizontalAlignment = Element.ALIGN_LEFT
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                hcell7.MinimumHeight = tablo_Yüks / 2
                hcell7.BorderWidth = 0
                tablo_Üst.AddCell(hcell7)

                ' The lesson and exam type share one cell. Inside this block the type is always
                ' "SÖZLÜ", so a lesson "X" prints as "X (SÖZLÜ)".
                Yazi = SınavSeviyeDers & " (" & SınavTürü & ")"
                hcell7 = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                hcell7.HorizontalAlignment = Element.ALIGN_LEFT
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                hcell7.MinimumHeight = tablo_Yüks / 2
                hcell7.BorderWidth = 0
                tablo_Üst.AddCell(hcell7)
                '''''''''''''''Tarih / Saat''''''''
                Yazi = "Sınav Tarihi / Saati :"
                hcell7 = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                hcell7.HorizontalAlignment = Element.ALIGN_LEFT
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                hcell7.MinimumHeight = tablo_Yüks / 2
                hcell7.BorderWidth = 0
                tablo_Üst.AddCell(hcell7)

                ' Date and time are joined with " / " in one value cell, matching the combined
                ' "Sınav Tarihi / Saati" label.
                Yazi = SınavTarihi & " / " & SınavSaati
                hcell7 = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                hcell7.HorizontalAlignment = Element.ALIGN_LEFT
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                hcell7.MinimumHeight = tablo_Yüks / 2
                hcell7.BorderWidth = 0
                tablo_Üst.AddCell(hcell7)
                ' Eight cells make exactly four full two-column rows, so no cell is left in an
                ' incomplete row when the table is added.
                raporum.Add(tablo_Üst)

                'ana tablo ------------------------------------------------------------------------
                sütünsayısı = 12 'Number of columns.
                'Add Grid Table (12,..)----------------------------------------------------------------
                Dim table1 As New PdfPTable(sütünsayısı)
                table1.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                ' 15 points of space above separate the grid from the info block, the same gap
                ' used above the info table and the footer.
                table1.SpacingBefore = 15.0F
                table1.LockedWidth = True
                ' The relative widths add up to 16, so the width-3 column gets 3/16 of the table.
                ' The student-row table reuses this array so its columns line up under this
                ' header.
                Dim table1Widths As Single() = New Single() {1.0F, 2.0F, 1.0F, 3.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 2.0F}
                ' The twelve relative widths map to the columns as SIRA NO 1, SINIFI 2, OKUL NO 1,
                ' ADI SOYADI 3, six skills at 1 each, TOPLAM PUAN 1 and AÇIKLAMA 2.
                table1.SetWidths(table1Widths)

                ' The header is three rows deep. In row 1 the cells cover 1 + 3 + 7 + 1 = 12
                ' columns.
                Yazi = "SIRA NO"
                Dim cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                ' Rowspan 3 keeps column 1 occupied in header rows 2 and 3, so the cells added for
                ' those rows start at column 2.
                cell.Rowspan = 3
                ' Every header cell and student cell uses the same thin 0.3 border, so the two
                ' tables look like one grid.
                cell.BorderWidth = 0.3F
                table1.AddCell(cell)

                Yazi = "ÖĞRENCİNİN"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                ' This span covers columns 2 to 4, above the SINIFI, OKUL NO and ADI SOYADI cells
                ' of the next row.
                cell.Colspan = 3
                cell.BorderWidth = 0.3F
                table1.AddCell(cell)

                Yazi = "PUANLAMA BAREMİ"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                ' This span covers columns 5 to 11, which hold the six skill columns and TOPLAM
                ' PUAN.
                cell.Colspan = 7
                cell.BorderWidth = 0.3F
                table1.AddCell(cell)

                Yazi = "AÇIKLAMA"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                ' With Rowspan 3, column 12 is held in all three header rows, so no later header
                ' cell lands there.
                cell.Rowspan = 3
                cell.BorderWidth = 0.3F
                table1.AddCell(cell)
                'ikinci satır
                Yazi = "SINIFI"
                ' This is the first cell of header row 2. It lands in column 2 because SIRA NO
                ' still holds column 1.
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                ' Rowspan 2 carries SINIFI, OKUL NO and ADI SOYADI down through row 3, so row 3
                ' has only columns 5 to 11 free.
                cell.Rowspan = 2
                cell.BorderWidth = 0.3F
                table1.AddCell(cell)

                Yazi = "OKUL NO"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                cell.Rowspan = 2
                cell.BorderWidth = 0.3F
                table1.AddCell(cell)

                Yazi = "ADI SOYADI"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                cell.Rowspan = 2
                cell.BorderWidth = 0.3F
                table1.AddCell(cell)

                ' The six skill headings take columns 5 to 10, one each, in the order below. They
                ' have no Rowspan, so the row-3 cells beneath them are added separately by the
                ' blank loop.
                Yazi = "Reading"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                cell.BorderWidth = 0.3F
                ' Rotated so the skill name fits in a narrow width-1 column.
                cell.Rotation = 90
                table1.AddCell(cell)

                Yazi = "Grammer"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                cell.BorderWidth = 0.3F
                cell.Rotation = 90
                table1.AddCell(cell)

                Yazi = "Vocabulary"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                cell.BorderWidth = 0.3F
                cell.Rotation = 90
                table1.AddCell(cell)

                Yazi = "Comprehension"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                cell.BorderWidth = 0.3F
                cell.Rotation = 90
                table1.AddCell(cell)

                Yazi = "Fluency"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                cell.BorderWidth = 0.3F
                cell.Rotation = 90
                table1.AddCell(cell)

                Yazi = "Question-Answer"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                cell.BorderWidth = 0.3F
                cell.Rotation = 90
                table1.AddCell(cell)

                ' TOPLAM PUAN takes column 11 unrotated. Row 2 now holds 3 + 6 + 1 = 10 cells, and
                ' with columns 1 and 12 held from row 1 it is complete.
                Yazi = "TOPLAM PUAN"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = tablo_Yüks
                cell.BorderWidth = 0.3F
                table1.AddCell(cell)

                'Son satırı-----------------------------------------------------------------------
                For z = 1 To 7
                    ' Seven empty cells fill columns 5 to 11 of header row 3, the only columns not
                    ' held by a rowspan. A different count would shift later cells or leave an
                    ' incomplete row, which iTextSharp does not render.
                    Yazi = ""
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.MinimumHeight = tablo_Yüks
                    cell.BorderWidth = 0.3F
                    table1.AddCell(cell)
                Next
                'BAŞLIKLARI EKLE (sabit başlıklar-tablo1)....................
                raporum.Add(table1)

                'Gridden satırları ekleiyoruz - tablo2
                table1 = New PdfPTable(sütünsayısı)
                table1.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                table1.LockedWidth = True
                ' Only 3 points separate the header from the rows, against 15 elsewhere, so the
                ' rows read as a continuation of the header. Because this is a separate table with
                ' no header rows set, a page break among the students does not repeat the
                ' headings.
                table1.SpacingBefore = 3.0F
                ' This uses the same widths array as the header table, so every student column
                ' lines up with its heading.
                table1.SetWidths(table1Widths)

                ' With an empty grid, only the header and footer are printed.
                For i = 0 To GridÖgrenciler.Rows.Count - 1
                    ' Appending "" turns a Nothing cell value into an empty string.
                    Yazi = GridÖgrenciler.Rows(i).Cells(0).Value & ""  'sıra no
                    ' Column 1 shows the grid's first column, printed under SIRA NO.
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.MinimumHeight = tablo_Yüks
                    cell.BorderWidth = 0.3F
                    table1.AddCell(cell)

                    Yazi = GridÖgrenciler.Rows(i).Cells(1).Value & ""  'sınıfı
                    ' The class column alone uses the smaller Font7. Every other student cell uses
                    ' Font8.
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font7))
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.MinimumHeight = tablo_Yüks
                    cell.BorderWidth = 0.3F
                    table1.AddCell(cell)

                    Yazi = GridÖgrenciler.Rows(i).Cells(2).Value & ""  'okul No
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.MinimumHeight = tablo_Yüks
                    cell.BorderWidth = 0.3F
                    table1.AddCell(cell)

                    ' ADI SOYADI is the widest data column, at 3/16 of the table width.
                    Yazi = GridÖgrenciler.Rows(i).Cells(3).Value & ""  'adı soyadı
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.MinimumHeight = tablo_Yüks
                    cell.BorderWidth = 0.3F
                    table1.AddCell(cell)

                    'geriye kalanlar boş satır
                    For z = 1 To 8
                        ' Eight blanks fill columns 5 to 12: six skills, the total and the
                        ' description. Each student thus adds 4 + 8 = 12 cells, exactly one row.
                        Yazi = ""
                        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                        cell.HorizontalAlignment = Element.ALIGN_LEFT
                        cell.VerticalAlignment = Element.ALIGN_MIDDLE
                        cell.MinimumHeight = tablo_Yüks
                        cell.BorderWidth = 0.3F
                        table1.AddCell(cell)
                    Next
                Next
                ' The table is added once, after the loop, so all student rows go into the
                ' document together, directly after the header table.
                raporum.Add(table1)

                '............................................................................................
                '.................. ALT Bilgi Tablosu..........................
                sütünsayısı = 3
                ' The variable is reused for a new three-column footer. With no SetWidths call,
                ' the three columns share the width equally.
                tablo_Üst = New PdfPTable(sütünsayısı)
                tablo_Üst.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                tablo_Üst.LockedWidth = True
                tablo_Üst.SpacingBefore = 15.0F

                ' The two empty cells hold columns 1 and 2, which pushes the signature block into
                ' the rightmost column.
                Yazi = ""
                hcell7 = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                hcell7.HorizontalAlignment = Element.ALIGN_CENTER
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                ' The 50-point height leaves room for a handwritten signature.
                hcell7.MinimumHeight = 50
                ' BorderWidth 0 keeps the whole footer unframed, unlike the grid above it.
                hcell7.BorderWidth = 0
                tablo_Üst.AddCell(hcell7)

                Yazi = ""
                hcell7 = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                hcell7.HorizontalAlignment = Element.ALIGN_CENTER
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                hcell7.MinimumHeight = 50
                hcell7.BorderWidth = 0
                tablo_Üst.AddCell(hcell7)

                ' The dotted line and the label sit on two lines of one cell, giving a line to
                ' sign above the role name.
                Yazi = "....................." & vbNewLine & "KOMİSYON ÜYESİ"
                hcell7 = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                hcell7.HorizontalAlignment = Element.ALIGN_CENTER
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                hcell7.MinimumHeight = 50
                hcell7.BorderWidth = 0
                tablo_Üst.AddCell(hcell7)

                ' The note uses the same italic Font8i as the signature cell.
                Yazi = "NOT: Bu çizelge, SÖZLÜ sınav esnasında, her komisyon üyesi tarafından ayrı ayrı doldurulur."
                hcell7 = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                hcell7.HorizontalAlignment = Element.ALIGN_LEFT
                hcell7.VerticalAlignment = Element.ALIGN_MIDDLE
                ' The note needs only a 10-point minimum height, against 50 for the signature row
                ' above, because nobody signs on this row.
                hcell7.MinimumHeight = 10
                ' Spans all three columns, so it fills the second footer row by itself.
                hcell7.Colspan = 3
                hcell7.BorderWidth = 0
                tablo_Üst.AddCell(hcell7)

                '.......................................................................................
                raporum.Add(tablo_Üst)
                ' Each copy ends with a page break. This also runs after the second copy.
                raporum.NewPage()
            Next
        End If
    End Sub

End Class
