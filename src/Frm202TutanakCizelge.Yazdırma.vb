' Builds the exam paperwork PDF for this form and fills the member grid used on it. DersÜyeAl and
' DersGözcüAl each rebuild GridÜye: the commission chair goes first, then teachers from
' ÖgretmenGörevleri who share the current exam date, time and level-course key and hold one role.
' The grid and checkbox handlers flip column 1 of GridDers and GridRaporlar and then call
' SeçimKontrol. YazdirPDF walks the ticked courses and runs each ticked report routine into one
' shared iTextSharp Document. It then opens the file, or first stamps an image under every page.
Imports System.IO
Imports System.Data.OleDb
Imports System.Diagnostics
Imports System.Drawing.Printing
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Frm202TutanakCizelge
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Clears GridÜye and rebuilds it. Row 0 is the chair, followed by one row for each matching
    ''' "KOMİSYON ÜYESİ" record. Column 0 holds the 1-based row number, taken as Rows.Count + 1
    ''' before each Add.
    ''' </summary>
    Public Sub DersÜyeAl()

        With GridÜye
            .Rows.Clear()
            Dim n As Integer = .Rows.Count + 1
            Dim dg() As String = {n.ToString}
            .Rows.Add(dg)

            .Rows(n - 1).Cells(1).Value = KurumKomBaşkanı
            .Rows(n - 1).Cells(2).Value = "....../....../20........" & vbNewLine & "Sınav Komisyonu Başkanı" & vbNewLine & KurumKomBaşkanıGörev

            Dim veritanımı As String
            rs = New ADODB.Recordset
            ' Single quotes in the date and time are doubled, so a value containing an apostrophe
            ' stays inside its SQL string literal.
            veritanımı = "select * from ÖgretmenGörevleri where sınavtarihi='" & Replace(SınavTarihi, "'", "''") & "' and sınavsaati='" & Replace(SınavSaati, "'", "''") & "'"

            rs.Open(veritanımı, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' EOF and BOF are both true only for an empty result, and then only the chair row
            ' remains.
            If rs.EOF = True And rs.BOF = True Then
            Else
                rs.MoveFirst()  'NEDEN EKLEDİM ??

                Dim OkunanSeviyeDers As String
                Do While Not rs.EOF

                    ' Builds the same "level-course" key format that SınavSeviyeDers is compared
                    ' against; dersseviye "9" and dersadı "Fizik" give "9-Fizik".
                    OkunanSeviyeDers = rs.Fields("dersseviye").Value & "-" & rs.Fields("dersadı").Value
                    If OkunanSeviyeDers = SınavSeviyeDers Then
                        ' Appending "" turns a null field into an empty string, so a record with
                        ' no role simply fails the match.
                        If rs.Fields("görevadı").Value & "" = "KOMİSYON ÜYESİ" Then
                            Dim yeniN As Integer = .Rows.Count + 1
                            Dim yeniDg() As String = {yeniN.ToString}
                            .Rows.Add(yeniDg)
                            .Rows(yeniN - 1).Cells(1).Value = rs.Fields("adsoyad").Value & ""

                            .Rows(yeniN - 1).Cells(2).Value = rs.Fields("görevadı").Value & ""
                        End If
                    End If
                    rs.MoveNext()

                Loop

            End If

            ' The recordset is closed and the shared rs released on every path, including the
            ' empty-result one.
            rs.Close()
            rs = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Same as DersÜyeAl but keeps only "GÖZCÜ" records. Both methods write to GridÜye, so
    ''' whichever runs last decides its contents.
    ''' </summary>
    Public Sub DersGözcüAl()

        With GridÜye
            .Rows.Clear()
            Dim n As Integer = .Rows.Count + 1
            Dim dg() As String = {n.ToString}
            .Rows.Add(dg)

            .Rows(n - 1).Cells(1).Value = KurumKomBaşkanı
            .Rows(n - 1).Cells(2).Value = "....../....../20........" & vbNewLine & "Sınav Komisyonu Başkanı" & vbNewLine & KurumKomBaşkanıGörev

            Dim veritanımı As String
            rs = New ADODB.Recordset
            veritanımı = "select * from ÖgretmenGörevleri where sınavtarihi='" & Replace(SınavTarihi, "'", "''") & "' and sınavsaati='" & Replace(SınavSaati, "'", "''") & "'"

            rs.Open(veritanımı, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If rs.EOF = True And rs.BOF = True Then
            Else
                rs.MoveFirst()  'NEDEN EKLEDİM ??

                Dim OkunanSeviyeDers As String
                Do While Not rs.EOF

                    OkunanSeviyeDers = rs.Fields("dersseviye").Value & "-" & rs.Fields("dersadı").Value
                    If OkunanSeviyeDers = SınavSeviyeDers Then
                        If rs.Fields("görevadı").Value & "" = "GÖZCÜ" Then
                            Dim yeniN As Integer = .Rows.Count + 1
                            Dim yeniDg() As String = {yeniN.ToString}
                            .Rows.Add(yeniDg)
                            .Rows(yeniN - 1).Cells(1).Value = rs.Fields("adsoyad").Value & ""

                            .Rows(yeniN - 1).Cells(2).Value = rs.Fields("görevadı").Value & ""
                        End If
                    End If
                    rs.MoveNext()

                Loop

            End If

            rs.Close()
            rs = Nothing
        End With
    End Sub

    Private Sub GridRaporlar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridRaporlar.CellContentClick

    End Sub

    ''' <summary>
    ''' Header clicks (row -1) are ignored. A click in column 1 writes the negated value back, so
    ''' the toggle happens on the click itself. Convert.ToBoolean turns an empty cell into False,
    ''' which the click then makes True.
    ''' </summary>
    Private Sub GridRaporlar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridRaporlar.CellClick

        With GridRaporlar
            If e.RowIndex < 0 Then Exit Sub

            ' RowindRPR records the last clicked report row for code elsewhere in the class.
            RowindRPR = e.RowIndex

            If e.ColumnIndex = 1 Then
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then


                End If
            End If

        End With

        SeçimKontrol()
    End Sub

    ''' <summary>
    ''' Ticks or unticks every course row in column 1 to match the checkbox, then runs SeçimKontrol
    ''' once for the whole change.
    ''' </summary>
    Private Sub CBoxDersSeç_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxDersSeç.CheckedChanged
        With GridDers
            If CBoxDersSeç.Checked = True Then
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next
            Else
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next
            End If
        End With
        SeçimKontrol()
    End Sub

    ''' <summary>
    ''' Same bulk toggle as the course checkbox, applied to the report list.
    ''' </summary>
    Private Sub CBoxRaporSeç_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxRaporSeç.CheckedChanged
        With GridRaporlar
            If CBoxRaporSeç.Checked = True Then
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next
            Else
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next
            End If
        End With
        SeçimKontrol()
    End Sub

    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click

        ' When DemoBoolean is False the handler stops here with a warning and YazdirPDF is not
        ' called.
        If DemoBoolean = False Then
            MsgBox("Demo kullanımda raporları kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If
        YazdirPDF()

    End Sub

    Sub YazdirPDF()

        Me.Cursor = Cursors.WaitCursor

        Dim fileNumb As Integer = 0
        Dim PdfDosyaAdı As String = "sinav-evraklari"
        Dim RaporSonuç As String

' Target for the retry below. Each failed delete moves on to the next name, for example
' sinav-evraklari0.pdf then sinav-evraklari1.pdf, until a file can be removed or none exists.
Tryagain:
        Dim dosyafile As String = Application.StartupPath & "\" & PdfDosyaAdı & fileNumb & ".pdf"

        Try
            If File.Exists(dosyafile) Then

                File.Delete(dosyafile)
            End If
        Catch ex As Exception
            fileNumb = fileNumb + 1
            GoTo Tryagain
        End Try

        Dim SınavEvrakZarfi As Double = 30
        Dim MaxSatır As Integer = 6

        ' Tahoma is loaded from the system fonts folder with Identity-H encoding and embedded, so
        ' Turkish characters render in the PDF. The fonts below are assigned before any report
        ' routine runs.
        tahoma = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        Font20b = New Font(tahoma, 20, iTextSharp.text.Font.BOLD)
        Font16b = New Font(tahoma, 16, iTextSharp.text.Font.BOLD)
        Font9b = New Font(tahoma, 9, iTextSharp.text.Font.BOLD)
        Font8b = New Font(tahoma, 8, iTextSharp.text.Font.BOLD)
        Font7b = New Font(tahoma, 7, iTextSharp.text.Font.BOLD)
        Font6b = New Font(tahoma, 6, iTextSharp.text.Font.BOLD)

        Font9 = New Font(tahoma, 9, iTextSharp.text.Font.NORMAL)
        Font8 = New Font(tahoma, 8, iTextSharp.text.Font.NORMAL)
        Font7 = New Font(tahoma, 7, iTextSharp.text.Font.NORMAL)
        Font6 = New Font(tahoma, 6, iTextSharp.text.Font.NORMAL)

        Font9i = New Font(tahoma, 9, iTextSharp.text.Font.ITALIC)
        Font8i = New Font(tahoma, 8, iTextSharp.text.Font.ITALIC)
        Font7i = New Font(tahoma, 7, iTextSharp.text.Font.ITALIC)
        Font6i = New Font(tahoma, 6, iTextSharp.text.Font.ITALIC)


        ' A4 with 20-point margins on every side. All selected reports for all ticked courses are
        ' written into this single document.
        raporum = New Document(PageSize.A4, 20, 20, 20, 20) '- birebir çözüm

        ' The old file was deleted above, so OpenOrCreate normally starts a fresh file here.
        Dim raporAkışı As New System.IO.FileStream(dosyafile.ToString(), FileMode.OpenOrCreate)
        Dim writers As PdfWriter = PdfWriter.GetInstance(raporum, raporAkışı)

        If raporum.IsOpen = False Then
            raporum.Open()
        End If

        KurumBilgileriYükleme()

        RaporSonuç = ""

        With GridDers
            For i = 0 To .Rows.Count - 1

                If .Rows(i).Cells(1).Value = True Then

                    ' RowindDRS is set to the ticked course row before DersSeçimi runs, ahead of
                    ' every report routine for that course.
                    RowindDRS = i
                    DersSeçimi()

                    ' GridRaporlar rows are read by fixed index 0 to 10, each tied to one report
                    ' routine. The grid therefore needs at least 11 rows, in this order.
                    If GridRaporlar.Rows(0).Cells(1).Value = True Then PDFSinavEvrakZarfi()
                    If GridRaporlar.Rows(1).Cells(1).Value = True Then PDFsinavTutanagi()
                    If GridRaporlar.Rows(2).Cells(1).Value = True Then PDFüniteTutanak()
                    If GridRaporlar.Rows(3).Cells(1).Value = True Then PDFSoruTutanak()
                    If GridRaporlar.Rows(4).Cells(1).Value = True Then PDFCevapTutanak()
                    If GridRaporlar.Rows(5).Cells(1).Value = True Then PDFPuanCizelgesi()
                    If GridRaporlar.Rows(6).Cells(1).Value = True Then PDFSarfTutanak()
                    If GridRaporlar.Rows(7).Cells(1).Value = True Then PDFOrtalamaPuanCiçelgesi()
                    If GridRaporlar.Rows(8).Cells(1).Value = True Then PDFÖlcekSözlü()
                    If GridRaporlar.Rows(9).Cells(1).Value = True Then PDFÖlcekDinleme()
                    If GridRaporlar.Rows(10).Cells(1).Value = True Then PDFÖlcekKonuşma()

                End If

            Next

        End With

        ' Closing with no page added makes iTextSharp raise "The document has no pages.". The code
        ' maps this to a message that the chosen documents only apply to oral or
        ' listening-speaking exams, then skips to dön10 without opening anything.
        Try
            raporum.Close()
            raporAkışı.Close()
        Catch ex As Exception
            If Err.Description = "The document has no pages." Then
                MsgBox("Döküman oluşturulamadı." & vbNewLine & vbNewLine & "(Yazdırmaya çalıştığınız döküman sadece SÖZLÜ veya DİNLEME-KONUŞMA sınavları içindir.)", MsgBoxStyle.Critical, "UYARI")
            Else
                MsgBox(Err.Description, MsgBoxStyle.Critical, "UYARI")
            End If
            GoTo dön10
        End Try

        ' Watermark branch: the finished PDF is read back and written under a new name with
        ' img.jpg stamped on each page.
        If DemoBoolean = False Then

            Dim reader As PdfReader = Nothing,
         stamper As PdfStamper = Nothing,
         img As iTextSharp.text.Image = Nothing,
         cb As PdfContentByte = Nothing,
         sizeOfPage As Rectangle = Nothing,
         x As Single, y As Single,
         numberOfPages As Integer = 0

            Dim imgtext As String = Application.StartupPath & "\img.jpg"
            Dim pdfdemo As String = Application.StartupPath & "\MERLİFdemorapor.pdf"


            reader = New PdfReader(dosyafile)

            ' The page size is taken from page 1 and used to centre the image on every page.
            sizeOfPage = reader.GetPageSizeWithRotation(1)

            Dim demoAkışı As New FileStream(pdfdemo, FileMode.Create)
            stamper = New PdfStamper(reader, demoAkışı)

            Dim demoexist As Boolean = File.Exists(imgtext)
            If demoexist = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                File.Delete(dosyafile)
            Else

                img = iTextSharp.text.Image.GetInstance(imgtext)

                ' An image larger than the page is shrunk to fit, keeping its aspect ratio, and
                ' centred. On a 595x842 A4 page, an 800x600 image scales by 0.74375 to 595x446.25,
                ' giving x = 0 and y = 197.875.
                If img.Width > sizeOfPage.Width OrElse img.Height > sizeOfPage.Height Then
                    img.ScaleToFit(sizeOfPage.Width, sizeOfPage.Height)

                    x = (sizeOfPage.Width - img.ScaledWidth) / 2
                    y = (sizeOfPage.Height - img.ScaledHeight) / 2
                Else
                    x = (sizeOfPage.Width - img.Width) / 2
                    y = (sizeOfPage.Height - img.Height) / 2
                End If

                img.SetAbsolutePosition(x, y)

                numberOfPages = reader.NumberOfPages

                For i As Integer = 1 To numberOfPages

                    ' The under-content layer draws the image beneath the existing text, so the
                    ' report stays readable on top of it.
                    cb = stamper.GetUnderContent(i)

                    cb.AddImage(img)

                Next

                stamper.Close()
                demoAkışı.Close()
                reader.Close()

                ' After the stamped copy is written and every stream is closed, the unstamped
                ' source is deleted and only the stamped file is opened.
                demoexist = File.Exists(dosyafile)
                If demoexist = True Then
                    File.Delete(dosyafile)
                End If

                Process.Start(pdfdemo)
            End If

        Else
            ' Opens the PDF with the default program registered for .pdf files.
            Process.Start(dosyafile)
        End If
' Every path ends here so the wait cursor set at the start is restored.
dön10:
        Me.Cursor = Cursors.Default
    End Sub

End Class
