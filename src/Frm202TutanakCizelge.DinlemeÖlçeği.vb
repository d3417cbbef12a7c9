' Builds the listening-exam evaluation sheet inside the shared PDF document raporum. It uses
' form-level fonts, institution and exam fields, and the rows of GridÖgrenciler. For each of two
' passes, PDFÖlcekDinleme adds a title, a two-column information block, an eleven-column header
' table, a body table with one row per student and a signature footer, then starts a new page. It
' relies on raporum having been prepared by the caller, since it neither opens nor closes the
' document. Nothing is written unless SınavTürü is one of the two listening exam types.
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Frm202TutanakCizelge
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Emits two scoring sheets, each a fixed sequence of tables added to raporum in page order, so
    ''' the order of the Add calls below is the order in which they appear on paper.
    ''' </summary>
    Public Sub PDFÖlcekDinleme()

        ' Only "DİNLEME-KONUŞMA" and "DİNLEME" produce output; for any other exam type, including
        ' an empty or differently cased value, the method returns without touching the document.
        If SınavTürü = "DİNLEME-KONUŞMA" Or SınavTürü = "DİNLEME" Then

            ' The counter is never read inside the loop, so both passes produce identical pages;
            ' the closing note explains that each commission member fills in a separate copy.
            For ÖlcekSayısı = 1 To 2

                'tablo çizme
                Dim RowEn As Integer = 20
                Dim Cell As PdfPCell
                Dim Tablom As PdfPTable

                'FORMÜN BASLIĞI
                Tablom = New PdfPTable(1)
                ' Every table in this method takes the page width minus both margins, so the
                ' tables span exactly the printable area and line up with each other.
                Tablom.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                ' Without LockedWidth the TotalWidth above is ignored and the table falls back to
                ' its percentage width.
                Tablom.LockedWidth = True
                Cell = New PdfPCell(New Phrase("DİNLEME SINAVI DEĞERLENDİRME ÇİZELGESİ", Font16b))
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.BorderWidth = 0
                Tablom.AddCell(Cell)
                raporum.Add(Tablom)

                'KURUM BİLGİSİ
                Dim BilgiKolonSayısı As Integer = 2
                Dim Bilgitablo As PdfPTable
                ' Label/value pairs: each pair of AddCell calls below fills one row of this
                ' two-column table, so adding or removing a label requires adding or removing its
                ' value cell too.
                Bilgitablo = New PdfPTable(BilgiKolonSayısı)
                Bilgitablo.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                Bilgitablo.SpacingBefore = 15
                Bilgitablo.LockedWidth = True
                ' The relative widths 1:5 give the label one sixth of the width; for example, a
                ' usable width of 522 points gives 87 points for labels and 435 for values.
                Bilgitablo.SetWidths({1, 5})

                Yazi = "Okul Adı :"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_LEFT
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                ' RowEn is an Integer but / is floating division in VB, so 20 / 2 gives 10 points
                ' for these compact information rows.
                Cell.MinimumHeight = RowEn / 2
                Cell.BorderWidth = 0
                Bilgitablo.AddCell(Cell)

                Yazi = KurumOkulAdı
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                Cell.HorizontalAlignment = Element.ALIGN_LEFT
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn / 2
                Cell.BorderWidth = 0
                Bilgitablo.AddCell(Cell)

                Yazi = "Öğretim Yılı - Dönem :"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_LEFT
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn / 2
                Cell.BorderWidth = 0
                Bilgitablo.AddCell(Cell)

                ' Year, term and exam name are joined with " - " into a single value cell, so all
                ' three share one line of the information block.
                Yazi = KurumÖgretimYılı + " - " + KurumDönem + " - " + KurumSınavAdı
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                Cell.HorizontalAlignment = Element.ALIGN_LEFT
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn / 2
                Cell.BorderWidth = 0
                Bilgitablo.AddCell(Cell)

                Yazi = "Dersin Adı :"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_LEFT
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn / 2
                Cell.BorderWidth = 0
                Bilgitablo.AddCell(Cell)

                ' The exam type is repeated in parentheses after the course, which shows whether
                ' the sheet belongs to a listening-only or a listening-speaking exam.
                Yazi = SınavSeviyeDers + " (" + SınavTürü + ")"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                Cell.HorizontalAlignment = Element.ALIGN_LEFT
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn / 2
                Cell.BorderWidth = 0
                Bilgitablo.AddCell(Cell)

                Yazi = "Sınav Tarihi / Saati :"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_LEFT
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn / 2
                Cell.BorderWidth = 0
                Bilgitablo.AddCell(Cell)

                Yazi = SınavTarihi + " / " + SınavSaati
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                Cell.HorizontalAlignment = Element.ALIGN_LEFT
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn / 2
                Cell.BorderWidth = 0
                Bilgitablo.AddCell(Cell)

                raporum.Add(Bilgitablo)

                'Ölçek Başlık satırı 11 kolon
                Dim ÖlcekKolonSayısı As Integer = 11
                Dim tablo As PdfPTable
                ' The header and body tables share this column count and width set, and must keep
                ' them identical so that student cells line up under their headings.
                tablo = New PdfPTable(ÖlcekKolonSayısı)
                tablo.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                tablo.SpacingBefore = 15
                tablo.LockedWidth = True
                ' The widths sum to 15 shares. From left to right they are row number (1), class
                ' (2), school number (1), name (3), five criteria (1 each), total (1) and remarks
                ' (2).
                tablo.SetWidths({1, 2, 1, 3, 1, 1, 1, 1, 1, 1, 2})

                Yazi = "SIRA NO"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn
                ' Spanning three rows, this cell occupies column 0 through the entire header, so
                ' rows two and three only need to fill the remaining columns.
                Cell.Rowspan = 3
                Cell.BorderWidth = 0.3
                tablo.AddCell(Cell)

                Yazi = "ÖĞRENCİNİN"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn
                Cell.Colspan = 3
                Cell.BorderWidth = 0.3
                tablo.AddCell(Cell)

                Yazi = "PUANLAMA BAREMİ"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn
                ' Covers columns 4 to 9, the five criteria plus the total. Row one is then 1 + 3 +
                ' 6 + 1 = 11 cells wide once AÇIKLAMA is added.
                Cell.Colspan = 6
                Cell.BorderWidth = 0.3
                tablo.AddCell(Cell)

                Yazi = "AÇIKLAMA"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn
                Cell.Rowspan = 3
                Cell.BorderWidth = 0.3
                ' Like SIRA NO, this spans all three header rows, reserving the last column.
                tablo.AddCell(Cell)

                'satır2
                Yazi = "SINIFI"
                ' Row two starts here; these three student headings span two rows and fill columns
                ' 1 to 3 down to the bottom of the header.
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn
                Cell.Rowspan = 2
                Cell.BorderWidth = 0.3
                tablo.AddCell(Cell)

                Yazi = "OKUL NO"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn
                Cell.Rowspan = 2
                Cell.BorderWidth = 0.3
                tablo.AddCell(Cell)

                Yazi = "ADI SOYADI"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn
                Cell.Rowspan = 2
                Cell.BorderWidth = 0.3
                tablo.AddCell(Cell)

                Yazi = "Sakin bir şekilde başkalarını" + vbNewLine + " rahatsız etmeden dinler."
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                ' The criterion text is turned 90 degrees to fit the narrow one-share columns. The
                ' 120-point minimum height (20 × 6) gives the rotated lines enough length.
                Cell.MinimumHeight = RowEn * 6
                Cell.BorderWidth = 0.3
                Cell.Rotation = 90
                tablo.AddCell(Cell)

                Yazi = "Dinlediklerinin konusunu" + vbNewLine + " belirler."
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn * 6
                Cell.BorderWidth = 0.3
                Cell.Rotation = 90
                tablo.AddCell(Cell)

                Yazi = "Dinlediklerinin ana düşüncesini / " + vbNewLine + "duygusunu belirler."
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn * 6
                Cell.BorderWidth = 0.3
                Cell.Rotation = 90
                tablo.AddCell(Cell)

                Yazi = "Dinleme stratejilerini uygular." + vbNewLine + "(Seçici, yaratıcı, eleştirel," + vbNewLine + " empati kurma, not alma)"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn * 6
                Cell.BorderWidth = 0.3
                Cell.Rotation = 90
                tablo.AddCell(Cell)

                ' This fifth criterion fills column 8, the last of the five rotated criteria.
                Yazi = "Dinlediklerinde sebep-sonuç" + vbNewLine + " ilişkilerini belirler ve" + vbNewLine + " Dinlediklerini özetler."
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn * 6
                Cell.BorderWidth = 0.3
                Cell.Rotation = 90
                tablo.AddCell(Cell)

                ' Column 9 completes row two: three student headings, five criteria and this total
                ' add up to nine, plus the two columns held by the row-spanning cells.
                Yazi = "TOPLAM PUAN"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = RowEn
                Cell.BorderWidth = 0.3
                tablo.AddCell(Cell)

                ' In row three only columns 4 to 9 are free, because columns 0 to 3 and 10 are
                ' covered by row spans. Exactly six blank cells are therefore added, left empty
                ' for writing in by hand.
                For x = 1 To 6
                    Yazi = ""
                    Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = RowEn
                    Cell.BorderWidth = 0.3
                    tablo.AddCell(Cell)
                Next

                raporum.Add(tablo)

                ' Student rows go into a separate table with the same widths. The small 3-point
                ' gap keeps them visually attached to the header above.
                tablo = New PdfPTable(ÖlcekKolonSayısı)
                tablo.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                tablo.LockedWidth = True
                tablo.SpacingBefore = 3
                tablo.SetWidths({1, 2, 1, 3, 1, 1, 1, 1, 1, 1, 2})

                ' One PDF row per grid row, in grid order. An empty grid leaves this table with no
                ' rows, while the header still prints.
                For j As Integer = 0 To GridÖgrenciler.Rows.Count - 1

                    ' Concatenating with "" turns a cell value of Nothing into an empty string, so
                    ' a missing value prints as a blank cell instead of failing.
                    Yazi = GridÖgrenciler.Rows(j).Cells(0).Value & ""
                    Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = RowEn
                    Cell.BorderWidth = 0.3
                    tablo.AddCell(Cell)

                    Yazi = GridÖgrenciler.Rows(j).Cells(1).Value & ""
                    ' The second column uses the smaller Font7, while the other copied columns use
                    ' Font8.
                    Cell = New PdfPCell(New Phrase(Yazi.ToString, Font7))
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = RowEn
                    Cell.BorderWidth = 0.3
                    tablo.AddCell(Cell)

                    Yazi = GridÖgrenciler.Rows(j).Cells(2).Value & ""
                    Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = RowEn
                    Cell.BorderWidth = 0.3
                    tablo.AddCell(Cell)

                    Yazi = GridÖgrenciler.Rows(j).Cells(3).Value & ""
                    Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = RowEn
                    Cell.BorderWidth = 0.3
                    tablo.AddCell(Cell)


                    ' The four copied cells plus these seven blanks make exactly 11, one full row.
                    ' They leave the five criteria, the total and the remarks empty for the
                    ' evaluator.
                    For x = 1 To 7
                        Yazi = ""
                        Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                        Cell.HorizontalAlignment = Element.ALIGN_LEFT
                        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                        Cell.MinimumHeight = RowEn
                        Cell.BorderWidth = 0.3
                        tablo.AddCell(Cell)
                    Next
                Next

                raporum.Add(tablo)

                'alt bolüm
                Dim AltKolonSayısı As Integer = 3
                Dim Alttablo As PdfPTable
                ' Without SetWidths the three footer columns share the width equally.
                Alttablo = New PdfPTable(AltKolonSayısı)
                Alttablo.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                Alttablo.LockedWidth = True
                Alttablo.SpacingBefore = 15

                Yazi = ""
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = 50
                Cell.BorderWidth = 0
                ' These two empty borderless cells fill the left and middle columns, pushing the
                ' signature block into the right-hand third. The 50-point height leaves room for a
                ' signature.
                Alttablo.AddCell(Cell)

                Yazi = ""
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = 50
                Cell.BorderWidth = 0
                Alttablo.AddCell(Cell)

                Yazi = "....................." + vbNewLine + "KOMİSYON ÜYESİ"
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                Cell.HorizontalAlignment = Element.ALIGN_CENTER
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = 50
                Cell.BorderWidth = 0
                Alttablo.AddCell(Cell)

                Yazi = "NOT: Bu çizelge, DİNLEME sınavında, her komisyon üyesi tarafından ayrı ayrı doldurulur."
                Cell = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                Cell.HorizontalAlignment = Element.ALIGN_LEFT
                Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                Cell.MinimumHeight = 10
                ' Spanning all three columns puts the note on its own full-width line below the
                ' signature row.
                Cell.Colspan = 3
                Cell.BorderWidth = 0

                Alttablo.AddCell(Cell)

                raporum.Add(Alttablo)

                ' Each copy ends with a page break, so the second copy starts on a fresh page.
                raporum.NewPage()

            Next

        End If

    End Sub

End Class
