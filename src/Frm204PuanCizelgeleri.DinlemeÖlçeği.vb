' Builds a PDF of blank listening-exam scoring sheets for the selected exam dates and opens it.
' PDFÖlcekDinleme first picks a free file name in the startup folder. It then walks every checked
' row of GridTarih and every row of GridDers, calling TarihSeçimi, DersSecimi and DersÜyeAl in
' that order before it reads the Sınav* fields and GridÖgrenciler, none of which it assigns
' itself. Only lessons whose SınavDersTürü is "DİNLEME" or "DİNLEME-KONUŞMA" get pages: a title,
' an info block, a three-row header over 11 columns, one row per student with blank score cells,
' and a signature block. After the document is closed, DemoBoolean decides whether the file is
' opened as is or first copied with img.jpg stamped beneath every page.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class Frm204PuanCizelgeleri
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on the UI thread from start to end. The wait cursor set here goes back to default at
    ''' the ÇıkınSub label, which both the normal end and the failed-close path reach.
    ''' </summary>
    Sub PDFÖlcekDinleme()
        Me.Cursor = Cursors.WaitCursor
        '    ilk önce oluşturulacak PDF dosya adı ve ismini hazırlıyoruz
        Dim DosyaNo As Integer = 0
        Dim dosya As String = "dinlemesinavölcegi"
        Dim DosyaYolu As String

        ' Worked case: if dinlemesinavölcegi0.pdf exists but is held open by a viewer, File.Delete
        ' throws and DosyaNo becomes 1. The next pass tries dinlemesinavölcegi1.pdf, and if that
        ' does not exist the loop exits with DosyaYolu pointing at it.
        While True
10:         DosyaYolu = Application.StartupPath & "\" & dosya & DosyaNo & ".pdf"
            Try
                If File.Exists(DosyaYolu) Then
                    ' If Delete throws, the catch moves on to the next number instead of reusing
                    ' this name.
                    File.Delete(DosyaYolu)
                End If
                ' Reached only when the candidate was absent or its deletion succeeded, so
                ' DosyaYolu names a path with no file on it.
                Exit While
            Catch ex As Exception
                DosyaNo = DosyaNo + 1
            End Try
        End While

        Dim BelgeBoyut As Integer = 6

        ' A4 with 20-point margins on every side leaves 595 - 20 - 20 = 555 points of usable
        ' width, the value every table below gets as TotalWidth.
        Dim belge As New Document(PageSize.A4, 20, 20, 20, 20)
        ' The path was cleared by the loop above, so the writer starts from an empty file.
        ' GetInstance ties belge to this stream, and everything added to belge is written into it.
        Dim raporAkışı As New FileStream(DosyaYolu.ToString(), FileMode.OpenOrCreate)
        PdfWriter.GetInstance(belge, raporAkışı)

        ' Tahoma is loaded from the Windows Fonts folder with IDENTITY_H encoding and embedding
        ' switched on, which lets Turkish letters such as İ, Ş and Ğ in titles and names render in
        ' the PDF.
        Dim bf As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, True)
        ' The fonts below differ only in size and style, and all of them share bf.
        Dim fontbaslik As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim fonttablobaslik As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim fonttablobaslik8 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim fonttablobaslik7 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim fonttexticerik As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim fonttablobaslike As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.ITALIC)

        Dim fonttexticerik7 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim fonttexticerik6 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)

        ' iText accepts content only after Open, so this must run before the first belge.Add.
        If belge.IsOpen = False Then belge.Open()
        Dim Yaz As String
        Dim KolonSayısı As Integer
        Dim HücreYükseklik As Integer
        Dim hücre As PdfPCell

        ' Called once, before any page is built. The info rows later read KurumOkulAdı,
        ' KurumÖgretimYılı, KurumDönem and KurumSınavAdı from merlifmodul.
        merlifmodul.KurumBilgileriYükleme()


        Yaz = ""

        With GridTarih
            For TRH = 0 To .Rows.Count - 1
                ' Only date rows whose column-1 value equals True are processed. RowindTRH is set
                ' to the row index just before TarihSeçimi runs, and the lesson loop then works on
                ' whatever GridDers holds at that point.
                If .Rows(TRH).Cells(1).Value = True Then
                    RowindTRH = TRH
                    TarihSeçimi()
                    '------------------------------------------------
                    If GridDers.Rows.Count > 0 Then
                        For DRS = 0 To GridDers.Rows.Count - 1
                            ' Same pattern as for dates: RowindDRS is set, then DersSecimi and
                            ' DersÜyeAl run in that order. Only after that are SınavDersTürü,
                            ' SınavDersAdı, SınavDersSeviye, SınavTarihi, SınavSaati and
                            ' GridÖgrenciler read below.
                            RowindDRS = DRS
                            DersSecimi()
                            DersÜyeAl()


                            ' A lesson whose type equals neither literal adds nothing to the
                            ' document, and neither does a date with no such lesson.
                            If SınavDersTürü = "DİNLEME" Or SınavDersTürü = "DİNLEME-KONUŞMA" Then


                                ' Each matching lesson yields two identical copies of the sheet.
                                ' Every pass ends with belge.NewPage, so each copy, and the next
                                ' lesson, starts on a fresh page.
                                For SNFdinleme7 As Integer = 1 To 2
                                    ' HücreYükseklik is 20 points. The info rows use half of it
                                    ' (10), the student and header rows use it as is, and the
                                    ' rotated criteria cells use six times it (120).
                                    HücreYükseklik = 20

                                    ' A one-column borderless table spanning the full 555 points
                                    ' carries the title, so ALIGN_CENTER centres it across the
                                    ' text area.
                                    Dim tablo7 As New PdfPTable(1)
                                    tablo7.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
                                    tablo7.LockedWidth = True

                                    hücre = New PdfPCell(New Phrase("DİNLEME SINAVI ÖĞRETMEN DEĞERLENDİRME ÇİZELGESİ", fontbaslik))
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                    hücre.BorderWidth = 0
                                    tablo7.AddCell(hücre)
                                    belge.Add(tablo7)
                                    '-------------------------------------------------------------------------
                                    KolonSayısı = 2
                                    Dim tablo6 As New PdfPTable(KolonSayısı)
                                    tablo6.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
                                    tablo6.SpacingBefore = 15
                                    tablo6.LockedWidth = True


                                    ' Relative widths 1:5 split the 555 points into about 92.5 for
                                    ' the label column and 462.5 for the value column. The eight
                                    ' cells below fill four label-value rows in order.
                                    Dim ChartDegerleriveya7 As Single() = {1, 5}
                                    tablo6.SetWidths(ChartDegerleriveya7)

                                    Yaz = "Okul Adı :"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                    hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik / 2
                                    hücre.BorderWidth = 0
                                    tablo6.AddCell(hücre)

                                    Yaz = merlifmodul.KurumOkulAdı
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttexticerik))
                                    hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik / 2
                                    hücre.BorderWidth = 0
                                    tablo6.AddCell(hücre)

                                    Yaz = "Öğretim Yılı - Dönem :"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                    hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik / 2
                                    hücre.BorderWidth = 0
                                    tablo6.AddCell(hücre)

                                    Yaz = merlifmodul.KurumÖgretimYılı & " - " & merlifmodul.KurumDönem & " - " & merlifmodul.KurumSınavAdı
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttexticerik))
                                    hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik / 2
                                    hücre.BorderWidth = 0
                                    tablo6.AddCell(hücre)

                                    Yaz = "Dersin Adı :"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                    hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik / 2
                                    hücre.BorderWidth = 0
                                    tablo6.AddCell(hücre)

                                    ' Built as level - name (type), so the type printed here is
                                    ' the same value that passed the DİNLEME test above.
                                    Yaz = SınavDersSeviye & " - " & SınavDersAdı & " (" & SınavDersTürü & ")"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttexticerik))
                                    hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik / 2
                                    hücre.BorderWidth = 0
                                    tablo6.AddCell(hücre)

                                    Yaz = "Sınav Tarihi / Saati :"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                    hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik / 2
                                    hücre.BorderWidth = 0
                                    tablo6.AddCell(hücre)

                                    Yaz = SınavTarihi & " / " & SınavSaati
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttexticerik))
                                    hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik / 2
                                    hücre.BorderWidth = 0
                                    tablo6.AddCell(hücre)


                                    belge.Add(tablo6)
                                    '------------------------------------------------------------------
                                    KolonSayısı = 11
                                    ' Eleven columns: SIRA NO, three student columns, five
                                    ' criteria columns, TOPLAM PUAN and AÇIKLAMA. The same width
                                    ' array is reused for the student table so the two tables line
                                    ' up.
                                    Dim tablo As New PdfPTable(KolonSayısı)
                                    tablo.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
                                    tablo.SpacingBefore = 15
                                    tablo.LockedWidth = True

                                    ' The weights sum to 15, so one unit is 555 / 15 = 37 points.
                                    ' ADI SOYADI (weight 3) gets 111 points, SINIFI and AÇIKLAMA
                                    ' (weight 2) get 74 each, and every other column gets 37.
                                    Dim ChartDegerleriveya As Single() = {1, 2, 1, 3, 1, 1, 1, 1, 1, 1, 2}
                                    tablo.SetWidths(ChartDegerleriveya)

                                    ' Header grid walkthrough: row 1 places SIRA NO (rowspan 3),
                                    ' ÖĞRENCİNİN (colspan 3), PUANLAMA BAREMİ (colspan 6) and
                                    ' AÇIKLAMA (rowspan 3), which is 1 + 3 + 6 + 1 = 11 columns.
                                    ' Row 2 fills columns 1 to 9 with the three rowspan-2 student
                                    ' headings, five rotated blanks and TOPLAM PUAN. Row 3 has
                                    ' only columns 4 to 9 free. Changing any span or cell count
                                    ' shifts every later cell.
                                    Yaz = "SIRA NO"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                    hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik
                                    hücre.Rowspan = 3
                                    hücre.BorderWidth = 0.3F
                                    tablo.AddCell(hücre)

                                    Yaz = "ÖĞRENCİNİN"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                    hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik
                                    hücre.Colspan = 3
                                    hücre.BorderWidth = 0.3F
                                    tablo.AddCell(hücre)

                                    Yaz = "PUANLAMA BAREMİ"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                    hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik
                                    hücre.Colspan = 6
                                    hücre.BorderWidth = 0.3F
                                    tablo.AddCell(hücre)

                                    Yaz = "AÇIKLAMA"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                    hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik
                                    hücre.Rowspan = 3
                                    hücre.BorderWidth = 0.3F
                                    tablo.AddCell(hücre)

                                    Yaz = "SINIFI"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                    hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik
                                    hücre.Rowspan = 2
                                    hücre.BorderWidth = 0.3F
                                    tablo.AddCell(hücre)

                                    Yaz = "OKUL NO"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                    hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik
                                    hücre.Rowspan = 2
                                    hücre.BorderWidth = 0.3F
                                    tablo.AddCell(hücre)

                                    Yaz = "ADI SOYADI"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                    hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik
                                    hücre.Rowspan = 2
                                    hücre.BorderWidth = 0.3F
                                    tablo.AddCell(hücre)


                                    ' The five criteria cells under PUANLAMA BAREMİ are left empty
                                    ' but made 120 points tall and rotated 90 degrees, so anything
                                    ' written into them runs vertically, and header row 2 takes
                                    ' that height.
                                    For SNFdinlemesorular As Integer = 1 To 5
                                        Yaz = ""
                                        hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                        hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                        hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                        hücre.MinimumHeight = HücreYükseklik * 6
                                        hücre.BorderWidth = 0.3F
                                        hücre.Rotation = 90
                                        tablo.AddCell(hücre)
                                    Next

                                    Yaz = "TOPLAM PUAN"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslik8))
                                    hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = HücreYükseklik
                                    hücre.BorderWidth = 0.3F
                                    tablo.AddCell(hücre)

                                    ' Exactly six blank cells complete header row 3 (columns 4 to
                                    ' 9). With fewer, the row would stay incomplete, and iText
                                    ' does not draw an incomplete row.
                                    For SNF As Integer = 1 To 6
                                        Yaz = ""
                                        hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttexticerik))
                                        hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                        hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                        hücre.MinimumHeight = HücreYükseklik
                                        hücre.BorderWidth = 0.3F
                                        tablo.AddCell(hücre)
                                    Next

                                    ' The header is added as a table of its own, separate from the
                                    ' student rows.
                                    belge.Add(tablo)

                                    '-------------------------------------------------------------------------
                                    Dim tablo0 As New PdfPTable(KolonSayısı)
                                    tablo0.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
                                    tablo0.LockedWidth = True
                                    ' tablo0 reuses KolonSayısı (still 11) and ChartDegerleriveya,
                                    ' so its columns line up under the header. SpacingBefore 3
                                    ' leaves only a small gap between the two tables.
                                    tablo0.SpacingBefore = 3

                                    tablo0.SetWidths(ChartDegerleriveya)
                                    ' Each student contributes exactly 11 cells: four taken from
                                    ' GridÖgrenciler columns 0 to 3 and seven blanks. This keeps
                                    ' every student on one row; with no student rows, tablo0 gets
                                    ' no cells.
                                    For OGR = 0 To GridÖgrenciler.Rows.Count - 1
                                        ' Appending "" turns a cell value of Nothing into an empty
                                        ' string, so a blank grid cell prints as empty text.
                                        Yaz = GridÖgrenciler.Rows(OGR).Cells(0).Value & ""
                                        hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttexticerik))
                                        hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                        hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                        hücre.MinimumHeight = HücreYükseklik
                                        hücre.BorderWidth = 0.3F
                                        tablo0.AddCell(hücre)

                                        Yaz = GridÖgrenciler.Rows(OGR).Cells(1).Value & ""
                                        ' Grid column 1 lands in the 74-point SINIFI column and is
                                        ' printed in the 7-point font, while columns 0, 2 and 3
                                        ' use 8 points.
                                        hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttexticerik7))
                                        hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                        hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                        hücre.MinimumHeight = HücreYükseklik
                                        hücre.BorderWidth = 0.3F
                                        tablo0.AddCell(hücre)

                                        Yaz = GridÖgrenciler.Rows(OGR).Cells(2).Value & ""
                                        hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttexticerik))
                                        hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                        hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                        hücre.MinimumHeight = HücreYükseklik
                                        hücre.BorderWidth = 0.3F
                                        tablo0.AddCell(hücre)

                                        Yaz = GridÖgrenciler.Rows(OGR).Cells(3).Value & ""
                                        hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttexticerik))
                                        hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                        hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                        hücre.MinimumHeight = HücreYükseklik
                                        hücre.BorderWidth = 0.3F
                                        tablo0.AddCell(hücre)

                                        ' The seven blanks fill the five criteria columns, TOPLAM
                                        ' PUAN and AÇIKLAMA, which are left empty for hand entry.
                                        For SNFsorular As Integer = 1 To 7
                                            Yaz = ""
                                            hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttexticerik))
                                            hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                            hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                            hücre.MinimumHeight = HücreYükseklik
                                            hücre.BorderWidth = 0.3F
                                            tablo0.AddCell(hücre)
                                        Next
                                    Next
                                    belge.Add(tablo0)

                                    ' Footer table of three equal columns of 185 points each (555
                                    ' / 3). The two empty cells push the signature line into the
                                    ' right-hand column, and the note below takes a full row.
                                    KolonSayısı = 3
                                    Dim tablo5 As New PdfPTable(KolonSayısı)
                                    tablo5.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
                                    tablo5.LockedWidth = True
                                    tablo5.SpacingBefore = 15

                                    Yaz = ""
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslike))
                                    hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    ' A MinimumHeight of 50 gives the signature row its height
                                    ' even though the first two cells are empty.
                                    hücre.MinimumHeight = 50
                                    hücre.BorderWidth = 0
                                    tablo5.AddCell(hücre)

                                    Yaz = ""
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslike))
                                    hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = 50
                                    hücre.BorderWidth = 0
                                    tablo5.AddCell(hücre)

                                    Yaz = "....................." & vbNewLine &
                                "KOMİSYON ÜYESİ"
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslike))
                                    hücre.HorizontalAlignment = Element.ALIGN_CENTER
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = 50
                                    hücre.BorderWidth = 0
                                    tablo5.AddCell(hücre)

                                    Yaz = "NOT: Bu çizelge, DİNLEME sınavında, her komisyon üyesi tarafından ayrı ayrı doldurulur."
                                    hücre = New PdfPCell(New Phrase(Yaz.ToString, fonttablobaslike))
                                    hücre.HorizontalAlignment = Element.ALIGN_LEFT
                                    hücre.VerticalAlignment = Element.ALIGN_MIDDLE
                                    hücre.MinimumHeight = 10
                                    ' Colspan 3 makes the note fill the whole second row of the
                                    ' footer table.
                                    hücre.Colspan = 3
                                    hücre.BorderWidth = 0
                                    tablo5.AddCell(hücre)

                                    belge.Add(tablo5)
                                    belge.NewPage()

                                Next

                            End If

                        Next
                    End If
                End If
            Next
        End With
        ' Closing belge writes the PDF through raporAkışı. When no lesson matched, nothing was
        ' added, and iText throws on closing a document with no pages, which lands in the Catch.
        Try
            belge.Close()
            raporAkışı.Close()
        Catch ex As Exception
            raporAkışı.Close()
            ' The stream is closed in both branches to release the file. In this branch the
            ' message reports that no exam produced a document, and GoTo jumps straight to the
            ' cursor reset, skipping the viewer step.
            MsgBox("Belge oluşturulamadı. (Sınav yok)", MsgBoxStyle.Information, "UYARI")
            GoTo ÇıkınSub
        End Try

        ' When DemoBoolean is False, the finished file is copied through PdfStamper into
        ' MERLİFdemorapor.pdf with img.jpg drawn under every page, and only that copy is shown.
        ' When it is True, the Else branch opens the generated file as it is.
        If merlifmodülPssw.DemoBoolean = False Then

            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim image As iTextSharp.text.Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim viewRect As iTextSharp.text.Rectangle = Nothing
            Dim offsetX, offsetY As Single
            Dim filePath As String = Application.StartupPath & "\img.jpg"
            ' Both paths are fixed, so every run targets the same MERLİFdemorapor.pdf, and
            ' FileMode.Create below truncates any earlier copy.
            Dim outputFile As String = Application.StartupPath & "\MERLİFdemorapor.pdf"
            Dim bookmarksCount As Integer = 0

            reader = New PdfReader(DosyaYolu)
            ' The size of page 1 is used to centre the image on every page, which matches here
            ' because every page is A4.
            viewRect = reader.GetPageSizeWithRotation(1)

            Dim demoAkışı As New FileStream(outputFile, FileMode.Create)
            stamper = New PdfStamper(reader, demoAkışı)


            If File.Exists(filePath) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                ' Without img.jpg, a message is shown and the generated PDF is deleted, so no
                ' viewer is opened on this path.
                File.Delete(DosyaYolu)
            Else
                image = iTextSharp.text.Image.GetInstance(filePath)

                ' Worked example on A4 (595 x 842): a 300 x 200 image fits, so the offsets are
                ' (595 - 300) / 2 = 147.5 and (842 - 200) / 2 = 321. A 1200 x 800 image is too
                ' wide, so ScaleToFit keeps its aspect ratio, giving about 595 x 396.7 and offsets
                ' of 0 and about 222.7.
                If (image.Width > viewRect.Width) OrElse (image.Height > viewRect.Height) Then
                    image.ScaleToFit(viewRect.Width, viewRect.Height)
                    offsetX = (viewRect.Width - image.ScaledWidth) / 2
                    offsetY = (viewRect.Height - image.ScaledHeight) / 2
                Else
                    offsetX = (viewRect.Width - image.Width) / 2
                    offsetY = (viewRect.Height - image.Height) / 2
                End If
                ' One positioned Image object is reused for every page. The position is in points
                ' measured from the bottom-left corner.
                image.SetAbsolutePosition(offsetX, offsetY)
                bookmarksCount = reader.NumberOfPages

                For pageNr As Integer = 1 To bookmarksCount
                    ' GetUnderContent draws beneath the existing page content, so the tables and
                    ' text stay on top of the image.
                    cb = stamper.GetUnderContent(pageNr)
                    cb.AddImage(image)
                Next

                ' The stamper is closed first so the stamped PDF is fully written before its
                ' stream is closed. The reader is closed before the source file is deleted below.
                stamper.Close()
                demoAkışı.Close()
                reader.Close()

                ' Only the stamped copy remains afterwards; the intermediate dinlemesinavölcegi
                ' file is removed.
                If File.Exists(DosyaYolu) Then File.Delete(DosyaYolu)

                ' Process.Start with a file path hands it to the shell, which opens it in the
                ' default PDF application.
                System.Diagnostics.Process.Start(outputFile)
            End If
        Else
            ' The generated file is opened directly under its numbered name and is left in the
            ' startup folder.
            System.Diagnostics.Process.Start(DosyaYolu)
        End If
ÇıkınSub:
100:    Me.Cursor = Cursors.Default
    End Sub
End Class
