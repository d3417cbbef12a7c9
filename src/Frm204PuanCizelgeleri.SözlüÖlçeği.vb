' Builds a PDF of blank oral-exam scoring sheets and opens it. For each checked row of GridTarih
' it stores the row index in RowindTRH and calls TarihSeçimi. For each GridDers row it then stores
' RowindDRS and calls DersSecimi and DersÜyeAl, and the sheet is drawn only when SınavDersTürü
' then reads "SÖZLÜ". Each copy of a sheet stacks four tables: a title, a two-column info block
' from the shared Kurum/Sınav fields, a 12-column grid with a three-row header and one row per
' GridÖgrenciler row, and a signature footer. After the document closes, if DemoBoolean is False
' the pages are copied into a second file with img.jpg drawn under each page; otherwise the first
' file is opened directly.
Imports System.IO

Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Frm204PuanCizelgeleri
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread from start to finish; the wait cursor set here is put back only at
    ''' TekrarL, which is reached at the end of the normal path and by the GoTo after a failed
    ''' Close.
    ''' </summary>
    Sub PDFÖlcekSözlü()
        Me.Cursor = Cursors.WaitCursor

        Dim ValA As Integer = 0
        Dim Dosya As String = "sözlüsinavölcegi"

        ' ************************** PAth Belirleme******************************************** 
        Dim Path As String

' Each pass tries the next numbered name: sözlüsinavölcegi0.pdf, then 1, 2, and so on. Any
' exception from the delete moves on to the next number. The loop only goes on
' while that block throws, so it ends at the first name that does not exist yet or could be
' removed.
TekrarA:

        ' Path is rebuilt inside the labelled block so that every retry uses the newly incremented
        ' ValA; the output always lands beside the executable.
        Path = Application.StartupPath & "\" & Dosya & ValA & ".pdf"

        Try
            If File.Exists(Path) = True Then
                File.Delete(Path)
            End If
        Catch ex As Exception
            ValA = ValA + 1

            GoTo TekrarA
        End Try

        Dim x As Integer = 6
        Dim BeLgEAdı As String
        ' *******************Set Up Document **************************************************** 
        Dim doc As New Document(PageSize.A4, 20, 20, 20, 20)
        ' By this point the retry loop has left no file at Path, so OpenOrCreate in practice
        ' creates a fresh file and no bytes from an older report can follow the new content.
        Dim raporAkışı As New FileStream(Path.ToString, FileMode.OpenOrCreate)
        ' GetInstance ties the writer to doc, so everything added to doc after Open goes into
        ' raporAkışı, and closing doc later finishes the file.
        PdfWriter.GetInstance(doc, raporAkışı)

        ' ********************Logo text oluştur *************************************************
        Dim bf As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        ' Every font below is built from bf and differs only in size and style: bold for headings
        ' and labels, normal for values, and italic (yazı82) for the signature footer.
        Dim baslik As Font = New Font(bf, 16, iTextSharp.text.Font.BOLD)

        Dim baslık9 As Font = New Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim baslık8 As Font = New Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim baslık7 As Font = New Font(bf, 7, iTextSharp.text.Font.BOLD)

        Dim yazı8 As Font = New Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim yazı82 As Font = New Font(bf, 8, iTextSharp.text.Font.ITALIC)
        Dim yazı7 As Font = New Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim yazı6 As Font = New Font(bf, 6, iTextSharp.text.Font.NORMAL)

        ' *******************************  Open PDF Document ******************************************** 
        If doc.IsOpen = False Then
            ' Open must come before the first doc.Add; the IsOpen check keeps it from being opened
            ' twice.
            doc.Open()
        End If
        ' Called once, before the loops; every info block reads the school name, year, term and
        ' exam name from KurumOkulAdı, KurumÖgretimYılı, KurumDönem and KurumSınavAdı as they
        ' stand after this call.
        KurumBilgileriYükleme()
        BeLgEAdı = ""
        Dim Tablo As PdfPTable

        Dim RC As Integer
        With GridTarih
            For RC = 0 To .Rows.Count - 1 ' mevcut kayıt sayısı kadar dön. Her dönüşüde 1 artır
                ' Unchecked date rows are skipped entirely; TarihSeçimi is never called for them.
                If .Rows(RC).Cells(1).Value = True Then ' Eğer Kontrol sütununda işaretliyse diğer işlemleri yap

                    ' The index goes into the shared field RowindTRH immediately before
                    ' TarihSeçimi, and GridDers is inspected only after that call, so this pair
                    ' must stay in this order.
                    RowindTRH = RC
                    TarihSeçimi()

                    If GridDers.Rows.Count > 0 Then

                        Dim RCD As Integer
                        For RCD = 0 To GridDers.Rows.Count - 1 ' mevcut kayıt sayısı kadar dön. Her dönüşüde 1 artır
                            ' Same pattern for each course: RowindDRS is set, DersSecimi and
                            ' DersÜyeAl run, and only then are SınavDersTürü, the course fields
                            ' and GridÖgrenciler read for this course.
                            RowindDRS = RCD
                            DersSecimi()
                            DersÜyeAl()

                            ' An exact string match against "SÖZLÜ"; courses of any other type add
                            ' nothing to the document.
                            If SınavDersTürü = "SÖZLÜ" Then
                                ' **************************************************************************************** CIZELGE 4
                                Dim CZL4 As Integer
                                ' Two copies of the full sheet are written for each oral course,
                                ' matching the footer note that each commission member fills one
                                ' in separately; each copy ends with doc.NewPage, so the next copy
                                ' starts on a fresh page.
                                For CZL4 = 1 To 2 Step +1


                                    ' Hücre is the base row height in points: 20 for the grid rows
                                    ' and 20 / 2 = 10 for the info-block rows.
                                    Dim Hücre As Integer = 20

                                    ' *******************************  Tablo Olştur ********************************** '
                                    Dim Tablo_Baslık As PdfPTable = New PdfPTable(1)
                                    ' On A4 (595 x 842 pt) with 20 pt margins this is 595 - 20 -
                                    ' 20 = 555 pt. LockedWidth makes the table take that exact
                                    ' width instead of a percentage of the page, and every table
                                    ' below repeats it so that all edges line up.
                                    Tablo_Baslık.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                                    Tablo_Baslık.LockedWidth = True

                                    Dim SutunBaslık As PdfPCell = New PdfPCell(New Phrase("SÖZLÜ SINAV ÖĞRETMEN DEĞERLENDİRME ÇİZELGESİ", baslik))
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    ' BorderWidth 0 removes the cell frame, so the title prints as
                                    ' plain centred text.
                                    SutunBaslık.BorderWidth = 0
                                    Tablo_Baslık.AddCell(SutunBaslık)

                                    doc.Add(Tablo_Baslık)

                                    ' **************************************************************************************** Okulun Ve Diğer Bilgiler
                                    Dim ColNum As Integer = 2
                                    ' A borderless two-column table filled as label/value pairs.
                                    ' AddCell fills from left to right, so each label must be
                                    ' followed by its value, or every later pair shifts by one
                                    ' cell.
                                    Tablo = New PdfPTable(ColNum) With {
                                    .TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin,
                                    .SpacingBefore = 15,
                                    .LockedWidth = True
                                    }
                                    'Tablo satır toplam genişlik
                                    Dim relHorizontalWidths As Single() = {1, 5}
                                    ' Relative widths 1:5 split 555 pt into about 92.5 pt for
                                    ' labels and 462.5 pt for values.
                                    Tablo.SetWidths(relHorizontalWidths)

                                    'Okul Adı
                                    BeLgEAdı = "Okul Adı :"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    ' MinimumHeight is only a floor; a value that wraps onto
                                    ' several lines still makes its row taller.
                                    SutunBaslık.MinimumHeight = Hücre / 2
                                    SutunBaslık.BorderWidth = 0
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = KurumOkulAdı
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre / 2
                                    SutunBaslık.BorderWidth = 0
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "Öğretim Yılı - Dönem :"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre / 2
                                    SutunBaslık.BorderWidth = 0
                                    Tablo.AddCell(SutunBaslık)

                                    ' The three shared fields are joined with " - " into one cell,
                                    ' so an empty field still leaves its separators in the text.
                                    BeLgEAdı = KurumÖgretimYılı & " - " & KurumDönem & " - " & KurumSınavAdı
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre / 2
                                    SutunBaslık.BorderWidth = 0
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "Dersin Adı :"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre / 2
                                    SutunBaslık.BorderWidth = 0
                                    Tablo.AddCell(SutunBaslık)

                                    ' Inside this branch SınavDersTürü is always "SÖZLÜ", so the
                                    ' cell reads as level - course name (SÖZLÜ).
                                    BeLgEAdı = SınavDersSeviye & " - " & SınavDersAdı & " (" & SınavDersTürü & ")"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre / 2
                                    SutunBaslık.BorderWidth = 0
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "Sınav Tarihi / Saati :"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre / 2
                                    SutunBaslık.BorderWidth = 0
                                    Tablo.AddCell(SutunBaslık)

                                    ' Date and time are joined as they are stored in the shared
                                    ' fields; no formatting is applied here.
                                    BeLgEAdı = SınavTarihi & " / " & SınavSaati
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre / 2
                                    SutunBaslık.BorderWidth = 0
                                    Tablo.AddCell(SutunBaslık)

                                    doc.Add(Tablo)

                                    ' The score grid has 12 columns. The header fills them across
                                    ' three rows using row and column spans, and the student table
                                    ' later reuses ColNum and the same widths so that its columns
                                    ' sit exactly under these headings.
                                    ColNum = 12
                                    Tablo = New PdfPTable(ColNum) With {
                                        .TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin,
                                        .SpacingBefore = 15,
                                        .LockedWidth = True
                                    }
                                    ' The widths sum to 16, so on 555 pt one unit is about 34.7
                                    ' pt. ADI SOYADI (3 units) gets about 104 pt, SINIFI and
                                    ' AÇIKLAMA (2 units each) about 69 pt, and every other column
                                    ' about 34.7 pt.
                                    Dim relHorizontalWidths2 As Single() = {1, 2, 1, 3, 1, 1, 1, 1, 1, 1, 1, 2}
                                    Tablo.SetWidths(relHorizontalWidths2)

                                    ' Header row 1 fills all 12 columns: SIRA NO spans all three
                                    ' header rows in column 1, ÖĞRENCİNİN covers columns 2-4,
                                    ' PUANLAMA BAREMİ covers columns 5-11, and AÇIKLAMA spans all
                                    ' three rows in column 12.
                                    BeLgEAdı = "SIRA NO"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.Rowspan = 3
                                    SutunBaslık.BorderWidth = 0.3
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "ÖĞRENCİNİN"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.Colspan = 3
                                    SutunBaslık.BorderWidth = 0.3
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "PUANLAMA BAREMİ"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.Colspan = 7
                                    SutunBaslık.BorderWidth = 0.3
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "AÇIKLAMA"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.Rowspan = 3
                                    SutunBaslık.BorderWidth = 0.3
                                    Tablo.AddCell(SutunBaslık)

                                    ' Header row 2 starts here. Columns 1 and 12 are still held by
                                    ' the row-spanning cells, so SINIFI, OKUL NO and ADI SOYADI
                                    ' take columns 2-4 and span into row 3. The six rotated
                                    ' criteria then take columns 5-10, and TOPLAM PUAN takes
                                    ' column 11.
                                    BeLgEAdı = "SINIFI"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.Rowspan = 2
                                    SutunBaslık.BorderWidth = 0.3
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "OKUL NO"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.Rowspan = 2
                                    SutunBaslık.BorderWidth = 0.3
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "ADI SOYADI"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.Rowspan = 2
                                    SutunBaslık.BorderWidth = 0.3
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "Reading"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.BorderWidth = 0.3
                                    ' Rotation 90 sets the criterion names vertically so that the
                                    ' long labels fit the narrow 34.7 pt columns.
                                    SutunBaslık.Rotation = 90
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "Grammer"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.BorderWidth = 0.3
                                    SutunBaslık.Rotation = 90
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "Vocabulary"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.BorderWidth = 0.3
                                    SutunBaslık.Rotation = 90
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "Comprehension"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.BorderWidth = 0.3
                                    SutunBaslık.Rotation = 90
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "Fluency"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.BorderWidth = 0.3
                                    SutunBaslık.Rotation = 90
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = "Question-Answer"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.BorderWidth = 0.3
                                    SutunBaslık.Rotation = 90
                                    Tablo.AddCell(SutunBaslık)

                                    ' TOPLAM PUAN is not rotated; it is the seventh cell under
                                    ' PUANLAMA BAREMİ, which matches that heading's colspan of 7.
                                    BeLgEAdı = "TOPLAM PUAN"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, baslık8))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = Hücre
                                    SutunBaslık.BorderWidth = 0.3
                                    Tablo.AddCell(SutunBaslık)


                                    ' Header row 3 has only columns 5-11 free, because columns 1-4
                                    ' and 12 are held by row-spanning cells. Exactly seven empty
                                    ' bordered cells therefore complete the row; any other count
                                    ' would throw the grid out of line.
                                    Dim Kolon As Integer
                                    For Kolon = 1 To 7 Step +1
                                        BeLgEAdı = ""
                                        SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı8))
                                        SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                        SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                        SutunBaslık.MinimumHeight = Hücre
                                        SutunBaslık.BorderWidth = 0.3
                                        Tablo.AddCell(SutunBaslık)

                                    Next
                                    ' The header is a table of its own, so if the student rows run
                                    ' onto another page, these heading rows are not printed again
                                    ' there.
                                    doc.Add(Tablo)


                                    ' **************************************************************************************** Tablo oluştur
                                    Tablo = New PdfPTable(ColNum) With {
                                        .TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin,
                                        .LockedWidth = True,
                                        .SpacingBefore = 3
                                    }
                                    ' SpacingBefore 3 keeps the student rows almost touching the
                                    ' header table added just above.
                                    Tablo.SetWidths(relHorizontalWidths2)

                                    Dim ROW As Integer
                                    ' Adds one table row per GridÖgrenciler row; with no students,
                                    ' no rows are added and the sheet carries only its headings
                                    ' and footer.
                                    For ROW = 0 To GridÖgrenciler.Rows.Count - 1 ' mevcut kayıt sayısı kadar dön. Her dönüşüde 1 artır

                                        ' Concatenating with "" turns a Nothing cell value into an
                                        ' empty string before the Phrase is built. Grid columns
                                        ' 0-3 fill SIRA NO, SINIFI, OKUL NO and ADI SOYADI in that
                                        ' order.
                                        BeLgEAdı = GridÖgrenciler.Rows(ROW).Cells(0).Value & ""
                                        SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı8))
                                        SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                        SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                        SutunBaslık.MinimumHeight = Hücre
                                        SutunBaslık.BorderWidth = 0.3
                                        Tablo.AddCell(SutunBaslık)

                                        BeLgEAdı = GridÖgrenciler.Rows(ROW).Cells(1).Value & ""
                                        ' Grid column 1 uses the smaller 7 pt font, while the
                                        ' other student cells use 8 pt.
                                        SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı7))
                                        SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                        SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                        SutunBaslık.MinimumHeight = Hücre
                                        SutunBaslık.BorderWidth = 0.3
                                        Tablo.AddCell(SutunBaslık)

                                        BeLgEAdı = GridÖgrenciler.Rows(ROW).Cells(2).Value & ""
                                        SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı8))
                                        SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                        SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                        SutunBaslık.MinimumHeight = Hücre
                                        SutunBaslık.BorderWidth = 0.3
                                        Tablo.AddCell(SutunBaslık)

                                        BeLgEAdı = GridÖgrenciler.Rows(ROW).Cells(3).Value & ""
                                        SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı8))
                                        SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                        SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                        SutunBaslık.MinimumHeight = Hücre
                                        SutunBaslık.BorderWidth = 0.3
                                        Tablo.AddCell(SutunBaslık)

                                        ' Eight blank bordered cells fill columns 5-12 (the six
                                        ' criteria, the total and AÇIKLAMA). Each student row
                                        ' therefore has exactly 4 + 8 = 12 cells, and the next
                                        ' student starts on a new row.
                                        For Kolon = 1 To 8 Step +1
                                            BeLgEAdı = ""
                                            SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı8))
                                            SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                            SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                            SutunBaslık.MinimumHeight = Hücre
                                            SutunBaslık.BorderWidth = 0.3
                                            Tablo.AddCell(SutunBaslık)

                                        Next

                                    Next

                                    doc.Add(Tablo)


                                    ' **************************************************************************************** Alt Imza
                                    ColNum = 3
                                    Tablo = New PdfPTable(ColNum) With {
                                    .TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin,
                                    .LockedWidth = True,
                                    .SpacingBefore = 15
                                    }

                                    BeLgEAdı = ""
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı82))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = 50
                                    SutunBaslık.BorderWidth = 0
                                    Tablo.AddCell(SutunBaslık)

                                    BeLgEAdı = ""
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı82))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = 50
                                    SutunBaslık.BorderWidth = 0
                                    Tablo.AddCell(SutunBaslık)

                                    ' vbCrLf splits the cell into a dotted signature line above
                                    ' the KOMİSYON ÜYESİ caption.
                                    BeLgEAdı = "....................." & vbCrLf &
                                     "KOMİSYON ÜYESİ"
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı82))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_CENTER
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = 50
                                    SutunBaslık.BorderWidth = 0
                                    Tablo.AddCell(SutunBaslık)

                                    'Tablo yaz
                                    BeLgEAdı = "NOT: Bu çizelge, SÖZLÜ sınav esnasında, her komisyon üyesi tarafından ayrı ayrı doldurulur."
                                    SutunBaslık = New PdfPCell(New Phrase(BeLgEAdı.ToString, yazı82))
                                    SutunBaslık.HorizontalAlignment = Element.ALIGN_LEFT
                                    SutunBaslık.VerticalAlignment = Element.ALIGN_MIDDLE
                                    SutunBaslık.MinimumHeight = 10
                                    SutunBaslık.Colspan = 3
                                    SutunBaslık.BorderWidth = 0
                                    Tablo.AddCell(SutunBaslık)


                                    doc.Add(Tablo)
                                    ' ************************** Yeni Sayfa *************
                                    doc.NewPage()

                                Next  ' CZL4
                            End If
                        Next
                    End If
                End If


            Next
        End With

        ' *************************** BIRAK VE PDFYI OLUŞTUR ************
        Try
            ' Closing the document writes the finished PDF. If no checked date yielded an oral
            ' course, nothing was ever added, Close throws, and the catch reports that no document
            ' could be made.
            doc.Close()
            raporAkışı.Close()
        Catch ex As Exception
            ' On failure the stream is still closed, and execution jumps past the stamping step
            ' straight to TekrarL; the file at Path stays on disk.
            raporAkışı.Close()
            MsgBox("Belge oluşturulamadı. (Sınav yok)", vbInformation, "UYARI")
            GoTo TekrarL
        End Try
        ' *************************** BIRAK VE PDFYI OLUŞTUR ************

        ' *************************** Demo Counter *******************
        If DemoBoolean = False Then
            ' In this branch the finished file at Path is read back and copied through a
            ' PdfStamper into a second file beside the executable.
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim img As iTextSharp.text.Image = Nothing
            Dim cb As PdfContentByte = Nothing

            Dim rect As Rectangle = Nothing

            Dim x2 As Single, y2 As Single
            Dim noOfPages As Integer = 0
            Dim images As String = Application.StartupPath & "\img.jpg"
            ' result has a fixed name, and FileMode.Create below overwrites any earlier copy on
            ' each run.
            Dim result As String = Application.StartupPath & "\MERLİFdemorapor.pdf"

            reader = New PdfReader(Path)
            ' The size of page 1 is used for every page; this holds because every page here is A4,
            ' set when doc was created.
            rect = reader.GetPageSizeWithRotation(1)
            Dim demoAkışı As New FileStream(result, FileMode.Create)
            stamper = New PdfStamper(reader, demoAkışı)

            If File.Exists(images) = False Then

                ' If img.jpg is missing beside the executable, the message is shown and the file
                ' at Path is deleted, so no report is opened; execution then falls through to
                ' TekrarL.
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                File.Delete(Path)

            Else

                img = iTextSharp.text.Image.GetInstance(images)

                ' The image is shrunk only when it is larger than the page in either direction,
                ' and ScaleToFit keeps its aspect ratio. Example: a 1190 x 842 image on a 595 x
                ' 842 page scales to 595 x 421, giving x2 = 0 and y2 = (842 - 421) / 2 = 210.5.
                If img.Width > rect.Width OrElse img.Height > rect.Height Then

                    img.ScaleToFit(rect.Width, rect.Height)
                    x2 = (rect.Width - img.ScaledWidth) / 2
                    y2 = (rect.Height - img.ScaledHeight) / 2

                Else
                    ' An image that already fits is centred at its own size: a 300 x 200 image
                    ' gives x2 = (595 - 300) / 2 = 147.5 and y2 = (842 - 200) / 2 = 321.
                    x2 = (rect.Width - img.Width) / 2
                    y2 = (rect.Height - img.Height) / 2
                End If

                ' PDF coordinates are in points from the page's lower-left corner, so x2 and y2
                ' place the image's lower-left corner.
                img.SetAbsolutePosition(x2, y2)

                noOfPages = reader.NumberOfPages

                Dim pageNo As Integer

                For pageNo = 1 To noOfPages Step +1
                    ' GetUnderContent draws beneath the page's existing content, so the tables and
                    ' text print on top of the image.
                    cb = stamper.GetUnderContent(pageNo)
                    cb.AddImage(img)
                Next

                ' The stamper is closed first so that it finishes writing result before its stream
                ' and the reader are closed; the source file is then deleted, leaving only the
                ' stamped copy.
                stamper.Close()
                demoAkışı.Close()
                reader.Close()

                If File.Exists(Path) = True Then
                    File.Delete(Path)
                End If

                ' Opens the stamped file with Process.Start; the returned Process is not used
                ' further.
                Dim numProc As Process = System.Diagnostics.Process.Start(result)

            End If

        Else
            ' With DemoBoolean True, the unstamped file at Path is opened directly and stays on
            ' disk.
            Dim numProc As Process = System.Diagnostics.Process.Start(Path)

        End If


TekrarL:
        Me.Cursor = Cursors.Default
    End Sub

End Class
