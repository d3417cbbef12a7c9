' Writes one exam paper-usage record into the shared PDF document raporum by adding five
' iTextSharp tables in order: a title band, a label/value block for school, term, course and exam
' time, a two-row eight-column header, a body with one row per GridÖgrenciler row, and a signature
' block built from GridÜye. All of them share the form-level raporum, the fonts and the scratch
' string Yazi, and each table is sized from the page width minus both margins. raporum has to be
' open before the call, since every step ends in raporum.Add. The method closes with NewPage, so
' each call fills its own page run.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Partial Public Class Frm202TutanakCizelge
    Inherits System.Windows.Forms.Form

    Public Sub PDFSarfTutanak()
        ' Runs before any table is built, so anything it sets on the form is in place when the
        ' exam fields are read below.
        DersGözcüAl()

        ' Base cell height in points: header and student rows use 20, and the info block uses Adet
        ' / 2, which is 10.
        Dim Adet As Integer = 20
        Dim PdfTablo As PdfPTable

        'Rapor Başlığı
        PdfTablo = New PdfPTable(1)
        ' Usable line width, e.g. a 595-point page with 36-point margins on each side gives 523
        ' points for the table.
        PdfTablo.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        ' With LockedWidth set, iTextSharp lays the table out at TotalWidth instead of its default
        ' width percentage; every later table repeats this pair so all blocks line up edge to
        ' edge.
        PdfTablo.LockedWidth = True

        Dim Hücre As PdfPCell
        Hücre = New PdfPCell(New Phrase("K A Ğ I T     S A R F     T U T A N A Ğ I", Font16b))
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.HorizontalAlignment = Element.ALIGN_CENTER
        Hücre.BorderWidth = 0.3
        Hücre.MinimumHeight = 30
        Hücre.BackgroundColor = BaseColor.LightGray
        PdfTablo.AddCell(Hücre)
        raporum.Add(PdfTablo)

        'Okul Bilgileri Kısmı
        Dim sütünsay As Integer = 2
        PdfTablo = New PdfPTable(sütünsay)
        PdfTablo.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        PdfTablo.SpacingBefore = 10
        PdfTablo.LockedWidth = True
        ' Dim x(1) in VB declares indices 0 to 1, so two widths; the 1:5 ratio on a 523-point line
        ' gives about 87 points for labels and 436 for values.
        Dim sütunoranı(1) As Single
        sütunoranı(0) = 1
        sütunoranı(1) = 5
        PdfTablo.SetWidths(sütunoranı)

        ' Cells go in label, value pairs because a two-column PdfPTable fills left to right and
        ' wraps every two cells; dropping one cell would shift all later labels into the value
        ' column.
        Yazi = "Okul Adı :"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_LEFT
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        ' VB's / yields a Double, here 10.0, which converts to the Single the property expects.
        Hücre.MinimumHeight = Adet / 2
        Hücre.BorderWidth = 0
        PdfTablo.AddCell(Hücre)

        Yazi = merlifmodul.KurumOkulAdı
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8))
        Hücre.HorizontalAlignment = Element.ALIGN_LEFT
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet / 2
        Hücre.BorderWidth = 0
        PdfTablo.AddCell(Hücre)

        Yazi = "Öğretim Yılı - Dönem :"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_LEFT
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet / 2
        Hücre.BorderWidth = 0
        PdfTablo.AddCell(Hücre)

        ' The & operator turns a Nothing field into an empty string, so a missing year or term
        ' still prints the separator rather than failing.
        Yazi = merlifmodul.KurumÖgretimYılı & " - " & merlifmodul.KurumDönem
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8))
        Hücre.HorizontalAlignment = Element.ALIGN_LEFT
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet / 2
        Hücre.BorderWidth = 0
        PdfTablo.AddCell(Hücre)

        Yazi = "Dersin Adı :"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_LEFT
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet / 2
        Hücre.BorderWidth = 0
        PdfTablo.AddCell(Hücre)

        Yazi = SınavSeviyeDers & " (" & SınavTürü & ")"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8))
        Hücre.HorizontalAlignment = Element.ALIGN_LEFT
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet / 2
        Hücre.BorderWidth = 0
        PdfTablo.AddCell(Hücre)

        Yazi = "Sınav Tarihi / Saati :"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_LEFT
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet / 2
        Hücre.BorderWidth = 0
        PdfTablo.AddCell(Hücre)

        Yazi = SınavTarihi & " / " & SınavSaati
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8))
        Hücre.HorizontalAlignment = Element.ALIGN_LEFT
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet / 2
        Hücre.BorderWidth = 0
        PdfTablo.AddCell(Hücre)

        raporum.Add(PdfTablo)

        'Tablo Başlıkları
        sütünsay = 8
        PdfTablo = New PdfPTable(sütünsay)
        PdfTablo.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        PdfTablo.SpacingBefore = 10
        PdfTablo.LockedWidth = True
        ' Eight weights summing to 14; on a 523-point line one unit is about 37 points, so ADI
        ' SOYADI at 3 units gets about 112.
        Dim sütünoran(7) As Single
        sütünoran(0) = 1
        sütünoran(1) = 2
        sütünoran(2) = 1
        sütünoran(3) = 3
        sütünoran(4) = 1
        sütünoran(5) = 2
        sütünoran(6) = 2
        sütünoran(7) = 2
        PdfTablo.SetWidths(sütünoran)

        ' SIRA NO, İMZA and AÇIKLAMA span two rows, while ÖĞRENCİNİN spans three columns and the
        ' paper count spans two, so the first header row covers 1+3+2+1+1 = 8 columns.
        Yazi = "SIRA NO"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_CENTER
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet
        Hücre.Rowspan = 2
        Hücre.BorderWidth = 0.3
        Hücre.BackgroundColor = iTextSharp.text.BaseColor.LightGray
        PdfTablo.AddCell(Hücre)

        Yazi = "ÖĞRENCİNİN"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_CENTER
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet
        Hücre.Colspan = 3
        Hücre.BorderWidth = 0.3
        Hücre.BackgroundColor = iTextSharp.text.BaseColor.LightGray
        PdfTablo.AddCell(Hücre)

        Yazi = "KULLANILAN KAĞIT SAYISI"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_CENTER
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet
        Hücre.Colspan = 2
        Hücre.BorderWidth = 0.3
        Hücre.BackgroundColor = iTextSharp.text.BaseColor.LightGray
        PdfTablo.AddCell(Hücre)

        Yazi = "İMZA"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_CENTER
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet
        Hücre.Rowspan = 2
        Hücre.BorderWidth = 0.3
        Hücre.BackgroundColor = iTextSharp.text.BaseColor.LightGray
        PdfTablo.AddCell(Hücre)

        Yazi = "AÇIKLAMA"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_CENTER
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet
        Hücre.Rowspan = 2
        Hücre.BorderWidth = 0.3
        Hücre.BackgroundColor = iTextSharp.text.BaseColor.LightGray

        PdfTablo.AddCell(Hücre)

        ' The five second-row cells fill only columns 1 to 5, because columns 0, 6 and 7 are
        ' already taken by the row-spanning cells above; their order must match the column order
        ' under the grouped headings.
        Yazi = "SINIFI"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_CENTER
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet
        Hücre.BorderWidth = 0.3
        Hücre.BackgroundColor = iTextSharp.text.BaseColor.LightGray
        PdfTablo.AddCell(Hücre)

        Yazi = "OKUL NO"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_CENTER
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet
        Hücre.BorderWidth = 0.3
        Hücre.BackgroundColor = iTextSharp.text.BaseColor.LightGray
        PdfTablo.AddCell(Hücre)

        Yazi = "ADI SOYADI"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_CENTER
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet
        Hücre.BorderWidth = 0.3
        Hücre.BackgroundColor = iTextSharp.text.BaseColor.LightGray
        PdfTablo.AddCell(Hücre)

        Yazi = "RAKAMLA"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_CENTER
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet
        Hücre.BorderWidth = 0.3
        Hücre.BackgroundColor = iTextSharp.text.BaseColor.LightGray
        PdfTablo.AddCell(Hücre)

        Yazi = "YAZIYLA"
        Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8b))
        Hücre.HorizontalAlignment = Element.ALIGN_CENTER
        Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hücre.MinimumHeight = Adet
        Hücre.BorderWidth = 0.3
        Hücre.BackgroundColor = iTextSharp.text.BaseColor.LightGray
        PdfTablo.AddCell(Hücre)
        raporum.Add(PdfTablo)

        'TABLO ÖĞRENCİ SAYISI KADAR DÖNECEK
        PdfTablo = New PdfPTable(sütünsay)
        ' The body is a separate table but reuses sütünsay (still 8) and the same sütünoran
        ' weights, which keeps its columns under the header columns.
        PdfTablo.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        PdfTablo.LockedWidth = True
        PdfTablo.SpacingBefore = 3
        PdfTablo.SetWidths(sütünoran)

        ' One body row per grid row; an empty grid adds no rows, leaving only the headers.
        For i = 0 To GridÖgrenciler.Rows.Count - 1
            ' Grid cells 0 to 3 map by position to SIRA NO, SINIFI, OKUL NO and ADI SOYADI;
            ' appending "" turns a Nothing value into an empty string before ToString.
            Yazi = GridÖgrenciler.Rows(i).Cells(0).Value & ""
            Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8))
            Hücre.HorizontalAlignment = Element.ALIGN_LEFT
            Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
            Hücre.MinimumHeight = Adet
            Hücre.BorderWidth = 0.3
            PdfTablo.AddCell(Hücre)

            Yazi = GridÖgrenciler.Rows(i).Cells(1).Value & ""
            ' The class column alone uses the smaller Font7.
            Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font7))
            Hücre.HorizontalAlignment = Element.ALIGN_LEFT
            Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
            Hücre.MinimumHeight = Adet
            Hücre.BorderWidth = 0.3
            PdfTablo.AddCell(Hücre)

            Yazi = GridÖgrenciler.Rows(i).Cells(2).Value & ""
            Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8))
            Hücre.HorizontalAlignment = Element.ALIGN_LEFT
            Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
            Hücre.MinimumHeight = Adet
            Hücre.BorderWidth = 0.3
            PdfTablo.AddCell(Hücre)

            Yazi = GridÖgrenciler.Rows(i).Cells(3).Value & ""
            Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8))
            Hücre.HorizontalAlignment = Element.ALIGN_LEFT
            Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
            Hücre.MinimumHeight = Adet
            Hücre.BorderWidth = 0.3
            PdfTablo.AddCell(Hücre)

            ' Four empty bordered cells close the row under RAKAMLA, YAZIYLA, İMZA and AÇIKLAMA
            ' for handwriting; 4 data cells plus 4 blanks must equal 8, or every following row
            ' would start in the wrong column.
            For ij = 1 To 4
                Yazi = ""
                Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8))
                Hücre.HorizontalAlignment = Element.ALIGN_LEFT
                Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                Hücre.MinimumHeight = Adet
                Hücre.BorderWidth = 0.3
                PdfTablo.AddCell(Hücre)
            Next

        Next
        raporum.Add(PdfTablo)

        'SON DURUM GÖREVLİ BİLGİLERİNİN YAZILMASI
        sütünsay = GridÜye.Rows.Count
        If GridÜye.Rows.Count < 4 Then sütünsay = 4
        ' After the minimum above, sütünsay is at least 4 at this point.
        If sütünsay > 0 Then
            PdfTablo = New PdfPTable(sütünsay)
            PdfTablo.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
            PdfTablo.LockedWidth = True
            PdfTablo.SpacingBefore = 15

            ' The fill-in sentence spans all columns through Colspan so it forms its own
            ' full-width first row above the signatures.
            Yazi = "Yapılan sınava (..........) .............................................. öğrenci katılmış ve (..........) ...............................................  adet kağıt teslim alınmıştır."
            Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8i))
            Hücre.HorizontalAlignment = Element.ALIGN_LEFT
            Hücre.VerticalAlignment = Element.ALIGN_MIDDLE
            Hücre.MinimumHeight = 10
            Hücre.Colspan = sütünsay
            Hücre.BorderWidth = 0
            PdfTablo.AddCell(Hücre)

            For i = 0 To sütünsay - 1
                ' Columns past the last member row get a dotted line; for example two members give
                ' four columns, names in 0 and 1 and dots in 2 and 3. Member cells print grid cell
                ' 1 and cell 2 on separate lines.
                If i > GridÜye.Rows.Count - 1 Then
                    If i = sütünsay - 1 Then
                        Yazi = "....................."
                    Else
                        Yazi = "....................."
                    End If

                Else : Yazi = GridÜye.Rows(i).Cells(1).Value & vbNewLine & GridÜye.Rows(i).Cells(2).Value & ""
                End If

                Hücre = New PdfPCell(New Phrase(Yazi.ToString(), Font8i))
                Hücre.HorizontalAlignment = Element.ALIGN_CENTER
                ' Bottom alignment inside a 50-point minimum height leaves blank space above each
                ' name for a signature.
                Hücre.VerticalAlignment = Element.ALIGN_BOTTOM
                Hücre.MinimumHeight = 50
                Hücre.BorderWidth = 0
                PdfTablo.AddCell(Hücre)
            Next

            raporum.Add(PdfTablo)
        End If
        ' Forces a page break so whatever is added to raporum after this call starts on a fresh
        ' page.
        raporum.NewPage()
    End Sub

End Class
