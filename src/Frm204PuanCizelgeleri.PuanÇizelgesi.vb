' Builds a printable score sheet PDF with one page for each course of each ticked exam date, plus
' helpers that fill the form's grids from the ADODB connection. DersÜyeAl and DersGözcüAl fill
' GridÜye with the commission chairman and matching staff, and DersÖgrenciAl fills GridÖgrenciler
' with the students of one course. PDFpuanCizelgesi walks GridTarih and GridDers, relying on the
' shared row-index fields and the selection methods to set the Sınav* values before it reads
' GridÜye and GridÖgrenciler. When DemoBoolean is False, the finished PDF gets an image stamped
' under every page and is saved to a second file. BtnYazdir picks which report method runs from
' the checked radio button.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Public Class Frm204PuanCizelgeleri
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Rebuilds GridÜye as the signature list: row 1 is always the chairman, followed by every
    ''' commission member whose exam date and time match the current exam. The query filters only on
    ''' course name, level and exam type; date, time and duty are checked row by row in the loop.
    ''' </summary>
    Public Sub DersÜyeAl()

        Dim GridÜyeAlias = GridÜye
        ' The grid is cleared first, so i is 1 and the chairman lands in row index 0 with "1" in
        ' cell 0.
        GridÜyeAlias.Rows.Clear()

        Dim i As Integer

        i = GridÜyeAlias.Rows.Count + 1
        Dim newrow = New String() {i.ToString}
        GridÜyeAlias.Rows.Add(newrow)

        '--Komisyon Başkanı----------------------------
        GridÜyeAlias.Rows(i - 1).Cells(1).Value = KurumKomBaşkanı
        ' Cell 2 holds three lines: a blank date to fill in by hand, the title and the chairman's
        ' duty. The PDF footer prints this text under the chairman's name.
        GridÜyeAlias.Rows(i - 1).Cells(2).Value = "....../....../20........" + vbNewLine + "Sınav Komisyonu Başkanı" + vbNewLine + KurumKomBaşkanıGörev
        '---------------------------------------------


        rs = New ADODB.Recordset
        ' Each value has its single quotes doubled before being placed in the SQL literal, so a
        ' name like O'Neil becomes 'O''Neil' and stays one string.
        Dim sorgu As String = "select * from ÖgretmenGörevleri where dersadı='" + Replace(SınavDersAdı, "'", "''") + "' and dersseviye='" + Replace(SınavDersSeviye, "'", "''") + "' and sınavtürü='" + Replace(SınavDersTürü, "'", "''") + "'"


        rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' EOF and BOF both True means no rows matched; the grid then holds only the chairman row.
        If rs.EOF = True And rs.BOF = True Then
        Else
            rs.MoveFirst()
            Do While rs.EOF = False

                ' Appending "" to each field turns a null field into an empty string, so the
                ' string comparison still runs. And evaluates all three tests on every record.
                If SınavTarihi = rs.Fields("sınavtarihi").Value & "" And SınavSaati = rs.Fields("sınavsaati").Value & "" And
                    rs.Fields("görevadı").Value & "" = "KOMİSYON ÜYESİ" Then

                    ' The row number comes from the current count, so the first matching member
                    ' gets 2, after the chairman's 1.
                    i = GridÜyeAlias.Rows.Count + 1
                    Dim newrowÜ = New String() {i.ToString}
                    GridÜyeAlias.Rows.Add(newrowÜ)
                    GridÜyeAlias.Rows(i - 1).Cells(1).Value = rs.Fields("adsoyad").Value & ""
                    GridÜyeAlias.Rows(i - 1).Cells(2).Value = rs.Fields("görevadı").Value & ""

                End If
                rs.MoveNext()

            Loop
        End If
        rs.Close()
        rs = Nothing
        GridÜyeAlias = Nothing

    End Sub


    ''' <summary>
    ''' Same flow as DersÜyeAl but keeps records whose duty is "GÖZCÜ". Both methods write GridÜye,
    ''' so whichever runs last decides which names appear in the PDF footer.
    ''' </summary>
    Public Sub DersGözcüAl()

        Dim GridÜyeAlias = GridÜye
        GridÜyeAlias.Rows.Clear()

        Dim i As Integer

        i = GridÜyeAlias.Rows.Count + 1
        Dim newrow = New String() {i.ToString}
        GridÜyeAlias.Rows.Add(newrow)

        '--Komisyon Başkanı----------------------------
        GridÜyeAlias.Rows(i - 1).Cells(1).Value = KurumKomBaşkanı
        GridÜyeAlias.Rows(i - 1).Cells(2).Value = "....../....../20........" + vbNewLine + "Sınav Komisyonu Başkanı" + vbNewLine + KurumKomBaşkanıGörev
        '---------------------------------------------


        rs = New ADODB.Recordset
        Dim sorgu As String = "select * from ÖgretmenGörevleri where dersadı='" + Replace(SınavDersAdı, "'", "''") + "' and dersseviye='" + Replace(SınavDersSeviye, "'", "''") + "' and sınavtürü='" + Replace(SınavDersTürü, "'", "''") + "'"


        rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF = True And rs.BOF = True Then
        Else
            rs.MoveFirst()
            Do While rs.EOF = False

                If SınavTarihi = rs.Fields("sınavtarihi").Value & "" And SınavSaati = rs.Fields("sınavsaati").Value & "" And
                    rs.Fields("görevadı").Value & "" = "GÖZCÜ" Then

                    i = GridÜyeAlias.Rows.Count + 1
                    Dim newrowÜ = New String() {i.ToString}
                    GridÜyeAlias.Rows.Add(newrowÜ)
                    GridÜyeAlias.Rows(i - 1).Cells(1).Value = rs.Fields("adsoyad").Value & ""
                    GridÜyeAlias.Rows(i - 1).Cells(2).Value = rs.Fields("görevadı").Value & ""

                End If
                rs.MoveNext()

            Loop
        End If
        rs.Close()
        rs = Nothing
        GridÜyeAlias = Nothing

    End Sub

    ''' <summary>
    ''' Fills GridÖgrenciler with the students of the given course, level and exam type, sorted by
    ''' class and numbered from 1. The three arguments are passed in rather than read from the
    ''' Sınav* fields.
    ''' </summary>
    Public Sub DersÖgrenciAl(ByVal xDersAdi As String, ByVal xDersSeviye As String, ByVal xDersTürü As String)

        Dim GridÖgrencilerAlias = GridÖgrenciler
        GridÖgrencilerAlias.Rows.Clear()
        ' Gerekli filtreleme işlemleri yapılıyor
        Dim filtre As String
        ' Quotes are doubled just as in the staff queries.
        filtre = "select * from Ögrenciler where ders='" + Replace(xDersAdi, "'", "''") + "' and " + "seviye='" + Replace(xDersSeviye, "'", "''") + "' and " + "sınavtürü='" + Replace(xDersTürü, "'", "''") + "'"

        '--- 1-Öğrenci bilgileri GridÖgrenciler.Rows ---------------------------------------------------------
        rs = New ADODB.Recordset
        rs.Open(filtre, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' With no matching students the grid stays empty after the Clear above, and the sort and
        ' numbering loops below do nothing.
        If rs.EOF = True And rs.BOF = True Then
        Else

            rs.MoveFirst()

            Do While rs.EOF = False

                ' This row number is temporary; it is overwritten after the sort.
                Dim i = GridÖgrencilerAlias.Rows.Count + 1
                Dim newrow = New String() {i.ToString}
                GridÖgrencilerAlias.Rows.Add(newrow)

                GridÖgrencilerAlias.Rows(i - 1).Cells(1).Value = rs.Fields("sınıf").Value & ""
                GridÖgrencilerAlias.Rows(i - 1).Cells(2).Value = rs.Fields("okulno").Value & ""
                GridÖgrencilerAlias.Rows(i - 1).Cells(3).Value = rs.Fields("adsoyad").Value & ""

                rs.MoveNext()

            Loop

        End If
        rs.Close()
        rs = Nothing

        ' The cells hold strings, so the sort is textual. For example, "10-A" comes before "9-B".
        GridÖgrencilerAlias.Sort(GridÖgrencilerAlias.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

        Dim j As Integer
        For j = 0 To GridÖgrencilerAlias.Rows.Count - 1
            ' Numbering is redone after the sort because the numbers given while loading followed
            ' query order. Rows then read 1, 2, 3 in their sorted order.
            GridÖgrencilerAlias.Rows(j).Cells(0).Value = j + 1
        Next

        GridÖgrencilerAlias = Nothing

    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs exactly one report, chosen by the first checked radio button in the order 1 to 6. If
    ''' none is checked, nothing happens.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        ' When DemoBoolean is False, only the message is shown and no report method runs.
        If DemoBoolean = False Then
            MsgBox("Demo kullanımda raporları kullanamazsınız.", vbCritical, "UYARI")

        Else


            If RadioButton1.Checked Then
                PDFpuanCizelgesi()

            ElseIf RadioButton2.Checked Then
                PDFPuanOrtalama()

            ElseIf RadioButton3.Checked Then
                PDFÖlcekSözlü()

            ElseIf RadioButton4.Checked Then

                PDFSarfTutanak()


            ElseIf RadioButton5.Checked Then
                PDFÖlcekKonuşma()

            ElseIf RadioButton6.Checked Then
                PDFÖlcekDinleme()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes one A4 page per course of each ticked date. Each page has a title, an info block, a
    ''' two-row column header, one row per student with blank score cells, and a signature row. It
    ''' then opens the result with the system's default viewer, or stamps it first when DemoBoolean
    ''' is False.
    ''' </summary>
    Public Sub PDFpuanCizelgesi()

        Cursor = Cursors.WaitCursor


        Dim sayac As Integer = 0
        Dim ReportName As String
        Dim reportpath As String
        ReportName = "puancizelgesi"

        ' Finds a usable output name. An existing file is deleted. If that throws, the counter
        ' moves to the next name, so a locked
        ' "puancizelgesi0.pdf" leads to "puancizelgesi1.pdf". The loop exits only when the name is
        ' free or was freed.
        While True

10:         reportpath = Application.StartupPath + "\" + ReportName & sayac & ".pdf"

            Try
                If System.IO.File.Exists(reportpath) = True Then
                    System.IO.File.Delete(reportpath)
                End If
            Catch ex As Exception
                sayac = sayac + 1
                Continue While
            End Try

            Exit While
        End While


        Dim syfdokuman As Integer = 6
        ' A4 is 595 points wide. With 20-point margins, every locked table below is 555 points
        ' wide.
        Dim doc As New Document(PageSize.A4, 20, 20, 20, 20)
        ' The loop above deleted any existing file, so OpenOrCreate creates a new one. The stream
        ' stays open until the Close calls after the page loop.
        Dim raporAkışı As New FileStream(reportpath.ToString, FileMode.OpenOrCreate)
        PdfWriter.GetInstance(doc, raporAkışı)
        ' Tahoma is loaded from the system fonts folder with IDENTITY_H and embedded, so Turkish
        ' letters such as İ, Ş and Ğ render in the PDF. A missing font file throws here, after the
        ' output file is already created.
        Dim bf As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim Başlık16Font = New Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim Başlık9BoldFont = New Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim MetinBaslik8Font = New Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim MetinBaslik7Font = New Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim MetinNormal8Font = New Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim MetinLast8Italic = New Font(bf, 8, iTextSharp.text.Font.ITALIC)
        Dim MetinNormal7Font = New Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim MetinNormal6Font = New Font(bf, 6, iTextSharp.text.Font.NORMAL)
        If Not doc.IsOpen Then
            doc.Open()
        End If
        Dim Metin As String
        ' Called once, before any page is built; the info block reads KurumOkulAdı,
        ' KurumÖgretimYılı and KurumDönem on every page.
        KurumBilgileriYükleme()

        Metin = ""
        Dim GridTarihAlias = GridTarih
        Dim I, j, k, l As Integer
        For I = 0 To GridTarihAlias.Rows.Count - 1
            ' Only rows whose checkbox in cell 1 is ticked produce pages.
            If GridTarihAlias.Rows(I).Cells(1).Value = True Then
                RowindTRH = I
                ' RowindTRH must be set before TarihSeçimi runs; GridDers is read right after it.
                TarihSeçimi()

                If GridDers.Rows.Count > 0 Then
                    Dim Grd_DS_In As Integer = GridDers.Rows.Count - 1

                    ' For each course row, RowindDRS is set before DersSecimi, and DersÜyeAl then
                    ' rebuilds GridÜye from the Sınav* values current at that point. The student
                    ' table reads GridÖgrenciler as it stands after these calls.
                    For j = 0 To Grd_DS_In
                        RowindDRS = j
                        DersSecimi()
                        DersÜyeAl()


                        'INFO SATIR
                        Dim girinti As Integer = 20
                        'Ek Cetvel Metin
                        Dim Table_Cetvel As PdfPTable = New PdfPTable(1)
                        ' Locking the width makes the table use exactly 555 points rather than a
                        ' percentage of the page.
                        Table_Cetvel.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                        Table_Cetvel.LockedWidth = True
                        Dim Cell_Cetvel As PdfPCell = New PdfPCell(New Phrase("P U A N   /   N O T   Ç İ Z E L G E S İ", Başlık16Font))
                        Cell_Cetvel.VerticalAlignment = Element.ALIGN_MIDDLE
                        Cell_Cetvel.HorizontalAlignment = Element.ALIGN_CENTER
                        Cell_Cetvel.BorderWidth = 0
                        Table_Cetvel.AddCell(Cell_Cetvel)
                        doc.Add(Table_Cetvel)

                        Dim NumOfColumnsSUCC As Integer = 2 'Sütün sayısı
                        Dim SucTabL As PdfPTable = New PdfPTable(NumOfColumnsSUCC)
                        SucTabL.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin

                        SucTabL.SpacingBefore = 15
                        SucTabL.LockedWidth = True
                        ' Ratios 1:5 split 555 points into about 92.5 for the labels and 462.5 for
                        ' the values.
                        Dim widthsSX As Single() = New Single() {1, 5}
                        SucTabL.SetWidths(widthsSX)

                        Metin = "Okul Adı :"
                        Dim Suc_Cell01 As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        Suc_Cell01.HorizontalAlignment = Element.ALIGN_LEFT
                        Suc_Cell01.VerticalAlignment = Element.ALIGN_MIDDLE
                        Suc_Cell01.MinimumHeight = girinti / 2
                        Suc_Cell01.BorderWidth = 0
                        SucTabL.AddCell(Suc_Cell01)

                        Metin = KurumOkulAdı
                        Dim Suc_Cell02 As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinNormal8Font))
                        Suc_Cell02.HorizontalAlignment = Element.ALIGN_LEFT
                        Suc_Cell02.VerticalAlignment = Element.ALIGN_MIDDLE
                        Suc_Cell02.MinimumHeight = girinti / 2
                        Suc_Cell02.BorderWidth = 0
                        SucTabL.AddCell(Suc_Cell02)


                        Metin = "Öğretim Yılı - Dönem :"
                        Dim Suc_Cell03 As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        Suc_Cell03.HorizontalAlignment = Element.ALIGN_LEFT
                        Suc_Cell03.VerticalAlignment = Element.ALIGN_MIDDLE
                        Suc_Cell03.MinimumHeight = girinti / 2
                        Suc_Cell03.BorderWidth = 0
                        SucTabL.AddCell(Suc_Cell03)

                        Metin = KurumÖgretimYılı + " - " + KurumDönem
                        Dim Suc_Cell04 As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinNormal8Font))
                        Suc_Cell04.HorizontalAlignment = Element.ALIGN_LEFT
                        Suc_Cell04.VerticalAlignment = Element.ALIGN_MIDDLE
                        Suc_Cell04.MinimumHeight = girinti / 2
                        Suc_Cell04.BorderWidth = 0
                        SucTabL.AddCell(Suc_Cell04)

                        Metin = "Dersin Adı :"
                        Dim Suc_Cell05 As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        Suc_Cell05.HorizontalAlignment = Element.ALIGN_LEFT
                        Suc_Cell05.VerticalAlignment = Element.ALIGN_MIDDLE
                        Suc_Cell05.MinimumHeight = girinti / 2
                        Suc_Cell05.BorderWidth = 0
                        SucTabL.AddCell(Suc_Cell05)

                        Metin = SınavDersSeviye + " - " + SınavDersAdı + " (" + SınavDersTürü + ")"
                        Dim Suc_Cell06 As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinNormal8Font))
                        Suc_Cell06.HorizontalAlignment = Element.ALIGN_LEFT
                        Suc_Cell06.VerticalAlignment = Element.ALIGN_MIDDLE
                        Suc_Cell06.MinimumHeight = girinti / 2
                        Suc_Cell06.BorderWidth = 0
                        SucTabL.AddCell(Suc_Cell06)

                        Metin = "Sınav Tarihi / Saati :"
                        Dim Suc_Cell07 As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        Suc_Cell07.HorizontalAlignment = Element.ALIGN_LEFT
                        Suc_Cell07.VerticalAlignment = Element.ALIGN_MIDDLE
                        Suc_Cell07.MinimumHeight = girinti / 2
                        Suc_Cell07.BorderWidth = 0
                        SucTabL.AddCell(Suc_Cell07)

                        Metin = SınavTarihi + " / " + SınavSaati
                        Dim Suc_Cell08 As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinNormal8Font))
                        Suc_Cell08.HorizontalAlignment = Element.ALIGN_LEFT
                        Suc_Cell08.VerticalAlignment = Element.ALIGN_MIDDLE
                        Suc_Cell08.MinimumHeight = girinti / 2
                        Suc_Cell08.BorderWidth = 0
                        SucTabL.AddCell(Suc_Cell08)


                        doc.Add(SucTabL)

                        '---GRİD İÇERİDEN---
                        NumOfColumnsSUCC = 7 'Sütün sayısı
                        SucTabL = New PdfPTable(NumOfColumnsSUCC)
                        SucTabL.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                        SucTabL.SpacingBefore = 15
                        SucTabL.LockedWidth = True
                        ' The weights add up to 13, so for example SIRA NO gets 555 × 1/13 ≈ 42.7
                        ' points and ADI SOYADI gets about 128. The body table reuses this array
                        ' so its columns line up with the header.
                        Dim widthsX As Single() = New Single() {1, 2, 1, 3, 1, 3, 2}
                        SucTabL.SetWidths(widthsX)

                        Metin = "SIRA NO"
                        Dim SUCC_Cell03a As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        SUCC_Cell03a.HorizontalAlignment = Element.ALIGN_CENTER
                        SUCC_Cell03a.VerticalAlignment = Element.ALIGN_MIDDLE
                        SUCC_Cell03a.MinimumHeight = girinti
                        ' SIRA NO and AÇIKLAMA span two rows, and ÖĞRENCİNİN and ALDIĞI span 3 and
                        ' 2 columns. Row 1 therefore has 4 cells covering 7 columns, and row 2
                        ' fills only the 5 columns in between.
                        SUCC_Cell03a.Rowspan = 2
                        SUCC_Cell03a.BorderWidth = 0.3
                        SucTabL.AddCell(SUCC_Cell03a)

                        Metin = "ÖĞRENCİNİN"
                        Dim SUCC_Cell03b As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        SUCC_Cell03b.HorizontalAlignment = Element.ALIGN_CENTER
                        SUCC_Cell03b.VerticalAlignment = Element.ALIGN_MIDDLE
                        SUCC_Cell03b.MinimumHeight = girinti
                        SUCC_Cell03b.Colspan = 3
                        SUCC_Cell03b.BorderWidth = 0.3
                        SucTabL.AddCell(SUCC_Cell03b)

                        Metin = "ALDIĞI"
                        Dim SUCC_Cell03d As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        SUCC_Cell03d.HorizontalAlignment = Element.ALIGN_CENTER
                        SUCC_Cell03d.VerticalAlignment = Element.ALIGN_MIDDLE
                        SUCC_Cell03d.MinimumHeight = girinti
                        SUCC_Cell03d.Colspan = 2
                        SUCC_Cell03d.BorderWidth = 0.3
                        SucTabL.AddCell(SUCC_Cell03d)

                        Metin = "AÇIKLAMA"
                        Dim SUCC_Cell03e As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        SUCC_Cell03e.HorizontalAlignment = Element.ALIGN_CENTER
                        SUCC_Cell03e.VerticalAlignment = Element.ALIGN_MIDDLE
                        SUCC_Cell03e.MinimumHeight = girinti
                        SUCC_Cell03e.Rowspan = 2
                        SUCC_Cell03e.BorderWidth = 0.3
                        SucTabL.AddCell(SUCC_Cell03e)

                        '------------------------------------------------
                        Metin = "SINIFI"
                        ' These five cells make up the second header row, placed under the two
                        ' spanning group titles in order.
                        Dim SUCC_Cell03aa As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        SUCC_Cell03aa.HorizontalAlignment = Element.ALIGN_CENTER
                        SUCC_Cell03aa.VerticalAlignment = Element.ALIGN_MIDDLE
                        SUCC_Cell03aa.MinimumHeight = girinti
                        SUCC_Cell03aa.BorderWidth = 0.3
                        SucTabL.AddCell(SUCC_Cell03aa)

                        Metin = "OKUL NO"
                        Dim SUCC_Cell03bb As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        SUCC_Cell03bb.HorizontalAlignment = Element.ALIGN_CENTER
                        SUCC_Cell03bb.VerticalAlignment = Element.ALIGN_MIDDLE
                        SUCC_Cell03bb.MinimumHeight = girinti
                        SUCC_Cell03bb.BorderWidth = 0.3
                        SucTabL.AddCell(SUCC_Cell03bb)

                        Metin = "ADI SOYADI"
                        Dim SUCC_Cell03cc As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        SUCC_Cell03cc.HorizontalAlignment = Element.ALIGN_CENTER
                        SUCC_Cell03cc.VerticalAlignment = Element.ALIGN_MIDDLE
                        SUCC_Cell03cc.MinimumHeight = girinti
                        SUCC_Cell03cc.BorderWidth = 0.3
                        SucTabL.AddCell(SUCC_Cell03cc)

                        Metin = "PUAN"
                        Dim SUCC_Cell03dd As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        SUCC_Cell03dd.HorizontalAlignment = Element.ALIGN_CENTER
                        SUCC_Cell03dd.VerticalAlignment = Element.ALIGN_MIDDLE
                        SUCC_Cell03dd.MinimumHeight = girinti
                        SUCC_Cell03dd.BorderWidth = 0.3
                        SucTabL.AddCell(SUCC_Cell03dd)

                        Metin = "YAZIYLA"
                        Dim SUCC_Cell03ee As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinBaslik8Font))
                        SUCC_Cell03ee.HorizontalAlignment = Element.ALIGN_CENTER
                        SUCC_Cell03ee.VerticalAlignment = Element.ALIGN_MIDDLE
                        SUCC_Cell03ee.MinimumHeight = girinti
                        SUCC_Cell03ee.BorderWidth = 0.3
                        SucTabL.AddCell(SUCC_Cell03ee)

                        doc.Add(SucTabL)
                        '----------------

                        ' Second table right after the first one.
                        SucTabL = New PdfPTable(NumOfColumnsSUCC)
                        SucTabL.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                        SucTabL.LockedWidth = True
                        ' The small gap places the student rows just under the header table, which
                        ' was added to the page as a separate table.
                        SucTabL.SpacingBefore = 3
                        SucTabL.SetWidths(widthsX)


                        Dim GrdÖgrcDt_Inx As Integer = GridÖgrenciler.Rows.Count - 1
                        ' Each student row supplies 7 cells: grid columns 0 to 3 (number, class,
                        ' school number, name), then 3 blank cells.
                        For k = 0 To GrdÖgrcDt_Inx
                            Metin = GridÖgrenciler.Rows(k).Cells(0).Value & ""
                            Dim Suc_Cell03C As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinNormal8Font))
                            Suc_Cell03C.HorizontalAlignment = Element.ALIGN_LEFT
                            Suc_Cell03C.VerticalAlignment = Element.ALIGN_MIDDLE
                            Suc_Cell03C.MinimumHeight = girinti
                            Suc_Cell03C.BorderWidth = 0.3
                            SucTabL.AddCell(Suc_Cell03C)

                            '-Öğrencinin----------------------------------------------
                            Metin = GridÖgrenciler.Rows(k).Cells(1).Value & ""
                            Dim SUCC_Cell06a As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinNormal7Font))
                            SUCC_Cell06a.HorizontalAlignment = Element.ALIGN_LEFT
                            SUCC_Cell06a.VerticalAlignment = Element.ALIGN_MIDDLE
                            SUCC_Cell06a.MinimumHeight = girinti
                            SUCC_Cell06a.BorderWidth = 0.3
                            SucTabL.AddCell(SUCC_Cell06a)

                            Metin = GridÖgrenciler.Rows(k).Cells(2).Value & ""
                            Dim SUCC_Cell06b As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinNormal8Font))
                            SUCC_Cell06b.HorizontalAlignment = Element.ALIGN_LEFT
                            SUCC_Cell06b.VerticalAlignment = Element.ALIGN_MIDDLE
                            SUCC_Cell06b.MinimumHeight = girinti
                            SUCC_Cell06b.BorderWidth = 0.3
                            SucTabL.AddCell(SUCC_Cell06b)

                            Metin = GridÖgrenciler.Rows(k).Cells(3).Value & ""
                            Dim SUCC_Cell06c As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinNormal8Font))
                            SUCC_Cell06c.HorizontalAlignment = Element.ALIGN_LEFT
                            SUCC_Cell06c.VerticalAlignment = Element.ALIGN_MIDDLE
                            SUCC_Cell06c.MinimumHeight = girinti
                            SUCC_Cell06c.BorderWidth = 0.3
                            SucTabL.AddCell(SUCC_Cell06c)

                            ' The three empty cells are left for PUAN, YAZIYLA and AÇIKLAMA to be
                            ' written by hand.
                            For l = 1 To 3
                                Metin = ""
                                Dim SUCC_Cell06d As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinNormal8Font))
                                SUCC_Cell06d.HorizontalAlignment = Element.ALIGN_LEFT
                                SUCC_Cell06d.VerticalAlignment = Element.ALIGN_MIDDLE
                                SUCC_Cell06d.MinimumHeight = girinti
                                SUCC_Cell06d.BorderWidth = 0.3
                                SucTabL.AddCell(SUCC_Cell06d)

                            Next
                        Next
                        doc.Add(SucTabL)

                        'Komisyon üyelerin yazılacağı bölüm
                        Dim KOMISSayısı As Integer = GridÜye.Rows.Count
                        ' The signature row always has at least 4 columns. For example, a chairman
                        ' plus two members gives 3 rows, so a fourth, dotted "KOMİSYON ÜYESİ" slot
                        ' is added. With 6 rows there are 6 columns.
                        If GridÜye.Rows.Count < 4 Then
                            KOMISSayısı = 4
                        End If
                        If KOMISSayısı > 0 Then

                            NumOfColumnsSUCC = KOMISSayısı
                            SucTabL = New PdfPTable(NumOfColumnsSUCC)
                            SucTabL.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                            SucTabL.SpacingBefore = 25
                            For m = 0 To KOMISSayısı - 1
                                ' Columns beyond the rows GridÜye holds get the blank placeholder
                                ' text.
                                If m > GridÜye.Rows.Count - 1 Then
                                    Metin = "....................." + vbNewLine + "KOMİSYON ÜYESİ"
                                Else
                                    ' Name and duty are stacked; for the chairman row, cell 2
                                    ' already carries the date line, title and duty.
                                    Metin = GridÜye.Rows(m).Cells(1).Value & vbNewLine & GridÜye.Rows(m).Cells(2).Value & ""
                                End If
                                Dim SUCC_Cell03cc1 As PdfPCell = New PdfPCell(New Phrase(Metin.ToString, MetinLast8Italic))
                                SUCC_Cell03cc1.HorizontalAlignment = Element.ALIGN_CENTER
                                SUCC_Cell03cc1.VerticalAlignment = Element.ALIGN_BOTTOM
                                ' A 50-point minimum height with bottom alignment and no border
                                ' leaves empty space above each name for a signature.
                                SUCC_Cell03cc1.MinimumHeight = 50
                                SUCC_Cell03cc1.BorderWidth = 0
                                SucTabL.AddCell(SUCC_Cell03cc1)
                            Next
                            doc.Add(SucTabL)
                        End If

                        ' Each course ends its page here, so the next course starts on a fresh
                        ' page.
                        doc.NewPage()


                    Next

                End If
            End If

        Next

        GridTarihAlias = Nothing

        ' The document must be closed before PdfReader opens the same file below. With no page
        ' (no ticked date has a course) Close throws: the file is closed and nothing is opened.
        Try
            doc.Close()
            raporAkışı.Close()
        Catch ex As Exception
            raporAkışı.Close()
            MsgBox("Belge oluşturulamadı. (Sınav yok)", MsgBoxStyle.Information, "UYARI")
            ' Jumps to the cursor reset at the end, skipping the stamping and opening steps.
            GoTo 100
        End Try

        ' When DemoBoolean is False, the plain PDF becomes the input for a stamped copy and is
        ' deleted afterwards. Otherwise it is opened as is.
        If DemoBoolean = False Then

            Dim pdfReader As PdfReader = Nothing
            Dim pdfStamper As PdfStamper = Nothing
            Dim Img As Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim pgSize As Rectangle = Nothing

            Dim pgWidth As Single
            Dim pgHeight As Single
            Dim pageCount As Integer = 0

            Dim logoPath As String = Application.StartupPath & "\img.jpg"
            Dim outputFileName As String = Application.StartupPath & "\MERLİFdemorapor.pdf"

            ' The reader takes the page size from page 1, so every page is stamped using that one
            ' size.
            pdfReader = New PdfReader(reportpath)
            pgSize = pdfReader.GetPageSizeWithRotation(1)
            Dim demoAkışı As New FileStream(outputFileName, FileMode.Create)
            ' The output file is created before the image check below.
            pdfStamper = New PdfStamper(pdfReader, demoAkışı)

            If Not File.Exists(logoPath) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                ' Without the image, the plain report file is deleted and no PDF is opened.
                File.Delete(reportpath)
            Else

                Img = Image.GetInstance(logoPath)

                ' Only oversized images are shrunk; ScaleToFit keeps the aspect ratio. For
                ' example, a 1190×842 image on A4 (595×842) becomes 595×421 and is placed at (0,
                ' 210.5).
                If Img.Width > pgSize.Width OrElse Img.Height > pgSize.Height Then
                    Img.ScaleToFit(pgSize.Width, pgSize.Height)
                    pgWidth = (pgSize.Width - Img.ScaledWidth) / 2
                    pgHeight = (pgSize.Height - Img.ScaledHeight) / 2
                Else
                    ' A smaller image is centered at its own size. For example, 300×200 on A4
                    ' gives the position (147.5, 321).
                    pgWidth = (pgSize.Width - Img.Width) / 2
                    pgHeight = (pgSize.Height - Img.Height) / 2
                End If

                Img.SetAbsolutePosition(pgWidth, pgHeight)

                pageCount = pdfReader.NumberOfPages

                For i = 1 To pageCount
                    ' The under-content layer is drawn before the page's own content, so the image
                    ' sits behind the text.
                    cb = pdfStamper.GetUnderContent(i)
                    cb.AddImage(Img)
                Next
                ' Closing the stamper writes the output file. The reader is closed after it so the
                ' input file can be deleted below.
                pdfStamper.Close()
                demoAkışı.Close()
                pdfReader.Close()

                If System.IO.File.Exists(reportpath) = True Then
                    System.IO.File.Delete(reportpath)

                End If

                ' The stamped file, not the original, is opened with the system's default PDF
                ' handler.
                System.Diagnostics.Process.Start(outputFileName)

            End If

        Else

            ' When DemoBoolean is True, the unstamped report is opened directly from the startup
            ' folder.
            System.Diagnostics.Process.Start(reportpath)

        End If

100:    Cursor = Cursors.Default

    End Sub


End Class
