' Writes a PDF form with one page for each course under each ticked date in GridTarih. Each page
' holds a title bar, an info block, a student table from GridÖgrenciler with blank columns to fill
' in by hand, and a signature row built from GridÜye. PDFSarfTutanak drives the whole flow: it
' finds a free file name in the startup folder, adds iTextSharp tables page by page and closes the
' document. For each date and course it sets RowindTRH or RowindDRS before calling TarihSeçimi,
' DersSecimi and DersGözcüAl, and only reads the grids and exam fields after those calls, so that
' order must be kept. When DemoBoolean is False the finished file is copied with img.jpg under
' every page, and that copy is opened instead.
Imports lorvabex.merlifmodul

Imports System
Imports System.IO
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Threading.Thread
Imports System.Drawing.Printing
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Partial Public Class Frm204PuanCizelgeleri
    Inherits Form

    ''' <summary>
    ''' The code here only reads GridTarih, GridDers, GridÖgrenciler and GridÜye and returns
    ''' nothing. Its results are the files written to the startup folder and the viewer it launches.
    ''' </summary>
    Sub PDFSarfTutanak()

        ' The wait cursor stays until label 100 at the end, which both the normal path and the
        ' no-pages GoTo reach.
        Me.Cursor = Cursors.WaitCursor
        '**********************************************


        Dim PdfNoyu As Integer = 0
        ' Combined with PdfNoyu, the first try is sarftutanagi0.pdf in the startup folder. Each
        ' failed delete moves on to sarftutanagi1.pdf, sarftutanagi2.pdf and so on.
        Dim PdfAdını As String = "sarftutanagi"

' Re-entered from the Catch below with PdfNoyu raised by one. The loop ends at the first number
' whose file is absent or can be deleted.
Tekrar1:
        Dim ROline As Integer = 10
        Dim PDf1 As String = Application.StartupPath & "\" & PdfAdını & PdfNoyu & ".pdf"
        Try
            ' If an older file with this number exists, it is deleted. An exception, such as the
            ' file still being held open, moves on to the next number and tries again.
            Dim Fayvar As Boolean = System.IO.File.Exists(PDf1)
            If Fayvar = True Then
                System.IO.File.Delete(PDf1)
            End If
        Catch ex As Exception
            PdfNoyu = PdfNoyu + 1
            GoTo Tekrar1
        End Try

        Dim TabloSütunSayısı As Integer = 6 'tablomuzun sütun sayisi saklaniyor
        ' In iTextSharp, A4 is 595 by 842 points, so with 20-point margins every table below gets
        ' a locked width of 595 - 20 - 20 = 555 points.
        Dim doc As New Document(PageSize.A4, 20, 20, 20, 20) ' sayfa boyutu ayarlar yapiliyor ve x-y kordinatlari
        ' By here any old file of this name has been deleted, so OpenOrCreate starts an empty
        ' file. The stream is closed only in the Try/Catch after the loops.
        Dim raporAkışı As New FileStream(PDf1.ToString, FileMode.OpenOrCreate)
        ' Binding the writer before doc.Open sends every later doc.Add into raporAkışı.
        PdfWriter.GetInstance(doc, raporAkışı)

        ' Tahoma is loaded from the system fonts folder with IDENTITY_H and embedded, so Turkish
        ' letters such as Ğ, İ and Ş print correctly on another machine.
        Dim pdfFont1 As BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, iTextSharp.text.pdf.BaseFont.EMBEDDED)
        Dim boldFont As iTextSharp.text.Font = New iTextSharp.text.Font(pdfFont1, 16, iTextSharp.text.Font.BOLD) 'Yazı büyüklüklerini ve kalınlıklarını saklıyoruz
        Dim boldFont9 As iTextSharp.text.Font = New iTextSharp.text.Font(pdfFont1, 9, iTextSharp.text.Font.BOLD) 'Yazı büyüklüklerini ve kalınlıklarını saklıyoruz
        Dim boldFont8 As iTextSharp.text.Font = New iTextSharp.text.Font(pdfFont1, 8, iTextSharp.text.Font.BOLD) 'Yazı büyüklüklerini ve kalınlıklarını saklıyoruz
        Dim boldFont7 As iTextSharp.text.Font = New iTextSharp.text.Font(pdfFont1, 7, iTextSharp.text.Font.BOLD) 'Yazı büyüklüklerini ve kalınlıklarını saklıyoruz
        Dim normalFont8 As iTextSharp.text.Font = New iTextSharp.text.Font(pdfFont1, 8, iTextSharp.text.Font.NORMAL) 'Yazı büyüklüklerini ve kalınlıklarını saklıyoruz
        ' Despite its name this is an 8-point italic font. It is used for the closing sentence and
        ' the signature cells.
        Dim boldFontaynısayfa As iTextSharp.text.Font = New iTextSharp.text.Font(pdfFont1, 8, iTextSharp.text.Font.ITALIC) 'Yazı büyüklüklerini ve kalınlıklarını saklıyoruz
        Dim normalFont7 As iTextSharp.text.Font = New iTextSharp.text.Font(pdfFont1, 7, iTextSharp.text.Font.NORMAL) 'Yazı büyüklüklerini ve kalınlıklarını saklıyoruz
        Dim normalFont6 As iTextSharp.text.Font = New iTextSharp.text.Font(pdfFont1, 6, iTextSharp.text.Font.NORMAL) 'Yazı büyüklüklerini ve kalınlıklarını saklıyoruz

        ' open the Document
        If doc.IsOpen() = False Then doc.Open() 'belge acik degilse Acariz.
        ' Called once, before the loops. KurumOkulAdı, KurumÖgretimYılı and KurumDönem are read
        ' for the info block of every page after this call.
        KurumBilgileriYükleme()
Yenile:

        Dim SütunMetin As String = ""
        ' Only rows whose column 1 is ticked are printed; an unticked date adds nothing to the
        ' document.
        For trht = 0 To GridTarih.Rows.Count - 1
            If GridTarih.Rows(trht).Cells(1).Value = True Then
                ' RowindTRH must be set before TarihSeçimi runs, and GridDers is checked only
                ' after that call. A ticked date whose GridDers is empty then adds no page.
                RowindTRH = trht
                TarihSeçimi()
                If GridDers.Rows.Count > 0 Then
                    For drst = 0 To GridDers.Rows.Count - 1
                        ' Same pattern for each course: RowindDRS is set, then DersSecimi and
                        ' DersGözcüAl run. Only after that are GridÖgrenciler, GridÜye and the
                        ' SınavDers and SınavTarihi fields read for this page.
                        RowindDRS = drst
                        DersSecimi()
                        DersGözcüAl()

                        Dim RowHight As Integer = 20
                        ' One-column table used only as a full-width title bar: 30 points high,
                        ' grey, with a 0.3-point border.
                        Dim table As New PdfPTable(1)
                        ' Full text width of 555 points; it takes effect only together with
                        ' LockedWidth on the next line.
                        table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                        table.LockedWidth = True 'tablonun sayfa genişliği sayfa dışına çıkmaz özellik aktif

                        ' This is rebuilt for each course, so every course page starts with this
                        ' title bar.
                        Dim cell3 As PdfPCell = New PdfPCell(New Phrase("K A Ğ I T   S A R F   T U T A N A Ğ I", boldFont))
                        cell3.VerticalAlignment = Element.ALIGN_MIDDLE ' hücreyi dikey ortalar
                        cell3.HorizontalAlignment = Element.ALIGN_CENTER 'hücre yatay ortalar
                        cell3.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                        cell3.MinimumHeight = 30 'hücrenin yüksekliği girilen sayı kadar olur
                        cell3.BackgroundColor = iTextSharp.text.BaseColor.LightGray
                        table.AddCell(cell3) 'hücre tabloya atılıyor

                        doc.Add(table) 'Tablo Dökümana Ekleniyor
                        '-------------------------------------------
                        Dim SutunSayısı As Integer = 2

                        ' Two-column label/value block without borders. Widths 1:5 of 555 points
                        ' give 92.5 points for the bold labels and 462.5 for the values.
                        Dim mYtable As PdfPTable = New PdfPTable(SutunSayısı)
                        mYtable.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                        ' SpacingBefore puts 10 points between this block and the title bar.
                        mYtable.SpacingBefore = 10
                        mYtable.LockedWidth = True 'tablonun sayfa genişliği sayfa dışına çıkmaz özellik aktif

                        Dim widths0() As Single = {1, 5}
                        mYtable.SetWidths(widths0)
                        SütunMetin = "Okul Adı :"
                        Dim cell4 As PdfPCell = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                        ' 5 is Element.ALIGN_MIDDLE in iTextSharp. Every cell uses it except the
                        ' signature cells, which use 6.
                        cell4.VerticalAlignment = 5
                        ' RowHight / 2 is 10 points, half the row height used by the student
                        ' tables.
                        cell4.MinimumHeight = RowHight / 2
                        cell4.BorderWidth = 0
                        mYtable.AddCell(cell4)
                        SütunMetin = KurumOkulAdı
                        cell4 = New PdfPCell(New Phrase(SütunMetin.ToString(), normalFont8))
                        cell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                        cell4.VerticalAlignment = 5
                        cell4.MinimumHeight = RowHight / 2
                        cell4.BorderWidth = 0
                        mYtable.AddCell(cell4)

                        SütunMetin = "Öğretim Yılı - Dönem :"
                        cell4 = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                        cell4.VerticalAlignment = 5
                        cell4.MinimumHeight = RowHight / 2
                        cell4.BorderWidth = 0
                        mYtable.AddCell(cell4)
                        SütunMetin = KurumÖgretimYılı & " - " & KurumDönem
                        cell4 = New PdfPCell(New Phrase(SütunMetin.ToString(), normalFont8))
                        cell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                        cell4.VerticalAlignment = 5
                        cell4.MinimumHeight = RowHight / 2
                        cell4.BorderWidth = 0
                        mYtable.AddCell(cell4)

                        SütunMetin = "Dersin Adı :"
                        cell4 = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                        cell4.VerticalAlignment = 5
                        cell4.MinimumHeight = RowHight / 2
                        cell4.BorderWidth = 0
                        mYtable.AddCell(cell4)
                        ' Joined as level - name (type); for example, "A", "B" and "C" give "A - B
                        ' (C)".
                        SütunMetin = SınavDersSeviye & " - " & SınavDersAdı & " (" & SınavDersTürü & ")"
                        cell4 = New PdfPCell(New Phrase(SütunMetin.ToString(), normalFont8))
                        cell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                        cell4.VerticalAlignment = 5
                        cell4.MinimumHeight = RowHight / 2
                        cell4.BorderWidth = 0
                        mYtable.AddCell(cell4)

                        SütunMetin = "Sınav Tarihi / Saati :"
                        cell4 = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                        cell4.VerticalAlignment = 5
                        cell4.MinimumHeight = RowHight / 2
                        cell4.BorderWidth = 0
                        mYtable.AddCell(cell4)
                        SütunMetin = SınavTarihi & " / " & SınavSaati
                        cell4 = New PdfPCell(New Phrase(SütunMetin.ToString(), normalFont8))
                        cell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                        cell4.VerticalAlignment = 5
                        cell4.MinimumHeight = RowHight / 2
                        cell4.BorderWidth = 0
                        mYtable.AddCell(cell4)
                        doc.Add(mYtable) 'Tablo Dökümana Ekleniyor

                        '-------------------------------------------
                        SutunSayısı = 8

                        ' Eight-column header. Widths 1,2,1,3,1,2,2,2 sum to 14, so each unit is
                        ' 555 / 14 ≈ 39.6 points and the name column is about 119 points.
                        mYtable = New PdfPTable(SutunSayısı)
                        mYtable.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                        mYtable.SpacingBefore = 10
                        mYtable.LockedWidth = True 'tablonun sayfa genişliği sayfa dışına çıkmaz özellik aktif

                        ' The same widths array is passed again to the data table below, which
                        ' keeps its columns under these headers, so both must change together.
                        Dim widths() As Single = {1, 2, 1, 3, 1, 2, 2, 2}
                        mYtable.SetWidths(widths)
                        SütunMetin = "SIRA NO"
                        Dim cell0 As PdfPCell = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell0.HorizontalAlignment = Element.ALIGN_CENTER
                        cell0.VerticalAlignment = 5
                        cell0.MinimumHeight = RowHight
                        ' The header spans two rows. SIRA NO, İMZA and AÇIKLAMA fill both rows
                        ' through Rowspan, while ÖĞRENCİNİN (Colspan 3) and the paper-count cell
                        ' (Colspan 2) sit over five second-row cells. The cells must be added in
                        ' this order for that layout to hold.
                        cell0.Rowspan = 2
                        cell0.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                        cell0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
                        mYtable.AddCell(cell0)

                        SütunMetin = "ÖĞRENCİNİN"
                        cell0 = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell0.HorizontalAlignment = Element.ALIGN_CENTER
                        cell0.VerticalAlignment = 5
                        cell0.MinimumHeight = RowHight
                        cell0.Colspan = 3
                        cell0.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                        cell0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
                        mYtable.AddCell(cell0)

                        SütunMetin = "KULLANILAN KAĞIT SAYISI"
                        cell0 = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell0.HorizontalAlignment = Element.ALIGN_CENTER
                        cell0.VerticalAlignment = 5
                        cell0.MinimumHeight = RowHight
                        cell0.Colspan = 2

                        cell0.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                        cell0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
                        mYtable.AddCell(cell0)


                        SütunMetin = "İMZA"
                        cell0 = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell0.HorizontalAlignment = Element.ALIGN_CENTER
                        cell0.VerticalAlignment = 5
                        cell0.MinimumHeight = RowHight
                        cell0.Rowspan = 2
                        cell0.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                        cell0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
                        mYtable.AddCell(cell0)

                        SütunMetin = "AÇIKLAMA"
                        cell0 = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell0.HorizontalAlignment = Element.ALIGN_CENTER
                        cell0.VerticalAlignment = 5
                        cell0.MinimumHeight = RowHight
                        cell0.Rowspan = 2
                        cell0.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                        cell0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
                        mYtable.AddCell(cell0)

                        ' The second header row starts here. Columns 1, 7 and 8 are already taken
                        ' by the row-spanning cells, so these five cells land in columns 2 to 6.
                        SütunMetin = "SINIFI"
                        cell0 = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell0.HorizontalAlignment = Element.ALIGN_CENTER
                        cell0.VerticalAlignment = 5
                        cell0.MinimumHeight = RowHight
                        cell0.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                        cell0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
                        mYtable.AddCell(cell0)

                        SütunMetin = "OKUL NO"
                        cell0 = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell0.HorizontalAlignment = Element.ALIGN_CENTER
                        cell0.VerticalAlignment = 5
                        cell0.MinimumHeight = RowHight
                        cell0.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                        cell0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
                        mYtable.AddCell(cell0)

                        SütunMetin = "ADI SOYADI"
                        cell0 = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell0.HorizontalAlignment = Element.ALIGN_CENTER
                        cell0.VerticalAlignment = 5
                        cell0.MinimumHeight = RowHight
                        cell0.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                        cell0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
                        mYtable.AddCell(cell0)

                        SütunMetin = "RAKAMLA"
                        cell0 = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell0.HorizontalAlignment = Element.ALIGN_CENTER
                        cell0.VerticalAlignment = 5
                        cell0.MinimumHeight = RowHight
                        cell0.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                        cell0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
                        mYtable.AddCell(cell0)

                        SütunMetin = "YAZIYLA"
                        cell0 = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFont8))
                        cell0.HorizontalAlignment = Element.ALIGN_CENTER
                        cell0.VerticalAlignment = 5
                        cell0.MinimumHeight = RowHight
                        cell0.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                        cell0.BackgroundColor = iTextSharp.text.BaseColor.LightGray
                        mYtable.AddCell(cell0)

                        ' The header is added as its own table, and the student rows go in a
                        ' separate table that starts 3 points below it.
                        doc.Add(mYtable) 'Tablo Dökümana Ekleniyor
                        '----------*----------
                        mYtable = New PdfPTable(SutunSayısı)
                        mYtable.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                        mYtable.LockedWidth = True 'tablonun sayfa genişliği sayfa dışına çıkmaz özellik aktif
                        mYtable.SpacingBefore = 3
                        mYtable.SetWidths(widths)
                        ' Each GridÖgrenciler row becomes one table row of eight cells: four from
                        ' grid columns 0 to 3 and four empty ones.
                        For i = 0 To GridÖgrenciler.Rows.Count - 1
                            ' Appending "" turns a Nothing cell value into text, so an empty grid
                            ' cell prints as a blank cell.
                            SütunMetin = GridÖgrenciler.Rows(i).Cells(0).Value & ""
                            Dim cell As PdfPCell = New PdfPCell(New Phrase(SütunMetin.ToString(), normalFont8))
                            cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = RowHight
                            cell.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                            mYtable.AddCell(cell)

                            SütunMetin = GridÖgrenciler.Rows(i).Cells(1).Value & ""
                            ' Column 1 uses the 7-point font, one point smaller than the other
                            ' columns.
                            cell = New PdfPCell(New Phrase(SütunMetin.ToString(), normalFont7))
                            cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = RowHight
                            cell.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                            mYtable.AddCell(cell)

                            SütunMetin = GridÖgrenciler.Rows(i).Cells(2).Value & ""
                            cell = New PdfPCell(New Phrase(SütunMetin.ToString(), normalFont8))
                            cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = RowHight
                            cell.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                            mYtable.AddCell(cell)

                            SütunMetin = GridÖgrenciler.Rows(i).Cells(3).Value & ""
                            cell = New PdfPCell(New Phrase(SütunMetin.ToString(), normalFont8))
                            cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = RowHight
                            cell.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                            mYtable.AddCell(cell)

                            ' These four blank cells fall under RAKAMLA, YAZIYLA, İMZA and
                            ' AÇIKLAMA and are left empty. The count must stay 4 so each row fills
                            ' all eight columns, because PdfPTable does not render an incomplete
                            ' last row.
                            For e = 1 To 4
                                SütunMetin = "" & ""
                                cell = New PdfPCell(New Phrase(SütunMetin.ToString(), normalFont8))
                                cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT 'soldan ayarlanıyor hücre 
                                cell.VerticalAlignment = 5
                                cell.MinimumHeight = RowHight
                                cell.BorderWidth = 0.3 'hücreyi kenarlıkları ince yapar
                                mYtable.AddCell(cell)
                            Next
                        Next
                        doc.Add(mYtable) 'Tablo Dökümana Ekleniyor

                        '----------*----------
                        SutunSayısı = GridÜye.Rows.Count
                        If GridÜye.Rows.Count < 4 Then
                            SutunSayısı = 4
                        End If
                        If SutunSayısı > 0 Then
                            mYtable = New PdfPTable(SutunSayısı)
                            mYtable.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                            mYtable.LockedWidth = True 'tablonun sayfa genişliği sayfa dışına çıkmaz özellik aktif
                            mYtable.SpacingBefore = 15

                            SütunMetin = "Yapılan sınava (..........) .............................................. öğrenci katılmış ve (..........) ...............................................  adet kağıt teslim alınmıştır."
                            Dim cell As PdfPCell = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFontaynısayfa))
                            cell.HorizontalAlignment = Element.ALIGN_LEFT
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 10 'hücrenin yüksekliği girilen sayı kadar olur
                            ' Colspan equal to the column count makes this sentence a full-width
                            ' first row, so the signature cells start on a fresh row.
                            cell.Colspan = SutunSayısı
                            cell.BorderWidth = 0
                            mYtable.AddCell(cell)

                            For itm = 0 To SutunSayısı - 1
                                ' Columns past the last GridÜye row get a dotted line. The others
                                ' show GridÜye cells 1 and 2 on two lines, joined by CR LF.
                                If itm > GridÜye.Rows.Count - 1 Then
                                    If itm = SutunSayısı - 1 Then
                                        SütunMetin = "....................."
                                    Else
                                        SütunMetin = "....................."
                                    End If
                                Else
                                    SütunMetin = GridÜye.Rows(itm).Cells(1).Value & Chr(13) & Chr(10) & GridÜye.Rows(itm).Cells(2).Value & ""
                                End If
                                cell = New PdfPCell(New Phrase(SütunMetin.ToString(), boldFontaynısayfa))
                                cell.HorizontalAlignment = Element.ALIGN_CENTER ' hücreyi yatay ortalar
                                ' 6 is Element.ALIGN_BOTTOM. With a 50-point minimum height, the
                                ' text sits at the bottom of the cell with blank space above it.
                                cell.VerticalAlignment = 6
                                cell.MinimumHeight = 50 'hücrenin yüksekliği girilen sayı kadar olur
                                cell.BorderWidth = 0
                                mYtable.AddCell(cell)

                            Next itm
                            doc.Add(mYtable) 'Tablo Dökümana Ekleniyor
                        End If
                        ' Each course ends its page here, so every course starts on a new page. A
                        ' long student table runs on over further pages before this break.
                        doc.NewPage()
                    Next drst
                End If
            End If
        Next trht

        ' With no page (no ticked date has a course) Close throws: the file is closed and nothing
        ' is opened.
        Try
            ' Closing the document writes the rest of the PDF to the stream. raporAkışı is closed
            ' in both branches so the file is not left held open.
            doc.Close()
            raporAkışı.Close()
        Catch ex As Exception
            raporAkışı.Close()
            MsgBox("Belge oluşturulamadı. (Sınav yok)", MsgBoxStyle.Information, "UYARI")
            ' GoTo 100 skips the stamping and opening steps and only restores the cursor.
            GoTo 100
        End Try

        '**********************************************
        'RAPORLARI DEMO OLARAK ÇALIŞIRKEN BASTIRMIYORUZ
        If DemoBoolean = False Then
            '*************** RESTORE first create image in folder then go ahead 

            Dim pdfReader As PdfReader = Nothing
            Dim pdfStamper As PdfStamper = Nothing
            Dim logoImage As iTextSharp.text.Image = Nothing
            Dim pdfContentByte As PdfContentByte = Nothing
            Dim pageSize As iTextSharp.text.Rectangle = Nothing
            Dim posX As Single
            Dim posY As Single

            Dim pageCount As Integer = 0
            Dim imageFile As String = Application.StartupPath & "\img.jpg"

            ' When DemoBoolean is False, the generated file is copied into MERLİFdemorapor.pdf
            ' with img.jpg drawn under each page, and that copy is opened. Otherwise the generated
            ' file is opened as it is.
            Dim SourcePDFpath As String = Application.StartupPath & "\MERLİFdemorapor.pdf"
            ' The reader opens the file closed just above. This must come after doc.Close and
            ' raporAkışı.Close, because the PDF is complete only once the writer is closed.
            pdfReader = New PdfReader(PDf1)

            ' first get the pagesize
            pageSize = pdfReader.GetPageSizeWithRotation(1) 'sayfa 1 alınıyorki tümsayfalar aynı boyutta olacak

            ' create a stream to affect output
            Dim demoAkışı As New FileStream(SourcePDFpath, FileMode.Create)
            ' MERLİFdemorapor.pdf is overwritten by FileMode.Create on each run. The stamper
            ' writes the reader's pages into it and finishes on Close.
            pdfStamper = New PdfStamper(pdfReader, demoAkışı)
            Dim Fayvar As Boolean = System.IO.File.Exists(imageFile)
            ' Without img.jpg, no copy is opened and the generated file is deleted, so the user
            ' gets only the message.
            If Fayvar = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                System.IO.File.Delete(PDf1)
            Else
                'After that create an image size which fit the page size.

                logoImage = iTextSharp.text.Image.GetInstance(imageFile)
                ' An image larger than the page is scaled down with its aspect ratio kept, then
                ' centred. For example, on a 595 x 842 page a 1200 x 800 image becomes about 595 x
                ' 397 at (0, 223), while a 300 x 200 image stays unscaled at (147.5, 321).
                If logoImage.Width > pageSize.Width OrElse logoImage.Height > pageSize.Height Then
                    logoImage.ScaleToFit(pageSize.Width, pageSize.Height)
                    posX = (pageSize.Width - logoImage.ScaledWidth) / 2
                    posY = (pageSize.Height - logoImage.ScaledHeight) / 2
                Else
                    posX = (pageSize.Width - logoImage.Width) / 2
                    posY = (pageSize.Height - logoImage.Height) / 2
                End If
                logoImage.SetAbsolutePosition(posX, posY)

                pageCount = pdfReader.NumberOfPages
                For pagec = 1 To pageCount
                    ' GetUnderContent draws beneath the page's own content, so the tables stay on
                    ' top of the image. PdfReader numbers pages from 1.
                    pdfContentByte = pdfStamper.GetUnderContent(pagec)
                    pdfContentByte.AddImage(logoImage)
                Next

                ' close the pdfStamper
                '*************** RESTORE
                pdfStamper.Close()
                ' The stamper is closed first so the output is complete before its stream and the
                ' reader are closed.
                demoAkışı.Close()
                pdfReader.Close()

                ' The unstamped file is removed once the copy exists, leaving only
                ' MERLİFdemorapor.pdf.
                Fayvar = System.IO.File.Exists(PDf1)
                If Fayvar = True Then
                    System.IO.File.Delete(PDf1)
                End If
                ' Process.Start opens the file in the system's default viewer for PDF files.
                Process.Start(SourcePDFpath)
            End If
        Else
            ' Here the generated sarftutanagiN.pdf itself is opened and kept.
            Process.Start(PDf1)
        End If
        '**********************************************
        '**********************************************
        '**********************************************
        ROline = 100
100:    Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs on both checking and unchecking, so CBoxSözlü is enabled only while RadioButton2 is
    ''' checked.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            CBoxSözlü.Enabled = True
        Else
            CBoxSözlü.Enabled = False
        End If
    End Sub

End Class
