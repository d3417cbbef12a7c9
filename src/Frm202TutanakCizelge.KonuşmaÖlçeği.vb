' Builds a speaking-exam evaluation sheet into the iTextSharp document raporum, but only when
' SınavTürü is "DİNLEME-KONUŞMA" or "KONUŞMA". It writes the same sheet twice, and each copy ends
' with a page break. Each copy stacks five tables: a centred title, a two-column block of exam
' details read from form-level fields, an 11-column header with rotated criterion labels, a body
' with one row per row of GridÖgrenciler, and a signature block with a note. The fonts, Yazi,
' raporum and the exam fields are shared form state, and raporum must already be open because
' iTextSharp rejects Add on an unopened document.
Option Strict Off
Option Explicit On

Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class Frm202TutanakCizelge
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds content to raporum and never opens, closes or returns it, so the caller owns the
    ''' document's lifetime and must close it afterwards to finish the file.
    ''' </summary>
    Sub PDFÖlcekKonuşma()

        ' Any other exam type, including an empty one, adds nothing to raporum, so the method is
        ' safe to call unconditionally from a report routine.
        If SınavTürü = "DİNLEME-KONUŞMA" Or SınavTürü = "KONUŞMA" Then
            ' Two identical copies are written, matching the printed note that each commission
            ' member fills in a sheet separately; a copy with many students may itself run over
            ' several pages before its closing NewPage.
            For s = 1 To 2
                ' Satir is the base row height in points: the detail rows use Satir / 2, which is
                ' 10, and the header and student rows use the full 20; the division yields a
                ' Double that Option Strict Off lets narrow to Single.
                Dim Satir As Integer = 20
                Dim table As New PdfPTable(1)
                ' Each table spans the text area exactly; LockedWidth makes TotalWidth an absolute
                ' width instead of a percentage, so a 595-point page with 36-point margins gives
                ' 523 points.
                table.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                table.LockedWidth = True
                Dim cell As PdfPCell
                cell = New PdfPCell(New Phrase("KONUŞMA SINAVI DEĞERLENDİRME ÇİZELGESİ", Font16b))
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.BorderWidth = 0
                table.AddCell(cell)
                raporum.Add(table)
                '--------------------------------------------------------------------------
                Dim colcount As Integer = 2
                Dim grid As New PdfPTable(colcount)
                grid.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                grid.SpacingBefore = 15
                grid.LockedWidth = True
                ' Relative widths 1:5 give the label column one sixth of the width and the value
                ' column five sixths, for example about 87 and 436 points out of 523.
                Dim headerwidth3(1) As Single
                headerwidth3(0) = 1
                headerwidth3(1) = 5
                grid.SetWidths(headerwidth3)
                Yazi = "Okul Adı :"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_LEFT
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir / 2
                cell.BorderWidth = 0
                grid.AddCell(cell)
                Yazi = KurumOkulAdı
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                cell.HorizontalAlignment = Element.ALIGN_LEFT
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir / 2
                cell.BorderWidth = 0
                grid.AddCell(cell)

                Yazi = "Öğretim Yılı - Dönem :"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_LEFT
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir / 2
                cell.BorderWidth = 0
                grid.AddCell(cell)
                ' Year, term and exam name share a single value cell, separated by " - ".
                Yazi = KurumÖgretimYılı + " - " + KurumDönem + " - " + KurumSınavAdı
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                cell.HorizontalAlignment = Element.ALIGN_LEFT
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir / 2
                cell.BorderWidth = 0
                grid.AddCell(cell)


                Yazi = "Dersin Adı :"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_LEFT
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir / 2
                cell.BorderWidth = 0
                grid.AddCell(cell)
                Yazi = SınavSeviyeDers + " (" + SınavTürü + ")"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                cell.HorizontalAlignment = Element.ALIGN_LEFT
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir / 2
                cell.BorderWidth = 0
                grid.AddCell(cell)

                Yazi = "Sınav Tarihi / Saati :"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_LEFT
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir / 2
                cell.BorderWidth = 0
                grid.AddCell(cell)
                Yazi = SınavTarihi + " / " + SınavSaati
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                cell.HorizontalAlignment = Element.ALIGN_LEFT
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir / 2
                cell.BorderWidth = 0
                grid.AddCell(cell)
                raporum.Add(grid)
                '-----------------------------------------------------------------------------------------------------
                colcount = 11
                grid = New PdfPTable(colcount)
                grid.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                grid.SpacingBefore = 15
                grid.LockedWidth = True
                ' The eleven weights sum to 15, so each criterion column gets 1/15 of the width
                ' (about 35 of 523 points) and the name column gets 3/15; the body table reuses
                ' this array so its columns line up under the header.
                Dim headerwidth1(10) As Single
                headerwidth1(0) = 1 'SIRA NO
                headerwidth1(1) = 2 'OKUL NO
                headerwidth1(2) = 1 'SINIFI
                headerwidth1(3) = 3 'ADI SOYADI
                headerwidth1(4) = 1 'Konuya hakimiyet
                headerwidth1(5) = 1 'Jest, mimik, vurgu, tonlama, diksiyon
                headerwidth1(6) = 1 'Konuya uygun örneklerle destekleme
                headerwidth1(7) = 1 'Süreyi verimli Kullanabilme
                headerwidth1(8) = 1 'Etkileyici anlatım
                headerwidth1(9) = 1 'TOPLAM PUAN
                headerwidth1(10) = 2 'AÇIKLAMA
                grid.SetWidths(headerwidth1)

                ' The header spans three rows. Row one holds SIRA NO (3 rows deep), ÖĞRENCİNİN (3
                ' columns wide), PUANLAMA BAREMİ (6 wide) and AÇIKLAMA (3 deep), which is 1+3+6+1
                ' = 11 columns. The cells must be added in exactly this order, because iTextSharp
                ' places each one in the next free slot.
                Yazi = "SIRA NO"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.Rowspan = 3
                cell.BorderWidth = 0.3
                grid.AddCell(cell)
                Yazi = "ÖĞRENCİNİN"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.Colspan = 3
                cell.BorderWidth = 0.3
                grid.AddCell(cell)
                Yazi = "PUANLAMA BAREMİ"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.Colspan = 6
                cell.BorderWidth = 0.3
                grid.AddCell(cell)
                Yazi = "AÇIKLAMA"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.Rowspan = 3
                cell.BorderWidth = 0.3
                grid.AddCell(cell)
                ' Row two has columns 0 and 10 taken by the row spans above, so its nine free
                ' slots get these three two-row-deep student cells, the five criteria and the
                ' total, in that order; this order, not the widths array, decides which heading
                ' sits over which column.
                Yazi = "SINIFI"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.Rowspan = 2
                cell.BorderWidth = 0.3
                grid.AddCell(cell)
                Yazi = "OKUL NO"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.Rowspan = 2
                cell.BorderWidth = 0.3
                grid.AddCell(cell)
                Yazi = "ADI SOYADI"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.Rowspan = 2
                cell.BorderWidth = 0.3
                grid.AddCell(cell)

                Yazi = "Konuya hakimiyet"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.BorderWidth = 0.3
                ' A 90-degree rotation makes the long criterion labels run vertically inside their
                ' narrow 1/15 columns; each cell grows taller than Satir as its text needs.
                cell.Rotation = 90
                grid.AddCell(cell)

                Yazi = "Jest, mimik, vurgu, tonlama, diksiyon"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.BorderWidth = 0.3
                cell.Rotation = 90
                grid.AddCell(cell)

                Yazi = "Konuya uygun örneklerle destekleme"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.BorderWidth = 0.3
                cell.Rotation = 90
                grid.AddCell(cell)
                Yazi = "Süreyi verimli Kullanabilme"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.BorderWidth = 0.3
                cell.Rotation = 90
                grid.AddCell(cell)
                Yazi = "Etkileyici anlatım"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.BorderWidth = 0.3
                cell.Rotation = 90
                grid.AddCell(cell)


                Yazi = "TOPLAM PUAN"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = Satir
                cell.BorderWidth = 0.3
                grid.AddCell(cell)

                ' On row three, columns 0 and 10 and columns 1 to 3 are still covered by row
                ' spans, leaving exactly six free slots (the five criteria and the total). Filling
                ' them completes the row, because iTextSharp does not render an incomplete last
                ' row.
                For ii = 1 To 6
                    Yazi = ""
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.MinimumHeight = Satir
                    cell.BorderWidth = 0.3
                    grid.AddCell(cell)
                Next
                raporum.Add(grid)

                '-------------------------------------------------------------------------------
                grid = New PdfPTable(colcount)
                grid.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                grid.LockedWidth = True
                grid.SpacingBefore = 3
                grid.SetWidths(headerwidth1)
                ' One PDF row is written per grid row in display order; with no rows this table is
                ' added empty and only the header and signature block appear.
                For i = 0 To GridÖgrenciler.Rows.Count - 1
                    ' Appending "" turns an empty cell value (Nothing or DBNull) into an empty
                    ' string, so ToString and the Phrase always get text; grid cells 0 to 3 must
                    ' hold the sequence number, school number, class and name, in the same order
                    ' as the columns.
                    Yazi = GridÖgrenciler.Rows(i).Cells(0).Value & ""
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.MinimumHeight = Satir
                    cell.BorderWidth = 0.3
                    grid.AddCell(cell)
                    Yazi = GridÖgrenciler.Rows(i).Cells(1).Value & ""
                    ' The second column uses the smaller Font7, unlike the other student cells.
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font7))
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.MinimumHeight = Satir
                    cell.BorderWidth = 0.3
                    grid.AddCell(cell)
                    Yazi = GridÖgrenciler.Rows(i).Cells(2).Value & ""
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.MinimumHeight = Satir
                    cell.BorderWidth = 0.3
                    grid.AddCell(cell)
                    Yazi = GridÖgrenciler.Rows(i).Cells(3).Value & ""
                    cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.MinimumHeight = Satir
                    cell.BorderWidth = 0.3
                    grid.AddCell(cell)

                    ' Four data cells plus seven blanks make the eleven columns of a row: the five
                    ' criteria, the total and the remarks column are left empty to be filled in by
                    ' hand.
                    For ii = 1 To 7
                        Yazi = ""
                        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                        cell.HorizontalAlignment = Element.ALIGN_LEFT
                        cell.VerticalAlignment = Element.ALIGN_MIDDLE
                        cell.MinimumHeight = Satir
                        cell.BorderWidth = 0.3
                        grid.AddCell(cell)
                    Next

                Next


                raporum.Add(grid)
                '------------------------------------------------------------------------------------KOMİSYON_UYELERI

                colcount = 3
                grid = New PdfPTable(colcount)
                grid.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
                grid.LockedWidth = True
                grid.SpacingBefore = 15


                Yazi = ""
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                ' A minimum height of 50 points leaves room for a handwritten signature above the
                ' dotted line.
                cell.MinimumHeight = 50
                cell.BorderWidth = 0
                grid.AddCell(cell)
                Yazi = ""
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = 50
                cell.BorderWidth = 0
                grid.AddCell(cell)
                ' The CR LF pair puts the title on its own line below the dotted signature line
                ' inside one cell.
                Yazi = "....................." + Chr(13) + Chr(10) + "KOMİSYON ÜYESİ"
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = 50
                cell.BorderWidth = 0
                grid.AddCell(cell)

                ' With Colspan 3 the note fills a whole row, so the three-column table still ends
                ' on a complete row.
                Yazi = "NOT: Bu çizelge, KONUŞMA sınavı esnasında, her komisyon üyesi tarafından ayrı ayrı doldurulur."
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                cell.Colspan = 3
                cell.HorizontalAlignment = Element.ALIGN_LEFT
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = 10
                cell.BorderWidth = 0
                grid.AddCell(cell)

                raporum.Add(grid)
                '----------------------------------------------------------------------------------------------------
                raporum.NewPage()
            Next
        End If

    End Sub


End Class
