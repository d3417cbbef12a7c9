' Builds a printable score-averaging sheet as a PDF with iTextSharp and opens it. For each checked
' row of GridTarih it calls TarihSeçimi, then for each row of GridDers it calls DersSecimi and
' DersÜyeAl, handing the current row over through the form-level fields RowindTRH and RowindDRS.
' Each course that is kept gets its own page: a title, an info table, a two-row column header, one
' row per student from GridÖgrenciler with empty score cells, and a signature row from GridÜye.
' After the document is closed, the file is opened directly, or, when DemoBoolean is true, a copy
' with an image stamped under every page is written and opened instead.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Frm204PuanCizelgeleri
    Inherits System.Windows.Forms.Form

    '***** SINAV BİLGİLERİ *************************************************



    Public Sub PDFPuanOrtalama()
        ' The wait cursor stays on until label 100. Both the normal end of the method and the
        ' failed-close branch reach that label.
        Cursor = Cursors.WaitCursor
        Dim Sayı As Integer = 0
        '**** Rapor için sınıflardan alınacak değişkenler ***************
        Dim Ds1 As String
        '** Rapor oluşturma ayarları *****
        Dim RprString As String = "ortalamapuancizelgesi"
        '**** PDF Ayarları ********************
        Dim yazıfont As String = Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf"
        '**********************
        '******** Klasöredeki Dosyaya uygun numara vermek *
10:     Ds1 = Application.StartupPath & "\" & RprString & Sayı & ".pdf"
        ' Any failure to delete the file goes back to label 10 with the next number,
        ' e.g. ortalamapuancizelgesi0.pdf, then ortalamapuancizelgesi1.pdf. The loop ends only on
        ' a name that does not exist or that could be deleted.
        Try
            If System.IO.File.Exists(Ds1) Then
                System.IO.File.Delete(Ds1)
            End If
        Catch ex As Exception
            Sayı = Sayı + 1
            GoTo 10
        End Try
        '*********************
        Dim yazıBoyutu As Integer = 6
        ' The margins are 20 points on every side. PageSize.A4 is 595 points wide, so every table
        ' below gets a TotalWidth of 595 - 20 - 20 = 555 points.
        Dim document As New Document(PageSize.A4, 20.0F, 20.0F, 20.0F, 20.0F)
        ' The stream stays open across the whole loop, and the pages are written into it as tables
        ' are added.
        Dim raporAkışı As New FileStream(Ds1.ToString, FileMode.OpenOrCreate)
        ' Binds a writer to the document and the stream, so each later document.Add goes into the
        ' file Ds1.
        PdfWriter.GetInstance(document, raporAkışı)
        '***** FOnt Özellikleri **********************
        Dim tabanFont As BaseFont = BaseFont.CreateFont(yazıfont, BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        ' All fonts share one embedded Tahoma base font with Identity-H encoding, so Turkish
        ' letters such as Ğ, İ and Ş in the headings and data are drawn correctly.
        Dim Font16 As Font = New Font(tabanFont, 16, iTextSharp.text.Font.BOLD)
        Dim Font9B As Font = New Font(tabanFont, 9, iTextSharp.text.Font.BOLD)
        Dim Font8 As Font = New Font(tabanFont, 8, iTextSharp.text.Font.BOLD)
        Dim Font7B As Font = New Font(tabanFont, 7, iTextSharp.text.Font.BOLD)
        Dim Font8N As Font = New Font(tabanFont, 8, iTextSharp.text.Font.NORMAL)
        Dim Font8It As Font = New Font(tabanFont, 8, iTextSharp.text.Font.ITALIC)
        Dim Font7 As Font = New Font(tabanFont, 7, iTextSharp.text.Font.NORMAL)
        Dim Font6B As Font = New Font(tabanFont, 6, iTextSharp.text.Font.NORMAL)
        '************************************************
        If Not document.IsOpen Then
            ' The document has to be open before any table is added.
            document.Open()
        End If
        '*** Kurum Adını ve Öğretim Yılı Bilgilerini Yükle
        KurumBilgileriYükleme()
        '*******
        Dim Dzğr As String = ""
        ' Each row of GridTarih whose second cell holds True is treated as one selected date;
        ' unchecked rows produce nothing.
        With GridTarih
            For Rwind = 0 To .Rows.Count - 1
                If .Rows(Rwind).Cells(1).Value = True Then
                    ' The row index is stored in the shared field before TarihSeçimi is called,
                    ' and GridDers is read only after that call returns, so this order must be
                    ' kept.
                    RowindTRH = Rwind
                    TarihSeçimi()
                    If GridDers.Rows.Count > 0 Then
                        For RwindDRS = 0 To GridDers.Rows.Count - 1
                            ' As with dates, the course row is passed through RowindDRS, and
                            ' DersSecimi and DersÜyeAl run before any course value such as
                            ' SınavDersTürü or GridÜye is read below.
                            RowindDRS = RwindDRS
                            DersSecimi()
                            DersÜyeAl()
                            ' With CBoxSözlü checked, only courses whose type is SÖZLÜ, DİNLEME,
                            ' KONUŞMA or DİNLEME-KONUŞMA are written. Any other course jumps to
                            ' label 300, skipping both its content and its NewPage call, so it
                            ' leaves no blank page.
                            If CBoxSözlü.Checked Then
                                If SınavDersTürü = "SÖZLÜ" Or SınavDersTürü = "DİNLEME" Or SınavDersTürü = "KONUŞMA" Or SınavDersTürü = "DİNLEME-KONUŞMA" Then
                                Else
                                    GoTo 300
                                End If
                            End If
                            '********** Ders ÖĞrenci Listesi ************************
                            Dim cell As PdfPCell
200:                        Dim Alan1 As Integer = 20
                            ' The title is repeated at the top of each course's page as a
                            ' borderless one-column table spanning the full 555 points.
                            Dim table0 As New PdfPTable(1) With {
                    .TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin,
                    .LockedWidth = True
                    }
                            cell = New PdfPCell(New Phrase("O R T A L A M A   P U A N   /   N O T   Ç İ Z E L G E S İ", Font16))
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.BorderWidth = 0.0F
                            table0.AddCell(cell)
                            document.Add(table0)
                            Dim tablet As PdfPTable

' Two-column label/value table with the school, year and term, course, and exam date and time.
DersBilgileri:              Dim csütnbil As Integer = 2
                            tablet = New PdfPTable(csütnbil) With {
                            .TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin,
                            .SpacingBefore = 15.0F,
                            .LockedWidth = True
                            }

                            ' The widths are relative: 1 and 5 split 555 points into about 92.5
                            ' for the labels and 462.5 for the values.
                            Dim sütn1 As Single() = {1.0F, 5}
                            tablet.SetWidths(sütn1)
                            Dzğr = "Okul Adı :"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_LEFT
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            ' Alan1 / 2 gives a minimum row height of 10 points for these compact
                            ' info rows.
                            cell.MinimumHeight = Alan1 / 2
                            cell.BorderWidth = 0.0F
                            tablet.AddCell(cell)
                            ' The school, year and term values come from form-level fields set
                            ' outside this method, not from the course row.
                            Dzğr = KurumOkulAdı
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8N))
                            cell.HorizontalAlignment = Element.ALIGN_LEFT
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1 / 2
                            cell.BorderWidth = 0.0F
                            tablet.AddCell(cell)
                            Dzğr = "Öğretim Yılı - Dönem :"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_LEFT
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1 / 2
                            cell.BorderWidth = 0.0F
                            tablet.AddCell(cell)
                            Dzğr = KurumÖgretimYılı + " - " + KurumDönem
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8N))
                            cell.HorizontalAlignment = Element.ALIGN_LEFT
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1 / 2
                            cell.BorderWidth = 0.0F
                            tablet.AddCell(cell)
                            Dzğr = "Dersin Adı :"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_LEFT
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1 / 2
                            cell.BorderWidth = 0.0F
                            tablet.AddCell(cell)
                            ' The course level and name, and the exam date and time below, are
                            ' form fields read after DersSecimi has run for this row.
                            Dzğr = SınavDersSeviye + " - " + SınavDersAdı
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8N))
                            cell.HorizontalAlignment = Element.ALIGN_LEFT
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1 / 2
                            cell.BorderWidth = 0.0F
                            tablet.AddCell(cell)
                            Dzğr = "Sınav Tarihi / Saati :"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_LEFT
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1 / 2
                            cell.BorderWidth = 0.0F
                            tablet.AddCell(cell)
                            Dzğr = SınavTarihi + " / " + SınavSaati
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8N))
                            cell.HorizontalAlignment = Element.ALIGN_LEFT
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1 / 2
                            cell.BorderWidth = 0.0F
                            tablet.AddCell(cell)
                            document.Add(tablet)
                            ' csütnbil becomes 10 and is reused for the student table below. Both
                            ' tables use the same ten-entry sütnSınav width array, and SetWidths
                            ' needs one entry per column.
                            csütnbil = 10
                            tablet = New PdfPTable(csütnbil) With {
                            .TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin,
                            .SpacingBefore = 15.0F,
                            .LockedWidth = True
                           }
                            ' The widths add up to 164, so each column gets its share of 555
                            ' points. For example, SIRA NO gets 555 × 10 / 164 ≈ 33.8 points and
                            ' ADI SOYADI 555 × 25 / 164 ≈ 84.6 points.
                            Dim sütnSınav As Single() = {10, 20, 10, 25, 13, 13, 15, 13, 25, 20}
                            tablet.SetWidths(sütnSınav)
                            Dzğr = "SIRA NO"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1
                            ' The first header row fills all ten columns: SIRA NO (1, two rows
                            ' tall), ÖĞRENCİNİN (3), SINAV PUANLARI (3), the average group (2) and
                            ' AÇIKLAMA (1, two rows tall).
                            cell.Rowspan = 2 ' bir satırdan itibaren 2 satırı kaynaştıracak
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)
                            Dzğr = "ÖĞRENCİNİN"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1
                            cell.Colspan = 3
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)
                            Dzğr = "SINAV PUANLARI"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1
                            cell.Colspan = 3
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)
                            Dzğr = "SINAV PUANLARININ ORTALAMASI"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1
                            cell.Colspan = 2
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)
                            Dzğr = "AÇIKLAMA"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1
                            cell.Rowspan = 2 ' bir satırdan itibaren 2 satırı kaynaştıracak
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)

                            ' The second header row holds eight cells. They fall into columns 2 to
                            ' 9, because the two-row-tall cells already occupy columns 1 and 10.
                            Dzğr = "SINIFI"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)
                            Dzğr = "OKUL NO"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)
                            Dzğr = "ADI SOYADI"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)
                            Dzğr = "YAZILI"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)
                            Dzğr = "SÖZLÜ"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            ' This cell is 30 points tall (20 × 3 / 2), and a row is as tall as
                            ' its tallest cell, so the whole second header row is at least 30
                            ' points.
                            cell.MinimumHeight = Alan1 * 3 / 2
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)
                            ' The smaller 7-point bold font lets the long label fit its 15-unit
                            ' column.
                            Dzğr = "DİNLEME - KONUŞMA SINAVININ ORTALAMASI"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font7B))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)
                            Dzğr = "PUANI"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)
                            Dzğr = "YAZIYLA"
                            cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8))
                            cell.HorizontalAlignment = Element.ALIGN_CENTER
                            cell.VerticalAlignment = Element.ALIGN_MIDDLE
                            cell.MinimumHeight = Alan1
                            cell.BorderWidth = 0.3F
                            tablet.AddCell(cell)
                            document.Add(tablet)
                            '************************************************
                            '********* ÖĞRENCİ SAYISINI AYARLAMAK *********************
                            Dim csütnÖğr As Integer = 6
                            ' The student rows go in a separate table with only 3 points of
                            ' spacing, so they sit right under the header, and they use the same
                            ' ten widths so the columns line up.
                            tablet = New PdfPTable(csütnbil) With {
                 .TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin,
                 .LockedWidth = True,
                 .SpacingBefore = 3.0F
                 }

                            '*************************************************************
                            tablet.SetWidths(sütnSınav)
                            ' Each student row writes grid cells 0 to 3 into the first four
                            ' columns (row number, class, school number, name), followed by six
                            ' empty cells, for a total of 10.
                            For Rwindrst = 0 To GridÖgrenciler.Rows.Count - 1
                                ' Concatenating with an empty string turns a Nothing cell value
                                ' into an empty string before CStr.
                                Dzğr = CStr(GridÖgrenciler.Rows(Rwindrst).Cells(0).Value & "")
                                cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8N))
                                cell.HorizontalAlignment = Element.ALIGN_LEFT
                                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                                cell.MinimumHeight = Alan1
                                cell.BorderWidth = 0.3F
                                tablet.AddCell(cell)
                                Dzğr = CStr(GridÖgrenciler.Rows(Rwindrst).Cells(1).Value & "")
                                ' Only the second column uses the 7-point font, unlike its
                                ' neighbours.
                                cell = New PdfPCell(New Phrase(Dzğr.ToString, Font7))
                                cell.HorizontalAlignment = Element.ALIGN_LEFT
                                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                                cell.MinimumHeight = Alan1
                                cell.BorderWidth = 0.3F
                                tablet.AddCell(cell)
                                Dzğr = CStr(GridÖgrenciler.Rows(Rwindrst).Cells(2).Value & "")
                                cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8N))
                                cell.HorizontalAlignment = Element.ALIGN_LEFT
                                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                                cell.MinimumHeight = Alan1
                                cell.BorderWidth = 0.3F
                                tablet.AddCell(cell)
                                Dzğr = CStr(GridÖgrenciler.Rows(Rwindrst).Cells(3).Value & "")
                                cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8N))
                                cell.HorizontalAlignment = Element.ALIGN_LEFT
                                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                                cell.MinimumHeight = Alan1
                                cell.BorderWidth = 0.3F
                                tablet.AddCell(cell)
                                ' The six score and remark columns are left empty, so the sheet
                                ' has room for them but shows no values.
                                For RdST = 1 To csütnÖğr
                                    Dzğr = ""
                                    cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8N))
                                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                                    cell.MinimumHeight = Alan1
                                    cell.BorderWidth = 0.3F
                                    tablet.AddCell(cell)
                                Next
                            Next
                            document.Add(tablet)
                            ' The signature row always has at least three columns. With 1
                            ' committee member the result is 3 columns (one name plus two
                            ' placeholders), while with 5 members it is 5 columns with no
                            ' placeholders.
                            Dim ÜyeSyıs As Integer = GridÜye.Rows.Count
                            If GridÜye.Rows.Count < 3 Then ÜyeSyıs = 3 ' üye sayısı zaten 3 ten fazlaysa üye sayısı kadar sütun olucak
                            If ÜyeSyıs > 0 Then
                                tablet = New PdfPTable(ÜyeSyıs) With {
                             .TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin,
                             .LockedWidth = True,
                             .SpacingBefore = 25.0F
                             }
                                '*************************************************************
                                For RdST = 0 To ÜyeSyıs - 1
                                    ' Positions past the last GridÜye row get a dotted line and a
                                    ' generic committee-member caption.
                                    If RdST > GridÜye.Rows.Count - 1 Then
                                        Dzğr = "....................." & vbNewLine & "KOMİSYON ÜYESİ"
                                    Else
                                        ' Grid cells 1 and 2 are shown on two lines, and the
                                        ' trailing empty string keeps a Nothing in cell 2 from
                                        ' breaking the text.
                                        Dzğr = GridÜye.Rows(RdST).Cells(1).Value & vbNewLine & GridÜye.Rows(RdST).Cells(2).Value & ""
                                    End If
                                    cell = New PdfPCell(New Phrase(Dzğr.ToString, Font8It))
                                    cell.HorizontalAlignment = Element.ALIGN_CENTER
                                    ' Bottom alignment in a 50-point cell leaves empty space above
                                    ' each name.
                                    cell.VerticalAlignment = Element.ALIGN_BOTTOM
                                    cell.MinimumHeight = 50.0F
                                    cell.BorderWidth = 0.0F
                                    tablet.AddCell(cell)
                                Next
                                document.Add(tablet)
                            End If
                            ' Every course that was written ends its own page, so the next
                            ' course's title starts on a fresh page.
                            document.NewPage()
300:
                        Next
                    End If
                End If
            Next
        End With

        '**************
Cikis:  Try
            ' The document must be closed before the file is read back by PdfReader in the branch
            ' below.
            document.Close()
            raporAkışı.Close()
        Catch ex As Exception
            raporAkışı.Close()
            ' Closing fails here when no content was ever added. The message links this to the
            ' case where the oral-exam filter left no course to print.
            MsgBox("Belge oluşturulamadı. (Sözlü sınav yok)", MsgBoxStyle.Information, "UYARI")
            ' Jumps straight to the cursor reset, so nothing is stamped or opened.
            GoTo 100
        End Try
        '*****************************************************************
        If Not DemoBoolean Then
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim logo As iTextSharp.text.Image = Nothing
            Dim cv As PdfContentByte = Nothing
            Dim cropBox As iTextSharp.text.Rectangle = Nothing
            Dim x As Single
            Dim y As Single
            Dim numberOfPages As Integer = 0
            ' The image next to the executable decides this branch: when it is missing, no report
            ' is shown at all.
            Dim imagePath As String = Application.StartupPath + "\img.jpg"
            ' The stamped copy always goes to the same fixed name, and FileMode.Create below
            ' overwrites it on each run.
            Dim dosyapdf As String = Application.StartupPath + "\MERLİFdemorapor.pdf"
            reader = New PdfReader(Ds1)
            ' The size of page 1 is used to place the image on every page, which works because
            ' every page here is A4.
            cropBox = reader.GetPageSizeWithRotation(1)
            Dim demoAkışı As New FileStream(dosyapdf, FileMode.Create)
            stamper = New PdfStamper(reader, demoAkışı)
            ' The reader and stamper are already created when this check runs. On a missing image
            ' the report file is deleted, a warning is shown, and control jumps to Kapat, skipping
            ' the stamping and opening.
            If Not File.Exists(imagePath) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                File.Delete(Ds1)
                GoTo Kapat
            End If
            logo = iTextSharp.text.Image.GetInstance(imagePath)
            ' An oversized image is scaled to fit the page while keeping its aspect ratio, and
            ' then centred. For example, a 1190 × 842 image on a 595 × 842 page scales by 0.5 to
            ' 595 × 421, giving x = 0 and y = 210.5.
            If logo.Width > cropBox.Width OrElse logo.Height > cropBox.Height Then
                logo.ScaleToFit(cropBox.Width, cropBox.Height)
                x = (cropBox.Width - logo.ScaledWidth) / 2
                y = (cropBox.Height - logo.ScaledHeight) / 2
            Else
                ' An image that fits is centred at its own size. For example, a 400 × 300 image
                ' gives x = (595 - 400) / 2 = 97.5 and y = (842 - 300) / 2 = 271.
                x = (cropBox.Width - logo.Width) / 2
                y = (cropBox.Height - logo.Height) / 2
            End If
            logo.SetAbsolutePosition(x, y)
            ' Page numbers in PdfReader start at 1, so the loop runs from 1 to NumberOfPages
            ' inclusive.
            numberOfPages = reader.NumberOfPages
            For i As Integer = 1 To numberOfPages
                ' The under-content layer draws the image beneath the existing tables and text on
                ' each page.
                cv = stamper.GetUnderContent(i)
                cv.AddImage(logo)
            Next
            ' The stamper is closed first so the stamped PDF is fully written before its stream
            ' and the reader are closed.
            stamper.Close()
            demoAkışı.Close()
            reader.Close()
            '*******************
            If File.Exists(Ds1) Then
                File.Delete(Ds1)
            End If
            ' Opens the stamped copy with the system's default handler for PDF files.
            Process.Start(dosyapdf)
Kapat:
        Else
            ' With DemoBoolean false, the unstamped report is opened directly and kept on disk.
            Process.Start(Ds1)
        End If

100:    Cursor = Cursors.Default
    End Sub

End Class
