Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

''' <summary>
''' Teacher duty distribution: a teachers × exam sessions table, the teacher counterpart of
''' Frm205ÖgrenciSinavPrg, and a PDF of the same table.
''' </summary>
Public Class Frm304GörevDagilimi

    Private Sub Frm304GörevDagilimi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon
        GridProgramDüzenle()
        ÖgretmenYükle()
        ÖgretmenGörevAl()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' GridProgram layout, as in Frm205: rows 0 and 1 are header rows (date and day, then time),
    ''' columns 0-3 hold SIRA NO, KODU, ADI SOYADI and BRANŞI, and each column from 4 on is one
    ''' Tarihler session in date and time order.
    ''' </summary>
    Public Sub GridProgramDüzenle()
        Dim Oturumlar As New List(Of String())
        rs = New ADODB.Recordset
        rs.Open("select * from Tarihler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                Oturumlar.Add(New String() {rs.Fields("tarih").Value & "", rs.Fields("gün").Value & "", rs.Fields("saat").Value & "",
                                            SıralamaAnahtarı(rs.Fields("tarih").Value & "", rs.Fields("saat").Value & "")})
                rs.MoveNext()
            Loop
        End If
        rs.Close() : rs = Nothing
        Oturumlar.Sort(Function(o1, o2) String.CompareOrdinal(o1(3), o2(3)))

        With GridProgram
            .Rows.Clear()
            .Columns.Clear()
            For sayi As Integer = 0 To 3 + Oturumlar.Count
                Dim Sutun As New DataGridViewTextBoxColumn
                Sutun.HeaderText = "stn" & sayi
                Sutun.ReadOnly = True
                Sutun.SortMode = DataGridViewColumnSortMode.NotSortable
                If sayi = 0 Or sayi = 1 Then
                    Sutun.FillWeight = 15
                ElseIf sayi < 4 Then
                    Sutun.FillWeight = 30
                Else
                    Sutun.FillWeight = 25
                End If
                If sayi < 4 Then Sutun.DefaultCellStyle.BackColor = Color.LightBlue
                Sutun.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 7)
                .Columns.Add(Sutun)
            Next

            .Rows.Add(New String() {"SIRA NO", "KODU", "ADI SOYADI", "BRANŞI"})
            .Rows.Add(New String() {""})
            For sayi As Integer = 0 To Oturumlar.Count - 1
                ' This text must equal "sınavtarihi sınavgünü" as ÖgretmenGörevAl builds it.
                .Rows(0).Cells(4 + sayi).Value = Oturumlar(sayi)(0) & " " & Oturumlar(sayi)(1)
                .Rows(1).Cells(4 + sayi).Value = Oturumlar(sayi)(2)
            Next
            .Rows(1).Frozen = True
            .Rows(0).DefaultCellStyle.BackColor = Color.LightBlue
            .Rows(1).DefaultCellStyle.BackColor = Color.LightBlue
        End With
    End Sub
    ''' <summary>
    ''' Appends one row per Ögretmenler row, in table order, below the two header rows.
    ''' </summary>
    Public Sub ÖgretmenYükle()
        BtnYazdir.Enabled = False
        With GridProgram
            rs = New ADODB.Recordset
            rs.Open("select * from Ögretmenler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    Dim a = .Rows.Count
                    .Rows.Add(New String() {(a - 1).ToString, rs.Fields("kod").Value & "", rs.Fields("adsoyad").Value & "", rs.Fields("branş").Value & ""})
                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing
            If .Rows.Count > 2 Then BtnYazdir.Enabled = True
        End With
    End Sub
    ''' <summary>
    ''' Fills each teacher's session cells with "görevadı", a line break and "dersseviye-dersadı";
    ''' several duties in one session are listed one under the other.
    ''' </summary>
    Public Sub ÖgretmenGörevAl()
        Dim Yazi As String
        With GridProgram
            For sira As Integer = 2 To .Rows.Count - 1
                Dim Sorgu As String = "select * from ÖgretmenGörevleri where kod=? and adsoyad=?"
                rs = New ADODB.Recordset
                rs.Open(SorguKomutu(Sorgu, .Rows(sira).Cells(1).Value & "", .Rows(sira).Cells(2).Value & ""), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If rs.EOF And rs.BOF Then
                Else
                    rs.MoveFirst()
                    Do While Not rs.EOF
                        For sutun = 4 To .ColumnCount - 1
                            If .Rows(0).Cells(sutun).Value = rs.Fields("sınavtarihi").Value & " " & rs.Fields("sınavgünü").Value & "" And
                                .Rows(1).Cells(sutun).Value = rs.Fields("sınavsaati").Value & "" Then
                                Yazi = rs.Fields("görevadı").Value & vbCrLf & rs.Fields("dersseviye").Value & "-" & rs.Fields("dersadı").Value & ""
                                If .Rows(sira).Cells(sutun).Value & "" <> "" Then Yazi = .Rows(sira).Cells(sutun).Value & vbCrLf & Yazi
                                .Rows(sira).Cells(sutun).Value = Yazi
                                Exit For
                            End If
                        Next
                        rs.MoveNext()
                    Loop
                End If
                rs.Close() : rs = Nothing
            Next
        End With
    End Sub

    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        If DemoBoolean = False Then
            MsgBox("Demo kullanımda raporları kullanamazsınız.", MsgBoxStyle.Critical, "UYARI") : Exit Sub
        End If

        PDFOlustur()
    End Sub
    ''' <summary>
    ''' Writes GridProgram to StartupPath\ögretmengörevdagilimi&lt;n&gt;.pdf under the institution
    ''' header and returns the path of the report left on disk: the file itself, or, when
    ''' DemoBoolean is False, MERLİFdemorapor.pdf with img.jpg under every page ("" when img.jpg is
    ''' missing). The two grid header rows repeat on every page; adjacent sessions of one date share
    ''' a merged date cell.
    ''' </summary>
    Public Function PDFOlustur() As String
        Me.Cursor = Cursors.WaitCursor
        Dim DosyaAdı As String = RaporDosyaAdı("ögretmengörevdagilimi")

        Dim pdfDoc As New Document(PageSize.A4.Rotate(), 20, 20, 20, 20)
        Dim fs As New FileStream(DosyaAdı, FileMode.Create)
        PdfWriter.GetInstance(pdfDoc, fs)
        Dim bf As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim Font7B As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim Font6 As New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)
        pdfDoc.Open()

        KurumBilgileriYükleme()
        Dim Yazi As String
        Dim Hucre As PdfPCell
        Dim Tablo As PdfPTable
        RaporBaşlığıEkle(pdfDoc, bf, "ÖĞRETMEN GÖREV DAĞILIMI")

        With GridProgram
            Tablo = New PdfPTable(.ColumnCount)
            Tablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
            Tablo.LockedWidth = True
            Tablo.SpacingBefore = 10
            Dim Genislik(.ColumnCount - 1) As Single
            For sayi As Integer = 0 To .ColumnCount - 1
                If sayi = 0 Or sayi = 1 Then
                    Genislik(sayi) = 1
                ElseIf sayi = 2 Then
                    Genislik(sayi) = 4
                ElseIf sayi = 3 Then
                    Genislik(sayi) = 2
                Else
                    Genislik(sayi) = 3
                End If
            Next
            Tablo.SetWidths(Genislik)
            Tablo.HeaderRows = 2

            ' First header row: the teacher titles span both rows; a date spans all its sessions.
            Dim Birlesen As Integer
            Dim Column As Integer = 0
            Do While Column < .ColumnCount
                Yazi = .Rows(0).Cells(Column).Value & ""
                Birlesen = 1
                If Column > 3 Then
                    Do While Column + Birlesen < .ColumnCount AndAlso .Rows(0).Cells(Column + Birlesen).Value & "" = Yazi
                        Birlesen += 1
                    Loop
                End If
                Hucre = New PdfPCell(New Phrase(Yazi, Font7B))
                Hucre.HorizontalAlignment = Element.ALIGN_CENTER
                Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                Hucre.BorderWidth = 0.3
                Hucre.MinimumHeight = 15
                Hucre.BackgroundColor = BaseColor.LightGray
                If Column < 4 Then Hucre.Rowspan = 2 Else Hucre.Colspan = Birlesen
                Tablo.AddCell(Hucre)
                Column += Birlesen
            Loop
            ' Second header row: the session times.
            For Column = 4 To .ColumnCount - 1
                Hucre = New PdfPCell(New Phrase(.Rows(1).Cells(Column).Value & "", Font7B))
                Hucre.HorizontalAlignment = Element.ALIGN_CENTER
                Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                Hucre.BorderWidth = 0.3
                Hucre.MinimumHeight = 15
                Hucre.BackgroundColor = BaseColor.LightGray
                Tablo.AddCell(Hucre)
            Next

            For Row As Integer = 2 To .Rows.Count - 1
                For Column = 0 To .ColumnCount - 1
                    Hucre = New PdfPCell(New Phrase(.Rows(Row).Cells(Column).Value & "", Font6))
                    Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                    If Column < 4 Then Hucre.HorizontalAlignment = Element.ALIGN_LEFT Else Hucre.HorizontalAlignment = Element.ALIGN_CENTER
                    Hucre.BorderWidth = 0.3
                    Hucre.MinimumHeight = 20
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
