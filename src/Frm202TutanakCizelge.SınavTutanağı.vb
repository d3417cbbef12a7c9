' Adds an exam record form to the shared PDF document raporum by appending a series of iTextSharp
' tables, then starting a new page. Each table is built the same way: a new PdfPTable is set to
' the page's usable width, and cells are filled one at a time through the shared Yazi and cell
' variables. The tables follow each other in a fixed order: an institution title, the exam
' definition, the preparation times, a signature row, the start and attendance figures, a second
' signature row, the first review figures and a third signature row. The title and definition text
' comes from form-level values such as KurumBaşlık, SınavAdı and SınavTarihi. The three signature
' rows are built from the rows of GridÜye.
Imports iTextSharp.text.pdf
Imports iTextSharp.text

Partial Public Class Frm202TutanakCizelge
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one full exam record into raporum. The caller must already have an open document,
    ''' because every table goes straight into raporum through Add.
    ''' </summary>
    Sub PDFsinavTutanagi()

        ' Runs before any content is added. The three signature blocks later read GridÜye's row
        ' count and its cells 1 and 2, so those rows must be in place by the time the first
        ' signature table is built.
        Call DersÜyeAl()

        Dim KurumAdı As String
        KurumAdı = KurumBaşlık

        Dim tablom As PdfPTable
        ' A one-column table whose fixed width is the page width minus both margins. For example,
        ' a 595 pt wide page with 36 pt margins gives 523 pt. LockedWidth makes iTextSharp use
        ' this TotalWidth instead of its percentage width.
        tablom = New PdfPTable(1)
        tablom.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        tablom.LockedWidth = True

        ' 1.satır
        cell = New PdfPCell(New Phrase(KurumAdı, Font8b))
        ' The title cells have no border, so the institution name and the heading read as free
        ' text above the bordered tables.
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0
        tablom.AddCell(cell)

        cell = New PdfPCell(New Phrase("SINAV TUTANAĞI", Font16b))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        ' The larger minimum height gives the 16 pt heading more vertical room than the 8 pt
        ' institution line above it.
        cell.MinimumHeight = 30
        cell.BorderWidth = 0
        tablom.AddCell(cell)
        raporum.Add(tablom)

        Dim sutun As Integer
        sutun = 4
        ' Four equal columns. Cells fill left to right and wrap row by row, so the order of the
        ' AddCell calls below decides where each label and value lands.
        tablom = New PdfPTable(sutun)
        tablom.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        tablom.SpacingBefore = 15
        tablom.LockedWidth = True
        ' Relative widths, so {1,1,1,1} gives each column a quarter of the locked width.
        Dim kolonGenislik() As Single = {1, 1, 1, 1}
        tablom.SetWidths(kolonGenislik)

        Yazi = "SINAVIN TANIMI"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        ' Spanning all four columns makes the section title a full row on its own. The next four
        ' cells then form the label row, and the four after them form the value row in the same
        ' column order.
        cell.Colspan = 4
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = "ÖĞRETİM YILI / DÖNEMİ"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = "SINAV ADI - DÖNEM"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = "DERS ADI"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = "SINAV TARİHİ"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' The value row is taller (50) than the label row (25). The year and the term are stacked
        ' on two lines with vbCrLf under the first label.
        Yazi = KurumÖgretimYılı & vbCrLf & KurumDönem
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 50
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' KurumDönem is used in both the first and the second value cell, so both columns show the
        ' same term text.
        Yazi = SınavAdı & " - " & KurumDönem
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 50
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' Puts the exam type in brackets after the level and course text. Level text "A" and type
        ' "B" print as "A (B)".
        Yazi = SınavSeviyeDers & " (" & SınavTürü & ")"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 50
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = SınavTarihi
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 50
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        raporum.Add(tablom)

        sutun = 3
        ' Three columns in ratio 1:2:1. On a 523 pt width that is about 130.75, 261.5 and 130.75
        ' pt: a heading column, a wide label column and a narrow value column.
        tablom = New PdfPTable(sutun)
        tablom.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        tablom.SpacingBefore = 10

        tablom.LockedWidth = True
        Dim kolongenisi() As Single = {1, 2, 1}
        tablom.SetWidths(kolongenisi)

        ' ilk satır
        Yazi = "SINAVIN HAZIRLIĞI"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 50
        ' Rowspan 2 keeps this heading in the first column of both preparation rows. That is why
        ' each of the next two rows adds only a label and a value cell.
        cell.Rowspan = 2
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = "Sınav Komisyonunun toplandığı saat"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        ' This label asks for 30 while its value cell asks for 25. A row takes the height of its
        ' tallest cell, so this row is at least 30 high.
        cell.MinimumHeight = 30
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        ' An empty Phrase gives a blank bordered box of the minimum height beside the label.
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' ikinci satır
        Yazi = "Soruların ve Cavap Anahtarının hazırlanarak sınav başlama durumuna gelindiği saat"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' 3.satır
        Yazi = "1) Sınav Komisyonu, sınav saatinden 2 saat önce toplanarak ekteki soruları ve cevap anahtarını hazırlamıştır."
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        ' The rowspan from the heading ends after two rows. Each numbered statement can therefore
        ' take all three columns, without borders, as a plain paragraph line.
        cell.Colspan = 3
        cell.BorderWidth = 0
        tablom.AddCell(cell)

        Yazi = "2) Sınav Soru ve Cevap Anahtarı imzalanıp onaylandıktan sonra birinci nüshaları sınav komisyon başkanlığına teslim edilmiştir."
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.Colspan = 3
        cell.BorderWidth = 0
        tablom.AddCell(cell)

        raporum.Add(tablom)

        ' imzalar
        sutun = GridÜye.Rows.Count
        If GridÜye.Rows.Count < 3 Then sutun = 3

        If sutun > 0 Then
            tablom = New PdfPTable(sutun)
            ' LockedWidth is left unset on this table, so iTextSharp sizes it by its width
            ' percentage rather than by TotalWidth. No widths are set either, so the columns share
            ' that width equally.
            tablom.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
            tablom.SpacingBefore = 15
            For j = 0 To sutun - 1
                ' Columns past the last grid row receive a dotted line with a generic member
                ' caption instead of grid data.
                If j > GridÜye.Rows.Count - 1 Then
                    Yazi = "....................." & vbCrLf & "KOMİSYON ÜYESİ"
                Else
                    ' Joins cell 1 and cell 2 of grid row j on two lines. VB's & treats a Nothing
                    ' cell value as an empty string, so an empty cell prints as a blank line
                    ' rather than failing.
                    Yazi = GridÜye.Rows(j).Cells(1).Value & vbCrLf & GridÜye.Rows(j).Cells(2).Value & ""
                End If
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                ' Bottom alignment within the 50 pt minimum height leaves empty space above the
                ' name, with no border, for a handwritten signature.
                cell.VerticalAlignment = Element.ALIGN_BOTTOM
                cell.MinimumHeight = 50
                cell.BorderWidth = 0
                tablom.AddCell(cell)

            Next
            raporum.Add(tablom)
        End If


        sutun = 3
        ' Same 1:2:1 layout as the preparation table, with a heading column, labels and values.
        tablom = New PdfPTable(sutun)
        tablom.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        tablom.SpacingBefore = 10

        tablom.LockedWidth = True
        Dim kolonGenisX() As Single = {1, 2, 1}
        tablom.SetWidths(kolonGenisX)

        ' ilk satır
        Yazi = "SINAVA BAŞLAMA" + Chr(13) + Chr(10) +
               Chr(13) + Chr(10) +
               "KATILMA" + Chr(13) + Chr(10) +
               Chr(13) + Chr(10) +
               "SINAV NOTU"
        ' The heading is three words separated by blank lines. Rowspan 7 matches the seven
        ' label/value rows added after it, so every one of those rows adds exactly two cells.
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        ' The 40 pt minimum matters little here, because the spanned cell is stretched over the
        ' combined height of the seven 25 pt rows.
        cell.MinimumHeight = 40
        cell.Rowspan = 7
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = "Sınavın başladığı saat"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' The exam time is the only value filled in within this section. The counts, the end time
        ' and the review date below are left as empty boxes.
        Yazi = SınavSaati
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' 2.satır
        Yazi = "Sınava katılan öğrenci sayısı"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' 3.satır
        Yazi = "Sınava katılmayan öğrenci sayısı"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' dördüncü satır
        Yazi = "Toplam öğrenci sayısı"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' beşinci satır
        Yazi = "Kullanılan sınav kağıdı sayısı"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' altıncı satır
        Yazi = "Sınavın sona erdiği saat"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' yedinci satır
        Yazi = "Birinci incelemenin yapılacağı tarih"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' Adding the table here places the attendance section before the second signature row.
        raporum.Add(tablom)

        ' Same signature layout as after the preparation section, again with at least three
        ' columns. It is rebuilt from GridÜye so it shows the current rows.
        sutun = GridÜye.Rows.Count
        If GridÜye.Rows.Count < 3 Then sutun = 3
        If sutun > 0 Then
            tablom = New PdfPTable(sutun)
            tablom.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
            tablom.SpacingBefore = 15
            For j = 0 To sutun - 1
                If j > GridÜye.Rows.Count - 1 Then
                    Yazi = "....................." & vbCrLf & "KOMİSYON ÜYESİ"
                Else
                    Yazi = GridÜye.Rows(j).Cells(1).Value & vbCrLf & GridÜye.Rows(j).Cells(2).Value & ""
                End If
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_BOTTOM
                cell.MinimumHeight = 50
                cell.BorderWidth = 0
                tablom.AddCell(cell)

            Next
            raporum.Add(tablom)
        End If


        sutun = 3
        ' The first review section uses the same 1:2:1 column ratio, so its columns line up with
        ' the two sections above.
        tablom = New PdfPTable(sutun)
        tablom.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        tablom.SpacingBefore = 10

        tablom.LockedWidth = True
        Dim kolonGeniSY() As Single = {1, 2, 1}
        tablom.SetWidths(kolonGeniSY)

        ' ilk satır
        Yazi = "1. İNCELEME"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8b))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        ' Rowspan 5 covers the five rows that follow: the date, the passed count, the failed
        ' count, the total, and the second review date and time.
        cell.Rowspan = 5
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = "1. İncelemenin yapıldığı tarih"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' 2.satır
        Yazi = "1. İncelemede başarılı olan öğrenci sayısı"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' 3.satır
        Yazi = "1. İncelemede başarısız olan öğrenci sayısı"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' dördüncü satır
        Yazi = "TOPLAM"
        ' The TOTAL label uses the regular font like the other labels. Its value cell is left
        ' blank like the rest of this section.
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' beşinci satır
        Yazi = "2. İncelemenin yapıldığı tarih - saat"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        Yazi = ""
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        tablom.AddCell(cell)

        ' The review table is added before the last signature row, so the signatures follow the
        ' review figures.
        raporum.Add(tablom)

        ' Third copy of the signature row, closing the review section with the same member columns
        ' and placeholders.
        sutun = GridÜye.Rows.Count
        If GridÜye.Rows.Count < 3 Then sutun = 3
        If sutun > 0 Then
            tablom = New PdfPTable(sutun)
            tablom.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
            tablom.SpacingBefore = 15
            For j = 0 To sutun - 1
                If j > GridÜye.Rows.Count - 1 Then
                    Yazi = "....................." & vbCrLf & "KOMİSYON ÜYESİ"
                Else
                    Yazi = GridÜye.Rows(j).Cells(1).Value & vbCrLf & GridÜye.Rows(j).Cells(2).Value & ""
                End If
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_BOTTOM
                cell.MinimumHeight = 50
                cell.BorderWidth = 0
                tablom.AddCell(cell)

            Next
            raporum.Add(tablom)
        End If

        ' Ends the page so that any content added to raporum after this record starts on a fresh
        ' page. Each call therefore ends its record with a page break.
        raporum.NewPage()

    End Sub

End Class
