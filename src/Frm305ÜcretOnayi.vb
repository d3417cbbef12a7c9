' Builds a fee-approval letter from institution settings and the teacher list, shows it for
' editing, and exports it to PDF or Excel. On load, the letter texts are built from the Kurum… and
' Amir… values, and ÖgretmenYükle fills GridÖgretmen with each teacher's distinct task count and
' the hours it yields. The two export routines read the current text boxes and grid, not the
' stored values, so any edits the user makes on screen reach the output. AmirYaz rewrites the two
' signature blocks whenever the approval-type radio buttons change. The "only teachers with tasks"
' checkbox reloads the grid through its Click handler.
Imports ADODB
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Public Class Frm305ÜcretOnayi
    ''' <summary>
    ''' Issue date as "dd.MM.yyyy" text; Load sets it once, and only the year is read back from it,
    ''' for the budget-year sentence.
    ''' </summary>
    Dim Tarih As String
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' The form opens at half the screen width and three quarters of its height. All letter fields
    ''' are filled before the grid is loaded.
    ''' </summary>
    Private Sub Frm305ÜcretOnayi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon
        Dim en As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim boy As Integer = Screen.PrimaryScreen.Bounds.Height
        ' On a 1920×1080 screen this gives 960×810 at (480,135), so the window is centred both
        ' ways.
        Me.Size = New Size(CInt(en - en / 2), CInt(boy - boy / 4))
        Me.Location = New Drawing.Point(CInt(en / 4), CInt(boy / 8))

        ' Runs before any of the Kurum… values below are read, because every default text on the
        ' form is built from them.
        KurumBilgileriYükleme()
        TxtBaslik.Text = KurumBaşlık
        ' Only the file-number prefix is filled in; the user types the rest of the number after
        ' the slash.
        TxtSayi.Text = "125.01/ "
        TxtTarih.Value = DateAndTime.Now
        Tarih = TxtTarih.Value.ToString
        ' Overwrites the value set on the line above, so Tarih always holds the dd.MM.yyyy form.
        Tarih = Format(TxtTarih.Value, "dd.MM.yyyy")
        TxtKonu.Text = KurumDönem & "-" & TxtTarih.Value.Year & " Dönemi " & KurumSınavAdı & " SINAVLARI ÜCRET ONAYI"
        Dim xmetin = ""
        xmetin = "                 " & KurumÖgretimYılı & " Eğitim Öğretim Yılında " & KurumOkulAdı & " Müdürlüğünün " & KurumDönem & " Dönemi " & KurumSınavAdı & " SINAVLARI görev ve saat sayıları aşağıya çıkarılmıştır."
        xmetin = xmetin & vbNewLine & vbNewLine & "                 Adı geçen öğretmenlere 2006/11350 sayılı Bakanlar Kurulu kararı ile kabul edilen 16.12.2006 tarih ve 26378 sayılı Resmi Gazetede yayımlanan esaslara göre "
        ' Year() converts the formatted Tarih string back to a date to take its year, so the
        ' budget year follows the issue date shown on the form.
        xmetin = xmetin & Year(Tarih) & " Mali Yılı Bütçesinde belirtilen Maaş Katsayısının gösterge rakamı ile çarpımı sonucu bulunan  ekders ücreti üzerinden hesaplanarak ödenmesini olurlarınıza arz ederim."
        TxtAnaMetin.Text = xmetin

        TxtBaslik2.Text = Amirilçe & " İLÇE MİLLİ EĞİTİM MÜDÜRLÜĞÜNE"
        ' When no district is set, a dotted blank replaces the empty name, leaving room to write
        ' it in by hand on the printout.
        If Amirilçe = "" Then
            TxtBaslik2.Text = " .....................  İLÇE MİLLİ EĞİTİM MÜDÜRLÜĞÜNE"
        End If
        TxtMüdür.Text = KurumMüdür & vbNewLine & "Okul Müdürü"
        ' AmirYaz reads the radio buttons as they stand at load, so the signature blocks match the
        ' default approval type before the user changes anything.
        AmirYaz()
        ÖgretmenYükle()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' The MEM option gives the branch manager's approval on behalf of the district director, and
    ''' the director's approval on behalf of the governor. The other option uses the director and
    ''' governor themselves. The block is rebuilt from scratch each time, so repeated calls are
    ''' harmless.
    ''' </summary>
    Sub AmirYaz()
        If RbtnOnayMEM.Checked = True Then
            TxtilçeMEM.Text = "Uygun Görüşle Arz Ederim" & vbNewLine & AmirŞubeMüdürü & vbNewLine & "Şube Müdürü" & vbNewLine & "İlçe MEM a."
            TxtKaymakam.Text = "U Y G U N D U R" & vbNewLine & "....../....../20......" & vbNewLine & AmirMEM & vbNewLine & "İlçe Milli Eğitim Müdürü" & vbNewLine & "Kaymakam a."
        Else
            TxtilçeMEM.Text = "Uygun Görüşle Arz Ederim" & vbNewLine & AmirMEM & vbNewLine & "İlçe Milli Eğitim Müdürü"
            TxtKaymakam.Text = "O L U R" & vbNewLine & "....../....../20......" & vbNewLine & AmirKaymakam & vbNewLine & "Kaymakam"
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from every row of Ögretmenler. Each row gets a running number, code, name
    ''' and branch, plus the task count from GörevSay and that count multiplied by AmirEkdersSaati.
    ''' </summary>
    Sub ÖgretmenYükle()
        With GridÖgretmen
            Dim xsayı As Integer
            ' Clearing first lets the checkbox handler call this again without duplicating rows.
            .Rows.Clear()

            rs = New ADODB.Recordset
            rs.Open("select * from Ögretmenler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' A recordset with both EOF and BOF set is empty, so the loop is skipped and the grid
            ' stays empty.
            If Not (rs.EOF And rs.BOF) Then
                rs.MoveFirst()
                Do While rs.EOF = False
                    ' The number is taken from the current row count, so when a zero-task row is
                    ' removed below, the next teacher reuses that number and the numbering stays
                    ' consecutive.
                    xsayı = .Rows.Count + 1
                    Dim obj = New String() {xsayı.ToString()}
                    .Rows.Add(obj)
                    .Rows(xsayı - 1).Cells(1).Value = rs.Fields("kod").Value & ""
                    .Rows(xsayı - 1).Cells(2).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(xsayı - 1).Cells(3).Value = rs.Fields("branş").Value & ""
                    ' GörevSay opens its own recordset in rs0, so the rs cursor this loop is
                    ' walking is not disturbed.
                    .Rows(xsayı - 1).Cells(4).Value = GörevSay(rs.Fields("kod").Value & "", rs.Fields("adsoyad").Value & "")
                    ' Val returns 0 for non-numeric text. With 3 tasks and an AmirEkdersSaati of
                    ' "2", the cell gets 6.
                    .Rows(xsayı - 1).Cells(5).Value = Val(.Rows(xsayı - 1).Cells(4).Value) * Val(AmirEkdersSaati)
                    If CboxGöreviOlanlar.Checked = True Then
                        If Val(.Rows(xsayı - 1).Cells(4).Value) = 0 Then
                            ' The row is added, then dropped if the filter is on and its count is
                            ' 0. Removing the last row leaves Rows.Count unchanged for the next
                            ' pass.
                            .Rows.RemoveAt(xsayı - 1)
                        End If
                    End If

                    rs.MoveNext()
                    ' --------------------------------------------------------------------------------------
                Loop
            End If
            rs.Close()
            rs = Nothing


        End With
    End Sub
    ''' <summary>
    ''' Returns how many different exam codes in ÖgretmenGörevleri belong to the teacher matching
    ''' both code and full name. Repeated assignments to the same exam count once.
    ''' </summary>
    Public Function GörevSay(xÖgrtKod As String, xÖgrtAd As String) As Integer
        ' --------------------- GÖREV SAYISINI VERİYOR
        Dim xxx As Integer = 0
        ' Single quotes are doubled so names such as O'Neil stay inside the SQL literals. For rows
        ' with exam codes A, A and B, the count is 2.
        Dim SQLst As String = "SELECT COUNT(*) FROM (SELECT DISTINCT sınavkodu FROM" & " ÖgretmenGörevleri where kod='" & Replace(xÖgrtKod, "'", "''") & "' and adsoyad='" & Replace(xÖgrtAd, "'", "''") & "')"
        rs0 = New ADODB.Recordset
        rs0.Open(SQLst, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' COUNT(*) always returns one row, so the field can be read without an EOF check.
        xxx = Val(rs0.Fields(0).Value)
        rs0.Close()
        rs0 = Nothing
        Return xxx
    End Function

    ''' <summary>
    ''' Switching options raises CheckedChanged on both buttons; both call AmirYaz, which reads the
    ''' final state, so the result is the same.
    ''' </summary>
    Private Sub RbtnOnayMEM_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnOnayMEM.CheckedChanged
        AmirYaz()
    End Sub

    Private Sub RbtnOnayKaymakam_CheckedChanged(sender As Object, e As EventArgs) Handles RbtnOnayKaymakam.CheckedChanged
        AmirYaz()
    End Sub

    Private Sub CboxGöreviOlanlar_CheckedChanged(sender As Object, e As EventArgs) Handles CboxGöreviOlanlar.CheckedChanged

    End Sub

    ''' <summary>
    ''' The PDF is produced only when DemoBoolean is True; otherwise a warning is shown and nothing
    ''' is written.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        If merlifmodülPssw.DemoBoolean = False Then
            MsgBox("Demo kullanımda raporları kullanamazsınız.", vbCritical + vbOKOnly, "UYARI")
            Exit Sub
        End If
        PDFÜcretOnayi()
    End Sub
    ''' <summary>
    ''' Writes the letter as a PDF in the startup folder: heading, number/date/subject block,
    ''' addressee, body, three signature blocks, then the staff grid. It then opens either the plain
    ''' file or a copy with an image stamped beneath each page.
    ''' </summary>
    Sub PDFÜcretOnayi()
        Dim xSayfaAdi As String
        Dim xdır As Integer
        Me.Cursor = Cursors.WaitCursor
        Dim Dosya As String
        Dim IsimSayısı As Integer = 0
        Dosya = "ücretonayi"
PrDosyası:
10:
        ' The first attempt is ücretonayi0.pdf. If an existing file cannot be deleted, for example
        ' because a viewer holds it open, the counter moves on to ücretonayi1.pdf, and so on.
        xSayfaAdi = Application.StartupPath & "\" & Dosya & CStr(IsimSayısı) & ".pdf"
        Try
            ' Delete the file if it exists.

            If IO.File.Exists(xSayfaAdi) Then
                IO.File.Delete(xSayfaAdi)
            End If
        Catch ex As Exception
            ' The retry jumps back to rebuild the name with the new counter before deleting again.
            IsimSayısı += 1
            GoTo PrDosyası
        End Try

        Dim Toplamsütun As Integer = 6
        Dim doc As iTextSharp.text.Document
        ' The landscape option rotates A4, which widens every table below, because their widths
        ' are derived from the page size.
        If RBtnSayfaYatay.Checked = True Then
            doc = New iTextSharp.text.Document(PageSize.A4.Rotate(), 20, 20, 20, 20)
        Else
            doc = New iTextSharp.text.Document(PageSize.A4, 20, 20, 20, 20)
        End If

        ' The old file was deleted above, so OpenOrCreate creates a new file here.
        Dim raporAkışı As New System.IO.FileStream(xSayfaAdi.ToString(), System.IO.FileMode.OpenOrCreate)
        PdfWriter.GetInstance(doc, raporAkışı)
        ' Identity-H with an embedded Tahoma lets Turkish letters such as ş, ğ and İ render in the
        ' PDF. The font is read from the system fonts folder.
        Dim bf As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", "Identity-H", True)

        Dim ŞH As New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim Ş9Kal As New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim Ş8yat As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim Ş7yat As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim Ş8Normal As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim Ş8Miilk As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.ITALIC)
        Dim Ş7Normal As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim Ş6Normal As New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)
        ' The writer must be attached before the document is opened, or nothing is written to the
        ' stream.
        If doc.IsOpen() = False Then doc.Open()

        '  ARAYÜZ TANIMLAMALARI
        KurumBilgileriYükleme()
        Dim xmetin = ""

        Dim xS As Single = 15 'satır yüksekliği pt
        ' ---------------------------------------------------------------
        Dim table As PdfPTable
        table = New PdfPTable(1)
        ' Page width less the 20pt margins and a further 60pt. On portrait A4 (595pt) that is
        ' 495pt; rotated (842pt) it is 742pt.
        table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin - 60
        table.LockedWidth = True
        xmetin = TxtBaslik.Text
        Dim cell As New PdfPCell(New Phrase(xmetin, Ş9Kal))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0
        table.AddCell(cell)
        doc.Add(table)
        ' ---------------------------------------------------------------
        Dim table2 As PdfPTable
        Dim EnAltKısımEn As Integer = 3
        table2 = New PdfPTable(EnAltKısımEn) ' 3 boyutlu tablo başlatıldı
        table2.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin - 60
        table2.SpacingBefore = 10
        table2.LockedWidth = True
        ' On 495pt these ratios give columns of about 41, 206 and 248pt: label, value, and
        ' right-aligned date.
        Dim relativeWidths2 As Single() = {1, 5, 6}
        table2.SetWidths(relativeWidths2)
        xmetin = "Sayı:"
        ' Six cells fill two rows of three: "Sayı:", the number and the date, then "Konu:", the
        ' subject and an empty cell.
        cell = New PdfPCell(New Phrase(xmetin.ToString(), Ş8Normal))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_BOTTOM
        cell.MinimumHeight = xS / 2
        cell.BorderWidth = 0
        table2.AddCell(cell)
        xmetin = TxtSayi.Text
        cell = New PdfPCell(New Phrase(xmetin.ToString(), Ş8Normal))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_BOTTOM
        cell.MinimumHeight = xS / 2
        cell.BorderWidth = 0
        table2.AddCell(cell)
        ' A date at midnight converts to text without a time part, so only the date appears,
        ' formatted by the current culture.
        xmetin = TxtTarih.Value.Date
        cell = New PdfPCell(New Phrase(xmetin.ToString(), Ş8Normal))
        cell.HorizontalAlignment = Element.ALIGN_RIGHT
        cell.VerticalAlignment = Element.ALIGN_BOTTOM
        cell.MinimumHeight = xS / 2
        cell.BorderWidth = 0
        table2.AddCell(cell)
        xmetin = "Konu:"
        cell = New PdfPCell(New Phrase(xmetin.ToString(), Ş8Normal))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_TOP
        cell.MinimumHeight = xS / 2
        cell.BorderWidth = 0
        table2.AddCell(cell)
        xmetin = TxtKonu.Text
        cell = New PdfPCell(New Phrase(xmetin.ToString(), Ş8Normal))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_TOP
        cell.MinimumHeight = xS / 2
        cell.BorderWidth = 0
        table2.AddCell(cell)
        xmetin = ""
        cell = New PdfPCell(New Phrase(xmetin.ToString(), Ş8yat))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = xS / 2
        cell.BorderWidth = 0
        table2.AddCell(cell)
        doc.Add(table2)
        '    ÜST KISIM BAŞLIK *************************************************************************************************
        ' ---------------------------------------------------------------
        Dim table11 As PdfPTable
        Dim EnAltKısımEn11 As Integer = 3
        ' Three colspan-3 rows are followed by single cells that fill the grid left to right. This
        ' cell order sets where each signature lands.
        table11 = New PdfPTable(EnAltKısımEn11) ' 3 boyutlu tablo başlatıldı
        table11.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin - 60
        table11.SpacingBefore = 10

        table11.LockedWidth = True
        xmetin = TxtBaslik2.Text
        cell = New PdfPCell(New Phrase(xmetin, Ş9Kal))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0
        cell.Colspan = 3
        cell.MinimumHeight = xS

        table11.AddCell(cell)


        xmetin = ""
        cell = New PdfPCell(New Phrase(xmetin, Ş8Normal))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.BorderWidth = 0
        cell.Colspan = 3
        cell.MinimumHeight = xS

        table11.AddCell(cell)


        xmetin = TxtAnaMetin.Text
        cell = New PdfPCell(New Phrase(xmetin, Ş8Normal))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.BorderWidth = 0
        cell.Colspan = 3
        cell.MinimumHeight = xS
        table11.AddCell(cell)

        Dim x As Integer = 0
        ' aşağı boş alan
        Do
            xmetin = ""
            cell = New PdfPCell(New Phrase(xmetin, Ş8Normal))
            cell.VerticalAlignment = Element.ALIGN_MIDDLE
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.BorderWidth = 0

            cell.MinimumHeight = xS
            table11.AddCell(cell)
            x += 1
        Loop While x <= 4

        xmetin = TxtMüdür.Text
        cell = New PdfPCell(New Phrase(xmetin, Ş8Normal))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0
        cell.MinimumHeight = xS

        ' After the five blanks, the principal's block takes the third column of that row, so it
        ' prints on the right.
        table11.AddCell(cell)

        xmetin = TxtilçeMEM.Text
        cell = New PdfPCell(New Phrase(xmetin, Ş8Normal))

        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0
        cell.MinimumHeight = xS

        ' The district block starts the next row in the first column, on the left.
        table11.AddCell(cell)

        ' aşağı boş alan
        x = 0
        ' Runs for x = 0 and 1, adding two empty cells that complete the district row, so the next
        ' cell starts a fresh row.
        Do
            xmetin = ""
            cell = New PdfPCell(New Phrase(xmetin, Ş8Normal))

            cell.VerticalAlignment = Element.ALIGN_MIDDLE
            cell.HorizontalAlignment = Element.ALIGN_LEFT
            cell.BorderWidth = 0

            cell.MinimumHeight = xS
            table11.AddCell(cell)
            x += 1
        Loop Until x = 2


        xmetin = TxtKaymakam.Text
        cell = New PdfPCell(New Phrase(xmetin, Ş8Normal))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0
        ' Spanning all three columns centres the final approval under the two signatures above.
        cell.Colspan = 3
        cell.MinimumHeight = xS

        table11.AddCell(cell)


        doc.Add(table11)
        ' ##################################################################################################################


        table2 = New PdfPTable(1)
        ' A single blank row serves only as vertical space before the staff list.
        table2.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin - 60
        table2.SpacingBefore = 3
        table2.LockedWidth = True
        xmetin = ""
        cell = New PdfPCell(New Phrase(xmetin.ToString(), Ş8Normal))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = xS
        cell.BorderWidth = 0
        table2.AddCell(cell)
        doc.Add(table2)
        ' ###################### Personel Seçimi ÇIKTI VERME ################################

        EnAltKısımEn = GridÖgretmen.ColumnCount
        ' The column count comes from the grid, but relativeWidths has six entries. iTextSharp
        ' requires the counts to match, so adding or removing a grid column means editing this
        ' array too.
        table2 = New PdfPTable(EnAltKısımEn)
        table2.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin - 60
        table2.SpacingBefore = 3
        table2.LockedWidth = True
        Dim relativeWidths As Single() = {1, 2, 6, 3, 2, 2}
        table2.SetWidths(relativeWidths)
        '  ****** BAŞLIK*************
        xmetin = "PERSONEL LİSTESİ"
        cell = New PdfPCell(New Phrase(xmetin.ToString(), Ş8yat))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.MinimumHeight = xS
        cell.Colspan = EnAltKısımEn
        cell.BorderWidth = 0.3
        table2.AddCell(cell)
        ' ******BAŞLIK*************
        For x = 0 To GridÖgretmen.ColumnCount - 1
            xmetin = GridÖgretmen.Columns(x).HeaderText
            cell = New PdfPCell(New Phrase(xmetin.ToString(), Ş8yat))
            cell.HorizontalAlignment = Element.ALIGN_CENTER
            cell.VerticalAlignment = Element.ALIGN_MIDDLE
            cell.MinimumHeight = xS
            cell.BorderWidth = 0.3
            table2.AddCell(cell)
        Next

        doc.Add(table2)

        ' ############ GRİD VERİSİ##############
        table2 = New PdfPTable(EnAltKısımEn)
        table2.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin - 60
        table2.SpacingBefore = 3
        table2.LockedWidth = True
        table2.SetWidths(relativeWidths)
        For x = 0 To GridÖgretmen.Rows.Count - 1

            If x > GridÖgretmen.Rows.Count - 1 Then Exit For

            For y = 0 To GridÖgretmen.ColumnCount - 1

                ' Appending "" turns an empty cell value into an empty string before the phrase is
                ' built.
                xmetin = GridÖgretmen.Rows(x).Cells.Item(y).Value & ""
                cell = New PdfPCell(New Phrase(xmetin.ToString(), Ş8Normal))
                cell.HorizontalAlignment = Element.ALIGN_LEFT
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = xS
                cell.BorderWidth = 0.3
                table2.AddCell(cell)

            Next
        Next


        doc.Add(table2)

        ' #################################################################################################################################################
        doc.Close()
        ' The document is closed before its stream so that iTextSharp can finish writing the file
        ' before it is released and reopened below.
        raporAkışı.Close()

        ' This branch copies the finished PDF into a second file, drawing the startup-folder image
        ' behind the content of every page, then deletes the plain file.
        If merlifmodülPssw.DemoBoolean = False Then
            ' an existing document
            Dim reader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim stamper As iTextSharp.text.pdf.PdfStamper = Nothing

            ' image
            Dim img As iTextSharp.text.Image = Nothing

            ' content byte
            Dim cb As iTextSharp.text.pdf.PdfContentByte = Nothing

            ' a Rectangle object to retrieve the width and height of a page
            Dim xSayfaBoyut As iTextSharp.text.Rectangle = Nothing

            ' getting the coordinates to center the image
            Dim xKonum As Single, yKonum As Single
            Dim xPage As Integer = 0
            Dim xResimAdisHer As String = Application.StartupPath & "\img.jpg"
            Dim xSonuc As String = Application.StartupPath & "\MERLİFdemorapor.pdf"
            reader = New iTextSharp.text.pdf.PdfReader(xSayfaAdi)
            ' Only page 1's size is measured, and that position is used on every page. All pages
            ' here share one page size, so this holds.
            xSayfaBoyut = reader.GetPageSizeWithRotation(1)

            Dim demoAkışı As New System.IO.FileStream(xSonuc, System.IO.FileMode.Create)
            stamper = New iTextSharp.text.pdf.PdfStamper(reader, demoAkışı)
            If System.IO.File.Exists(xResimAdisHer) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")

                System.IO.File.Delete(xSayfaAdi)
            Else

                img = iTextSharp.text.Image.GetInstance(xResimAdisHer)

                ' Eğer Image boyutu Page'e sığmıyorsa
                If img.Width > xSayfaBoyut.Width OrElse img.Height > xSayfaBoyut.Height Then
                    ' ScaleToFit keeps proportions. A 1000×500 image on a 595×842 page scales by
                    ' 0.595 to 595×297.5, giving x=0 and y≈272.
                    img.ScaleToFit(xSayfaBoyut.Width, xSayfaBoyut.Height)
                    xKonum = (xSayfaBoyut.Width - img.ScaledWidth) / 2
                    yKonum = (xSayfaBoyut.Height - img.ScaledHeight) / 2
                Else
                    ' An image that already fits is centred at its own size. A 300×200 image on
                    ' 595×842 goes to (147.5, 321).
                    xKonum = (xSayfaBoyut.Width - img.Width) / 2
                    yKonum = (xSayfaBoyut.Height - img.Height) / 2
                End If

                'Image yerleştiriliyor
                img.SetAbsolutePosition(xKonum, yKonum)

                xPage = reader.NumberOfPages

                ' Page numbers in iTextSharp start at 1. The under-content layer draws beneath the
                ' existing text, so the text stays readable.
                For xdır = 1 To xPage
                    cb = stamper.GetUnderContent(xdır)
                    cb.AddImage(img)
                Next xdır

                'dosya kapatılıp, stamper kapatılıyor
                stamper.Close()
                ' The stamper is closed before its stream so that the stamped file is complete
                ' before the original is deleted and the copy is opened.
                demoAkışı.Close()
                reader.Close()
                If System.IO.File.Exists(xSayfaAdi) Then

                    IO.File.Delete(xSayfaAdi)
                End If
                System.Diagnostics.Process.Start(xSonuc)
            End If
        Else
            ' Process.Start opens the PDF in whatever program the system associates with PDF
            ' files.
            System.Diagnostics.Process.Start(xSayfaAdi)
        End If
100:
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Click fires after the checkbox has toggled, so the reload sees the new filter state.
    ''' </summary>
    Private Sub CboxGöreviOlanlar_Click(sender As Object, e As EventArgs) Handles CboxGöreviOlanlar.Click
        ÖgretmenYükle()
    End Sub

    ''' <summary>
    ''' As with the PDF button, export runs only when DemoBoolean is True.
    ''' </summary>
    Private Sub BtnExcelAkar_Click(sender As Object, e As EventArgs) Handles BtnExcelAkar.Click
        If merlifmodülPssw.DemoBoolean = False Then
            MsgBox("Programı DEMO olarak kullandığınız için Excel' e aktarma işlemi iptal edildi.", vbCritical, "UYARI")
            Exit Sub
        Else
            ExcelAktar1()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Writes the same letter and staff grid into a new Excel workbook through COM, saves it as
    ''' Ücretonayi.xls in the startup folder, and leaves Excel open and visible.
    ''' </summary>
    Sub ExcelAktar1()
        ' ----------------- ÇALIŞAN LİSTESİ ------------------------

        Dim xsayfaadı As String = "Ücretonayi"
        Dim xdosyaadı As String = ""
        Dim xOkulAdı As String
        Dim x As Integer

        Me.Cursor = Cursors.WaitCursor
        Dim Path As String = System.Windows.Forms.Application.StartupPath

        ' The name is fixed, so each export replaces the previous file, but only after the user
        ' confirms.
        xdosyaadı = Path & "\" & xsayfaadı & ".xls"

        ' -------------------------------- DETERMINE IF THE FILE YOU'RE CREATING ALREADY EXISTS 
        If System.IO.File.Exists(xdosyaadı) Then ' If the fie already exists
            ' Answering No skips all the Excel work and jumps to the cancellation message.
            If MsgBox("Aynı isimde bir dosya var. DEĞİŞTİRİLSİN Mİ?", vbQuestion + vbYesNo, "SİLME ONAYI") = vbYes Then
                IO.File.Delete(xdosyaadı)
            Else
                GoTo subex
            End If
        End If

        Dim objApp1 As Microsoft.Office.Interop.Excel.Application
        Dim objBook1 As Microsoft.Office.Interop.Excel.Workbook
        Dim objSheets1 As Microsoft.Office.Interop.Excel.Sheets
        Dim objSheet11 As Microsoft.Office.Interop.Excel.Worksheet
        ' A new Excel process is started for each export.
        objApp1 = New Microsoft.Office.Interop.Excel.Application
        objBook1 = objApp1.Workbooks.Add

        objSheets1 = objBook1.Worksheets
        objSheet11 = CType(objSheets1.Item(1), Microsoft.Office.Interop.Excel.Worksheet)
        objSheet11.Cells.Select()
        objSheet11.Cells.Font.Size = 8

        '  . SAYFA DÜZENİ
        With objSheet11.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            .CenterFooter = ""
            .RightFooter = ""
            .LeftMargin = 0.25
            .RightMargin = 0.25
            .TopMargin = 0.75
            .BottomMargin = 0.75
            .HeaderMargin = 0.3
            .FooterMargin = 0.3
            .PrintComments = Microsoft.Office.Interop.Excel.XlPrintLocation.xlPrintNoComments
            .Orientation = Microsoft.Office.Interop.Excel.XlPageOrientation.xlLandscape
            .PaperSize = Microsoft.Office.Interop.Excel.XlPaperSize.xlPaperA4
            .Zoom = 100
            .PrintErrors = Microsoft.Office.Interop.Excel.XlPrintErrors.xlPrintErrorsDisplayed
        End With

        Dim kalanrows As Integer = 0
        Dim Top As Integer = 1

        'BAŞLIK
        '--------------------------------------------------------------
        Dim xbaşlık1 As String
        Dim xbaşlık2 As String
        Dim xbaşlık3 As String
        KurumBilgileriYükleme()
        xbaşlık1 = KurumBaşlık
        xbaşlık2 = KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem & " DÖNEMİ " & KurumSınavAdı
        xbaşlık3 = xbaşlık1 & vbNewLine & xbaşlık2 & vbNewLine & "SINAV TAKVİMİ"
        Dim xColSayısı As Integer = GridÖgretmen.ColumnCount
        ' Rows grow downward from Top. The heading takes rows 1–4, the number and date row 5, the
        ' subject row 6, the addressee row 8, and the body rows 10–15.
        With objSheet11.Range(objSheet11.Cells(Top, 1), objSheet11.Cells(Top + 3, xColSayısı))
            .Merge()
            .Value = KurumBaşlık
            .WrapText = True
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .Font.Bold = True
            .Font.Size = 10
        End With

        Top = Top + 4
        '-------------------------------------------------
        Dim xSınav As String = ""
        objSheet11.Cells(Top, 1) = "Sayı: " & TxtSayi.Text
        ' The date goes in the last grid column, so it sits at the right edge of the letter area.
        objSheet11.Cells(Top, xColSayısı) = TxtTarih.Value.ToShortDateString
        Top = Top + 1
        objSheet11.Cells(Top, 1) = "Konu: " & TxtKonu.Text
        Top = Top + 2
        '-------------------------------------------------
        With objSheet11.Range(objSheet11.Cells(Top, 1), objSheet11.Cells(Top, xColSayısı))
            .Merge()
            .Value = TxtBaslik2.Text
            .WrapText = True
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .Font.Bold = True

        End With

        Top = Top + 2
        With objSheet11.Range(objSheet11.Cells(Top, 1), objSheet11.Cells(Top + 5, xColSayısı))
            .Merge()
            .Value = TxtAnaMetin.Text
            .WrapText = True
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlLeft
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter

        End With
        Top = Top + 6
        ' The principal's block spans rows 16–19, from column 4 to the last column. The grid needs
        ' at least four columns for this range.
        With objSheet11.Range(objSheet11.Cells(Top, 4), objSheet11.Cells(Top + 3, xColSayısı))
            .Merge()
            .Value = TxtMüdür.Text
            .WrapText = True
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter

        End With

        Top = Top + 2
        ' Top moves on only 2, so the district block (rows 18–21, columns 1–3) shares rows with
        ' the principal's block but sits in the columns to its left.
        With objSheet11.Range(objSheet11.Cells(Top, 1), objSheet11.Cells(Top + 3, 3))
            .Merge()
            .Value = TxtilçeMEM.Text
            .WrapText = True
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter

        End With

        Top = Top + 5
        ' The final approval spans rows 23–26 across all columns. The list title follows on row
        ' 29.
        With objSheet11.Range(objSheet11.Cells(Top, 1), objSheet11.Cells(Top + 3, xColSayısı))
            .Merge()
            .Value = TxtKaymakam.Text
            .WrapText = True
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter

        End With

        Top = Top + 6
        With objSheet11.Range(objSheet11.Cells(Top, 1), objSheet11.Cells(Top, xColSayısı))
            .Merge()
            .Value = "PERSONEL LİSTESİ"
            .WrapText = True
            .HorizontalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .VerticalAlignment = Microsoft.Office.Interop.Excel.Constants.xlCenter
            .Font.Bold = True
        End With
        ' GRID VERİSİ******************************************************************************
        Top = Top + 1
        With GridÖgretmen

            For x = 0 To .Columns.Count - 1
                objSheet11.Cells(Top, x + 1) = .Columns(x).HeaderText
            Next

            ' Data starts one row below the headers. With the title on row 29 and headers on row
            ' 30, the first teacher lands on row 31.
            For i As Integer = 0 To .Rows.Count - 1
                For ii As Integer = 0 To .Columns.Count - 1
                    objSheet11.Cells(Top + i + 1, ii + 1) = .Rows(i).Cells(ii).Value
                Next
            Next
        End With
        ' GRID VERİSİ******************************************************************************

        objApp1.ActiveWindow.Zoom = 120
        objApp1.WindowState = Microsoft.Office.Interop.Excel.XlWindowState.xlMaximized
        objSheet11.Range("A1").Select()
        ' xlExcel8 is the 97–2003 binary format, matching the .xls extension.
        objBook1.SaveAs(xdosyaadı, Microsoft.Office.Interop.Excel.XlFileFormat.xlExcel8)
        ' The workbook is saved before Excel is shown, and Excel is left open for the user to
        ' close.
        objBook1.Application.Visible = True
        Me.Cursor = Cursors.Default
        Exit Sub
' Reached only when the user declines to replace the existing file.
subex:
        MsgBox("İşlem iptal edildi.", vbCritical, "UYARI")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub GridÖgretmen_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgretmen.CellContentClick

    End Sub

    ''' <summary>
    ''' In full-row selection, a selected column header would otherwise take the highlight colour.
    ''' Setting its selection colour to the normal header colour keeps headers looking unselected.
    ''' </summary>
    Private Sub GridÖgretmen_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgretmen.ColumnStateChanged
        With CType(sender, DataGridView)
            If (.SelectionMode = DataGridViewSelectionMode.FullRowSelect) Then
                e.Column.HeaderCell.Style.SelectionBackColor = .ColumnHeadersDefaultCellStyle.BackColor
            End If
        End With
    End Sub
End Class
