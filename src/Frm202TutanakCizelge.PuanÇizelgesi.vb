' Lays out one exam score sheet as a PDF section with iTextSharp, adding each piece to the shared
' document raporum, and keeps column headers of two grids from showing a selection colour.
' PDFPuanCizelgesi adds, in order, a borderless title, a two-column block of school and exam
' details read from shared fields, a seven-column header, one row per student from GridÖgrenciler
' with three blank cells to fill by hand, and a row of committee names from GridÜye. Every cell's
' text passes through the shared field Yazi, and fonts come from shared Font fields. The method
' ends with a page break, so each call leaves its sheet on its own page.
Partial Public Class Frm202TutanakCizelge
    Inherits System.Windows.Forms.Form

    Sub PDFPuanCizelgesi()

        ' Called first, ahead of every read of the shared exam fields and grids below.
        DersÜyeAl()

        Dim RowHeight As Integer
        ' Minimum cell height in points for the grade tables; the detail rows use half of it, 20 /
        ' 2 = 10 points.
        RowHeight = 20

        Dim raporKolon As New iTextSharp.text.pdf.PdfPTable(1)
        ' With LockedWidth set, the table is fixed to the printable width, page width minus both
        ' margins: a 595-point page with 36-point margins gives 523 points. Every table below uses
        ' the same width so their edges line up.
        raporKolon.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        raporKolon.LockedWidth = True
        Dim raporSUTUN As iTextSharp.text.pdf.PdfPCell

        ' SAYFA BAŞLIĞI

        raporSUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("P U A N   /   N O T   Ç İ Z E L G E S İ", Font16b))
        raporSUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        raporSUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        raporSUTUN.BorderWidth = 0
        raporKolon.AddCell(raporSUTUN)
        ' A one-cell table lets the title span the full printable width and be centred without a
        ' border.
        raporum.Add(raporKolon)

        ' 1.KOLON BITTI

        Dim Colon As Integer
        Colon = 2

        ' ÖĞRETİM YILI DÖNEM ŞUBE DERS BİLGİLERİ Kolon SAYISI = 2

        Dim Rapor2Kolon As New iTextSharp.text.pdf.PdfPTable(Colon)
        Rapor2Kolon.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        Rapor2Kolon.SpacingBefore = 15
        Rapor2Kolon.LockedWidth = True
        Dim rapor2SUTUN As iTextSharp.text.pdf.PdfPCell

        ' Relative widths, 1 : 5 of the locked width, so with 523 points the labels get about 87
        ' and the values about 436.
        Dim widths1() As Single = {1, 5}
        Rapor2Kolon.SetWidths(widths1)

        ' SATIR 1

        Yazi = "Okul Adı :"
        rapor2SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        rapor2SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        rapor2SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        ' Each row is a bold label cell followed by a plain value cell; cells fill the two columns
        ' in the order they are added.
        rapor2SUTUN.MinimumHeight = RowHeight / 2
        rapor2SUTUN.BorderWidth = 0
        Rapor2Kolon.AddCell(rapor2SUTUN)

        Yazi = KurumOkulAdı
        rapor2SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8))
        rapor2SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        rapor2SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        rapor2SUTUN.MinimumHeight = RowHeight / 2
        rapor2SUTUN.BorderWidth = 0
        Rapor2Kolon.AddCell(rapor2SUTUN)

        ' SATIR 2

        Yazi = "Öğretim Yılı - Dönem :"
        rapor2SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        rapor2SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        rapor2SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        rapor2SUTUN.MinimumHeight = RowHeight / 2
        rapor2SUTUN.BorderWidth = 0
        Rapor2Kolon.AddCell(rapor2SUTUN)

        ' Plain concatenation, so an empty term still leaves the " - " separator.
        Yazi = KurumÖgretimYılı & " - " & KurumDönem
        rapor2SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8))
        rapor2SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        rapor2SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        rapor2SUTUN.MinimumHeight = RowHeight / 2
        rapor2SUTUN.BorderWidth = 0
        Rapor2Kolon.AddCell(rapor2SUTUN)

        ' SATIR 3

        Yazi = "Dersin Adı :"
        rapor2SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        rapor2SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        rapor2SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        rapor2SUTUN.MinimumHeight = RowHeight / 2
        rapor2SUTUN.BorderWidth = 0
        Rapor2Kolon.AddCell(rapor2SUTUN)

        ' Shows as the course followed by the exam type in parentheses.
        Yazi = SınavSeviyeDers & " (" & SınavTürü & ")"
        rapor2SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8))
        rapor2SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        rapor2SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        rapor2SUTUN.MinimumHeight = RowHeight / 2
        rapor2SUTUN.BorderWidth = 0
        Rapor2Kolon.AddCell(rapor2SUTUN)


        ' SATIR 4

        Yazi = "Sınav Tarihi / Saati :"
        rapor2SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        rapor2SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        rapor2SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        rapor2SUTUN.MinimumHeight = RowHeight / 2
        rapor2SUTUN.BorderWidth = 0
        Rapor2Kolon.AddCell(rapor2SUTUN)

        Yazi = SınavTarihi & " / " & SınavSaati
        rapor2SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8))
        rapor2SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        rapor2SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        rapor2SUTUN.MinimumHeight = RowHeight / 2
        rapor2SUTUN.BorderWidth = 0
        Rapor2Kolon.AddCell(rapor2SUTUN)

        raporum.Add(Rapor2Kolon)

        ' 2.KOLON BITTI
        ' ÖĞRENCİLER TABLO KOLON SAYISI = 7

        Colon = 7

        ' 4. KOLON BASLIK

        Dim Rapor4Kolon As New iTextSharp.text.pdf.PdfPTable(Colon)
        Rapor4Kolon.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        Rapor4Kolon.SpacingBefore = 15
        Rapor4Kolon.LockedWidth = True
        Dim Rapor4SUTUN As iTextSharp.text.pdf.PdfPCell

        ' Relative widths summing to 13; at 523 points one unit is about 40 points, so the name
        ' column (3 units) is about 121. The student table reuses this same array so its columns
        ' sit under these headers.
        Dim Widths() As Single = {1, 2, 1, 3, 1, 3, 2}
        Rapor4Kolon.SetWidths(Widths)

        ' SATIR 1

        Yazi = "SIRA NO"
        Rapor4SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        Rapor4SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        Rapor4SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Rapor4SUTUN.MinimumHeight = RowHeight
        ' First header row: SIRA NO and AÇIKLAMA span both rows, while ÖĞRENCİNİN spans columns
        ' 2–4 and ALDIĞI spans 5–6, so 1 + 3 + 2 + 1 = 7 slots are filled.
        Rapor4SUTUN.Rowspan = 2
        Rapor4SUTUN.BorderWidth = 0.3
        Rapor4Kolon.AddCell(Rapor4SUTUN)

        Yazi = "ÖĞRENCİNİN"
        Rapor4SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        Rapor4SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        Rapor4SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Rapor4SUTUN.MinimumHeight = RowHeight
        Rapor4SUTUN.Colspan = 3
        Rapor4SUTUN.BorderWidth = 0.3
        Rapor4Kolon.AddCell(Rapor4SUTUN)

        Yazi = "ALDIĞI"
        Rapor4SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        Rapor4SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        Rapor4SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Rapor4SUTUN.MinimumHeight = RowHeight
        Rapor4SUTUN.Colspan = 2
        Rapor4SUTUN.BorderWidth = 0.3
        Rapor4Kolon.AddCell(Rapor4SUTUN)

        Yazi = "AÇIKLAMA"
        Rapor4SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        Rapor4SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        Rapor4SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Rapor4SUTUN.MinimumHeight = RowHeight
        Rapor4SUTUN.Rowspan = 2
        Rapor4SUTUN.BorderWidth = 0.3
        Rapor4Kolon.AddCell(Rapor4SUTUN)

        ' SATIR 2

        Yazi = "SINIFI"
        ' Second header row: these five cells fill the slots left open beside the two row-spanning
        ' cells, giving SINIFI, OKUL NO, ADI SOYADI under ÖĞRENCİNİN and PUAN, YAZIYLA under
        ' ALDIĞI.
        Rapor4SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        Rapor4SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        Rapor4SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Rapor4SUTUN.MinimumHeight = RowHeight
        Rapor4SUTUN.BorderWidth = 0.3
        Rapor4Kolon.AddCell(Rapor4SUTUN)

        Yazi = "OKUL NO"
        Rapor4SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        Rapor4SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        Rapor4SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Rapor4SUTUN.MinimumHeight = RowHeight
        Rapor4SUTUN.BorderWidth = 0.3
        Rapor4Kolon.AddCell(Rapor4SUTUN)

        Yazi = "ADI SOYADI"
        Rapor4SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        Rapor4SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        Rapor4SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Rapor4SUTUN.MinimumHeight = RowHeight
        Rapor4SUTUN.BorderWidth = 0.3
        Rapor4Kolon.AddCell(Rapor4SUTUN)

        Yazi = "PUAN"
        Rapor4SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        Rapor4SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        Rapor4SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Rapor4SUTUN.MinimumHeight = RowHeight
        Rapor4SUTUN.BorderWidth = 0.3
        Rapor4Kolon.AddCell(Rapor4SUTUN)

        Yazi = "YAZIYLA"
        Rapor4SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8b))
        Rapor4SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        Rapor4SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Rapor4SUTUN.MinimumHeight = RowHeight
        Rapor4SUTUN.BorderWidth = 0.3
        Rapor4Kolon.AddCell(Rapor4SUTUN)

        ' The header is added as its own table, and the student rows follow in a separate table
        ' set 3 points below it.
        raporum.Add(Rapor4Kolon)

        ' OGRENCILER TABLOSU

        Dim Rapor5Kolon As New iTextSharp.text.pdf.PdfPTable(Colon)
        Rapor5Kolon.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        Rapor5Kolon.LockedWidth = True
        Dim Rapor5SUTUN As iTextSharp.text.pdf.PdfPCell
        Rapor5Kolon.SpacingBefore = 3
        Rapor5Kolon.SetWidths(Widths)

        ' İLK SATIR

        Dim OgrenciSayisi As Integer
        ' Last row index for the inclusive loop; with no rows this is -1 and the loop adds
        ' nothing.
        OgrenciSayisi = GridÖgrenciler.Rows.Count - 1

        For i = 0 To OgrenciSayisi

            ' Appending "" turns an empty (Nothing) cell value into an empty string. Grid cells 0
            ' to 3 map in order to the SIRA NO, SINIFI, OKUL NO and ADI SOYADI columns, so the
            ' grid's column order must match.
            Yazi = GridÖgrenciler.Rows(i).Cells(0).Value & ""
            Rapor5SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8))
            Rapor5SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
            Rapor5SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
            Rapor5SUTUN.MinimumHeight = RowHeight
            Rapor5SUTUN.BorderWidth = 0.3
            Rapor5Kolon.AddCell(Rapor5SUTUN)

            Yazi = GridÖgrenciler.Rows(i).Cells(1).Value & ""
            ' This column alone uses the smaller Font7.
            Rapor5SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font7))
            Rapor5SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
            Rapor5SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
            Rapor5SUTUN.MinimumHeight = RowHeight
            Rapor5SUTUN.BorderWidth = 0.3
            Rapor5Kolon.AddCell(Rapor5SUTUN)

            Yazi = GridÖgrenciler.Rows(i).Cells(2).Value & ""
            Rapor5SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8))
            Rapor5SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
            Rapor5SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
            Rapor5SUTUN.MinimumHeight = RowHeight
            Rapor5SUTUN.BorderWidth = 0.3
            Rapor5Kolon.AddCell(Rapor5SUTUN)

            Yazi = GridÖgrenciler.Rows(i).Cells(3).Value & ""
            Rapor5SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8))
            Rapor5SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
            Rapor5SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
            Rapor5SUTUN.MinimumHeight = RowHeight
            Rapor5SUTUN.BorderWidth = 0.3
            Rapor5Kolon.AddCell(Rapor5SUTUN)

            ' Three empty bordered cells for PUAN, YAZIYLA and AÇIKLAMA. Each student must add
            ' exactly seven cells, because PdfPTable fills rows in sequence and any other count
            ' would shift the following cells into the wrong columns.
            For a = 1 To 3
                Yazi = ""
                Rapor5SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8))
                Rapor5SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Rapor5SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Rapor5SUTUN.MinimumHeight = RowHeight
                Rapor5SUTUN.BorderWidth = 0.3
                Rapor5Kolon.AddCell(Rapor5SUTUN)
            Next

        Next

        raporum.Add(Rapor5Kolon)


        ' ÜYE İSİMLERİ TABLOSU

        Colon = GridÜye.Rows.Count
        ' The member row always has at least four columns. For example, with two members there are
        ' four columns, two named and two placeholders; with six members there are six columns.
        If GridÜye.Rows.Count < 4 Then
            Colon = 4
        End If
        If (Colon > 0) Then

            Dim Rapor4Uyeler As New iTextSharp.text.pdf.PdfPTable(Colon)
            Rapor4Uyeler.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
            Rapor4Uyeler.SpacingBefore = 15
            Rapor4Uyeler.LockedWidth = True

            ' İLK SATIR

            For i = 0 To Colon - 1
                ' Columns past the last grid row get a dotted line with a generic member label
                ' instead of a name.
                If (i > GridÜye.Rows.Count - 1) Then
                    Yazi = "....................." & vbNewLine & "KOMİSYON ÜYESİ"
                Else
                    ' Member grid cells 1 and 2 are stacked on two lines within one cell.
                    Yazi = GridÜye.Rows(i).Cells(1).Value & vbNewLine & GridÜye.Rows(i).Cells(2).Value & ""
                End If
                Rapor4SUTUN = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi.ToString, Font8i))
                Rapor4SUTUN.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                ' Bottom alignment inside a cell at least 50 points tall leaves empty room above
                ' each name.
                Rapor4SUTUN.VerticalAlignment = iTextSharp.text.Element.ALIGN_BOTTOM
                Rapor4SUTUN.MinimumHeight = 50
                Rapor4SUTUN.BorderWidth = 0
                Rapor4Uyeler.AddCell(Rapor4SUTUN)
            Next

            raporum.Add(Rapor4Uyeler)

        End If

        ' Later content starts on a fresh page, so consecutive calls do not run together.
        raporum.NewPage()

    End Sub


    ''' <summary>
    ''' In full-row selection mode, setting the header's selection colour to its normal back colour
    ''' stops a selected column header from looking highlighted.
    ''' </summary>
    Private Sub GridDers_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridDers.ColumnStateChanged
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Same header colouring as the GridDers handler, applied to GridRaporlar.
    ''' </summary>
    Private Sub GridRaporlar_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridRaporlar.ColumnStateChanged
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub


End Class
