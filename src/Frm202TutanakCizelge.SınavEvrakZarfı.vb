' Lays out one page of an exam document envelope in the shared iTextSharp document raporum. The
' page holds a title, a grid of exam details, a blank form for counts and dates, a contents
' checklist with boxes, and a row of signature cells for commission members. PDFSinavEvrakZarfi
' calls DersÜyeAl first, then reads form-level values and the GridÜye grid, so these must hold
' data by the time they are read, and raporum must already be open. Each table is added to raporum
' as soon as it is built, and the page is closed with NewPage, so each call yields one envelope
' page. Yazi and cell are reused as scratch for every cell.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Data.OleDb
Partial Public Class Frm202TutanakCizelge
    Inherits System.Windows.Forms.Form

    Public Sub PDFSinavEvrakZarfi()
        DersÜyeAl()
        Dim KurumAdı As String
        KurumAdı = KurumBaşlık
        'Page 1 işlemleri
        Dim newTable As New PdfPTable(1)

        ' The table spans the full usable width between the margins; for example, a 595-point page
        ' with 36-point margins gives 523. LockedWidth makes iTextSharp use this absolute
        ' TotalWidth instead of a width percentage.
        newTable.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
        newTable.LockedWidth = True
        Dim cell As PdfPCell
        '--------------BAŞLIK------------
        cell = New PdfPCell(New Phrase(KurumAdı, Font8b))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0
        newTable.AddCell(cell)
        cell = New PdfPCell(New Phrase("SINAV EVRAK ZARFI", Font20b))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        ' A 50-point minimum gives the large title row more vertical room than its text alone
        ' would take.
        cell.MinimumHeight = 50
        cell.BorderWidth = 0
        newTable.AddCell(cell)

        ' The title table must be added before the detail tables so that it prints above them in
        ' document order.
        raporum.Add(newTable)
        'İlk Tablo
        Dim K_Sutunsayısı As Integer = 4
        Dim TabIlk As New PdfPTable(K_Sutunsayısı)
        ' This table is 100 points narrower than the usable width, and a PdfPTable is centred by
        ' default, so it sits 50 points in from each margin.
        TabIlk.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin - 100
        TabIlk.SpacingBefore = 25  'Belge ilk başlık ile ilk tablo arasındaki boşluk
        TabIlk.LockedWidth = True ' Tablo genişliği hassas olarak sağlanır.
        ' VB arrays are declared by upper bound, so (3) gives four elements, one per column. The
        ' widths are relative: 2:3:2:3 of a 423-point table gives 84.6, 126.9, 84.6 and 126.9
        ' points.
        Dim SutunGnsl(3) As Single 'Dizinin 4 alanı ilk tablonun 4 sütünü
        SutunGnsl(0) = 2
        SutunGnsl(1) = 3
        SutunGnsl(2) = 2
        SutunGnsl(3) = 3

        ' The array passed to SetWidths must have exactly as many entries as the table has
        ' columns.
        TabIlk.SetWidths(SutunGnsl) ' yukardaki sütunların oranlarını ilk tabloya setle.
        '--------------------------
        Yazi = "ÖĞRETİM YILI :"
        ' Cells are added left to right and wrap after four, so each row holds two label/value
        ' pairs. Labels use Font9 and values use the bold Font9b.
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '-------------
        Yazi = KurumÖgretimYılı
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9b))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '---------------------------------

        Yazi = "SINAV TARİHİ:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '-------------
        Yazi = SınavTarihi
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9b))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '----------------------------------
        Yazi = "SINAV DÖNEMİ:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '-------------
        Yazi = KurumDönem
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9b))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '----------------------------------
        Yazi = "SINAV SAATİ:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '-------------
        Yazi = SınavSaati
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9b))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '----------------------------------
        Yazi = "SINAVIN ADI:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '-------------
        Yazi = SınavAdı
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9b))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '----------------------------------
        Yazi = "ALANI / DALI:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '-------------
        Yazi = ""

        ' The value cell for this field is given an empty string, so it prints as a blank bordered
        ' box.
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9b))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '----------------------------------
        Yazi = "DERSİN ADI:"
        ' Twelve cells have filled three rows at this point, so this label starts the fourth row
        ' and the wide value cell follows it.
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        TabIlk.AddCell(cell)
        '-------------
        Yazi = SınavSeviyeDers
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9b))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        cell.Colspan = 4
        TabIlk.AddCell(cell)
        ' The detail table is added to the document only after all of its cells exist.
        raporum.Add(TabIlk)

        'İkinci Tablo
        K_Sutunsayısı = 2
        ' The TabIlk variable is reused for a new two-column table, which is 200 points narrower
        ' than the usable width and is centred the same way.
        TabIlk = New PdfPTable(K_Sutunsayısı)
        TabIlk.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin - 200
        TabIlk.SpacingBefore = 35
        TabIlk.LockedWidth = True

        'Ana tablodan İkinci iki sütunlu tabloyu oluşturm için
        Dim Satır As Integer
        ' A 3:1 ratio gives the long labels three quarters of the width and leaves a quarter for
        ' the dotted blank.
        Dim SutunGnsl2() As Single = {3, 1}
        TabIlk.SetWidths(SutunGnsl2)
        ' Each pass adds exactly two cells, a label and a blank, so every pass fills one complete
        ' row of six.
        For Satır = 1 To 6
            If Satır = 1 Then
                Yazi = "SINAVA GİRMESİ GEREKEN ÖĞRENCİ SAYISI:"
            ElseIf Satır = 2 Then
                Yazi = "SINAVA GİREN ÖĞRENCİ SAYISI:"
            ElseIf Satır = 3 Then
                Yazi = "SINAVA GİRMEYEN ÖĞRENCİ SAYISI:"
            ElseIf Satır = 4 Then
                Yazi = "SINAVDA KULLANILAN KAĞIT SAYISI:"
            ElseIf Satır = 5 Then
                Yazi = "İNCELEME TARİHİ:"
            ElseIf Satır = 6 Then
                Yazi = "SINAV EVRAKININ TESLİM TARİHİ:"
            End If
            cell = New PdfPCell(New Phrase(Yazi.ToString, Font9))
            cell.VerticalAlignment = Element.ALIGN_MIDDLE
            cell.MinimumHeight = 25
            ' Border width 0 removes the cell borders, so this section reads as a form rather than
            ' a grid.
            cell.BorderWidth = 0
            TabIlk.AddCell(cell)
            '-------------
            Yazi = ".............."
            ' Rows 5 and 6 ask for dates, so their blank takes a day/month/year shape instead of
            ' plain dots.
            If Satır = 5 Or Satır = 6 Then Yazi = "...../....../20......"
            cell = New PdfPCell(New Phrase(Yazi.ToString, Font9))
            cell.VerticalAlignment = Element.ALIGN_MIDDLE
            cell.MinimumHeight = 25
            cell.BorderWidth = 0
            TabIlk.AddCell(cell)
            '-------------
        Next
        raporum.Add(TabIlk)

        'Üçüncü Tablo
        Dim newTable1 As New PdfPTable(4)

        newTable1.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin - 100
        newTable1.SpacingBefore = 45
        newTable1.LockedWidth = True
        ' The 3:1:3:1 ratio puts two item/count pairs side by side on each row.
        Dim widths1() As Single = {3, 1, 3, 1}
        newTable1.SetWidths(widths1)
        Yazi = "İ Ç İ N D E K İ L E R"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font9b))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        ' A colspan of 4 makes the heading take the whole first row before the item cells begin.
        cell.Colspan = 4
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)

        ' The table lists eight items, giving sixteen cells in four complete rows. Any new item
        ' should be added together with its count box and keep the total even, because PdfPTable
        ' does not draw a last row that is only partly filled.
        Yazi = "Sınav Tutanağı:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)
        ' The dotted parenthesis is a blank box where the count of that item is entered.
        Yazi = "(..............)"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)

        Yazi = "Öğrenci Cevap Kağıdı:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)
        Yazi = "(..............)"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)

        Yazi = "Ünite ve Süre Tutanağı:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)
        Yazi = "(..............)"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)

        Yazi = "Sınav Kağıdı Sarf Tutanağı (Fotokopi):"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)
        Yazi = "(..............)"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)

        Yazi = "Sınav Soru Tutanağı:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)
        Yazi = "(..............)"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)

        Yazi = "Sınav Sonuç / Puan Çizelgesi (Fotokopi):"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)
        Yazi = "(..............)"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)

        Yazi = "Cevap Anahtarı Tutanağı:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)
        Yazi = "(..............)"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)

        Yazi = "Sınava giren öğrenci olmadığına dair tutanak:"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)
        Yazi = "(..............)"
        cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = 35
        cell.BorderWidth = 0.3
        newTable1.AddCell(cell)
        ' The contents table is added only after all of its rows are complete.
        raporum.Add(newTable1)

        'Dördüncü Tablo
        K_Sutunsayısı = GridÜye.Rows.Count
        ' The table has one column per grid row, with a minimum of three. For example, one member
        ' gives three columns, with the first filled from the grid and the other two shown as
        ' placeholders; five members give five columns.
        If GridÜye.Rows.Count < 3 Then K_Sutunsayısı = 3
        If K_Sutunsayısı > 0 Then
            Dim newTable2 As New PdfPTable(K_Sutunsayısı)

            ' The signature row uses the full usable width, so the columns share it equally, since
            ' no widths are set.
            newTable2.TotalWidth = raporum.PageSize.Width - raporum.LeftMargin - raporum.RightMargin
            newTable2.LockedWidth = True
            newTable2.SpacingBefore = 35
            For J = 0 To K_Sutunsayısı - 1
                ' Columns past the last grid row get a dotted line and a generic member title.
                If J > GridÜye.Rows.Count - 1 Then
                    Yazi = "....................." & vbCrLf & "KOMİSYON ÜYESİ"
                Else
                    ' Cells 1 and 2 of the grid row are stacked on two lines in one signature
                    ' cell.
                    Yazi = GridÜye.Rows.Item(J).Cells(1).Value & vbCrLf & GridÜye.Rows.Item(J).Cells(2).Value & ""
                End If
                cell = New PdfPCell(New Phrase(Yazi.ToString, Font8))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                ' Bottom alignment with a 50-point minimum height leaves empty space above the
                ' text for a signature.
                cell.VerticalAlignment = Element.ALIGN_BOTTOM
                cell.MinimumHeight = 50
                cell.BorderWidth = 0
                newTable2.AddCell(cell)
            Next J
            raporum.Add(newTable2)
        End If
        ' The page is ended here so that any output that follows starts on a fresh page, separate
        ' from this envelope.
        raporum.NewPage()
    End Sub
End Class
