' Builds a per-date signature list from database records. Dates from Tarihler fill a combo box.
' Choosing a date fills a grid from ÖgretmenGörevleri, merging records that share a name, task and
' hour into one row, and adds a last row for the name read from MüdürYardımcıları. Printing walks
' every date in the combo, rebuilds the grid for each one and writes that grid into an A4 PDF with
' iTextSharp, then opens the file. The grid is the only hand-off between the query code and the
' PDF code, so the PDF follows whatever row order GörevGöster2 leaves there. The recordsets rs and
' rs1 and the connection conn are declared outside this class and shared with it.
Option Explicit On
Imports System.IO
Imports ADODB
Imports System.ComponentModel
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Public Class frm301imzasirküsü
    ''' <summary>
    ''' STRH holds the date the grid currently shows. GörevGöster2 sets it from the combo text, and
    ''' PDFİmzaSirküsü prints it as the date on each page. NöbetçiAdı is overwritten on every
    ''' NöbetçiAl call.
    ''' </summary>
    Dim STRH, NöbetçiAdı As String
    Dim SNVsaat, BaşSaat As Date
    Dim ST, SS As Integer
    Dim ÖAd, Ösaat As String


    ''' <summary>
    ''' Sizes the form from the screen, fills the row-height choices and loads the dates. Loading
    ''' the dates also fills the grid, because selecting the first date raises SelectedIndexChanged.
    ''' </summary>
    Private Sub frm301imzasirküsü_Load(sender As Object, e As EventArgs) Handles Me.Load


        Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon
        Dim YENİGENİŞ As Integer = 930
        Dim YENİYÜKSEKLİK As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The height is four fifths of the screen height and the top edge sits at one tenth, so
        ' the form is centred vertically. Example: on a 1080-pixel screen the size is 930 by 864
        ' and Y is 108.
        Me.Size = New System.Drawing.Size(YENİGENİŞ, YENİYÜKSEKLİK - YENİYÜKSEKLİK / 5)
        Me.Location = New Point(Me.Location.X, YENİYÜKSEKLİK / 10)
        ' On short screens the form is kept at least 610 high and takes the main form's width
        ' minus 50. Example: a 720-pixel screen gives 720 - 144 = 576, which is below 610, so this
        ' resize applies.
        If Me.Size.Height < 610 Then Me.Size = New System.Drawing.Size(AnaFrm.Width - 50, 610)

        CBoxSatYük.Items.Clear()
        ' The choices run 4, 6, …, 30 (14 values). The chosen value becomes the minimum cell
        ' height, in points, for every PDF row.
        For i As Integer = 4 To 30 Step 2
            CBoxSatYük.Items.Add(i)
        Next
        CBoxSatYük.Text = 16
        TarihYükle()
        Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Refills the date combo with the distinct tarih values from Tarihler, in recordset order.
    ''' Printing stays disabled unless at least one date was found.
    ''' </summary>
    Sub TarihYükle()
        BtnYazdir.Enabled = False
        With ComboSınavTarihi
            .Items.Clear()

            Dim SQL_STR As String = "select * from Tarihler"
            rs = New ADODB.Recordset
            rs.Open(SQL_STR, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdUnspecified)
            If (rs.EOF And rs.BOF) Then

            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' Scans the items already added so each date appears once. A match jumps past
                    ' the Add, which keeps the combo free of duplicates without a set or a
                    ' DISTINCT.
                    For K As Integer = 0 To .Items.Count - 1
                        ' Appending "" turns a Null field into an empty string before the
                        ' comparison.
                        If .Items(K) = rs.Fields("tarih").Value & "" Then GoTo tamamdır
                    Next
                    .Items.Add(rs.Fields("tarih").Value & "")
tamamdır:
                    rs.MoveNext()
                Loop
            End If
            ' The recordset is closed and released before the combo selection changes. The
            ' SelectedIndexChanged handler that fires next reuses the same shared rs.
            rs.Close()
            rs = Nothing

            If .Items.Count > 0 Then
                ' Setting the index raises SelectedIndexChanged, which runs GörevGöster2 for this
                ' first date.
                .SelectedIndex = 0
                BtnYazdir.Enabled = True
            End If
        End With

    End Sub

    Private Sub ComboSınavTarihi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboSınavTarihi.SelectedIndexChanged
        GörevGöster2()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the combo's date. It groups records into a DataTable, adds the
    ''' NöbetçiAl row, sorts by the chosen radio button, binds the table, and renumbers the first
    ''' column in the displayed order. PDFİmzaSirküsü depends on this column order: 0 number, 1
    ''' name, 2 task, 3 exams, 4 hour, 5 note.
    ''' </summary>
    Sub GörevGöster2()
        Cursor = Cursors.WaitCursor
        STRH = ComboSınavTarihi.Text
        Dim dt As DataTable = New DataTable()
        dt.Columns.Add("SIRA NO", GetType(String))
        dt.Columns.Add("ÖĞRETMEN ADI SOYADI", GetType(String))
        dt.Columns.Add("GÖREVİ", GetType(String))
        dt.Columns.Add("GÖREVLİ OLDUĞU SINAV", GetType(String))
        dt.Columns.Add("SINAV SAATİ", GetType(String))
        dt.Columns.Add("AÇIKLAMA", GetType(String))
        Dim sıra As Integer = 1

        ' Single quotes in the date are doubled so the value stays inside the SQL string literal.
        Dim SQL_STR As String = "select * from ÖgretmenGörevleri where sınavtarihi='" & Replace(STRH, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(SQL_STR, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdUnspecified)
        If (rs.EOF And rs.BOF) Then

        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                ' Looks for an existing row with the same name (column 1), task (column 2) and
                ' hour (column 4). Rows are grouped on those three values only; records that
                ' differ in any of them get separate rows.
                For t As Integer = 0 To dt.Rows.Count - 1
                    If dt.Rows(t)(1) = rs.Fields("adsoyad").Value & "" And
                        dt.Rows(t)(2) = rs.Fields("görevadı").Value & "" And
                        dt.Rows(t)(4) = rs.Fields("sınavsaati").Value & "" Then
                        ' Merging appends the exam as a new line in column 3. Example: two records
                        ' for one person, same task and hour, for levels 9 and 10, give one row
                        ' whose exams cell reads "9-X (Y)" on the first line and "10-Z (Y)" on the
                        ' second.
                        dt.Rows(t)(3) = dt.Rows(t)(3) & vbNewLine & rs.Fields("dersseviye").Value & "-" & rs.Fields("dersadı").Value & " (" & rs.Fields("sınavtürü").Value & ")" & ""
                        GoTo DevamAlaEtiketi
                    End If
                Next
                ' A new group is written with a running number, and the note column is left empty.
                ' The number is only provisional, because the loop further down overwrites it
                ' after sorting.
                dt.Rows.Add(sıra, rs.Fields("adsoyad").Value & "", rs.Fields("görevadı").Value & "",
                    rs.Fields("dersseviye").Value & "-" & rs.Fields("dersadı").Value & " (" & rs.Fields("sınavtürü").Value & ")" & "", rs.Fields("sınavsaati").Value & "", "")
                sıra = sıra + 1
DevamAlaEtiketi:
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
        ' The row for the NöbetçiAl name is always added last, even when the date has no records
        ' or the name is empty. Sorting can then move it among the other rows.
        dt.Rows.Add(sıra, NöbetçiAl(STRH), "NÖBETÇİ MÜDÜR YARDIMCISI", "", "", "")
        If RadioButton1.Checked = True Then
            ' Sorting goes through the DefaultView, which the grid follows once it is bound. If no
            ' radio button is checked, the rows stay in insertion order.
            dt.DefaultView.Sort = "ÖĞRETMEN ADI SOYADI Asc, GÖREVİ Asc"
        ElseIf RadioButton2.Checked = True Then
            dt.DefaultView.Sort = "GÖREVİ Asc, ÖĞRETMEN ADI SOYADI Asc"
        ElseIf RadioButton3.Checked = True Then
            dt.DefaultView.Sort = "SINAV SAATİ Asc, ÖĞRETMEN ADI SOYADI Asc"
        End If

        With GridGörevler
            ' Clearing the columns before binding makes the grid rebuild them from the new table's
            ' columns, in the table's order.
            .Columns.Clear()
            .DataSource = dt
            ' Renumbers in displayed (sorted) order, so the numbers run 1, 2, 3, … down the grid
            ' and into the PDF.
            For t = 0 To .Rows.Count - 1
                .Rows(t).Cells(0).Value = t + 1
            Next
            For sütunSayısı = 0 To .ColumnCount - 1
                ' FillWeight sets relative column widths. For example, the name column (122) gets
                ' about 122/397 of the width across the six weights.
                If sütunSayısı = 0 Then .Columns(sütunSayısı).FillWeight = 33
                If sütunSayısı = 1 Then .Columns(sütunSayısı).FillWeight = 122
                If sütunSayısı = 2 Then .Columns(sütunSayısı).FillWeight = 55
                If sütunSayısı = 3 Then .Columns(sütunSayısı).FillWeight = 99
                If sütunSayısı = 4 Then .Columns(sütunSayısı).FillWeight = 44
                If sütunSayısı = 5 Then .Columns(sütunSayısı).FillWeight = 44
            Next

        End With
        Cursor = Cursors.Default
    End Sub

    Sub GörevGöster()
        Cursor = Cursors.WaitCursor
        STRH = ComboSınavTarihi.Text
        With GridGörevler
            .Rows.Clear()
            Dim SQL_STR As String = "select * from ÖgretmenGörevleri where sınavtarihi='" & Replace(STRH, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(SQL_STR, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdUnspecified)
            If (rs.EOF And rs.BOF) Then

            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    For t As Integer = 0 To .Rows.Count - 1
                        If .Rows(t).Cells(1).Value = rs.Fields("adsoyad").Value & "" And
                            .Rows(t).Cells(2).Value = rs.Fields("görevadı").Value & "" And
                            .Rows(t).Cells(4).Value = rs.Fields("sınavsaati").Value & "" Then
                            .Rows(t).Cells(3).Value = .Rows(t).Cells(3).Value & vbNewLine & rs.Fields("dersseviye").Value & "-" & rs.Fields("dersadı").Value & " (" & rs.Fields("sınavtürü").Value & ")" & ""
                            GoTo DevamAlaEtiketi
                        End If
                    Next
                    Dim N As Integer = .Rows.Count
                    Dim Str() As String = {N.ToString}
                    .Rows.Add(Str)
                    .Rows(N).Cells(0).Value = N + 1
                    .Rows(N).Cells(1).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(N).Cells(2).Value = rs.Fields("görevadı").Value & ""
                    .Rows(N).Cells(3).Value = rs.Fields("dersseviye").Value & "-" & rs.Fields("dersadı").Value & " (" & rs.Fields("sınavtürü").Value & ")" & ""
                    .Rows(N).Cells(4).Value = rs.Fields("sınavsaati").Value & ""
DevamAlaEtiketi:
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

            If RadioButton1.Checked = True Then
                .Sort(.Columns.Item(1), System.ComponentModel.ListSortDirection.Ascending)
            ElseIf RadioButton2.Checked = True Then
                .Sort(.Columns.Item(2), System.ComponentModel.ListSortDirection.Ascending)
            ElseIf RadioButton3.Checked = True Then
                .Sort(.Columns.Item(4), System.ComponentModel.ListSortDirection.Ascending)
            End If

            For t = 0 To .Rows.Count - 1
                .Rows(t).Cells(0).Value = t + 1
            Next
        End With
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Returns the nöbetci value for the given date. When several rows match, the last one read
    ''' wins. With no match it returns "".
    ''' </summary>
    Function NöbetçiAl(ByVal xSınavTarihi As String) As String
        NöbetçiAdı = ""
        With GridGörevler
            Dim SQL_STR As String = "select * from MüdürYardımcıları where sınavtarihi='" & Replace(xSınavTarihi, "'", "''") & "'"
            ' Uses rs1 rather than rs. This keeps the lookup on its own recordset, separate from
            ' the one GörevGöster2 uses.
            rs1 = New ADODB.Recordset
            rs1.Open(SQL_STR, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdUnspecified)
            If (rs1.EOF And rs1.BOF) Then

            Else
                rs1.MoveFirst()
                Do While Not rs1.EOF
                    NöbetçiAdı = rs1.Fields("nöbetci").Value & ""
                    rs1.MoveNext()
                Loop
            End If
            rs1.Close()
            rs1 = Nothing
        End With
        Return NöbetçiAdı
    End Function


    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows a message and stops when DemoBoolean is False. Otherwise it produces the PDF.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click


        If DemoBoolean = False Then
            MsgBox("Demo kullanımda raporları kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If
        PDFİmzaSirküsü()
    End Sub
    Sub PDFİmzaSirküsü()

        Cursor = Cursors.WaitCursor
        Dim I As Integer = 0
        Dim PDFADI As String = "imzasirküsü"
        Dim ÜstSınır As Integer
        Dim İSTENEN As String
        ' This finds a usable name imzasirküsü0.pdf, imzasirküsü1.pdf and so on. If the existing
        ' file cannot be deleted, the exception moves on to the next number.
        ' Example: if imzasirküsü0.pdf cannot be deleted, imzasirküsü1.pdf is used.
        Do
            ÜstSınır = 10
            İSTENEN = Application.StartupPath & "\" & PDFADI & I & ".pdf"
            Try
                If File.Exists(İSTENEN) Then
                    File.Delete(İSTENEN)
                End If
            Catch ex As Exception
                I = I + 1
                Continue Do
            End Try
            Exit Do
        Loop

        Dim YüklemeYolu As String = Application.StartupPath & "\" & PDFADI & I & ".pdf"

        Dim myDoc As New Document(PageSize.A4, 20, 20, 20, 20)

        ' Any old file at this path was removed above, so OpenOrCreate starts from an empty file
        ' rather than writing over old bytes.
        Dim raporAkışı As New FileStream(YüklemeYolu.ToString, FileMode.OpenOrCreate)
        Dim PdfWr As PdfWriter = PdfWriter.GetInstance(myDoc, raporAkışı)
        ' Tahoma is loaded from the Windows fonts folder with Identity-H encoding and embedded, so
        ' Turkish letters such as İ, Ş and Ğ print correctly. If that file is absent, CreateFont
        ' throws and no PDF is produced.
        Dim bfLarge As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim FontGenişlik As iTextSharp.text.Font = New iTextSharp.text.Font(bfLarge, 16, iTextSharp.text.Font.BOLD)
        Dim FontSaatGenişlik As iTextSharp.text.Font = New iTextSharp.text.Font(bfLarge, 9, iTextSharp.text.Font.BOLD)
        Dim FontAyraç As iTextSharp.text.Font = New iTextSharp.text.Font(bfLarge, 8, iTextSharp.text.Font.BOLD)
        Dim FontHücre As iTextSharp.text.Font = New iTextSharp.text.Font(bfLarge, 7, iTextSharp.text.Font.BOLD)
        Dim FontHücreNormal As iTextSharp.text.Font = New iTextSharp.text.Font(bfLarge, 8, iTextSharp.text.Font.NORMAL)
        Dim FontHücreUnderline As iTextSharp.text.Font = New iTextSharp.text.Font(bfLarge, 8, iTextSharp.text.Font.ITALIC)
        Dim FontHücreKüçük As iTextSharp.text.Font = New iTextSharp.text.Font(bfLarge, 7, iTextSharp.text.Font.NORMAL)
        Dim FontHücreÇokKüçük As iTextSharp.text.Font = New iTextSharp.text.Font(bfLarge, 6, iTextSharp.text.Font.NORMAL)

        If myDoc.IsOpen = False Then myDoc.Open()

        ' Called once before the loop. The Kurum values read in each page's heading and signature
        ' block are used after this call.
        Call KurumBilgileriYükleme()

        Dim yazılacakmetin As String = ""

        Dim GridGörevlerTemp As DataGridView = GridGörevler

        ' Each date in the combo gets its own section, separated by NewPage at the end of the loop
        ' body. The combo is left on the last date afterwards.
        For COMBOSIRASI = 0 To ComboSınavTarihi.Items.Count - 1
            ComboSınavTarihi.SelectedIndex = COMBOSIRASI

            ' STRH and the grid are refreshed for this date before anything is written, since the
            ' section below reads both.
            GörevGöster2()
            ' Val returns 0 for text that is not a number, and a zero minimum height lets cells
            ' shrink to fit their text.
            Dim SATIRYÜKSEKLİĞİ As Integer = Val(CBoxSatYük.Text)
            Dim PDFtablo As PdfPTable

            Dim T1baslık As PdfPTable = New PdfPTable(1)
            ' Every table here is locked to the printable width. On A4 that is 595 - 20 - 20 = 555
            ' points, so the blocks stack flush with one another.
            T1baslık.TotalWidth = (myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin)
            T1baslık.LockedWidth = True

            yazılacakmetin = KurumBaşlık & vbNewLine & vbNewLine & KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem & " DÖNEMİ " & KurumSınavAdı & " SINAVLARI"
            Dim genişlik As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin, FontSaatGenişlik))
            genişlik.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            genişlik.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            genişlik.BorderWidth = 0
            T1baslık.AddCell(genişlik)
            myDoc.Add(T1baslık)

            Dim SütunSayısı As Integer = 2
            PDFtablo = New PdfPTable(SütunSayısı)
            PDFtablo.TotalWidth = (myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin)
            PDFtablo.SpacingBefore = 10
            PDFtablo.LockedWidth = True
            Dim PDFGENİŞLİK(SütunSayısı - 1) As Single
            ' Relative widths 1:5 split 555 points into about 92.5 for the label and 462.5 for the
            ' date.
            PDFGENİŞLİK = {1, 5}
            PDFtablo.SetWidths(PDFGENİŞLİK)

            yazılacakmetin = "SINAV TARİHİ:"
            Dim Hcl2 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontHücreNormal))
            Hcl2.HorizontalAlignment = Element.ALIGN_LEFT
            Hcl2.VerticalAlignment = Element.ALIGN_MIDDLE
            Hcl2.MinimumHeight = SATIRYÜKSEKLİĞİ
            Hcl2.BorderWidth = 0
            PDFtablo.AddCell(Hcl2)

            yazılacakmetin = STRH
            Dim Hcl3 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontAyraç))
            Hcl3.HorizontalAlignment = Element.ALIGN_LEFT
            Hcl3.VerticalAlignment = Element.ALIGN_MIDDLE
            Hcl3.MinimumHeight = SATIRYÜKSEKLİĞİ
            Hcl3.BorderWidth = 0
            PDFtablo.AddCell(Hcl3)
            myDoc.Add(PDFtablo)

            '************************************************************
            T1baslık = New PdfPTable(1)
            T1baslık.TotalWidth = (myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin)
            T1baslık.LockedWidth = True

            ' The title cell is twice the chosen row height, for example 32 points when 16 is
            ' selected.
            Dim baslıkCumle As PdfPCell = New PdfPCell(New Phrase("İ M Z A   S İ R K Ü S Ü", FontGenişlik))
            baslıkCumle.VerticalAlignment = Element.ALIGN_MIDDLE
            baslıkCumle.HorizontalAlignment = Element.ALIGN_CENTER
            baslıkCumle.BorderWidth = 0.3
            baslıkCumle.MinimumHeight = SATIRYÜKSEKLİĞİ * 2

            T1baslık.AddCell(baslıkCumle)
            myDoc.Add(T1baslık)

            '************************************************************
            SütunSayısı = 8
            PDFtablo = New PdfPTable(SütunSayısı)
            PDFtablo.TotalWidth = (myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin)
            PDFtablo.SpacingBefore = 0
            PDFtablo.LockedWidth = True
            ' Eight relative widths summing to 23. The exams column gets 7/23 of 555, about 169
            ' points, and the number column about 24 points. The same array is reused for the data
            ' table at 406 so the header and body columns line up.
            PDFGENİŞLİK = New Single() {1, 3, 2, 7, 2, 2, 3, 3}
            PDFtablo.SetWidths(PDFGENİŞLİK)

            yazılacakmetin = "SIRA NO"
            Dim Hcl1 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontAyraç))
            Hcl1.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            Hcl1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            ' The number header asks for one and a half row heights, for example 24 for 16. A row
            ' takes its tallest cell's height, so the whole header row is 24 points high.
            Hcl1.MinimumHeight = SATIRYÜKSEKLİĞİ * 3 / 2
            Hcl1.BorderWidth = 0.3
            PDFtablo.AddCell(Hcl1)

            yazılacakmetin = "ÖĞRETMENİN ADI SOYADI"
            Hcl2 = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontAyraç))
            Hcl2.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            Hcl2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            Hcl2.MinimumHeight = SATIRYÜKSEKLİĞİ
            Hcl2.BorderWidth = 0.3
            PDFtablo.AddCell(Hcl2)

            yazılacakmetin = "GÖREVİ"
            Hcl3 = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontAyraç))
            Hcl3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            Hcl3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            Hcl3.MinimumHeight = SATIRYÜKSEKLİĞİ
            Hcl3.BorderWidth = 0.3
            PDFtablo.AddCell(Hcl3)

            yazılacakmetin = "GÖREVLİ OLDUĞU SINAV"
            Dim Hcl4 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontAyraç))
            Hcl4.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            Hcl4.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            Hcl4.MinimumHeight = SATIRYÜKSEKLİĞİ
            Hcl4.BorderWidth = 0.3
            PDFtablo.AddCell(Hcl4)

            yazılacakmetin = "SINAV SAATİ"
            Dim Hcl5 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontAyraç))
            Hcl5.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            Hcl5.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            Hcl5.MinimumHeight = SATIRYÜKSEKLİĞİ
            Hcl5.BorderWidth = 0.3
            PDFtablo.AddCell(Hcl5)

            yazılacakmetin = "GÖREVE BAŞLAMA SAATİ"
            Dim Hcl6 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontAyraç))
            Hcl6.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            Hcl6.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            Hcl6.MinimumHeight = SATIRYÜKSEKLİĞİ
            Hcl6.BorderWidth = 0.3
            PDFtablo.AddCell(Hcl6)

            yazılacakmetin = "İMZASI"
            Dim Hcl7 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontAyraç))
            Hcl7.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            Hcl7.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            Hcl7.MinimumHeight = SATIRYÜKSEKLİĞİ
            Hcl7.BorderWidth = 0.3
            PDFtablo.AddCell(Hcl7)

            yazılacakmetin = "AÇIKLAMA"
            Dim Hcl8 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontAyraç))
            Hcl8.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            Hcl8.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            Hcl8.MinimumHeight = SATIRYÜKSEKLİĞİ
            Hcl8.BorderWidth = 0.3
            PDFtablo.AddCell(Hcl8)
            ' The header is added as its own table, and the body goes into a fresh table with the
            ' same widths.
            myDoc.Add(PDFtablo)

            PDFtablo = New PdfPTable(SütunSayısı)
            PDFtablo.TotalWidth = (myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin)
            PDFtablo.LockedWidth = True
            PDFtablo.SetWidths(PDFGENİŞLİK)

            For I = 0 To GridGörevler.Rows.Count - 1
                yazılacakmetin = GridGörevler.Rows(I).Cells(0).Value & ""
                Dim XHcl1 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontHücreKüçük))
                XHcl1.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                XHcl1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                XHcl1.MinimumHeight = SATIRYÜKSEKLİĞİ
                XHcl1.BorderWidth = 0.3
                PDFtablo.AddCell(XHcl1)

                yazılacakmetin = GridGörevler.Rows(I).Cells(1).Value & ""
                Dim XHcl2 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontHücreKüçük))
                XHcl2.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                XHcl2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                XHcl2.MinimumHeight = SATIRYÜKSEKLİĞİ
                XHcl2.BorderWidth = 0.3
                PDFtablo.AddCell(XHcl2)

                yazılacakmetin = GridGörevler.Rows(I).Cells(2).Value & ""
                Dim XHcl3 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontHücreKüçük))
                XHcl3.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                XHcl3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                XHcl3.MinimumHeight = SATIRYÜKSEKLİĞİ
                XHcl3.BorderWidth = 0.3
                PDFtablo.AddCell(XHcl3)

                yazılacakmetin = GridGörevler.Rows(I).Cells(3).Value & ""
                ' The exams cell uses the smallest font because merged groups can hold several
                ' lines.
                Dim XHcl4 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontHücreÇokKüçük))
                XHcl4.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                XHcl4.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                XHcl4.MinimumHeight = SATIRYÜKSEKLİĞİ
                XHcl4.BorderWidth = 0.3
                PDFtablo.AddCell(XHcl4)

                yazılacakmetin = GridGörevler.Rows(I).Cells(4).Value & ""
                Dim XHcl5 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontHücreKüçük))
                XHcl5.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                XHcl5.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                XHcl5.MinimumHeight = SATIRYÜKSEKLİĞİ
                XHcl5.BorderWidth = 0.3
                PDFtablo.AddCell(XHcl5)

                ' Three empty cells fill the start-time, signature and note columns. With the five
                ' data cells this makes exactly eight, one full table row per grid row; any other
                ' count would shift later cells into the wrong columns.
                For K = 1 To 3
                    yazılacakmetin = ""
                    Dim XHcl6 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontHücreNormal))
                    XHcl6.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    XHcl6.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    XHcl6.MinimumHeight = SATIRYÜKSEKLİĞİ
                    XHcl6.BorderWidth = 0.3
                    PDFtablo.AddCell(XHcl6)
                Next
            Next
            myDoc.Add(PDFtablo)

            ' A borderless one-cell table adds one row height of blank space before the signature
            ' block.
            PDFtablo = New PdfPTable(1)
            PDFtablo.TotalWidth = (myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin)
            PDFtablo.LockedWidth = True

            yazılacakmetin = ""
            Dim XŞHcl1 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontHücreNormal))
            XŞHcl1.HorizontalAlignment = PdfPCell.ALIGN_LEFT
            XŞHcl1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            XŞHcl1.MinimumHeight = SATIRYÜKSEKLİĞİ
            XŞHcl1.BorderWidth = 0
            PDFtablo.AddCell(XŞHcl1)
            myDoc.Add(PDFtablo)


            ' Three equal columns: the first holds the person who prepared the list, the middle is
            ' a blank spacer and the right holds the approval text with KurumMüdür.
            Dim ImzaTablo As PdfPTable = New PdfPTable(3)
            ImzaTablo.TotalWidth = (myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin)
            ImzaTablo.LockedWidth = True

            yazılacakmetin = "DÜZENLEYEN" & vbNewLine & KurumDüzenAdSoyad & vbNewLine & KurumDüzenÜnvan
            Dim XXHcl1 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontHücreNormal))
            XXHcl1.BorderWidth = 0
            XXHcl1.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            XXHcl1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            ImzaTablo.AddCell(XXHcl1)

            yazılacakmetin = ""
            Dim XXHcl2 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontHücreNormal))
            XXHcl2.BorderWidth = 0
            ImzaTablo.AddCell(XXHcl2)

            yazılacakmetin = "U Y G U N D U R" & vbNewLine & "...../....../20......" & vbNewLine & vbNewLine & KurumMüdür & vbNewLine & "Müdür"
            Dim XXHcl3 As PdfPCell = New PdfPCell(New Phrase(yazılacakmetin.ToString, FontHücreNormal))
            XXHcl3.BorderWidth = 0
            XXHcl3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            XXHcl3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            ImzaTablo.AddCell(XXHcl3)
            myDoc.Add(ImzaTablo)

            ' Starts a new page so the next date's section does not share a page with this one.
            myDoc.NewPage()
        Next
        GridGörevlerTemp = Nothing
        ' The document is closed before the stream, because closing the document writes out the
        ' rest of the PDF. Closing the stream first would leave the file incomplete.
        myDoc.Close()
        raporAkışı.Close()

        ' In this branch the finished file is copied with img.jpg drawn under each page's content,
        ' the unstamped file is deleted, and the copy is opened instead.
        If DemoBoolean = False Then
            '----DEMO KONTROLÜ -------------------------------------
            Dim xPdfReader As ITextSharp.text.pdf.PdfReader = Nothing
            Dim xPdfStamper As ITextSharp.text.pdf.PdfStamper = Nothing
            Dim xiTextImage As ITextSharp.text.Image = Nothing
            Dim xPdfContentByte As ITextSharp.text.pdf.PdfContentByte = Nothing
            Dim xPageSize As ITextSharp.text.Rectangle = Nothing

            Dim X As Single
            Dim Y As Single
            Dim PageCount As Integer = 0
            Dim imgPath As String = Application.StartupPath & "\img.jpg"
            Dim imZaCyKLı As String = Application.StartupPath & "\MERLİFdemorapor.pdf"

            xPdfReader = New ITextSharp.text.pdf.PdfReader(YüklemeYolu)
            ' Page 1's size, with rotation applied, sets where the image goes on every page. This
            ' works because all pages are created as A4.
            xPageSize = xPdfReader.GetPageSizeWithRotation(1)
            Dim demoAkışı As New FileStream(imZaCyKLı, FileMode.Create)
            xPdfStamper = New ITextSharp.text.pdf.PdfStamper(xPdfReader, demoAkışı)
            Dim resim As Boolean = File.Exists(imgPath)
            If resim = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                File.Delete(YüklemeYolu)
            Else
                xiTextImage = ITextSharp.text.Image.GetInstance(imgPath)
                ' Oversized images are scaled to fit the page and then centred. Example: a
                ' 1000×500 image on 595×842 scales to 595×297.5, giving X = 0 and Y = (842 -
                ' 297.5) / 2 = 272.25.
                If xiTextImage.Width > xPageSize.Width OrElse xiTextImage.Height > xPageSize.Height Then
                    xiTextImage.ScaleToFit(xPageSize.Width, xPageSize.Height)
                    X = (xPageSize.Width - xiTextImage.ScaledWidth) / 2
                    Y = (xPageSize.Height - xiTextImage.ScaledHeight) / 2
                Else
                    X = (xPageSize.Width - xiTextImage.Width) / 2
                    Y = (xPageSize.Height - xiTextImage.Height) / 2
                End If
                xiTextImage.SetAbsolutePosition(X, Y)

                PageCount = xPdfReader.NumberOfPages

                For sayfaNo As Integer = 1 To PageCount
                    ' GetUnderContent draws beneath the existing page content, so the image
                    ' appears behind the tables.
                    xPdfContentByte = xPdfStamper.GetUnderContent(sayfaNo)
                    xPdfContentByte.AddImage(xiTextImage)
                Next

                ' The stamper must be closed before its stream so the stamped file is fully
                ' written. The reader is closed before deleting YüklemeYolu so the file is no
                ' longer held open.
                xPdfStamper.Close()
                demoAkışı.Close()
                xPdfReader.Close()

                If File.Exists(YüklemeYolu) Then
                    File.Delete(YüklemeYolu)
                End If

                System.Diagnostics.Process.Start(imZaCyKLı)
            End If
        Else
            ' Opens the PDF with whatever program the system associates with .pdf files.
            System.Diagnostics.Process.Start(YüklemeYolu)
        End If
        ÜstSınır = 100
        Cursor = Cursors.Default

    End Sub
    Private Sub GridGörevler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridGörevler.CellContentClick

    End Sub

    ''' <summary>
    ''' In full-row selection mode, a column header's selection colour is set to the normal header
    ''' colour, so selecting rows never makes a header look highlighted.
    ''' </summary>
    Private Sub GridGörevler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridGörevler.ColumnStateChanged
        Dim grid As DataGridView = CType(sender, DataGridView)
        If grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = grid.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
End Class
