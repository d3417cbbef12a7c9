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
        Dim DosyaAdı As String = RaporDosyaAdı("sinavtakvimi")

        Dim pdfDoc As New Document(PageSize.A4.Rotate(), 20, 20, 20, 20)
        Dim fs As New FileStream(DosyaAdı, FileMode.Create)
        PdfWriter.GetInstance(pdfDoc, fs)
        Dim bf As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim Font7B As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim Font7 As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        pdfDoc.Open()

        KurumBilgileriYükleme()
        Dim Hucre As PdfPCell
        Dim Tablo As PdfPTable
        RaporBaşlığıEkle(pdfDoc, bf, "SINAV TAKVİMİ")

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

        Dim SonDosya As String = PdfBitir(pdfDoc, fs, DosyaAdı)
        Me.Cursor = Cursors.Default
        Return SonDosya
    End Function

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class
