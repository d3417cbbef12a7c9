Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

''' <summary>
''' Teacher duty sheet: a teacher list with a SEÇ check column, the shown teacher's duties from
''' ÖgretmenGörevleri, and a PDF with one page per checked teacher.
''' </summary>
Public Class Frm302ÖgretmenElPrg
    ''' <summary>
    ''' Index of the teacher row whose duties are shown. The grid click handler and PDFOlustur set
    ''' it before calling ÖgretmenSecimi, which reads that row.
    ''' </summary>
    Dim RowindÖGT As Integer
    ''' <summary>
    ''' ÖgrtKod and ÖgrtAd together filter the duty query in GörevYükle. ÖgrtAd and ÖgrtBranş are
    ''' also printed in each PDF page's teacher block.
    ''' </summary>
    Dim ÖgrtKod As String
    Dim ÖgrtAd As String
    Dim ÖgrtBranş As String

    Private Sub Frm302ÖgretmenElPrg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The wait cursor covers the whole load, including one GörevSay query per teacher.
        Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon
        ÖgretmenYükle()
        ' Printing stays off until at least one teacher is checked.
        SeçimKontrol()
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lists Ögretmenler in table order: SIRA, SEÇ, KODU, ADI SOYADI, BRANŞI and the duty count,
    ''' then shows the first teacher's duties.
    ''' </summary>
    Public Sub ÖgretmenYükle()
        ' All rows are added unticked, so nothing here turns printing back on. The SeçimKontrol
        ' call in Load keeps it off until a tick is made.
        BtnYazdir.Enabled = False
        With GridÖgretmen
            ' Cleared first so that calling this again rebuilds the list instead of appending to
            ' it.
            .Rows.Clear()

            rs = New ADODB.Recordset
            rs.Open("select * from Ögretmenler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF both true means the table is empty, so the loop is skipped and the grid
            ' stays empty.
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' a is the index the new row will get, and a + 1 is its SIRA. With 3 rows
                    ' already, a is 3 and the new Rows(3) shows "4". No sort follows, so SIRA
                    ' stays in table order.
                    Dim a = .Rows.Count : Dim row() As String = {(a + 1).ToString}
                    .Rows.Add(row)
                    ' Every teacher starts unticked. CboxÖgretmen is not changed here.
                    .Rows(a).Cells(1).Value = False
                    .Rows(a).Cells(2).Value = rs.Fields("kod").Value & ""
                    .Rows(a).Cells(3).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(a).Cells(4).Value = rs.Fields("branş").Value & ""
                    ' Runs one COUNT query per teacher while rs is still open on the teacher list.
                    .Rows(a).Cells(5).Value = GörevSay(rs.Fields("kod").Value & "", rs.Fields("adsoyad").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing

            ' With no teachers ÖgretmenSecimi is skipped, so ÖgrtKod, ÖgrtAd and GridGörevler keep
            ' whatever they already held.
            If .Rows.Count > 0 Then
                RowindÖGT = 0
                .Rows(RowindÖGT).Selected = True
                ÖgretmenSecimi()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Number of distinct sınavkodu among the teacher's duties, as Frm305 counts. Uses rs0
    ''' because ÖgretmenYükle is walking rs.
    ''' </summary>
    Public Function GörevSay(ByVal xÖgrtKod As String, ByVal xÖgrtAd As String) As Integer
        ' The inner DISTINCT collapses repeated sessions. Duties in sessions A, A and B give 2,
        ' while GörevYükle would list 3 rows for the same teacher.
        Dim Sorgu As String = "SELECT COUNT(*) FROM (SELECT DISTINCT sınavkodu FROM ÖgretmenGörevleri where kod=? and adsoyad=?)"
        rs0 = New ADODB.Recordset
        ' The kod and adsoyad values are passed in the order their placeholders appear.
        rs0.Open(SorguKomutu(Sorgu, xÖgrtKod, xÖgrtAd), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' & "" turns a Null count into "", and Val("") is 0, so a missing value yields 0.
        GörevSay = CInt(Val(rs0.Fields(0).Value & ""))
        rs0.Close() : rs0 = Nothing
    End Function
    ''' <summary>
    ''' Makes row RowindÖGT the shown teacher and reloads the duty grid.
    ''' </summary>
    Public Sub ÖgretmenSecimi()
        ' & "" stores a Null cell as "" instead of Nothing.
        With GridÖgretmen
            ÖgrtKod = .Rows(RowindÖGT).Cells(2).Value & ""
            ÖgrtAd = .Rows(RowindÖGT).Cells(3).Value & ""
            ÖgrtBranş = .Rows(RowindÖGT).Cells(4).Value & ""
        End With
        ' GörevYükle filters on ÖgrtKod and ÖgrtAd, so both must be set before this call.
        GörevYükle()
    End Sub
    ''' <summary>
    ''' Lists the ÖgretmenGörevleri rows of ÖgrtKod and ÖgrtAd in date and time order; column 8
    ''' holds the hidden sort key.
    ''' </summary>
    Public Sub GörevYükle()
        With GridGörevler
            ' Cleared so that the previous teacher's duties do not remain.
            .Rows.Clear()

            ' Uses the same kod and adsoyad filter as GörevSay but without DISTINCT, so this grid
            ' can hold more rows than the count column shows.
            Dim Sorgu As String = "select * from ÖgretmenGörevleri where kod=? and adsoyad=?"
            rs = New ADODB.Recordset
            rs.Open(SorguKomutu(Sorgu, ÖgrtKod, ÖgrtAd), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    Dim a = .Rows.Count : Dim row() As String = {(a + 1).ToString}
                    .Rows.Add(row)
                    .Rows(a).Cells(1).Value = rs.Fields("sınavtarihi").Value & ""
                    .Rows(a).Cells(2).Value = rs.Fields("sınavgünü").Value & ""
                    .Rows(a).Cells(3).Value = rs.Fields("sınavsaati").Value & ""
                    .Rows(a).Cells(4).Value = rs.Fields("dersseviye").Value & ""
                    .Rows(a).Cells(5).Value = rs.Fields("dersadı").Value & ""
                    .Rows(a).Cells(6).Value = rs.Fields("sınavtürü").Value & ""
                    .Rows(a).Cells(7).Value = rs.Fields("görevadı").Value & ""
                    ' Column 8 is built from the raw sınavtarihi and sınavsaati text and is used
                    ' only for the sort below.
                    .Rows(a).Cells(8).Value = SıralamaAnahtarı(rs.Fields("sınavtarihi").Value & "", rs.Fields("sınavsaati").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing

            ' Sorting here orders the duties by column 8, so the SIRA numbers written while
            ' loading no longer match row order.
            .Sort(.Columns(8), System.ComponentModel.ListSortDirection.Ascending)
            ' Renumbers SIRA to match the sorted order.
            For n = 0 To .Rows.Count - 1
                .Rows(n).Cells(0).Value = n + 1
            Next
        End With
    End Sub
    ''' <summary>
    ''' Enables printing only when at least one teacher is checked.
    ''' </summary>
    Public Sub SeçimKontrol()
        Dim say As Integer = 0
        With GridÖgretmen
            ' Disabled first and enabled again only after the count, so the button always reflects
            ' the current ticks.
            BtnYazdir.Enabled = False
            For n = 0 To .Rows.Count - 1
                ' Only a cell holding True is counted. Rows begin as False.
                If .Rows(n).Cells(1).Value = True Then say += 1
            Next
        End With
        If say > 0 Then BtnYazdir.Enabled = True
    End Sub

    Private Sub GridÖgretmen_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgretmen.CellClick
        With GridÖgretmen
            ' A header click has RowIndex -1 and changes nothing.
            If e.RowIndex < 0 Then Exit Sub
            ' Any cell click makes that row the shown teacher, not only a click on SEÇ.
            RowindÖGT = e.RowIndex
            ' The grid is ReadOnly, so a click on SEÇ flips the tick here.
            If e.ColumnIndex = 1 Then
                .Rows(e.RowIndex).Cells(1).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(1).Value)
            End If
        End With
        ' The count is refreshed before ÖgretmenSecimi, which reloads the duty grid from the
        ' database on every click, including tick toggles.
        SeçimKontrol()
        ÖgretmenSecimi()
    End Sub

    Private Sub CboxÖgretmen_CheckedChanged(sender As Object, e As EventArgs) Handles CboxÖgretmen.CheckedChanged
        With GridÖgretmen
            For n = 0 To .Rows.Count - 1
                ' Every row is set to the header checkbox's state, overwriting individual ticks.
                ' Setting Checked to the value it already has raises no event.
                .Rows(n).Cells(1).Value = CboxÖgretmen.Checked
            Next
        End With
        SeçimKontrol()
    End Sub

    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        ' When DemoBoolean is False the report is refused here, before any file is created.
        If DemoBoolean = False Then MsgBox("Demo kullanımda raporları kullanamazsınız.", vbCritical, "UYARI") : Exit Sub

        ' The path returned by PDFOlustur is not used here.
        PDFOlustur()
    End Sub
    ''' <summary>
    ''' Writes one page per checked teacher to StartupPath\ögretmenelprogrami&lt;n&gt;.pdf and
    ''' returns the path of the report left on disk: the file itself, or, when DemoBoolean is False,
    ''' MERLİFdemorapor.pdf with img.jpg under every page ("" when img.jpg is missing). Each page
    ''' makes its teacher the shown one, so the grids end on the last checked teacher.
    ''' </summary>
    Public Function PDFOlustur() As String
        Cursor = Cursors.WaitCursor
        Dim DosyaAdı As String = RaporDosyaAdı("ögretmenelprogrami")

        ' A4 with 20 pt margins on each side.
        Dim pdfDoc As New Document(PageSize.A4, 20, 20, 20, 20)
        ' FileMode.Create replaces any existing file with this name.
        Dim fs As New FileStream(DosyaAdı, FileMode.Create)
        ' The writer must be attached before Open so that the pages go into fs.
        PdfWriter.GetInstance(pdfDoc, fs)
        ' Tahoma is read from the Windows fonts folder. IDENTITY_H encoding with embedding keeps
        ' Turkish letters such as İ, Ş and Ğ in the output.
        Dim bf As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim FontBaşlık As New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim Font9B As New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim Font8B As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim Font8 As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        ' The document must be open before any table is added.
        pdfDoc.Open()

        ' Called before the Kurum values are read for each page's title and signature block.
        KurumBilgileriYükleme()
        ' Usable width is the page width minus both margins: 595 − 20 − 20 = 555 pt for A4.
        Dim Genişlik As Single = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        ' The six headings match the six column widths set for the duty table and the six values
        ' written for each duty row.
        Dim Başlıklar() As String = {"SIRA NO", "SINAV TARİHİ", "SINAV SAATİ", "DERS ADI", "SINAV TÜRÜ", "GÖREVİ"}
        Dim Yazi As String
        Dim Hucre As PdfPCell
        Dim Tablo As PdfPTable

        With GridÖgretmen
            For n = 0 To .Rows.Count - 1
                If .Rows(n).Cells(1).Value = True Then
                    ' Reloads GridGörevler for this teacher, because the duty table below is read
                    ' from that grid rather than queried directly.
                    RowindÖGT = n
                    ÖgretmenSecimi()

                    Tablo = New PdfPTable(1)
                    Tablo.TotalWidth = Genişlik
                    Tablo.LockedWidth = True
                    Yazi = KurumBaşlık & vbNewLine & vbNewLine & KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem & " DÖNEMİ " & KurumSınavAdı & " SINAVLARI"
                    Hucre = New PdfPCell(New Phrase(Yazi, Font9B))
                    Hucre.HorizontalAlignment = Element.ALIGN_CENTER
                    Hucre.BorderWidth = 0
                    Tablo.AddCell(Hucre)
                    pdfDoc.Add(Tablo)

                    Tablo = New PdfPTable(2)
                    Tablo.TotalWidth = Genişlik
                    Tablo.LockedWidth = True
                    Tablo.SpacingBefore = 15
                    ' Relative widths 1:4 split 555 pt into 111 pt for labels and 444 pt for
                    ' values.
                    Tablo.SetWidths(New Single() {1, 4})
                    ' Each pair fills one two-cell row: a label, then its value in bold.
                    For Each Satır() As String In {New String() {"Öğretmenin Adı Soyadı :", ÖgrtAd}, New String() {"Branşı :", ÖgrtBranş}}
                        Hucre = New PdfPCell(New Phrase(Satır(0), Font8))
                        Hucre.BorderWidth = 0
                        Tablo.AddCell(Hucre)
                        Hucre = New PdfPCell(New Phrase(Satır(1), Font8B))
                        Hucre.BorderWidth = 0
                        Tablo.AddCell(Hucre)
                    Next
                    pdfDoc.Add(Tablo)

                    Tablo = New PdfPTable(1)
                    Tablo.TotalWidth = Genişlik
                    Tablo.LockedWidth = True
                    Tablo.SpacingBefore = 10
                    Hucre = New PdfPCell(New Phrase("ÖĞRETMEN GÖREV PROGRAMI", FontBaşlık))
                    Hucre.HorizontalAlignment = Element.ALIGN_CENTER
                    Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                    Hucre.BorderWidth = 0.3
                    Hucre.MinimumHeight = 30
                    Tablo.AddCell(Hucre)
                    pdfDoc.Add(Tablo)

                    Tablo = New PdfPTable(6)
                    Tablo.TotalWidth = Genişlik
                    Tablo.LockedWidth = True
                    ' The widths sum to 26, so DERS ADI gets 9/26 of 555 pt, about 192 pt.
                    Tablo.SetWidths(New Single() {2, 4, 3, 9, 4, 4})
                    ' The gray heading row repeats at the top of each page if the table breaks.
                    Tablo.HeaderRows = 1
                    For Each Başlık In Başlıklar
                        Hucre = New PdfPCell(New Phrase(Başlık, Font8B))
                        Hucre.HorizontalAlignment = Element.ALIGN_CENTER
                        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                        Hucre.BorderWidth = 0.3
                        Hucre.MinimumHeight = 20
                        Hucre.BackgroundColor = BaseColor.LightGray
                        Tablo.AddCell(Hucre)
                    Next
                    ' A teacher with no duties still gets the heading row alone.
                    For i = 0 To GridGörevler.Rows.Count - 1
                        ' Date and day share one cell; level and course share the DERS ADI cell.
                        With GridGörevler.Rows(i)
                            ' Cells are taken in the grid's sorted order, and the sort key in
                            ' column 8 is not printed.
                            For Each Yazi In {.Cells(0).Value & "", .Cells(1).Value & vbNewLine & .Cells(2).Value & "", .Cells(3).Value & "",
                                              .Cells(4).Value & " - " & .Cells(5).Value & "", .Cells(6).Value & "", .Cells(7).Value & ""}
                                Hucre = New PdfPCell(New Phrase(Yazi, Font8))
                                Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                                Hucre.BorderWidth = 0.3
                                Hucre.MinimumHeight = 20
                                Tablo.AddCell(Hucre)
                            Next
                        End With
                    Next
                    pdfDoc.Add(Tablo)

                    ' Blank date to fill in by hand, then the principal's name and title.
                    Tablo = New PdfPTable(3)
                    Tablo.TotalWidth = Genişlik
                    Tablo.LockedWidth = True
                    Tablo.SpacingBefore = 40
                    ' Two empty borderless cells push the signature block into the right-hand
                    ' third of the page.
                    For k = 0 To 1
                        Hucre = New PdfPCell(New Phrase("", Font8))
                        Hucre.BorderWidth = 0
                        Tablo.AddCell(Hucre)
                    Next
                    Hucre = New PdfPCell(New Phrase("...../....../20......" & vbNewLine & vbNewLine & KurumMüdür & vbNewLine & "Müdür", Font8))
                    Hucre.HorizontalAlignment = Element.ALIGN_CENTER
                    Hucre.BorderWidth = 0
                    Tablo.AddCell(Hucre)
                    pdfDoc.Add(Tablo)

                    ' Each checked teacher starts on a new page.
                    pdfDoc.NewPage()
                End If
            Next
        End With

        ' The document and stream are handed to PdfBitir, and its result is returned as the report
        ' path.
        Dim SonDosya As String = PdfBitir(pdfDoc, fs, DosyaAdı)
        Cursor = Cursors.Default
        Return SonDosya
    End Function

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class
