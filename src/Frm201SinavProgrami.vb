Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

''' <summary>
''' Exam calendar: one row per SınavProgramı exam with its committee members, gözcüs and hall,
''' in date and time order, and a PDF of the same table.
''' </summary>
Public Class Frm201SinavProgrami

    Private Sub Frm201SinavProgrami_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon
        ProgramYükle()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Fills GridProgram from SınavProgramı. The member and gözcü names come from
    ''' Frm108SinavSalonuAtama's KomisyonÜyesiAl and GözcüAl, one name per line; they use rs0, so
    ''' the rs walked here is left alone. Column 11 holds the hidden sort key.
    ''' </summary>
    Public Sub ProgramYükle()
        BtnYazdir.Enabled = False
        Dim xFrm108 As New Frm108SinavSalonuAtama
        Dim xTarih, xSaat, xDersAdı, xDersSeviye, xSınavTürü As String
        With GridProgram
            .Rows.Clear()

            rs = New ADODB.Recordset
            rs.Open("select * from SınavProgramı", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    xTarih = rs.Fields("sınavtarihi").Value & ""
                    xSaat = rs.Fields("sınavsaati").Value & ""
                    xDersAdı = rs.Fields("dersadı").Value & ""
                    xDersSeviye = rs.Fields("dersseviye").Value & ""
                    xSınavTürü = rs.Fields("sınavtürü").Value & ""

                    Dim a = .Rows.Count : Dim row() As String = {(a + 1).ToString}
                    .Rows.Add(row)
                    .Rows(a).Cells(1).Value = xTarih
                    .Rows(a).Cells(2).Value = rs.Fields("sınavgünü").Value & ""
                    .Rows(a).Cells(3).Value = xSaat
                    .Rows(a).Cells(4).Value = xDersAdı
                    .Rows(a).Cells(5).Value = xDersSeviye
                    .Rows(a).Cells(6).Value = xSınavTürü
                    .Rows(a).Cells(7).Value = rs.Fields("ögrencisayısı").Value & ""
                    .Rows(a).Cells(8).Value = xFrm108.KomisyonÜyesiAl(xTarih, xSaat, xDersAdı, xDersSeviye, xSınavTürü, "KOMİSYON ÜYESİ")
                    .Rows(a).Cells(9).Value = xFrm108.GözcüAl(xTarih, xSaat, xDersAdı, xDersSeviye, xSınavTürü, "GÖZCÜ")
                    .Rows(a).Cells(10).Value = rs.Fields("sınavsalonu").Value & ""
                    .Rows(a).Cells(11).Value = SıralamaAnahtarı(xTarih, xSaat)
                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing

            .Sort(.Columns(11), System.ComponentModel.ListSortDirection.Ascending)
            For n = 0 To .Rows.Count - 1
                .Rows(n).Cells(0).Value = n + 1
            Next
            If .Rows.Count > 0 Then BtnYazdir.Enabled = True
        End With
        xFrm108.Dispose()
    End Sub
    ''' <summary>
    ''' Text key yyyyMMdd,HHmm from a "dd.MM.yyyy" date and an "HH:mm" time, so text order is time
    ''' order. An unreadable date gives "", which sorts first.
    ''' </summary>
    Function SıralamaAnahtarı(ByVal xTarih As String, ByVal xSaat As String) As String
        Dim xGün As Date
        If Date.TryParseExact(xTarih, "d.M.yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, xGün) = False Then Return ""
        Return xGün.ToString("yyyyMMdd") & "," & Mid(xSaat, 1, 2) & Mid(xSaat, 4, 2)
    End Function

    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        If DemoBoolean = False Then
            MsgBox("Demo kullanımda raporları kullanamazsınız.", MsgBoxStyle.Critical, "UYARI") : Exit Sub
        End If

        PDFOlustur()
    End Sub
    ''' <summary>
    ''' Writes GridProgram to StartupPath\sinavtakvimi&lt;n&gt;.pdf under the institution header and
    ''' returns the path of the report left on disk: the file itself, or, when DemoBoolean is
    ''' False, MERLİFdemorapor.pdf with img.jpg under every page ("" when img.jpg is missing).
    ''' </summary>
    Public Function PDFOlustur() As String
        Me.Cursor = Cursors.WaitCursor
        Dim ısayi As Integer = 0
        Dim DosyaAdı As String
        Do
            ' A file that cannot be deleted (open in a viewer) moves on to the next number.
            DosyaAdı = Application.StartupPath & "\sinavtakvimi" & ısayi & ".pdf"
            Try
                If File.Exists(DosyaAdı) Then File.Delete(DosyaAdı)
            Catch ex As Exception
                ısayi += 1
                Continue Do
            End Try
            Exit Do
        Loop

        Dim pdfDoc As New Document(PageSize.A4.Rotate(), 20, 20, 20, 20)
        Dim fs As New FileStream(DosyaAdı, FileMode.Create)
        PdfWriter.GetInstance(pdfDoc, fs)
        Dim bf As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim FontBaşlık As New iTextSharp.text.Font(bf, 14, iTextSharp.text.Font.BOLD)
        Dim Font9B As New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim Font7B As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim Font7 As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        pdfDoc.Open()

        KurumBilgileriYükleme()
        Dim Yazi As String
        Dim Hucre As PdfPCell

        Dim Tablo As New PdfPTable(1)
        Tablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Tablo.LockedWidth = True
        Yazi = KurumBaşlık & vbNewLine & vbNewLine & KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem & " DÖNEMİ " & KurumSınavAdı & " SINAVLARI"
        Hucre = New PdfPCell(New Phrase(Yazi, Font9B))
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER
        Hucre.BorderWidth = 0
        Tablo.AddCell(Hucre)
        Hucre = New PdfPCell(New Phrase("SINAV TAKVİMİ", FontBaşlık))
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER
        Hucre.BorderWidth = 0
        Hucre.MinimumHeight = 30
        Tablo.AddCell(Hucre)
        pdfDoc.Add(Tablo)

        ' Columns 0-10 of the grid; the hidden sort key is not printed.
        With GridProgram
            Tablo = New PdfPTable(11)
            Tablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
            Tablo.LockedWidth = True
            Tablo.SetWidths(New Single() {2, 4, 4, 3, 8, 3, 4, 2, 8, 8, 6})
            ' The column title row repeats at the top of every page.
            Tablo.HeaderRows = 1
            For Column As Integer = 0 To 10
                Hucre = New PdfPCell(New Phrase(.Columns(Column).HeaderText, Font7B))
                Hucre.HorizontalAlignment = Element.ALIGN_CENTER
                Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                Hucre.BorderWidth = 0.3
                Hucre.MinimumHeight = 20
                Hucre.BackgroundColor = BaseColor.LightGray
                Tablo.AddCell(Hucre)
            Next
            For Row As Integer = 0 To .Rows.Count - 1
                For Column As Integer = 0 To 10
                    Hucre = New PdfPCell(New Phrase(.Rows(Row).Cells(Column).Value & "", Font7))
                    Hucre.HorizontalAlignment = Element.ALIGN_LEFT
                    Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                    Hucre.BorderWidth = 0.3
                    Hucre.MinimumHeight = 15
                    Tablo.AddCell(Hucre)
                Next
            Next
            pdfDoc.Add(Tablo)
        End With

        pdfDoc.Close()
        fs.Close()

        Dim SonDosya As String = DosyaAdı
        ' When DemoBoolean is False the report is copied to MERLİFdemorapor.pdf with img.jpg under
        ' every page, and the plain file is deleted.
        If DemoBoolean = False Then
            Dim HD As String = Application.StartupPath & "\img.jpg"
            Dim DosyaAdı1 As String = Application.StartupPath & "\MERLİFdemorapor.pdf"
            If File.Exists(HD) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                File.Delete(DosyaAdı)
                SonDosya = ""
            Else
                Dim reader As New PdfReader(DosyaAdı)
                Dim pagesize As iTextSharp.text.Rectangle = reader.GetPageSizeWithRotation(1)
                Dim fs1 As New FileStream(DosyaAdı1, FileMode.Create)
                Dim stamper As New PdfStamper(reader, fs1)
                Dim watermarkImg As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(HD)
                Dim x, y As Single
                ' Scaled down to fit when larger than the page, and centred.
                If watermarkImg.Width > pagesize.Width OrElse watermarkImg.Height > pagesize.Height Then
                    watermarkImg.ScaleToFit(pagesize.Width, pagesize.Height)
                    x = (pagesize.Width - watermarkImg.ScaledWidth) / 2
                    y = (pagesize.Height - watermarkImg.ScaledHeight) / 2
                Else
                    x = (pagesize.Width - watermarkImg.Width) / 2
                    y = (pagesize.Height - watermarkImg.Height) / 2
                End If
                watermarkImg.SetAbsolutePosition(x, y)
                For i As Integer = 1 To reader.NumberOfPages
                    stamper.GetUnderContent(i).AddImage(watermarkImg)
                Next
                stamper.Close()
                fs1.Close()
                reader.Close()
                File.Delete(DosyaAdı)
                SonDosya = DosyaAdı1
            End If
        End If

        If SonDosya <> "" Then
            ' A missing PDF viewer must not lose the written file.
            Try
                Process.Start(SonDosya)
            Catch ex As Exception
            End Try
        End If
        Me.Cursor = Cursors.Default
        Return SonDosya
    End Function

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class
