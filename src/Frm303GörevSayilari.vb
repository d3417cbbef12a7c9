Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

''' <summary>
''' Teacher duty counts: for each Ögretmenler row its committee, gözcü and total duty counts, and a
''' PDF of the same table.
''' </summary>
Public Class Frm303GörevSayilari

    Private Sub Frm303GörevSayilari_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon
        ÖgretmenYükle()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lists Ögretmenler in table order: SIRA, KODU, ADI SOYADI, BRANŞI, the committee and gözcü
    ''' counts and their sum.
    ''' </summary>
    Public Sub ÖgretmenYükle()
        BtnYazdir.Enabled = False
        Dim ÜS, GS As Integer
        With GridÖgretmen
            .Rows.Clear()

            rs = New ADODB.Recordset
            rs.Open("select * from Ögretmenler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ÜS = GörevSay(rs.Fields("kod").Value & "", rs.Fields("adsoyad").Value & "", "KOMİSYON ÜYESİ")
                    GS = GörevSay(rs.Fields("kod").Value & "", rs.Fields("adsoyad").Value & "", "GÖZCÜ")
                    Dim a = .Rows.Count : Dim row() As String = {(a + 1).ToString}
                    .Rows.Add(row)
                    .Rows(a).Cells(1).Value = rs.Fields("kod").Value & ""
                    .Rows(a).Cells(2).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(a).Cells(3).Value = rs.Fields("branş").Value & ""
                    .Rows(a).Cells(4).Value = ÜS
                    .Rows(a).Cells(5).Value = GS
                    .Rows(a).Cells(6).Value = ÜS + GS
                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing

            If .Rows.Count > 0 Then BtnYazdir.Enabled = True
        End With
    End Sub
    ''' <summary>
    ''' Counts distinct sınavkodu among the teacher's duties of one görevadı, as
    ''' Frm107_G_zc_Atama.ÖgretmenGörevSay2 does, so several rows for the same exam count as one
    ''' duty. Uses rs0 because ÖgretmenYükle is walking rs.
    ''' </summary>
    Public Function GörevSay(ByVal xÖgrtKod As String, ByVal xÖgrtAd As String, ByVal xGörevAdı As String) As Integer
        Dim Sorgu As String = "SELECT COUNT(*) FROM (SELECT DISTINCT sınavkodu FROM ÖgretmenGörevleri where kod=? and adsoyad=? and görevadı=?)"
        rs0 = New ADODB.Recordset
        rs0.Open(SorguKomutu(Sorgu, xÖgrtKod, xÖgrtAd, xGörevAdı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        GörevSay = CInt(Val(rs0.Fields(0).Value & ""))
        rs0.Close() : rs0 = Nothing
    End Function

    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        If DemoBoolean = False Then
            MsgBox("Demo kullanımda raporları kullanamazsınız.", MsgBoxStyle.Critical, "UYARI") : Exit Sub
        End If

        PDFOlustur()
    End Sub
    ''' <summary>
    ''' Writes GridÖgretmen to StartupPath\görevsayilari&lt;n&gt;.pdf under the institution header
    ''' and returns the path of the report left on disk: the file itself, or, when DemoBoolean is
    ''' False, MERLİFdemorapor.pdf with img.jpg under every page ("" when img.jpg is missing).
    ''' </summary>
    Public Function PDFOlustur() As String
        Me.Cursor = Cursors.WaitCursor
        Dim DosyaAdı As String = RaporDosyaAdı("görevsayilari")

        Dim pdfDoc As New Document(PageSize.A4, 20, 20, 20, 20)
        Dim fs As New FileStream(DosyaAdı, FileMode.Create)
        PdfWriter.GetInstance(pdfDoc, fs)
        Dim bf As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim Font8B As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim Font8 As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        pdfDoc.Open()

        KurumBilgileriYükleme()
        Dim Hucre As PdfPCell
        Dim Tablo As PdfPTable
        RaporBaşlığıEkle(pdfDoc, bf, "ÖĞRETMEN GÖREV SAYILARI")

        With GridÖgretmen
            Tablo = New PdfPTable(.ColumnCount)
            Tablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
            Tablo.LockedWidth = True
            Tablo.SetWidths(New Single() {2, 3, 10, 6, 4, 4, 4})
            ' The column title row repeats at the top of every page.
            Tablo.HeaderRows = 1
            For Column As Integer = 0 To .ColumnCount - 1
                Hucre = New PdfPCell(New Phrase(.Columns(Column).HeaderText, Font8B))
                Hucre.HorizontalAlignment = Element.ALIGN_CENTER
                Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                Hucre.BorderWidth = 0.3
                Hucre.MinimumHeight = 20
                Hucre.BackgroundColor = BaseColor.LightGray
                Tablo.AddCell(Hucre)
            Next
            For Row As Integer = 0 To .Rows.Count - 1
                For Column As Integer = 0 To .ColumnCount - 1
                    Hucre = New PdfPCell(New Phrase(.Rows(Row).Cells(Column).Value & "", Font8))
                    Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                    ' Names are left aligned, numbers centred.
                    If Column = 2 Or Column = 3 Then
                        Hucre.HorizontalAlignment = Element.ALIGN_LEFT
                    Else
                        Hucre.HorizontalAlignment = Element.ALIGN_CENTER
                    End If
                    Hucre.BorderWidth = 0.3
                    Hucre.MinimumHeight = 15
                    Tablo.AddCell(Hucre)
                Next
            Next
            pdfDoc.Add(Tablo)
        End With

        Dim SonDosya As String = PdfBitir(pdfDoc, fs, DosyaAdı)
        Me.Cursor = Cursors.Default
        Return SonDosya
    End Function

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class
