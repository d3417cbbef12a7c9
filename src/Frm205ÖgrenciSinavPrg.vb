''' <summary>
''' Builds and prints a per-student exam timetable. TarihYükle loads exam slots into GridTarih and
''' sorts them by a date-time key. ÖgrenciYükle loads one row per student into GridÖgrenciler, and
''' DüzenleYükle then rebuilds GridProgram. GridProgram has four fixed columns plus one per slot:
''' row 0 holds the slot's date and day, row 1 its time, and rows from 2 on hold each student's
''' exams in the matching slot cells. PDFyazdir writes the student rows to a temporary PDF, and
''' AddHeaderToPDF copies each page into a new file, drawing the header through PDF_üst_baslik; that
''' header reads the shared pdfDoc and pdfyazar fields and the Kurum* globals.
''' </summary>
Public Class Frm205ÖgrenciSinavPrg
    ''' <summary>
    ''' Yazi is the cell-text buffer PDFyazdir fills for each cell; PDF_üst_baslik declares its own
    ''' local Yazi, so the two never share a value.
    ''' </summary>
    Dim ÖgrSınıf, ÖgrNo, ÖgrAd, SeviyeDers, SınavTarihi, SınavSaati, Seviye, DersAdı, SınavTürü, SınavAdı, SınavSalonu, Yazi As String
    ''' <summary>
    ''' Assigned in AddHeaderToPDF and read by PDF_üst_baslik for page width, margins and new
    ''' content; PDFyazdir declares a local pdfDoc that hides this field.
    ''' </summary>
    Dim pdfDoc As iTextSharp.text.Document
    ''' <summary>
    ''' PDF_üst_baslik takes its direct content and current page number from this writer, so it must
    ''' be set before the header is drawn.
    ''' </summary>
    Dim pdfyazar As iTextSharp.text.pdf.PdfWriter
    ''' <summary>
    ''' Built from arial.ttf in the system Fonts folder with Identity-H encoding, so Turkish letters
    ''' can be shown.
    ''' </summary>
    Dim arial As iTextSharp.text.pdf.BaseFont
    Dim font0, font1, font2, font3, font4 As iTextSharp.text.Font
    Dim cb As iTextSharp.text.pdf.PdfContentByte
    Dim txt As iTextSharp.text.Phrase
    ''' <summary>
    ''' TarihYükle must run before DüzenleYükle, because GridProgramDüzenle creates one program
    ''' column per GridTarih row. ÖgrenciYükle must run before it too, because GridÖgrenciAl copies
    ''' from GridÖgrenciler.
    ''' </summary>
    Private Sub Frm205ÖgrenciSinavPrg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Icon = AnaFrm.Icon
        Dim ScreenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim ScrenHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The window takes three quarters of the primary screen and is centred. On a 1920x1080
        ' screen it is 1440x810 at (240,135).
        Me.Size = New Size(ScreenWidth - (ScreenWidth / 4), ScrenHeight - (ScrenHeight / 4))
        Me.Location = New Point(ScreenWidth / 8, ScrenHeight / 8)


        TarihYükle()
        ÖgrenciYükle()
        DüzenleYükle()

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Rebuilds GridProgram from scratch: columns and header rows first, then student rows in the
    ''' chosen order, then exam cells. The steps must run in this order, since each step reads what
    ''' the one before it wrote.
    ''' </summary>
    Public Sub DüzenleYükle()
        GridProgramDüzenle()
        GridÖgrenciAl()
        ÖgrenciSınavAl()
    End Sub
    Public Sub GridProgramDüzenle()
        With GridProgram
            .Rows.Clear()
            .Columns.Clear()
            .ColumnHeadersVisible = False
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True

            ' There are four fixed columns: order number, school number, name and class. With
            ' FillWeight 15,15,30,30, name and class get twice the width of the first two.
            For sayi As Integer = 0 To 3 Step 1
                Dim Sutun As New DataGridViewTextBoxColumn
                Sutun = New DataGridViewTextBoxColumn
                Sutun.HeaderText = "stn" & GridProgram.ColumnCount
                If sayi = 2 Or sayi = 3 Then
                    Sutun.FillWeight = 30
                Else
                    Sutun.FillWeight = 15
                End If
                Sutun.ReadOnly = True
                Sutun.DefaultCellStyle.BackColor = Color.LightBlue
                Sutun.DefaultCellStyle.Font = New Font("Arial", 7)
                .Columns.Add(Sutun)
            Next


            ' Rows 0 and 1 are header rows created inside the grid itself, because the real column
            ' headers are hidden. Student rows therefore start at index 2 everywhere else.
            Dim veri1() As String = {""}
            .Rows.Add(veri1)
            Dim veri2() As String = {""}
            .Rows.Add(veri2)
            .Rows.Item(0).Cells(0).Value = "SIRA NO"
            .Rows.Item(0).Cells(1).Value = "OKUL NO"
            .Rows.Item(0).Cells(2).Value = "ADI SOYADI"
            .Rows.Item(0).Cells(3).Value = "SINIFI"
            ' Freezing row 1 in a DataGridView also freezes the rows above it, so both header rows
            ' stay in view while scrolling.
            .Rows.Item(1).Frozen = True
            .Rows.Item(0).Height = 40
            .Rows.Item(1).Height = 40
            .Rows.Item(0).DefaultCellStyle.BackColor = Color.LightBlue
            .Rows.Item(1).DefaultCellStyle.BackColor = Color.LightBlue


            ' One column per exam slot, in GridTarih's sorted order. The "date day" text in row 0
            ' and the time in row 1 are the exact strings ÖgrenciSınavAl compares with database
            ' fields, so both sides must be formatted the same way.
            For ay As Integer = 0 To GridTarih.Rows.Count - 1 Step 1
                Dim Sutun As New DataGridViewTextBoxColumn
                Sutun = New DataGridViewTextBoxColumn
                Sutun.HeaderText = "stn" & GridProgram.ColumnCount
                Sutun.ReadOnly = True
                Sutun.FillWeight = 25
                Sutun.DefaultCellStyle.Font = New Font("Arial", 7)
                .Columns.Add(Sutun)

                .Rows(0).Cells(.ColumnCount - 1).Value = GridTarih.Rows(ay).Cells(1).Value & " " & GridTarih.Rows(ay).Cells(2).Value
                .Rows(1).Cells(.ColumnCount - 1).Value = GridTarih.Rows(ay).Cells(3).Value
            Next

            ' Disabling sorting keeps a header click from moving the two header rows away from
            ' indexes 0 and 1.
            For sutunsira As Integer = 0 To .ColumnCount - 1 Step 1
                .Columns(sutunsira).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

        End With
    End Sub
    ''' <summary>
    ''' Reads every Ögrenciler row but keeps only the first row for each pair of class and numeric
    ''' school number, so a student with several exam records appears once. The print button stays
    ''' disabled unless at least one student is loaded.
    ''' </summary>
    Public Sub ÖgrenciYükle()
        Me.Cursor = Cursors.WaitCursor
        BtnYazdir.Enabled = False
        Dim xSira As Integer
        Dim xSayi As Integer
        With GridÖgrenciler
            .Rows.Clear()
            Dim sql As String = "select * from Ögrenciler"
            rs = New ADODB.Recordset
            rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Both EOF and BOF are true only for an empty recordset; the jump still goes through
            ' Close.
            If rs.EOF And rs.BOF Then GoTo a1
            rs.MoveFirst()
            Do While Not rs.EOF
                ' A linear scan over the rows loaded so far. Because the school number is compared
                ' through Val, "0303" and "303" both give 303 and count as the same student in the
                ' same class.
                For sayi As Integer = 0 To .Rows.Count - 1 Step 1
                    If .Rows(sayi).Cells(3).Value = rs.Fields("sınıf").Value & "" And
                    .Rows(sayi).Cells(1).Value = Val(rs.Fields("okulno").Value & "") Then GoTo a2
                Next
                ' The new row goes at index Count. Its first cell is overwritten by the
                ' renumbering below.
                xSira = .Rows.Count
                Dim Satir() As String = {xSira.ToString}
                .Rows.Add(Satir)
                .Rows(xSira).Cells(1).Value = Val(rs.Fields("okulno").Value & "")
                .Rows(xSira).Cells(2).Value = rs.Fields("adsoyad").Value & ""
                .Rows(xSira).Cells(3).Value = rs.Fields("sınıf").Value & ""
a2:
                rs.MoveNext()
            Loop
a1:         rs.Close()
            rs = Nothing

            ' The order number becomes 1..n in load order; GridÖgrenciAl renumbers again after
            ' sorting.
            For t As Integer = 0 To .Rows.Count - 1 Step 1
                .Rows(t).Cells(0).Value = t + 1
            Next
            If .Rows.Count > 0 Then BtnYazdir.Enabled = True
        End With

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Sorts students by school number or by name, depending on the radio buttons; if neither is
    ''' checked, load order is kept. It then appends a copy of the four columns to GridProgram. It
    ''' relies on GridProgramDüzenle having just cleared GridProgram down to its two header rows.
    ''' </summary>
    Public Sub GridÖgrenciAl()
        Me.Cursor = Cursors.WaitCursor

        Dim xsira As Integer
        Dim xSütun As Integer
        Dim xcell As Integer
        With GridÖgrenciler
            If RBtnSiralama0.Checked Then
                ' Column 1 holds the Double returned by Val, so this sort is numeric: 9 comes
                ' before 10.
                .Sort(GridÖgrenciler.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            ElseIf RBtnSiralama1.Checked Then
                .Sort(GridÖgrenciler.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
            End If
            For t As Integer = 0 To .Rows.Count - 1 Step 1
                .Rows(t).Cells(0).Value = t + 1
            Next

        End With

        With GridProgram
            For sira As Integer = 0 To GridÖgrenciler.Rows.Count - 1 Step 1
                xsira = .Rows.Count
                Dim Satir() As String = {xsira.ToString}
                .Rows.Add(Satir)
                .Rows(xsira).Cells(0).Value = GridÖgrenciler.Rows(sira).Cells(0).Value
                .Rows(xsira).Cells(1).Value = GridÖgrenciler.Rows(sira).Cells(1).Value
                .Rows(xsira).Cells(2).Value = GridÖgrenciler.Rows(sira).Cells(2).Value
                .Rows(xsira).Cells(3).Value = GridÖgrenciler.Rows(sira).Cells(3).Value
            Next
        End With

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' For each student row, fetches that class and name from Ögrenciler and keeps only records
    ''' whose numeric school number matches. Each record is written into every slot column whose row
    ''' 0 equals "sınavtarihi sınavgünü" and whose row 1 equals sınavsaati. If two records hit the
    ''' same slot, the later one overwrites the cell.
    ''' </summary>
    Public Sub ÖgrenciSınavAl()
        Me.Cursor = Cursors.WaitCursor
        Dim xSayi, xSira, xSütun As Integer
        With GridProgram
            For sira As Integer = 2 To .Rows.Count - 1 Step 1
                ÖgrNo = .Rows(sira).Cells(1).Value
                ÖgrAd = .Rows(sira).Cells(2).Value
                ÖgrSınıf = .Rows(sira).Cells(3).Value
                ' Single quotes are doubled so names containing an apostrophe still form a valid
                ' SQL string. The grid holds the school number's value (0303 shows as 303), so
                ' okulno is matched by Val below.
                Dim sql As String = "select * from Ögrenciler where sınıf='" & Replace(ÖgrSınıf, "'", "''") & "' and adsoyad='" & Replace(ÖgrAd, "'", "''") & "'"
                rs = New ADODB.Recordset
                rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' An empty result skips straight to closing this student's recordset, and the loop
                ' moves on to the next row.
                If rs.EOF And rs.BOF Then GoTo sonSayfa
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' Records with the same class and name but a different school number are
                    ' skipped.
                    If Val(rs.Fields("okulno").Value & "") <> Val(ÖgrNo) Then GoTo a3
                    ' The search starts at column 4 so the four fixed columns are never matched.
                    For sutun = 4 To .ColumnCount - 1 Step 1
                        If .Rows(0).Cells(sutun).Value = rs.Fields("sınavtarihi").Value & " " & rs.Fields("sınavgünü").Value & "" And
                    .Rows(1).Cells(sutun).Value = rs.Fields("sınavsaati").Value & "" Then
                            ' A record with seviye "9", ders "X" and sınavtürü "Y" shows "9-X", a
                            ' line break, then "[Y]". The grid's WrapMode lets both lines show.
                            .Rows(sira).Cells(sutun).Value = rs.Fields("seviye").Value & "-" & rs.Fields("ders").Value & "" & Chr(13) + Chr(10) & "[" & rs.Fields("sınavtürü").Value & "]"
                        End If
                    Next
a3:
                    rs.MoveNext()
                Loop
sonSayfa:       rs.Close()
                rs = Nothing
            Next
        End With

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Each Tarihler row becomes one slot row: ordinal, date, day, time, and a sort key in column
    ''' 4. The grid is not cleared first, and only Load calls this method.
    ''' </summary>
    Public Sub TarihYükle()
        With GridTarih
            rs = New ADODB.Recordset
            Dim sql As String = "select * from Tarihler"
            rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then GoTo a1
            rs.MoveFirst()
            Do While Not rs.EOF
                Dim xSıra As Integer = .Rows.Count + 1
                Dim Satir() As String = {xSıra.ToString}
                .Rows.Add(Satir)
                .Rows(xSıra - 1).Cells(1).Value = rs.Fields("tarih").Value & ""
                .Rows(xSıra - 1).Cells(2).Value = rs.Fields("gün").Value & ""
                .Rows(xSıra - 1).Cells(3).Value = rs.Fields("saat").Value & ""
                ' A row with an empty date gets no sort key in column 4 but still becomes a slot
                ' column.
                If rs.Fields("tarih").Value & "" <> "" Then
                    Dim tarih = Convert.ToDateTime(rs.Fields("tarih").Value & "")
                    Dim xYıl, xAy, xGün As String
                    xYıl = tarih.Year.ToString
                    xAy = tarih.Month.ToString
                    xGün = tarih.Day.ToString
                    If Len(xAy) = 1 Then xAy = "0" & xAy
                    If Len(xGün) = 1 Then xGün = "0" & xGün

                    ' These Mid calls assume the time reads "HH:mm". A time of "9:30" gives "9:"
                    ' and "30", and that key would sort out of place.
                    Dim xSaat As String = Mid(rs.Fields("saat").Value & "", 1, 2)
                    Dim xDakika As String = Mid(rs.Fields("saat").Value & "", 4, 2)
                    ' Key format yyyyMMdd-HHmm; month 3, day 7, time 09:30 give "…0307-0930".
                    .Rows(xSıra - 1).Cells(4).Value = xYıl & xAy & xGün & "-" & xSaat & xDakika
                End If
                rs.MoveNext()
            Loop
a1:         rs.Close()
            rs = Nothing

            ' The key is a zero-padded string, so text order matches time order: month "03" sorts
            ' before "11", whereas unpadded "3" would sort after "11". Because of this, slots on
            ' the same date are adjacent, which the header merge in PDF_üst_baslik relies on.
            .Sort(.Columns(4), System.ComponentModel.ListSortDirection.Ascending)
        End With
    End Sub
    ''' <summary>
    ''' When DemoBoolean is False, a warning is shown and nothing is printed.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        If DemoBoolean = False Then
            MsgBox("Demo kullanımda raporları kullanamazsınız.", MsgBoxStyle.Critical, "UYARI") : Exit Sub
        End If

        PDFyazdir()
    End Sub
    ''' <summary>
    ''' Takes the body PDF made by PDFyazdir and writes a new landscape A4 file. Each source page
    ''' gets the header from PDF_üst_baslik and is then stamped over it. The pdfDoc and pdfyazar
    ''' fields are assigned here and must be set before PDF_üst_baslik runs.
    ''' </summary>
    Public Sub AddHeaderToPDF(ByVal KayıtDosyaAdi As String)
        Dim yPageYonu As Boolean = False
        Dim xsayfa As Integer = 0
        Dim yPageGenişlik As Integer = 0
        Dim yPageDeger As String = String.Empty
        Dim yPageReader As iTextSharp.text.pdf.PdfReader = Nothing
        Dim numberOfPages As Integer = 0
        Dim content As iTextSharp.text.pdf.PdfContentByte = Nothing
        Dim page As iTextSharp.text.pdf.PdfImportedPage = Nothing
        Dim rotation As Integer = 0
        Dim RaporBaslik As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("Helvetica", 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLUE)

        Dim ısayi As Integer = 0
        Dim dosya As Boolean
        Dim RaporAdı As String = "ögrenci_sinav_prg_toplu"
' If the old file cannot be deleted, for example because a viewer has it open, the suffix goes up
' and the next name is tried: ..._toplu0.pdf, then ..._toplu1.pdf, and so on.
a4:     Dim DosyaAdı As String = Application.StartupPath & "\" & RaporAdı & ısayi & ".pdf"
        Try
            dosya = System.IO.File.Exists(DosyaAdı)
            If dosya = True Then
                System.IO.File.Delete(DosyaAdı)
            End If
        Catch ex As Exception
            ısayi += 1 : GoTo a4
        End Try
        ' Fills the Kurum* globals that the header table prints.
        Call KurumBilgileriYükleme()

        yPageReader = New iTextSharp.text.pdf.PdfReader(KayıtDosyaAdi)

        ' This page count becomes the M in "Sayfa N / M" on every page.
        numberOfPages = yPageReader.NumberOfPages
        pdfDoc = New iTextSharp.text.Document(iTextSharp.text.PageSize.A4.Rotate, 20.0F, 20.0F, 20.0F, 20.0F)
        Dim raporAkışı As New System.IO.FileStream(DosyaAdı, IO.FileMode.OpenOrCreate)
        pdfyazar = iTextSharp.text.pdf.PdfWriter.GetInstance(pdfDoc, raporAkışı)

        arial = iTextSharp.text.pdf.BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\arial.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, True)
        font0 = New iTextSharp.text.Font(arial, 18, iTextSharp.text.Font.BOLD)
        font1 = New iTextSharp.text.Font(arial, 8, iTextSharp.text.Font.BOLD)
        font2 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.BOLD)
        font3 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.NORMAL)
        font4 = New iTextSharp.text.Font(arial, 6, iTextSharp.text.Font.NORMAL)
        With pdfDoc
            .AddCreationDate()
            .AddProducer()
            .Open()
        End With

        content = pdfyazar.DirectContent
        ' For each page: the header is added to the current output page, the source page is
        ' stamped on as a template, and a new page is started for the next round.
        For rotationsayi As Integer = 1 To numberOfPages Step 1
            PDF_üst_baslik(numberOfPages)
            If rotationsayi <= numberOfPages Then
                Dim Pageİndex As Integer = rotationsayi
                page = pdfyazar.GetImportedPage(yPageReader, Pageİndex)
                rotation = yPageReader.GetPageRotation(Pageİndex)
                ' Pages rotated by 90 or 270 are placed with a transform matrix. Any other
                ' rotation is drawn unchanged at the origin.
                If rotation = 90 Then
                    content.AddTemplate(page, 0, -1, 1, 0, 0, yPageReader.GetPageSizeWithRotation(Pageİndex).Height)
                ElseIf rotation = 270 Then
                    content.AddTemplate(page, 0, 1, -1, 0, yPageReader.GetPageSizeWithRotation(Pageİndex).Width + 60, -30)
                Else
                    ' The source page covers the whole output page. Its top 102 pt, left empty by
                    ' PDFyazdir's top margin, is where the header table sits.
                    content.AddTemplate(page, 0, 0)
                End If
            End If

            pdfDoc.NewPage()
        Next

        ' The reader and the document are closed before the stream, so the document finishes
        ' writing to an open stream.
        yPageReader.Close()
        pdfDoc.Close()
        raporAkışı.Close()

        ' When DemoBoolean is False, the finished file is re-read and img.jpg is stamped on every
        ' page into a second file. The first file is deleted and the second one is opened. If the
        ' image is missing, a warning is shown and the output is deleted.
        If DemoBoolean = False Then
            Dim reader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim stamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim watermarkImg As iTextSharp.text.Image = Nothing
            Dim waterContent As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim pagesize As iTextSharp.text.Rectangle = Nothing
            Dim x, y As Single
            Dim k As Integer = 0
            Dim HD As String = Application.StartupPath & "\img.jpg"
            Dim DosyaAdı1 As String = Application.StartupPath & "\MERLİFdemorapor.pdf"

            reader = New iTextSharp.text.pdf.PdfReader(DosyaAdı)
            pagesize = reader.GetPageSizeWithRotation(1)

            Dim demoAkışı As New System.IO.FileStream(DosyaAdı1, IO.FileMode.Create)
            stamper = New iTextSharp.text.pdf.PdfStamper(reader, demoAkışı)
            dosya = System.IO.File.Exists(HD)
            If dosya = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                dosya = System.IO.File.Exists(DosyaAdı)
                If dosya = True Then System.IO.File.Delete(DosyaAdı)
            Else
                watermarkImg = iTextSharp.text.Image.GetInstance(HD)
                ' The image is scaled only when it is larger than the page, and is then centred. A
                ' 1000x500 image on an 842x595 page becomes 842x421, giving x = 0 and y = 87.
                If watermarkImg.Width > pagesize.Width OrElse watermarkImg.Height > pagesize.Height Then
                    watermarkImg.ScaleToFit(pagesize.Width, pagesize.Height)
                    x = (pagesize.Width - watermarkImg.ScaledWidth) / 2
                    y = (pagesize.Height - watermarkImg.ScaledHeight) / 2
                Else
                    x = (pagesize.Width - watermarkImg.Width) / 2
                    y = (pagesize.Height - watermarkImg.Height) / 2
                End If

                watermarkImg.SetAbsolutePosition(x, y)
                k = reader.NumberOfPages
                For i As Integer = 1 To k
                    ' Under-content is drawn beneath the page's existing content, so the table
                    ' text stays on top of the image.
                    waterContent = stamper.GetUnderContent(i)
                    waterContent.AddImage(watermarkImg)
                Next
                stamper.Close()
                demoAkışı.Close()
                yPageReader.Close()
                If System.IO.File.Exists(DosyaAdı) Then System.IO.File.Delete(DosyaAdı)
                Process.Start(DosyaAdı1)
            End If
        Else
            ' Opens the finished PDF with the system's default handler.
            Process.Start(DosyaAdı)
        End If

    End Sub

    ''' <summary>
    ''' Draws the header on pdfDoc's current page in three parts. First comes an info table of
    ''' institution name, year, and period with exam name, beside the title. Then comes a two-row
    ''' copy of GridProgram's header rows with the same column widths as the body. Last is "Sayfa N
    ''' / M" at the bottom right.
    ''' </summary>
    Private Sub PDF_üst_baslik(ByVal xSayfaSayısı As Integer)
        Dim bf As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, True)
        Dim Font12B As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim Font8 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim Font8B As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim Font7B As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim Font6B As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.BOLD)
        Dim Col1 As iTextSharp.text.BaseColor = New iTextSharp.text.BaseColor(Color.LightBlue)
        Dim xBirles As Integer = 1
        Dim Yazi As String = ""
        Dim xBoy As Integer = 20

        Dim Tablo As iTextSharp.text.pdf.PdfPTable
        Dim Genislik As Single()
        Dim xSütün As Integer
        Dim xSira As Integer

        Dim Hucre As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("", Font12B))

        '1.tablo 3 sütün
        xSütün = 3
        Tablo = New iTextSharp.text.pdf.PdfPTable(xSütün)
        Tablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Tablo.LockedWidth = True
        ' Relative widths 2:6:8 on the 802 pt text width (842 minus two 20 pt margins) give about
        ' 100, 301 and 401 pt.
        Genislik = New Single() {2.0F, 6.0F, 8.0F}
        Tablo.SetWidths(Genislik)

        Yazi = "Okul Adı :" : Hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, Font8))
        Hucre.VerticalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_MIDDLE : Hucre.HorizontalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_LEFT : Hucre.BorderWidth = 0 : Tablo.AddCell(Hucre)

        Yazi = KurumOkulAdı : Hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, Font8B))
        Hucre.VerticalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_MIDDLE : Hucre.HorizontalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_LEFT : Hucre.BorderWidth = 0 : Tablo.AddCell(Hucre)

        Yazi = "ÖĞRENCİ SINAV TAKVİMİ" : Hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, Font12B))
        ' Rowspan 3 makes the title fill the third column of all three info rows, so each later
        ' row adds only a label cell and a value cell.
        Hucre.VerticalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_MIDDLE : Hucre.HorizontalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_CENTER : Hucre.Rowspan = 3 : Hucre.BorderWidth = 0 : Tablo.AddCell(Hucre)

        Yazi = "Öğretim Yılı :" : Hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, Font8))
        Hucre.VerticalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_MIDDLE : Hucre.HorizontalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_LEFT : Hucre.BorderWidth = 0 : Tablo.AddCell(Hucre)

        Yazi = KurumÖgretimYılı : Hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, Font8B))
        Hucre.VerticalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_MIDDLE : Hucre.HorizontalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_LEFT : Hucre.BorderWidth = 0 : Tablo.AddCell(Hucre)

        Yazi = "Sınav Dönemi ve Adı:" : Hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, Font8))
        Hucre.VerticalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_MIDDLE : Hucre.HorizontalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_LEFT : Hucre.BorderWidth = 0 : Tablo.AddCell(Hucre)

        Yazi = KurumDönem & " - " & KurumSınavAdı : Hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, Font8B))
        Hucre.VerticalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_MIDDLE : Hucre.HorizontalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_LEFT : Hucre.BorderWidth = 0 : Tablo.AddCell(Hucre)



        pdfDoc.Add(Tablo)

        '2-program
        With GridProgram
            xSütün = .ColumnCount
            Tablo = New iTextSharp.text.pdf.PdfPTable(xSütün)
            Tablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
            Tablo.SpacingBefore = 10.0F
            Tablo.LockedWidth = True

            ' Widths are 1,1,4,2 for the fixed columns and 3 for each slot, matching PDFyazdir's
            ' array so header and body columns line up. With 4 slots the total is 20, so the name
            ' column gets 4/20 of 802, about 160 pt.
            Dim XComboArray(xSütün - 1) As Integer
            Dim ColumnSayi As Integer
            For sayi As Integer = 0 To xSütün - 1 Step 1
                If sayi = 0 Then
                    XComboArray(sayi) = 1
                ElseIf sayi = 1 Then
                    XComboArray(sayi) = 1
                ElseIf sayi = 2 Then
                    XComboArray(sayi) = 4
                ElseIf sayi = 3 Then
                    XComboArray(sayi) = 2
                Else : XComboArray(sayi) = 3
                End If
            Next
            Tablo.SetWidths(XComboArray)

            ' For slot columns, every later column with the same row 0 text widens the colspan,
            ' and Column jumps to it, so slots on one date share a single date cell. Headers A, A,
            ' B give A with span 2, then B. This needs equal dates to be adjacent, which
            ' TarihYükle's sort provides.
            Dim BirlesenByte As Integer = 1
            For Column As Integer = 0 To .ColumnCount - 1 Step 1
                If Column > 3 Then
                    Yazi = .Rows(0).Cells(Column).Value
                    For Column1 As Integer = Column + 1 To .ColumnCount - 1 Step 1
                        If Yazi = .Rows(0).Cells(Column1).Value Then
                            BirlesenByte += 1
                            Column = Column1
                        End If
                    Next

                    Hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, Font8B))
                    Hucre.VerticalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_MIDDLE
                    Hucre.HorizontalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_CENTER
                    Hucre.BorderWidth = 0.3F
                    Hucre.MinimumHeight = 15.0F
                    Hucre.Colspan = BirlesenByte
                    Hucre.BackgroundColor = iTextSharp.text.BaseColor.YELLOW
                    Tablo.AddCell(Hucre)
                    BirlesenByte = 1
                Else
                    Yazi = .Rows(0).Cells(Column).Value : Hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, Font7B))
                    Hucre.VerticalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_MIDDLE
                    Hucre.HorizontalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_CENTER
                    Hucre.BorderWidth = 0.3F
                    Hucre.MinimumHeight = 15.0F
                    Hucre.Rowspan = 2
                    Hucre.BackgroundColor = iTextSharp.text.BaseColor.YELLOW
                    Tablo.AddCell(Hucre)
                    BirlesenByte = 1
                End If

            Next

            ' Second header row: one time cell per slot, so merged date cells sit above their
            ' separate times.
            For Column As Integer = 4 To .ColumnCount - 1 Step 1
                Yazi = .Rows(1).Cells(Column).Value & ""
                Hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, Font8B))
                Hucre.VerticalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_MIDDLE
                Hucre.HorizontalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_CENTER
                Hucre.BorderWidth = 0.3F
                Hucre.MinimumHeight = 20.0F
                Hucre.BackgroundColor = iTextSharp.text.BaseColor.YELLOW
                Tablo.AddCell(Hucre)
            Next

            pdfDoc.Add(Tablo)
        End With

        '-------------------- sayfa numarası başlangıcı
        Dim text As String = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        Dim size As Single = bf.GetWidthPoint(text, 8)

        Dim vurgu As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.HELVETICA, iTextSharp.text.pdf.BaseFont.CP1252, iTextSharp.text.pdf.BaseFont.NOT_EMBEDDED)

        cb = pdfyazar.DirectContent
        Dim pageN As iTextSharp.text.pdf.PdfTemplate = cb.CreateTemplate(100, 100)
        Dim pageN_of_M As iTextSharp.text.pdf.PdfTemplate = cb.CreateTemplate(10, 10)

        ' The text starts 60 pt in from the right edge and 10 pt above the bottom, inside the 20
        ' pt bottom margin.
        Dim xSatır As Single = pdfDoc.PageSize.GetRight(60)
        Dim yDikey As Single = pdfDoc.PageSize.GetBottom(10)
        cb.BeginText()
        cb.SetFontAndSize(vurgu, 8)
        cb.SetTextMatrix(xSatır, yDikey)
        cb.ShowText(text)
        cb.EndText()
        ' The width is measured again with the Helvetica font that draws the text, so the template
        ' is placed right after the drawn string.
        size = vurgu.GetWidthPoint(text, 8)
        cb.AddTemplate(pageN_of_M, xSatır + size, yDikey)
        '-------------------- sayfa numarası bitişi


    End Sub
    ''' <summary>
    ''' Writes only the student rows (from index 2) to a temporary PDF with a 102 pt top margin.
    ''' AddHeaderToPDF then builds the final file from it, and the temporary file is deleted.
    ''' </summary>
    Public Sub PDFyazdir()
        Me.Cursor = Cursors.WaitCursor
        Dim ısayi As Integer = 0
        Dim RaporAdı As String = "ögrencisinavprgtoplu"
' Same retry as in AddHeaderToPDF: a name that cannot be deleted moves the suffix on by one.
l4:     Dim DosyaAdı As String = Application.StartupPath & "\" & RaporAdı & ısayi & ".pdf"

        Dim yPageGenişlik As Integer
        Dim pdfDoc As iTextSharp.text.Document
        Dim dosya As Boolean
        Try
            dosya = System.IO.File.Exists(DosyaAdı)
            If dosya = True Then
                System.IO.File.Delete(DosyaAdı)
            End If
        Catch ex As Exception : ısayi += 1 : GoTo l4
        End Try

        yPageGenişlik = 6
        ' The 102 pt top margin leaves an empty band on every page where AddHeaderToPDF places the
        ' header.
        pdfDoc = New iTextSharp.text.Document(iTextSharp.text.PageSize.A4.Rotate(), 20.0F, 20.0F, 102.0F, 20.0F)
        Dim raporAkışı As New System.IO.FileStream(DosyaAdı.ToString, IO.FileMode.OpenOrCreate)
        iTextSharp.text.pdf.PdfWriter.GetInstance(pdfDoc, raporAkışı)

        Dim bf As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, True)
        Dim Font8 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim Font7 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)

        If pdfDoc.IsOpen = False Then pdfDoc.Open()

        Dim Hucre As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("", Font7))
        Dim Tablo As iTextSharp.text.pdf.PdfPTable

        '1-program
        With GridProgram
            Dim xSütün As Integer = .ColumnCount
            Tablo = New iTextSharp.text.pdf.PdfPTable(xSütün)
            Tablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
            Tablo.LockedWidth = True

            Dim XComboArray(xSütün - 1) As Integer
            Dim ColumnSayi As Integer
            For sayi As Integer = 0 To xSütün - 1 Step 1
                If sayi = 0 Then
                    XComboArray(sayi) = 1
                ElseIf sayi = 1 Then
                    XComboArray(sayi) = 1
                ElseIf sayi = 2 Then
                    XComboArray(sayi) = 4
                ElseIf sayi = 3 Then
                    XComboArray(sayi) = 2
                Else : XComboArray(sayi) = 3
                End If
            Next
            Tablo.SetWidths(XComboArray)

            '-- tekstil hazırlıkları -----
            For Row As Integer = 2 To .Rows.Count - 1 Step 1 'içerik
                For Column As Integer = 0 To .ColumnCount - 1 Step 1 'içerik

                    Yazi = .Rows(Row).Cells(Column).Value & ""
                    If Column = 2 Then
                        ' Names are masked to their first two characters: "ABCDEF" becomes
                        ' "AB*****".
                        If CboxGizle.Checked Then
                            Yazi = Mid(Yazi, 1, 2) & "*****"
                        End If

                    End If
                    Hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Yazi, Font7))
                    Hucre.VerticalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_MIDDLE
                    Hucre.HorizontalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_CENTER
                    ' The fixed columns are left-aligned; the exam cells stay centred.
                    If Column < 4 Then Hucre.HorizontalAlignment = iTextSharp.text.pdf.PdfPCell.ALIGN_LEFT
                    Hucre.BorderWidth = 0.3F
                    Hucre.MinimumHeight = 20.0F
                    Tablo.AddCell(Hucre)
                Next
            Next
            '-- tekstil hazırlıkları bitti -----

            pdfDoc.Add(Tablo)
        End With

        ' The document and stream must be closed before AddHeaderToPDF, because its PdfReader
        ' needs the finished file.
        pdfDoc.Close()
        raporAkışı.Close()
        AddHeaderToPDF(DosyaAdı)
        ' Only the temporary body file is removed; the final file is the one AddHeaderToPDF wrote.
        dosya = System.IO.File.Exists(DosyaAdı)
        If dosya = True Then
            System.IO.File.Delete(DosyaAdı)
        End If

        Me.Cursor = Cursors.Default

    End Sub


    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Uses the same DemoBoolean gate as printing. It then exports GridProgram under a three-line
    ''' title: institution heading, then year, period and exam name, then the timetable title,
    ''' joined with CR LF.
    ''' </summary>
    Private Sub BtnExcelAkar_Click(sender As Object, e As EventArgs) Handles BtnExcelAkar.Click
        If DemoBoolean = False Then
            MsgBox("Demo kullanımda raporları kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If
        KurumBilgileriYükleme()
        Dim xbaşlık1 As String = KurumBaşlık
        Dim xYıl As String = KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem & " DÖNEMİ " & KurumSınavAdı
        Dim xbaşlık As String = xbaşlık1 & Chr(13) + Chr(10) &
            xYıl & Chr(13) + Chr(10) & "ÖĞRENCİ SINAV TAKVİMİ"

        DisaAktarma.Excel_Disa_Aktar(GridProgram, xbaşlık)
    End Sub

    ''' <summary>
    ''' Rebuilds GridProgram so a changed sort choice takes effect. GridTarih and the student list
    ''' are not reloaded.
    ''' </summary>
    Private Sub BtnGöster_Click(sender As Object, e As EventArgs) Handles BtnGöster.Click
        DüzenleYükle()
    End Sub
End Class
