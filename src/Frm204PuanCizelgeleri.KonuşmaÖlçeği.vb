Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Frm204PuanCizelgeleri
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------- ÖLÇEK PDF'İNİ OLUŞTUR
    Sub PDFÖlcekKonuşma()
        ' The cursor goes back to the default at SonrakiAdım, which both early exits jump to.
        Me.Cursor = Cursors.WaitCursor
        ' MyCount is the numeric suffix of the output name, so the first attempt is
        ' konuşmasinavölcegi0.pdf in the program folder. It grows only when a delete fails.
        Dim MyCount As Integer = 0
        Dim RaporKonum1 As String
        ' yazıbul is the fixed stem of the file name. The empty string joined after it adds
        ' nothing, so names run stem0.pdf, stem1.pdf and so on.
        Dim yazıbul As String = "konuşmasinavölcegi"
SWDosyaAdı:
10:     RaporKonum1 = Application.StartupPath & "\" & yazıbul & "" & MyCount & ".pdf"
        ' A leftover file from an earlier run is removed first, so FileMode.OpenOrCreate below
        ' starts from an empty file instead of writing over old bytes.
        Try
            If System.IO.File.Exists(RaporKonum1) = True Then
                File.Delete(RaporKonum1)
            End If

        Catch ex As Exception
            ' A failed delete, for example while stem0.pdf is still open in a viewer, moves on to
            ' the next name. A locked stem0.pdf gives stem1.pdf, then stem2.pdf if that one is
            ' locked too.
            MyCount += 1
            ' The jump goes back to the label, so the path is rebuilt with the new suffix before
            ' the existence check runs again.
            GoTo SWDosyaAdı
        End Try

        Dim VTHatası As Integer = 6
        'Belgeyi Oluşturuyoruz. PDF dosyasını burada oluşturuyoruz.
        Dim booklet As Document = New Document(PageSize.A4, 20.0F, 20.0F, 20.0F, 20.0F)
        ' RaporKonum1 is a name the loop above has just freed or found unused.
        Dim raporAkışı As New IO.FileStream(RaporKonum1.ToString, IO.FileMode.OpenOrCreate)
        ' The writer binds the document to the file stream. This has to happen before
        ' booklet.Open, or nothing added later reaches the file.
        PdfWriter.GetInstance(booklet, raporAkışı)

        'Yazı Stillerini Yazdırıyoruz
        Dim helvetica As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", "Identity-H", True)

        ' The third argument is the iTextSharp style: 0 normal, 1 bold, 2 italic.
        Dim FrontFont As Font = New Font(helvetica, 16, 1)
        ' Every font here is built on the one Tahoma base font, loaded with Identity-H encoding
        ' and embedding turned on. This lets the Turkish letters in labels and data be drawn from
        ' the embedded font.
        Dim FSFontB As Font = New Font(helvetica, 9, 1)
        ' FSFontBy is used for every label and column heading. FSFont is used for values and most
        ' student cells, FSFont7 for the class column, and FSFontI for the signature area.
        Dim FSFontBy As Font = New Font(helvetica, 8, 1)
        Dim FSFontBy7 As Font = New Font(helvetica, 7, 1)
        Dim FSFont As Font = New Font(helvetica, 8, 0)
        Dim FSFontI As Font = New Font(helvetica, 8, 2)
        Dim FSFont7 As Font = New Font(helvetica, 7, 0)
        Dim FSFont6 As Font = New Font(helvetica, 6, 0)

        ' The document is opened once. Every sheet for every selected date and course goes into
        ' this single file, with each copy separated by NewPage.
        If booklet.IsOpen = False Then
            booklet.Open()
        End If

        'Kurum Bilgilerimi yüklüyoruz
        KurumBilgileriYükleme()
        ' RaporMessage holds the text of the cell being built and is overwritten before each cell,
        ' so no text carries over from one cell to the next.
        Dim RaporMessage As String = ""

        ' Rows are walked in grid order, so sheets appear in the PDF in date-row order, and within
        ' a date in course-row order.
        With GridTarih
            For a As Integer = 0 To .Rows.Count - 1

                ' A date row counts only when its column 1 value equals True.
                If .Rows(a).Cells(1).Value = True Then ' Eğer seçildiyse ( True )

                    ' RowindTRH and RowindDRS are set before TarihSeçimi and DersSecimi are
                    ' called. GridDers and SınavDersTürü are read only after those calls, so keep
                    ' this order.
                    RowindTRH = a
                    TarihSeçimi()

                    ' A date whose course grid is empty adds nothing to the PDF.
                    If GridDers.Rows.Count > 0 Then

                        For b As Integer = 0 To GridDers.Rows.Count - 1

                            RowindDRS = b
                            DersSecimi()
                            DersÜyeAl()

                            ' Only speaking courses get sheets. DersÜyeAl has already run for
                            ' every course row, including the ones skipped here.
                            If SınavDersTürü = "KONUŞMA" Or SınavDersTürü = "DİNLEME-KONUŞMA" Then
                                ' Two identical copies are made per course, one per committee
                                ' member, as the note at the bottom of the sheet says. NewPage at
                                ' the end of each pass starts the next copy on a fresh page.
                                For y As Integer = 1 To 2
                                    '------------------------------------------------------------Puan Çizelgesi

                                    Dim Satiryüksekliği As Integer = 20
                                    ' The title is a one-column borderless table, so it uses the
                                    ' same locked 555 point width as the tables below it and is
                                    ' centred across that width.
                                    Dim table As PdfPTable = New PdfPTable(1)
                                    ' The A4 width of 595 points minus the two 20 point margins
                                    ' gives 555 points. LockedWidth makes the table use this
                                    ' absolute width instead of a percentage of the page.
                                    table.TotalWidth = booklet.PageSize.Width - booklet.LeftMargin - booklet.RightMargin
                                    table.LockedWidth = True
                                    Dim Hcell As PdfPCell = New PdfPCell(New Phrase("KONUŞMA SINAVI ÖĞRETMEN DEĞERLENDİRME ÇİZELGESİ", FrontFont))
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)
                                    ' Each part of the sheet is added as its own table. The order
                                    ' of these Add calls is the top-to-bottom order on the page.
                                    booklet.Add(table)

                                    ' Cells fill the two columns left to right, so they must be
                                    ' added in label and value pairs. The four pairs below make
                                    ' four rows.
                                    Dim ÜstBilgiGirdi As Integer = 2
                                    table = New PdfPTable(ÜstBilgiGirdi)
                                    table.TotalWidth = booklet.PageSize.Width - booklet.LeftMargin - booklet.RightMargin
                                    ' SpacingBefore leaves 15 points between the title and this
                                    ' block.
                                    table.SpacingBefore = 15
                                    table.LockedWidth = True

                                    ' The label column gets 1/6 of 555 points (92.5) and the value
                                    ' column gets 462.5.
                                    Dim ÜstSutunW() As Single = {1.0F, 5.0F}
                                    ' SetWidths takes relative weights, and its array length must
                                    ' equal the column count, which is 2 here.
                                    table.SetWidths(ÜstSutunW)

                                    RaporMessage = "Okul Adı :"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    ' Half the row height gives 10 points for the compact header
                                    ' lines.
                                    Hcell.MinimumHeight = Satiryüksekliği / 2
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)

                                    ' The Kurum values are read after KurumBilgileriYükleme has
                                    ' run, and that happens once per call to this method, before
                                    ' the loops.
                                    RaporMessage = KurumOkulAdı
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFont))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight = Satiryüksekliği / 2
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)

                                    RaporMessage = "Öğretim Yılı - Dönem :"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight = Satiryüksekliği / 2
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)

                                    ' Three values are joined with " - ", so year A, term B and
                                    ' exam C print as "A - B - C" in one cell.
                                    RaporMessage = KurumÖgretimYılı & " - " & KurumDönem & " - " & KurumSınavAdı
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFont))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight = Satiryüksekliği / 2
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)

                                    RaporMessage = "Dersin Adı :"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight = Satiryüksekliği / 2
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)

                                    ' Level, name and type print as "level - name (type)". The
                                    ' type here is always KONUŞMA or DİNLEME-KONUŞMA because of
                                    ' the check that guards this block.
                                    RaporMessage = SınavDersSeviye & " - " & SınavDersAdı & " (" & SınavDersTürü & ")"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFont))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight = Satiryüksekliği / 2
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)

                                    RaporMessage = "Sınav Tarihi / Saati :"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight = Satiryüksekliği / 2
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)

                                    ' Date and time share one value cell, separated by " / ".
                                    RaporMessage = SınavTarihi & " / " & SınavSaati
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFont))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight = Satiryüksekliği / 2
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)

                                    ' The header block goes onto the page before the score grid is
                                    ' built.
                                    booklet.Add(table)


                                    '------------------------------------------------------------Sınav Grid rapor

                                    Dim ÖGrdGirdi As Integer = 11
                                    ' The 11 columns run SIRA NO, SINIFI, OKUL NO, ADI SOYADI,
                                    ' five criteria, TOPLAM PUAN and AÇIKLAMA.
                                    table = New PdfPTable(ÖGrdGirdi)
                                    table.TotalWidth = booklet.PageSize.Width - booklet.LeftMargin - booklet.RightMargin
                                    table.SpacingBefore = 15
                                    table.LockedWidth = True
                                    ' The weights sum to 15 over the 555 point table width, so one
                                    ' unit is 37 points. SIRA NO is 37, SINIFI 74, OKUL NO 37, ADI
                                    ' SOYADI 111, each of the six score columns 37 and AÇIKLAMA
                                    ' 74. The array length has to equal ÖGrdGirdi.
                                    Dim SutunW() As Single = {1.0F, 2.0F, 1.0F, 3.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 1.0F, 2.0F}

                                    table.SetWidths(SutunW)

                                    ' In the first header row, SIRA NO (1 column) + ÖĞRENCİNİN (3)
                                    ' + PUANLAMA BAREMİ (6) + AÇIKLAMA (1) fill all 11 columns, so
                                    ' the row is complete after AÇIKLAMA.
                                    RaporMessage = "SIRA NO"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    ' On a newly made cell, += works as a plain assignment and
                                    ' gives each header cell a 20 point minimum. Rotated text can
                                    ' still make a row taller than that.
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    ' Rowspan 3 keeps this column merged down through all three
                                    ' header rows, so rows two and three must not add a cell for
                                    ' it.
                                    Hcell.Rowspan = 3
                                    Hcell.BorderWidth = 0.3F
                                    table.AddCell(Hcell)

                                    RaporMessage = "ÖĞRENCİNİN"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    ' ÖĞRENCİNİN sits over columns 2 to 4, above SINIFI, OKUL NO
                                    ' and ADI SOYADI in the next row.
                                    Hcell.Colspan = 3
                                    Hcell.BorderWidth = 0.3F
                                    table.AddCell(Hcell)

                                    RaporMessage = "PUANLAMA BAREMİ"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    ' PUANLAMA BAREMİ covers columns 5 to 10: the five criteria
                                    ' plus TOPLAM PUAN.
                                    Hcell.Colspan = 6
                                    Hcell.BorderWidth = 0.3F
                                    table.AddCell(Hcell)

                                    RaporMessage = "AÇIKLAMA"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    ' As the last cell of row one with rowspan 3, AÇIKLAMA holds
                                    ' column 11 in every header row, so rows two and three end at
                                    ' column 10.
                                    Hcell.Rowspan = 3
                                    Hcell.BorderWidth = 0.3F
                                    table.AddCell(Hcell)
                                    '--------------------------------------
                                    RaporMessage = "SINIFI"
                                    ' In the second row, SIRA NO still holds column 1, so SINIFI
                                    ' starts at column 2. Three student cells, then five criteria
                                    ' and TOPLAM PUAN, plus the two spanning columns give 3 + 6 +
                                    ' 2 = 11.
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    ' Rowspan 2 carries SINIFI into the third header row. OKUL NO
                                    ' and ADI SOYADI do the same, which is why that row needs
                                    ' fewer cells.
                                    Hcell.Rowspan = 2
                                    Hcell.BorderWidth = 0.3F
                                    table.AddCell(Hcell)

                                    RaporMessage = "OKUL NO"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    Hcell.Rowspan = 2
                                    Hcell.BorderWidth = 0.3F
                                    table.AddCell(Hcell)

                                    RaporMessage = "ADI SOYADI"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    Hcell.Rowspan = 2
                                    Hcell.BorderWidth = 0.3F
                                    table.AddCell(Hcell)

                                    '------------------------------------------
                                    RaporMessage = "Konuya hakimiyet"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    Hcell.BorderWidth = 0.3F
                                    ' Criterion labels are turned 90 degrees because each sits in
                                    ' a 37 point column, too narrow for text of this length laid
                                    ' flat.
                                    Hcell.Rotation = 90
                                    table.AddCell(Hcell)

                                    ' This uses the same layout as the first criterion. The five
                                    ' criteria take one 37 point column each, in order, under
                                    ' PUANLAMA BAREMİ.
                                    RaporMessage = "Jest, mimik, vurgu, tonlama, diksiyon"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    Hcell.BorderWidth = 0.3F
                                    Hcell.Rotation = 90
                                    table.AddCell(Hcell)

                                    RaporMessage = "Konuya uygun örneklerle destekleme"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    Hcell.BorderWidth = 0.3F
                                    Hcell.Rotation = 90
                                    table.AddCell(Hcell)

                                    RaporMessage = "Süreyi verimli Kullanabilme"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    Hcell.BorderWidth = 0.3F
                                    Hcell.Rotation = 90
                                    table.AddCell(Hcell)

                                    RaporMessage = "Etkileyici anlatım"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    Hcell.BorderWidth = 0.3F
                                    Hcell.Rotation = 90
                                    table.AddCell(Hcell)

                                    ' TOPLAM PUAN is not rotated and closes row two at column 10,
                                    ' since AÇIKLAMA already holds column 11.
                                    RaporMessage = "TOPLAM PUAN"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontBy))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight += Satiryüksekliği
                                    Hcell.BorderWidth = 0.3F
                                    table.AddCell(Hcell)

                                    ' The third header row needs only 6 cells. SIRA NO and
                                    ' AÇIKLAMA still span from the first row (rowspan 3), and
                                    ' SINIFI, OKUL NO and ADI SOYADI still span from the second
                                    ' row (rowspan 2). That takes 5 of the 11 columns, and 11 - 5
                                    ' = 6 blank cells fill the rest. Changing any rowspan or
                                    ' colspan above means changing this count.
                                    For am As Integer = 1 To 6
                                        ' These blank cells land in columns 5 to 10, one under
                                        ' each criterion and one under TOPLAM PUAN, because those
                                        ' are the only free slots in row three.
                                        RaporMessage = ""
                                        Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFont))
                                        Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                        Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                        Hcell.MinimumHeight += Satiryüksekliği
                                        Hcell.BorderWidth = 0.3F
                                        table.AddCell(Hcell)
                                    Next

                                    ' The heading is complete after its third row. The student
                                    ' rows below go into a separate table with matching columns.
                                    booklet.Add(table)

                                    '------------------------------------------------------------Sınav Grid rapor İçeriği

                                    table = New PdfPTable(ÖGrdGirdi)
                                    ' Reusing the locked width and SutunW keeps the body columns
                                    ' lined up exactly under the header columns of the separate
                                    ' table above.
                                    table.TotalWidth = booklet.PageSize.Width - booklet.LeftMargin - booklet.RightMargin
                                    table.LockedWidth = True
                                    ' Only 3 points separate the body from the header, so the two
                                    ' tables sit almost flush and read as one grid.
                                    table.SpacingBefore = 3
                                    table.SetWidths(SutunW)

                                    ' Each student row is 4 grid values plus 7 blank cells, making
                                    ' 11. Grid columns 0 to 3 fall under SIRA NO, SINIFI, OKUL NO
                                    ' and ADI SOYADI in that order, so GridÖgrenciler has to keep
                                    ' that column order.
                                    For G As Integer = 0 To GridÖgrenciler.Rows.Count - 1
                                        ' Concatenating with "" turns a Nothing cell value into an
                                        ' empty string before ToString is called.
                                        RaporMessage = GridÖgrenciler.Rows(G).Cells(0).Value & ""
                                        ' Column 0 of the student grid goes under SIRA NO in the
                                        ' normal 8 point font.
                                        Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFont))
                                        Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                        Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                        Hcell.MinimumHeight += Satiryüksekliği
                                        Hcell.BorderWidth = 0.3F
                                        table.AddCell(Hcell)

                                        RaporMessage = GridÖgrenciler.Rows(G).Cells(1).Value & ""
                                        ' The class column uses the 7 point font, one point
                                        ' smaller than the other student cells.
                                        Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFont7))
                                        Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                        Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                        Hcell.MinimumHeight += Satiryüksekliği
                                        Hcell.BorderWidth = 0.3F
                                        table.AddCell(Hcell)

                                        RaporMessage = GridÖgrenciler.Rows(G).Cells(2).Value & ""
                                        Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFont))
                                        Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                        Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                        Hcell.MinimumHeight += Satiryüksekliği
                                        Hcell.BorderWidth = 0.3F
                                        table.AddCell(Hcell)

                                        RaporMessage = GridÖgrenciler.Rows(G).Cells(3).Value & ""
                                        Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFont))
                                        Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                        Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                        Hcell.MinimumHeight += Satiryüksekliği
                                        Hcell.BorderWidth = 0.3F
                                        table.AddCell(Hcell)

                                        ' Seven blank cells fill columns 5 to 11. The five
                                        ' criteria, TOPLAM PUAN and AÇIKLAMA are left empty to be
                                        ' filled in during the exam, as the note says.
                                        For j As Integer = 1 To 7
                                            RaporMessage = ""
                                            Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFont))
                                            Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                            Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                            Hcell.MinimumHeight += Satiryüksekliği
                                            Hcell.BorderWidth = 0.3F
                                            table.AddCell(Hcell)
                                        Next
                                    Next

                                    ' One body table holds every student row. iTextSharp splits a
                                    ' table across pages when it runs past the bottom margin, so a
                                    ' long list continues on the next page.
                                    booklet.Add(table)


                                    '------------------------------------------------------------IMZA ALANI

                                    ÖGrdGirdi = 3
                                    ' Three equal columns of 185 points each. The first two cells
                                    ' are empty so the signature line sits in the right-hand
                                    ' third.
                                    table = New PdfPTable(ÖGrdGirdi)
                                    ' SetWidths is not called, so the three columns split the 555
                                    ' point width equally.
                                    table.TotalWidth = booklet.PageSize.Width - booklet.LeftMargin - booklet.RightMargin
                                    table.LockedWidth = True
                                    ' This leaves 15 points between the student grid and the
                                    ' signature block.
                                    table.SpacingBefore = 15

                                    RaporMessage = ""
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontI))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    ' The signature row is at least 50 points tall, with its text
                                    ' centred vertically inside that height.
                                    Hcell.MinimumHeight = 50
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)

                                    RaporMessage = ""
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontI))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight = 50
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)

                                    ' vbCrLf breaks the cell into two lines, with the dotted line
                                    ' first and the title beneath it.
                                    RaporMessage = "....................." & vbCrLf & "KOMİSYON ÜYESİ"
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontI))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    Hcell.MinimumHeight = 50
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)


                                    ' Colspan 3 makes the note a full-width row below the
                                    ' signature cells.
                                    RaporMessage = "NOT: Bu çizelge, KONUŞMA sınavı esnasında, her komisyon üyesi tarafından ayrı ayrı doldurulur."
                                    Hcell = New PdfPCell(New Phrase(RaporMessage.ToString, FSFontI))
                                    Hcell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                                    Hcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                                    ' The 10 point minimum keeps the note row short. A long note
                                    ' wraps inside the full-width cell.
                                    Hcell.MinimumHeight = 10
                                    Hcell.Colspan = 3
                                    Hcell.BorderWidth = 0.0F
                                    table.AddCell(Hcell)

                                    ' After this table a page break follows, and the second pass
                                    ' of y draws the same sheet again on the fresh page.
                                    booklet.Add(table)

                                    '*********************************$$$$$$$$$$$$$$$$$$$$*********************************************
                                    booklet.NewPage()

                                Next

                            End If

                        Next

                    End If

                End If

            Next
        End With

        Try
            ' Close throws when no page was ever added. That happens when no selected date has a
            ' KONUŞMA or DİNLEME-KONUŞMA course. This case is reported as having no exam, and the
            ' opening and watermark steps are skipped.
            booklet.Close()
            ' On success, both the document and its file stream are closed, so the file is
            ' complete on disk before the watermark step reads it back.
            raporAkışı.Close()
        Catch ex As Exception
            ' On failure, the stream is still closed to release the file. The empty file left
            ' behind is removed by the delete at the top the next time this runs, provided it is
            ' not locked.
            raporAkışı.Close()
            MsgBox("Belge oluşturulamadı. (Sınav yok)", MsgBoxStyle.Information, "UYARI")
            GoTo SonrakiAdım
        End Try

        ' Belge oluşturuldu şimdi de filigram ekliyoruz.

        If DemoBoolean = False Then

            '-----------------------------------TİCARİ PROG NOT: Profesyonel sürümde Demo Dosyayı kullanınız
            Dim reader As PdfReader = Nothing
            ' These start as Nothing and are set only as the steps below reach them.
            Dim stamper As PdfStamper = Nothing
            Dim watermark As Image = Nothing ' filigram için kullanılacak resim
            Dim content As PdfContentByte = Nothing ' a4 ün neresinde kullancağımızı belirtiyoruz.
            Dim pagerect As Rectangle = Nothing
            Dim x, y As Single
            Dim pagecount As Integer = 0
            ' When DemoBoolean is False, the finished PDF is copied through a stamper that draws
            ' img.jpg on each page. Otherwise the unstamped file is opened directly.
            Dim imgYol As String = Application.StartupPath & "\img.jpg"
            ' This name never changes, so FileMode.Create makes each run replace the previous
            ' stamped output.
            Dim MyGecici As String = Application.StartupPath & "\MERLİFdemorapor.pdf"
            ' Reading the finished file back works because its stream was closed in the Try above.
            reader = New PdfReader(RaporKonum1)
            ' The size of page 1 is used for every page. All pages made here are A4, so one
            ' position fits each of them.
            pagerect = reader.GetPageSizeWithRotation(1)
            Dim demoAkışı As New FileStream(MyGecici, FileMode.Create)
            ' The stamper copies each page of the reader into MyGecici and lets extra content be
            ' drawn over or under those pages.
            stamper = New PdfStamper(reader, demoAkışı)

            ' Without img.jpg, no report is shown and the PDF just built is deleted.
            If File.Exists(imgYol) = False Then
                'resim dosyası bulunamadı
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                ' The generated sheet is deleted, and the jump skips both stamping and
                ' Process.Start, so nothing is opened.
                File.Delete(RaporKonum1)
                GoTo SonrakiAdım
            Else
                ' The image is loaded once here and reused for every page in the loop below.
                watermark = iTextSharp.text.Image.GetInstance(imgYol)
            End If

            'İmgnin boyutu Sayfadan Büyükse sığdır!
            If watermark.Width > pagerect.Width OrElse watermark.Height > pagerect.Height Then
                ' ScaleToFit keeps the aspect ratio. A 1200 x 900 image on A4 is scaled by
                ' 595/1200 to 595 x 446.25, giving x = 0 and y = (842 - 446.25) / 2 = 197.875.
                watermark.ScaleToFit(pagerect.Width, pagerect.Height)
                ' After scaling, the centring uses ScaledWidth and ScaledHeight, not the original
                ' size.
                x = (pagerect.Width - watermark.ScaledWidth) / 2
                y = (pagerect.Height - watermark.ScaledHeight) / 2
            Else
                ' A smaller image keeps its own size and is centred. For example, 300 x 200 on A4
                ' gives x = (595 - 300) / 2 = 147.5 and y = (842 - 200) / 2 = 321.
                x = (pagerect.Width - watermark.Width) / 2 'sayfanın ortasında Yazalım
                y = (pagerect.Height - watermark.Height) / 2
            End If

            ' PDF coordinates start at the lower-left corner of the page, so x and y place the
            ' lower-left corner of the image.
            watermark.SetAbsolutePosition(x, y)

            ' Pages are counted from the finished file. There are at least two per speaking
            ' course, and more when a student list runs onto another page.
            pagecount = reader.NumberOfPages

            ' Page numbers in PdfReader and PdfStamper start at 1, so the loop runs from 1 to
            ' pagecount inclusive.
            For i As Integer = 1 To pagecount
                ' Under-content draws the image beneath the tables, so the text stays on top of
                ' it.
                content = stamper.GetUnderContent(i)
                ' The same positioned image is placed at the same spot on every page.
                content.AddImage(watermark)
            Next

            ' Closing the stamper writes MERLİFdemorapor.pdf. Only after that is the unstamped
            ' file deleted and the stamped copy opened.
            stamper.Close()
            ' The output stream and the reader are closed after the stamper, so the stamped file
            ' is complete and the reader is released before the source file is deleted.
            demoAkışı.Close()
            reader.Close()

            If File.Exists(RaporKonum1) = True Then
                File.Delete(RaporKonum1)
            End If

            ' Passing a .pdf path to Process.Start opens it in the program associated with PDF
            ' files.
            Process.Start(MyGecici)

        Else
            'İÇERİĞE DOKUNMA!!! AŞAĞIDAKİ SATIRI SİLME!!
            Process.Start(RaporKonum1)
        End If

SonrakiAdım:
        'Fare Şekli Normal
100:    Me.Cursor = Cursors.Default
    End Sub

End Class
