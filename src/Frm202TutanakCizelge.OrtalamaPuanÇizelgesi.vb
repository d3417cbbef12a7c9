' Writes a one-page average-score sheet into the shared iTextSharp document raporum, for exam
' types that include an oral, listening or speaking part. The flow runs as follows: a title table,
' then a label/value info table, then a 10-column two-row header. Next come one row per student
' from GridÖgrenciler, where the six score and remark columns are left blank to be filled in by
' hand. Last are a footnote giving the weighting percentages and a signature row built from
' GridÜye, before a page break. The text cells share the Yazi field and the form's Font6 to
' Font16b fonts, and raporum must already be open because every table is added to it directly.
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Frm202TutanakCizelge
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing; all output is appended to raporum, so callers get consecutive sheets by
    ''' calling it repeatedly on the same open document.
    ''' </summary>
    Public Sub PDFOrtalamaPuanCiçelgesi()
        ' Runs before the exam-type check, so it executes even when the method then exits without
        ' drawing anything.
        DersÜyeAl()
        ' Exact, case-sensitive comparison against six values; an exam type of just "YAZILI" or
        ' any other spelling leaves through the Else branch, so no page and no page break are
        ' produced.
        If SınavTürü = "SÖZLÜ" Or SınavTürü = "DİNLEME" Or SınavTürü = "KONUŞMA" Or
            SınavTürü = "DİNLEME-KONUŞMA" Or SınavTürü = "YAZILI-SÖZLÜ" Or SınavTürü = "YAZILI-DİNLEME-KONUŞMA" Then
        Else
            Exit Sub
        End If

        ' Weights for written, listening and speaking scores; they stay 0 when the course name
        ' contains neither marker, and the footnote then prints ": %0" three times.
        Dim rTanım09 As Integer = 0
        Dim rTanım10 As Integer = 0
        Dim rTanım11 As Integer = 0
        ' Sliding an 8-character Mid window over every position acts as a substring search; Mid
        ' near the end returns a shorter string, so no index error occurs. The first marker found
        ' wins, e.g. a course name containing "EDEBİYAT" gives 70/15/15. "YABANCI " needs the
        ' trailing space, so the word must be followed by another word.
        For i As Integer = 1 To Len(SınavSeviyeDers)
            If Mid(SınavSeviyeDers, i, 8) = "EDEBİYAT" Then
                rTanım09 = 70
                rTanım10 = 15
                rTanım11 = 15
                Exit For
            ElseIf Mid(SınavSeviyeDers, i, 8) = "YABANCI " Then
                rTanım09 = 50
                rTanım10 = 25
                rTanım11 = 25
                Exit For
            End If
        Next
        ' Base row height in points; info rows use half of it (10) and the DİNLEME/KONUŞMA
        ' sub-headers use one and a half times it (30).
        Dim rSatirYuk As Integer = 20

        Dim tabloW As Integer
        Dim ilkGenislik As Single()
        Dim ikGenislik As Single()
        Dim ucGenislik As Single()
        Dim pdfTabloW As PdfPTable
        Dim pdfHucre As PdfPCell

        ' Borderless single-cell title table. TotalWidth is the usable page width between margins,
        ' and LockedWidth makes iTextSharp honour that absolute width instead of a percentage;
        ' every later table repeats this so all edges line up.
        pdfTabloW = New PdfPTable(1)
        pdfTabloW.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        pdfTabloW.LockedWidth = True
        pdfHucre = New PdfPCell(New Phrase("O R T A L A M A   P U A N   /   N O T   Ç İ Z E L G E S İ", Font16b))
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)
        raporum.Add(pdfTabloW)

        tabloW = 2
        pdfTabloW = New PdfPTable(tabloW)
        pdfTabloW.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        pdfTabloW.SpacingBefore = 15
        pdfTabloW.LockedWidth = True
        ' The label column takes 1/6 of the width and the value column 5/6.
        ilkGenislik = New Single() {1.0F, 5.0F}
        pdfTabloW.SetWidths(ilkGenislik)

        ' Cells fill left to right, so each label/value pair forms one row; eight cells make four
        ' rows, and an odd count would leave the last row incomplete and not rendered.
        Yazi = "Okul Adı :"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk / 2
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        Yazi = KurumOkulAdı
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk / 2
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "Öğretim Yılı - Dönem :"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk / 2
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        Yazi = KurumÖgretimYılı & " - " & KurumDönem
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk / 2
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "Dersin Adı :"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk / 2
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        Yazi = SınavSeviyeDers
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk / 2
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "Sınav Tarihi / Saati :"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk / 2
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        Yazi = SınavTarihi & " / " & SınavSaati
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk / 2
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)
        raporum.Add(pdfTabloW)

        ' Relative widths sum to 162, so e.g. the first column gets 10/162 of the table width and
        ' each score column 13/162. The same array is reused for the data table so its columns sit
        ' exactly under these headers.
        tabloW = 10
        pdfTabloW = New PdfPTable(tabloW)
        pdfTabloW.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        pdfTabloW.SpacingBefore = 15
        pdfTabloW.LockedWidth = True
        ikGenislik = New Single() {10.0F, 20.0F, 10.0F, 25.0F, 13.0F, 13.0F, 13.0F, 13.0F, 25.0F, 20.0F}
        pdfTabloW.SetWidths(ikGenislik)

        ' First header row: 1 (rowspan 2) + 3 + 3 + 2 + 1 (rowspan 2) = 10 columns. The second row
        ' then only has the 8 columns not taken by the two rowspans. The AddCell order below must
        ' follow this layout exactly, or captions shift into the wrong columns.
        Yazi = "SIRA NO"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk
        pdfHucre.Rowspan = 2
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "ÖĞRENCİNİN"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk
        pdfHucre.Colspan = 3
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "SINAV PUANLARI"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk
        pdfHucre.Colspan = 3
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "SINAV PUANLARININ ORTALAMASI"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk
        pdfHucre.Colspan = 2
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "AÇIKLAMA"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk
        pdfHucre.Rowspan = 2
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)

        ' Second header row, filling columns 1 to 8: three student columns under ÖĞRENCİNİN, three
        ' score columns under SINAV PUANLARI, and two under the average.
        Yazi = "SINIFI"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "OKUL NO"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "ADI SOYADI"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)

        ' The score captions use the smaller Font7b so they fit the narrow 13-unit columns.
        Yazi = "YAZILI"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "DİNLEME"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        ' A row is as tall as its tallest cell, so this 30-point minimum raises the whole second
        ' header row, not only this cell.
        pdfHucre.MinimumHeight = rSatirYuk * 3 / 2
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "KONUŞMA"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk * 3 / 2
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "PUANI"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "YAZIYLA"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
        pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
        pdfHucre.MinimumHeight = rSatirYuk
        pdfHucre.BorderWidth = 0.3
        pdfTabloW.AddCell(pdfHucre)
        raporum.Add(pdfTabloW)

        ' A separate table that reuses tabloW (still 10) and ikGenislik, so the student rows align
        ' with the header. SpacingBefore 3 keeps them visually attached to it.
        pdfTabloW = New PdfPTable(tabloW)
        pdfTabloW.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        pdfTabloW.LockedWidth = True
        pdfTabloW.SpacingBefore = 3
        pdfTabloW.SetWidths(ikGenislik)
        ' Each grid row adds 4 data cells plus 6 blanks, exactly 10, so every student completes
        ' one table row. Grid cells 0 to 3 land under SIRA NO, SINIFI, OKUL NO and ADI SOYADI.
        For r As Integer = 0 To GridÖgrenciler.Rows.Count - 1
            ' Concatenating with "" turns a Nothing cell value into an empty string, so the Phrase
            ' always receives text.
            Yazi = GridÖgrenciler.Rows(r).Cells(0).Value & ""
            pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7))
            pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
            pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
            pdfHucre.MinimumHeight = rSatirYuk
            pdfHucre.BorderWidth = 0.3
            pdfTabloW.AddCell(pdfHucre)

            Yazi = GridÖgrenciler.Rows(r).Cells(1).Value & ""
            ' The second grid cell uses the smaller Font6, unlike the other three data cells.
            pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font6))
            pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
            pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
            pdfHucre.MinimumHeight = rSatirYuk
            pdfHucre.BorderWidth = 0.3
            pdfTabloW.AddCell(pdfHucre)

            Yazi = GridÖgrenciler.Rows(r).Cells(2).Value & ""
            pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7))
            pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
            pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
            pdfHucre.MinimumHeight = rSatirYuk
            pdfHucre.BorderWidth = 0.3
            pdfTabloW.AddCell(pdfHucre)

            Yazi = GridÖgrenciler.Rows(r).Cells(3).Value & ""
            pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7))
            pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
            pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
            pdfHucre.MinimumHeight = rSatirYuk
            pdfHucre.BorderWidth = 0.3
            pdfTabloW.AddCell(pdfHucre)

            ' Six empty cells cover YAZILI, DİNLEME, KONUŞMA, PUANI, YAZIYLA and AÇIKLAMA, leaving
            ' bordered boxes to be filled in by hand.
            For k As Integer = 1 To 6
                Yazi = ""
                pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7))
                pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
                pdfHucre.VerticalAlignment = Element.ALIGN_MIDDLE
                pdfHucre.MinimumHeight = rSatirYuk
                pdfHucre.BorderWidth = 0.3
                pdfTabloW.AddCell(pdfHucre)
            Next
        Next
        raporum.Add(pdfTabloW)

        ' Footnote table with a 1:8 column ratio. Its first cell spans both columns, and then
        ' three label/percentage pairs follow, each pair forming one row.
        pdfTabloW = New PdfPTable(2)
        pdfTabloW.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        pdfTabloW.LockedWidth = True
        pdfTabloW.SpacingBefore = 2
        ucGenislik = New Single() {1.0F, 8.0F}
        pdfTabloW.SetWidths(ucGenislik)
        Yazi = "NOT: Sınav puanlarının ortalamaya dahil edilen yüzdelik oranları aşağıdaki gibidir. "
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7b)) 'not aciklaması
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_BOTTOM
        pdfHucre.MinimumHeight = 12
        pdfHucre.Colspan = 2
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "   Yazılı Sınav"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7b)) 'sınav turu
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_BOTTOM
        pdfHucre.MinimumHeight = 12
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        ' Prints the weight chosen by the course-name scan, e.g. ": %70" for a literature course
        ' or ": %50" for a foreign-language course.
        Yazi = ": %" & rTanım09
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7b)) 'yazılı yüzdelik
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_BOTTOM
        pdfHucre.MinimumHeight = 12
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "   Dinleme Sınavı"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7b)) 'sınav turu
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_BOTTOM
        pdfHucre.MinimumHeight = 12
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        Yazi = ": %" & rTanım10
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7b)) 'dinleme yüzdelik
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_BOTTOM
        pdfHucre.MinimumHeight = 12
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        Yazi = "   Konuşma Sınavı"
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7b)) 'sınav turu
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_BOTTOM
        pdfHucre.MinimumHeight = 12
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)

        Yazi = ": %" & rTanım11
        pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font7b)) 'konuşma yüzdelik
        pdfHucre.HorizontalAlignment = Element.ALIGN_LEFT
        pdfHucre.VerticalAlignment = Element.ALIGN_BOTTOM
        pdfHucre.MinimumHeight = 12
        pdfHucre.BorderWidth = 0
        pdfTabloW.AddCell(pdfHucre)
        raporum.Add(pdfTabloW)

        'imza için komisyon üyeleri yazılıyor
        tabloW = GridÜye.Rows.Count
        ' Forces at least three signature columns. With one member, the row shows that member and
        ' two dotted placeholders; with five members, it has five columns and no placeholders.
        If GridÜye.Rows.Count < 3 Then tabloW = 3
        If tabloW > 0 Then
            pdfTabloW = New PdfPTable(tabloW)
            pdfTabloW.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
            pdfTabloW.LockedWidth = True
            pdfTabloW.SpacingBefore = 15
            ' Indices past the last grid row produce a placeholder signature line; the others take
            ' two lines from grid cells 1 and 2 of that member.
            For sü As Integer = 0 To tabloW - 1
                If sü > GridÜye.Rows.Count - 1 Then
                    Yazi = "....................." & vbCrLf & "KOMİSYON ÜYESİ"
                Else
                    Yazi = GridÜye.Rows(sü).Cells(1).Value & vbCrLf & GridÜye.Rows(sü).Cells(2).Value & ""
                End If
                pdfHucre = New PdfPCell(New Phrase(Yazi.ToString, Font8i))
                pdfHucre.HorizontalAlignment = Element.ALIGN_CENTER
                pdfHucre.VerticalAlignment = Element.ALIGN_BOTTOM
                ' The 50-point minimum height with bottom alignment leaves blank space above each
                ' name for a handwritten signature.
                pdfHucre.MinimumHeight = 50
                pdfHucre.BorderWidth = 0
                pdfTabloW.AddCell(pdfHucre)
            Next
            raporum.Add(pdfTabloW)
        End If

        ' Ends the sheet so the next content added to raporum starts on a fresh page; this is only
        ' reached when the exam-type check passed.
        raporum.NewPage()
    End Sub

End Class
