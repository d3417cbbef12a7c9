' Builds three printable exam forms as A4 PDFs with iTextSharp: a report for an exam no student
' attended, a report on paper money collected at an exam, and a blank exam answer sheet.
' BtnYazdir_Click picks one generator from the radio buttons, but only when DemoBoolean is True.
' Each generator runs the same steps. It finds a usable file name in the startup folder and writes
' the layout with a Verdana font. It calls KurumBilgileriYükleme before reading KurumBaşlık, then
' closes the document before its stream. Finally it either opens the file directly or stamps
' img.jpg under every page into a second file and opens that.
Imports System.Drawing.Printing
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf


''' <summary>
''' The form keeps no fields of its own. Each generator holds all of its state in locals and reads
''' only the shared DemoBoolean, KurumBaşlık and AnaFrm.
''' </summary>
Public Class Frm203Tutanaklar2

    Private Sub Frm203Tutanaklar2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The icon is taken from AnaFrm so that this window shows the same one.
        Me.Icon = AnaFrm.Icon
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This is the only entry point to the three generators. It checks DemoBoolean first, then runs
    ''' the generator for the first checked radio button.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        If DemoBoolean = False Then
            ' Style 16 shows the message with the critical (stop) icon and an OK button, and no
            ' report is built.
            MsgBox("Demo kullanımda raporları kullanamazsınız.", 16, "UYARI")
            Exit Sub
        Else
            ' The ElseIf chain runs at most one generator. If none of the three buttons is
            ' checked, the click does nothing.
            If RadioButton1.Checked = True Then
                PDFgelmeyenTut() 'öğrencisi gelmeyen sınav tutanağı
            ElseIf RadioButton2.Checked = True Then
                PDFparaTut() 'sınav para tutanağı
            ElseIf RadioButton3.Checked = True Then
                PDFcevapKagidi() 'BOŞ cevap kağıdı
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one A4 page holding two identical copies of the absent-student form, one above and
    ''' one below a dashed cut line. Each copy has the institution heading, the title, an indented
    ''' fill-in paragraph with dotted blanks, and one row of five signature blocks.
    ''' </summary>
    Sub PDFgelmeyenTut()
        Me.Cursor = Cursors.WaitCursor

        Dim RaporNum As Integer = 0
        ' This is the base of the file name. RaporNum is appended to it, so the first try is
        ' "tutanakgelmeyenögrenci0.pdf" in the startup folder, and the next is "...1.pdf" if that
        ' file cannot be deleted.
        Dim PDFyol As String = "tutanakgelmeyenögrenci"
        Dim PdfDosyaAdı As String
10:
        ' The GoTo target sits just above this line, so each retry rebuilds the full path with the
        ' incremented RaporNum.
        PdfDosyaAdı = Application.StartupPath & "\" & PDFyol & RaporNum & ".pdf"
        Try
            ' An existing file is deleted. An exception (a locked file) moves on to the next
            ' number. So the loop only ends on a name that is absent or was just deleted.
            If System.IO.File.Exists(PdfDosyaAdı) = True Then
                System.IO.File.Delete(PdfDosyaAdı)
            End If
        Catch ex As Exception
            RaporNum = RaporNum + 1
            GoTo 10
        End Try

        Dim Progresst As Double = 30
        Dim Proadet As Integer = 6

        'kullanılacak nesneler  16.01.2021
        Dim doc As New Document(PageSize.A4, 20, 20, 20, 20) 'left,right,top,bottom margin
        ' OpenOrCreate does not truncate, but the retry loop above has already removed any file of
        ' this name, so the stream starts empty.
        Dim raporAkışı As New FileStream(PdfDosyaAdı.ToString(), FileMode.OpenOrCreate)
        ' The writer is bound to the document before doc.Open. This is what makes every later
        ' doc.Add and DirectContent drawing land in raporAkışı.
        Dim writer As PdfWriter = PdfWriter.GetInstance(doc, raporAkışı)
        ' IDENTITY_H with embedding turned on lets the Turkish letters in the texts (İ, ğ, ş, ö)
        ' render from the embedded font. The font is read from the Windows Fonts folder, and
        ' nothing here catches a failure to load it.
        Dim temelFont As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\verdana.ttf", BaseFont.IDENTITY_H, True)
        Dim fontTıtle As Font = New Font(temelFont, 16, iTextSharp.text.Font.BOLD) 'raporun başlığı  
        Dim fontKurum As Font = New Font(temelFont, 10, iTextSharp.text.Font.BOLD)
        Dim fontTitle2 As Font = New Font(temelFont, 9, iTextSharp.text.Font.BOLD)
        Dim fontTitle3 As Font = New Font(temelFont, 7, iTextSharp.text.Font.BOLD)
        Dim fontTitle7 As Font = New Font(temelFont, 10, iTextSharp.text.Font.NORMAL)
        Dim fontTitle8 As Font = New Font(temelFont, 8, iTextSharp.text.Font.NORMAL)

        ' A Document made on the line above is never open yet, so this always calls Open. Open
        ' must happen before the first Add.
        If doc.IsOpen Then    'dosyayı açarsak   16.01.2021
        Else : doc.Open()
        End If

        'kurum , kurum bilgileri  16.01.2021
        KurumBilgileriYükleme()

        ' The loop runs twice to put two copies on one page. KurumBilgileriYükleme is called just
        ' before it, and KurumBaşlık is read inside it, so the loop relies on that call having
        ' filled the heading first.
        For ii = 1 To 2
            Dim Satırsayısı As Integer = 1
            Dim Altbilgi As String = ""
            Dim table As PdfPTable
            Dim pCell As PdfPCell
            'tablo 1   okul bilgileri kurum bilgileri satırı 1
            Dim tablo1 As New PdfPTable(1)
            ' On A4 (595 points wide) with 20-point margins, this gives 595 - 20 - 20 = 555
            ' points. LockedWidth makes the table keep exactly that width.
            tablo1.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
            tablo1.LockedWidth = True
            Dim pCell1t1 As PdfPCell
            ' Whatever text KurumBaşlık holds becomes the centred heading, and an empty value
            ' gives an empty heading row here.
            Altbilgi = KurumBaşlık


            pCell1t1 = New PdfPCell(New Phrase(Altbilgi, fontTitle2))
            pCell1t1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell1t1.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            pCell1t1.BorderWidth = 0
            tablo1.AddCell(pCell1t1)

            doc.Add(tablo1) 'tabloyu ekle   16.01.2021

            '1 tablo  ÜST balık ÖĞRENCİ GELMEYEN SINAVLAR İÇİN TUTANAK 05.02.2021
            Dim satırsayısınız1 As Integer = 1
            Altbilgi = ""
            ' The table has one column, so its single cell spans the full 555-point width.
            Dim tablo11 As New PdfPTable(satırsayısınız1)
            tablo11.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
            tablo11.SpacingBefore = 20
            tablo11.LockedWidth = True
            Dim pCell1 As PdfPCell
            Altbilgi = "ÖĞRENCİ GELMEYEN SINAVLAR İÇİN TUTANAK"
            Dim içerik = Altbilgi
            pCell1 = New PdfPCell(New Phrase(içerik.ToString(), fontTıtle))
            pCell1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell1.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            pCell1.BorderWidth = 0
            tablo11.AddCell(pCell1)
            doc.Add(tablo11)

            '2 tablo  açıklama kutusu 05.02.2021
            Dim satırsayısınız2 As Integer = 1
            Altbilgi = ""
            Dim tablo112 As New PdfPTable(satırsayısınız2)
            ' The width is 100 points narrower, at 455. A PdfPTable is centred by default, so the
            ' paragraph is indented about 50 points on each side.
            tablo112.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin - 100
            tablo112.SpacingBefore = 30
            tablo112.LockedWidth = True
            Dim pCell2 As PdfPCell
            ' The leading spaces indent the first line of the paragraph. The trailing vbNewLine,
            ' together with the one added on the next line, leaves a blank line before the closing
            ' sentence.
            Altbilgi = "               ........../.......... Eğitim - Öğretim Yılı ............................ Dönemi Sorumluluk / Tek Ders / Beceri / İş Pedagojisi Sınavlarında ..... .Sınıf ........................................................ dersi sınavı için sınav Komisyonu ......./......./20.......  tarihinde saat .....:..... ' da toplanmış ve sınav için gerekli hazırlıkları tamamlamıştır. Ancak sınava girecek öğrenci gelmediğinin anlaşılması üzerine komisyon saat ......:...... ' a kadar bekledikten sonra dağılmıştır." & vbNewLine

            Altbilgi = Altbilgi & vbNewLine & "               İş bu tutanak tarafımızdan imza altına alınmıştır. ....../....../20......"

            içerik = Altbilgi
            pCell2 = New PdfPCell(New Phrase(içerik.ToString(), fontTitle7))
            pCell2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell2.MinimumHeight = 25
            pCell2.BorderWidth = 0
            tablo112.AddCell(pCell2)


            'cell ekleme 1
            içerik = ""
            ' This second cell is empty. Its 25-point minimum height only adds space below the
            ' paragraph, before the signature row.
            pCell2 = New PdfPCell(New Phrase(içerik.ToString(), fontTitle7))
            pCell2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell2.MinimumHeight = 25
            pCell2.BorderWidth = 0
            tablo112.AddCell(pCell2)

            doc.Add(tablo112)

            '3.alt bilgiler 05.02.2021
            Satırsayısı = 5
            Altbilgi = ""
            ' Five columns filled with exactly five cells give one row: the chairman followed by
            ' four members.
            Dim tablo2 As New PdfPTable(Satırsayısı)
            tablo2.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
            ' No LockedWidth is set here, so when the table goes through doc.Add the TotalWidth
            ' does not fix its size. The table's width percentage decides it instead.
            tablo2.SpacingBefore = 40
            Dim pCell2t2 As PdfPCell
            Dim Satırdöngüsü2 As Integer = 0

            ' Satırdöngüsü2 runs from 0 to 4. Only index 0 gets the chairman label, and indexes 1
            ' to 4 get the member label.
            Do While Satırdöngüsü2 <= Satırsayısı - 1

                If Satırdöngüsü2 = 0 Then
                    Altbilgi = "....................." & vbNewLine & "SINAV KOMİSYON BAŞKANI"
                Else
                    Altbilgi = "....................." & vbNewLine & "ÜYE"
                End If

                pCell2t2 = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle7))
                pCell2t2.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                pCell2t2.VerticalAlignment = PdfPCell.ALIGN_TOP
                pCell2t2.MinimumHeight = 40
                pCell2t2.BorderWidth = 0
                tablo2.AddCell(pCell2t2)

                Satırdöngüsü2 = Satırdöngüsü2 + 1
            Loop

            doc.Add(tablo2)


            Satırsayısı = 1
            ' This single-cell table is only a vertical spacer after the signatures.
            table = New PdfPTable(Satırsayısı)
            table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
            table.SpacingBefore = 50

            içerik = " "
            pCell = New PdfPCell(New Phrase(içerik.ToString(), fontTitle7))
            pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell.MinimumHeight = 10
            ' On the first copy the spacer is 90 points tall instead of 10. That pushes the second
            ' copy's heading below the cut line drawn next.
            If ii = 1 Then pCell.MinimumHeight = 90
            pCell.BorderWidth = 0
            table.AddCell(pCell)

            doc.Add(table)
            If ii = 1 Then
                ' The line is drawn on the writer's direct content at a fixed height rather than
                ' in the document flow. For A4 this is at 842 / 2 = 421 points, from x = 20 to
                ' 575, dashed 2 on and 2 off.
                Dim dc As PdfContentByte = writer.DirectContent
                dc.MoveTo(20, doc.PageSize.Height / 2)
                dc.LineTo(doc.PageSize.Width - 20, doc.PageSize.Height / 2)
                dc.SetLineDash(2)
                dc.Stroke()
            End If
        Next
        ' Closing the document, then its stream, writes and frees the file before it is read back or
        ' opened.
        doc.Close()
        raporAkışı.Close()

        ' When DemoBoolean is True, the plain file is opened with the default PDF program through
        ' the Else branch. When it is False, this branch copies it with an image under every page
        ' and opens that copy instead.
        If DemoBoolean = False Then
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim imagec As Image = Nothing
            Dim content As PdfContentByte = Nothing
            Dim rctg As Rectangle = Nothing
            Dim dx As Single
            Dim dy As Single
            Dim pageNumber As Integer = 0
            ' Both paths are fixed. Every report type writes its stamped copy to the same
            ' MERLİFdemorapor.pdf, and FileMode.Create replaces whatever was there.
            Dim imgPath As String = Application.StartupPath & "\img.jpg"
            Dim DosyaYolu As String = Application.StartupPath & "\MERLİFdemorapor.pdf"
            reader = New PdfReader(PdfDosyaAdı)
            ' The size of page 1, with rotation applied, is used to centre the image on every
            ' page.
            rctg = reader.GetPageSizeWithRotation(1)
            Dim demoAkışı As New FileStream(DosyaYolu, FileMode.Create)
            ' The stamper reads the finished file through reader and writes the modified copy to
            ' demoAkışı.
            stamper = New PdfStamper(reader, demoAkışı)
            ' If img.jpg is missing, the user gets a warning and the plain report is deleted, so
            ' no file is opened.
            If System.IO.File.Exists(imgPath) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", 16, "UYARI")
                System.IO.File.Delete(PdfDosyaAdı)
            Else
                imagec = Image.GetInstance(imgPath)
                ' Only an image larger than the page is shrunk, and ScaleToFit keeps its aspect
                ' ratio. For example, a 1190 x 1684 image on a 595 x 842 page scales to 595 x 842,
                ' giving dx = dy = 0.
                If imagec.Width > rctg.Width OrElse imagec.Height > rctg.Height Then
                    imagec.ScaleToFit(rctg.Width, rctg.Height)
                    dx = (rctg.Width - imagec.ScaledWidth) / 2
                    dy = (rctg.Height - imagec.ScaledHeight) / 2
                Else
                    ' A smaller image keeps its own size and is centred. A 300 x 200 image gives
                    ' dx = (595 - 300) / 2 = 147.5 and dy = (842 - 200) / 2 = 321.
                    dx = (rctg.Width - imagec.Width) / 2
                    dy = (rctg.Height - imagec.Height) / 2
                End If
                imagec.SetAbsolutePosition(dx, dy)
                pageNumber = reader.NumberOfPages
                For i As Integer = 1 To pageNumber
                    ' GetUnderContent draws beneath the existing page content, so the form's text
                    ' and lines stay on top of the image.
                    content = stamper.GetUnderContent(i)
                    content.AddImage(imagec)
                Next
                ' The stamper is closed first, which writes the copy, then its stream, then the
                ' reader. Only after that is the plain file removed and the copy opened.
                stamper.Close()
                demoAkışı.Close()
                reader.Close()
                If System.IO.File.Exists(PdfDosyaAdı) = True Then System.IO.File.Delete(PdfDosyaAdı)
                System.Diagnostics.Process.Start(DosyaYolu)
            End If
        Else : System.Diagnostics.Process.Start(PdfDosyaAdı)
        End If

100:
        ' This runs only when the method completes normally. The label above it is not the target
        ' of any jump.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds the exam paper-money form with the same steps and layout as PDFgelmeyenTut. Only the
    ''' file name, the title, the fill-in paragraph and the member signature label differ.
    ''' </summary>
    Sub PDFparaTut()
        Me.Cursor = Cursors.WaitCursor

        Dim RaporNum As Integer = 0
        Dim PDFyol As String = "paratutanak"
        Dim PdfDosyaAdı As String
10:
        ' The first name tried is "paratutanak0.pdf" in the startup folder. A file that cannot be
        ' deleted moves the loop on to "paratutanak1.pdf", and so on.
        PdfDosyaAdı = Application.StartupPath & "\" & PDFyol & RaporNum & ".pdf"
        Try
            ' Deleting an existing file, or finding no file, ends the search. Only an exception
            ' from the delete makes the code jump back with the next number.
            If System.IO.File.Exists(PdfDosyaAdı) = True Then
                System.IO.File.Delete(PdfDosyaAdı)
            End If
        Catch ex As Exception
            RaporNum = RaporNum + 1
            GoTo 10
        End Try

        Dim Progresst As Double = 30
        Dim Proadet As Integer = 6

        'kullanılacak nesneler  16.01.2021
        Dim doc As New Document(PageSize.A4, 20, 20, 20, 20) 'left,right,top,bottom margin
        Dim raporAkışı As New FileStream(PdfDosyaAdı.ToString(), FileMode.OpenOrCreate)
        Dim writer As PdfWriter = PdfWriter.GetInstance(doc, raporAkışı)
        ' As in the other generators, Identity-H encoding with an embedded Verdana keeps the
        ' Turkish characters in the title and paragraph printable.
        Dim temelFont As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\verdana.ttf", BaseFont.IDENTITY_H, True)
        Dim fontTıtle As Font = New Font(temelFont, 16, iTextSharp.text.Font.BOLD) 'raporun başlığı  
        Dim fontKurum As Font = New Font(temelFont, 10, iTextSharp.text.Font.BOLD)
        Dim fontTitle2 As Font = New Font(temelFont, 9, iTextSharp.text.Font.BOLD)
        Dim fontTitle3 As Font = New Font(temelFont, 7, iTextSharp.text.Font.BOLD)
        Dim fontTitle7 As Font = New Font(temelFont, 10, iTextSharp.text.Font.NORMAL)
        Dim fontTitle8 As Font = New Font(temelFont, 8, iTextSharp.text.Font.NORMAL)

        'dosyayı aç 16.01.2021
        If doc.IsOpen Then    'dosyayı açarsak   16.01.2021
        Else : doc.Open()
        End If

        'kurum , kurum bilgileri  16.01.2021
        KurumBilgileriYükleme()

        ' The loop writes two identical copies on one page, split by the dashed line drawn after
        ' the first copy.
        For ii = 1 To 2
            Dim Satırsayısı As Integer = 1
            Dim Altbilgi As String = ""
            Dim table As PdfPTable
            Dim pCell As PdfPCell
            'tablo 1   okul bilgileri kurum bilgileri satırı 1
            Dim tablo1 As New PdfPTable(1)
            tablo1.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
            tablo1.LockedWidth = True
            Dim pCell1t1 As PdfPCell
            ' KurumBaşlık is read after KurumBilgileriYükleme has been called, just above the
            ' loop.
            Altbilgi = KurumBaşlık


            pCell1t1 = New PdfPCell(New Phrase(Altbilgi, fontTitle2))
            pCell1t1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell1t1.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            pCell1t1.BorderWidth = 0
            tablo1.AddCell(pCell1t1)

            doc.Add(tablo1) 'tabloyu ekle   16.01.2021

            '1 tablo  ÜST başlık SINAV PARA TUTANAĞI
            Dim satırsayısınız1 As Integer = 1
            Altbilgi = ""
            Dim tablo11 As New PdfPTable(satırsayısınız1)
            tablo11.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
            tablo11.SpacingBefore = 20
            tablo11.LockedWidth = True
            Dim pCell1 As PdfPCell
            Altbilgi = "SINAV PARA TUTANAĞI"
            Dim içerik = Altbilgi
            pCell1 = New PdfPCell(New Phrase(içerik.ToString(), fontTıtle))
            pCell1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell1.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            pCell1.BorderWidth = 0
            tablo11.AddCell(pCell1)
            doc.Add(tablo11)

            '2 tablo  açıklama kutusu 05.02.2021
            Dim satırsayısınız2 As Integer = 1
            Altbilgi = ""
            Dim tablo112 As New PdfPTable(satırsayısınız2)
            ' With the 100 points taken off, the paragraph table is 455 points wide and centred,
            ' leaving about 50 points on each side.
            tablo112.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin - 100
            tablo112.SpacingBefore = 30
            tablo112.LockedWidth = True
            Dim pCell2 As PdfPCell
            ' The paragraph ends with two newlines here, rather than one here and one on the next
            ' line as in the absent-student form. Either way there is a blank line before the
            ' closing sentence.
            Altbilgi = "               ...../ ...../ 20.....  tarihinde saat ....:.....da yapılan ..... .Sınıf ................................................................... dersi Sorumluluk / Tek Ders / Beceri / İş Pedagojisi Sınavında (..........) .................... adet  kağıt kullanılmış olup (............) .............................................. TL kağıt parası toplanmıştır." & vbNewLine & vbNewLine

            Altbilgi = Altbilgi & "               İş bu tutanak tarafımızdan imza altına alınmıştır. ....../....../20........"

            içerik = Altbilgi
            pCell2 = New PdfPCell(New Phrase(içerik.ToString(), fontTitle7))
            pCell2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell2.MinimumHeight = 25
            pCell2.BorderWidth = 0
            tablo112.AddCell(pCell2)


            'cell ekleme 1
            içerik = ""
            pCell2 = New PdfPCell(New Phrase(içerik.ToString(), fontTitle7))
            pCell2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell2.MinimumHeight = 25
            pCell2.BorderWidth = 0
            tablo112.AddCell(pCell2)

            doc.Add(tablo112)

            '3.alt bilgiler 05.02.2021
            Satırsayısı = 5
            Altbilgi = ""
            ' Five columns with five cells form one signature row: one chairman and four member or
            ' observer blocks.
            Dim tablo2 As New PdfPTable(Satırsayısı)
            tablo2.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
            tablo2.SpacingBefore = 40
            Dim pCell2t2 As PdfPCell
            Dim Satırdöngüsü2 As Integer = 0

            Do While Satırdöngüsü2 <= Satırsayısı - 1

                If Satırdöngüsü2 = 0 Then
                    Altbilgi = "....................." & vbNewLine & "SINAV KOMİSYON BAŞKANI"
                Else
                    ' This form labels columns 1 to 4 as member or observer, where the
                    ' absent-student form uses member only.
                    Altbilgi = "....................." & vbNewLine & "ÜYE/GÖZCÜ"
                End If

                pCell2t2 = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle7))
                pCell2t2.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                pCell2t2.VerticalAlignment = PdfPCell.ALIGN_TOP
                pCell2t2.MinimumHeight = 40
                pCell2t2.BorderWidth = 0
                tablo2.AddCell(pCell2t2)

                Satırdöngüsü2 = Satırdöngüsü2 + 1
            Loop

            doc.Add(tablo2)


            Satırsayısı = 1
            table = New PdfPTable(Satırsayısı)
            table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
            table.SpacingBefore = 50

            içerik = " "
            pCell = New PdfPCell(New Phrase(içerik.ToString(), fontTitle7))
            pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell.MinimumHeight = 10
            ' The 90-point spacer is used only after the first copy, so the second copy starts
            ' below the midline.
            If ii = 1 Then pCell.MinimumHeight = 90
            pCell.BorderWidth = 0
            table.AddCell(pCell)

            doc.Add(table)
            If ii = 1 Then
                ' The cut line is drawn at half the page height (421 points on A4) across the area
                ' between the 20-point margins.
                Dim dc As PdfContentByte = writer.DirectContent
                dc.MoveTo(20, doc.PageSize.Height / 2)
                dc.LineTo(doc.PageSize.Width - 20, doc.PageSize.Height / 2)
                dc.SetLineDash(2)
                dc.Stroke()
            End If
        Next
        ' The document is closed before its stream so the whole PDF is written out. Only then can
        ' PdfReader read it back below.
        doc.Close()
        raporAkışı.Close()

        ' This follows the same two paths as in PDFgelmeyenTut: open the plain file directly, or
        ' stamp img.jpg under each page into MERLİFdemorapor.pdf and open that.
        If DemoBoolean = False Then
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim imagec As Image = Nothing
            Dim content As PdfContentByte = Nothing
            Dim rctg As Rectangle = Nothing
            Dim dx As Single
            Dim dy As Single
            Dim pageNumber As Integer = 0
            Dim imgPath As String = Application.StartupPath & "\img.jpg"
            Dim DosyaYolu As String = Application.StartupPath & "\MERLİFdemorapor.pdf"
            reader = New PdfReader(PdfDosyaAdı)
            rctg = reader.GetPageSizeWithRotation(1)
            Dim demoAkışı As New FileStream(DosyaYolu, FileMode.Create)
            stamper = New PdfStamper(reader, demoAkışı)
            If System.IO.File.Exists(imgPath) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", 16, "UYARI")
                System.IO.File.Delete(PdfDosyaAdı)
            Else
                imagec = Image.GetInstance(imgPath)
                ' The image is scaled only when one of its sides is larger than page 1. It is then
                ' centred using the scaled size. Otherwise its original size is used.
                If imagec.Width > rctg.Width OrElse imagec.Height > rctg.Height Then
                    imagec.ScaleToFit(rctg.Width, rctg.Height)
                    dx = (rctg.Width - imagec.ScaledWidth) / 2
                    dy = (rctg.Height - imagec.ScaledHeight) / 2
                Else
                    dx = (rctg.Width - imagec.Width) / 2
                    dy = (rctg.Height - imagec.Height) / 2
                End If
                imagec.SetAbsolutePosition(dx, dy)
                pageNumber = reader.NumberOfPages
                For i As Integer = 1 To pageNumber
                    content = stamper.GetUnderContent(i)
                    content.AddImage(imagec)
                Next
                stamper.Close()
                demoAkışı.Close()
                reader.Close()
                ' The plain report is deleted only after the reader has been closed, so only the
                ' stamped copy remains.
                If System.IO.File.Exists(PdfDosyaAdı) = True Then System.IO.File.Delete(PdfDosyaAdı)
                System.Diagnostics.Process.Start(DosyaYolu)
            End If
        Else : System.Diagnostics.Process.Start(PdfDosyaAdı)
        End If

100:
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Draws a blank answer sheet on one A4 page, placing everything at absolute positions on the
    ''' direct content rather than through doc.Add. At the top are a grey name box, a 20-question
    ''' score grid and a header with exam fields and signatures. Below them are 29 dotted ruled
    ''' lines for the answers.
    ''' </summary>
    Sub PDFcevapKagidi()
        Me.Cursor = Cursors.WaitCursor

        Dim RaporNum As Integer = 0
        Dim PDFyol As String = "cevapkagidi"
        Dim PdfDosyaAdı As String
10:
        ' The name search works as in the other generators, starting at "cevapkagidi0.pdf" and
        ' moving up only when deleting a file fails.
        PdfDosyaAdı = Application.StartupPath & "\" & PDFyol & RaporNum & ".pdf"
        Try
            If System.IO.File.Exists(PdfDosyaAdı) = True Then
                System.IO.File.Delete(PdfDosyaAdı)
            End If
        Catch ex As Exception
            RaporNum = RaporNum + 1
            GoTo 10
        End Try

        Dim Progresst As Double = 30
        Dim Proadet As Integer = 6

        Dim doc As New Document(PageSize.A4, 20, 20, 20, 20) 'left,right,top,bottom margin
        Dim raporAkışı As New FileStream(PdfDosyaAdı.ToString(), FileMode.OpenOrCreate)
        Dim writer As PdfWriter = PdfWriter.GetInstance(doc, raporAkışı)

        'font tanımları  16.01.2021
        Dim temelFont As BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\verdana.ttf", BaseFont.IDENTITY_H, True)
        ' The title is 14 points here, against 16 in the two reports, so it fits the 230-point
        ' header table.
        Dim fontTıtle As Font = New Font(temelFont, 14, iTextSharp.text.Font.BOLD) 'raporun başlığı  
        Dim fontKurum As Font = New Font(temelFont, 10, iTextSharp.text.Font.BOLD)
        Dim fontTitle2 As Font = New Font(temelFont, 9, iTextSharp.text.Font.BOLD)
        Dim fontTitle3 As Font = New Font(temelFont, 8, iTextSharp.text.Font.BOLD)
        Dim fontTitle4 As Font = New Font(temelFont, 7, iTextSharp.text.Font.BOLD)
        Dim fontTitle5 As Font = New Font(temelFont, 6, iTextSharp.text.Font.BOLD)
        Dim fontTitle7 As Font = New Font(temelFont, 8, iTextSharp.text.Font.NORMAL)
        Dim fontTitle8 As Font = New Font(temelFont, 7, iTextSharp.text.Font.NORMAL)
        Dim fontTitle9 As Font = New Font(temelFont, 6, iTextSharp.text.Font.NORMAL)

        'dosyayı aç 16.01.2021
        If doc.IsOpen Then    'dosyayı açarsak   16.01.2021
        Else : doc.Open()
        End If

        'kurum , kurum bilgileri  16.01.2021
        KurumBilgileriYükleme()

        'cevap kağıtları tablosu  09.02.2021
        Dim cb As PdfContentByte = writer.DirectContent
        Dim square As Rectangle
        ' The rectangle corners are (20, 822) and (220, 642) on A4: a 200 x 200 grey box in the
        ' top-left corner. Its 0.5-point borders on all four sides are drawn by cb.Rectangle
        ' itself.
        square = New Rectangle(20, doc.PageSize.Height - 20, 220, doc.PageSize.Height - 220)
        square.BackgroundColor = BaseColor.LightGray
        square.BorderWidthLeft = 0.5
        square.BorderWidthRight = 0.5
        square.BorderWidthTop = 0.5
        square.BorderWidthBottom = 0.5
        cb.Rectangle(square)

        ' This draws a dashed diagonal across the grey box, from its bottom-left corner (20, 642)
        ' to its top-right corner (220, 822).
        cb.MoveTo(20, doc.PageSize.Height - 220)
        cb.LineTo(220, doc.PageSize.Height - 20)
        cb.SetLineDash(2)
        cb.Stroke()

        Dim Satırsayısı As Integer = 1
        Dim Altbilgi As String = ""
        Dim table As New PdfPTable(1)
        Dim pCell As PdfPCell



        'cevap kağıtları tablosu  09.02.2021
        Altbilgi = "No: ......................." & vbNewLine & vbNewLine &
        "Sınıf: ............................." & vbNewLine & vbNewLine &
        "Adı Soyadı: ..............................." & vbNewLine & vbNewLine &
        "........................................................."

        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle7))
        ' WriteSelectedRows needs TotalWidth to be set. With x = 40 and 180 points of width, the
        ' right-aligned text ends at x = 220, the right edge of the grey box.
        table.TotalWidth = 180

        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        pCell.BorderWidth = 0
        table.AddCell(pCell)
        ' Rows 0 to -1 means every row. The table's top-left corner is placed at (40, 842 - 135 =
        ' 707), inside the grey box.
        table.WriteSelectedRows(0, -1, 40, doc.PageSize.Height - 135, writer.DirectContent)


        Satırsayısı = 4
        table = New PdfPTable(Satırsayısı)
        ' There are four columns of 30 points each (120 / 4), forming two question-and-score pairs
        ' side by side.
        table.TotalWidth = 120

        ' The loop runs twice to fill the four header cells: question, score, question, score.
        For i1 = 1 To 2
            Altbilgi = "Soru"
            pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle4))

            pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            pCell.BorderWidth = 0.5
            pCell.MinimumHeight = 15
            table.AddCell(pCell)

            Altbilgi = "Puan"
            pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle4))

            pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            pCell.BorderWidth = 0.5
            pCell.MinimumHeight = 15
            table.AddCell(pCell)
        Next

        ' There are ten rows of two pairs each. The left pair numbers questions 1 to 10 and the
        ' right pair numbers 11 to 20, each with an empty score cell beside it.
        For i1 = 1 To 10
            For i2 = 1 To 2

                'satır yaz  09.02.2021
                If i2 = 2 Then
                    ' The Integer is converted to a String when assigned to Altbilgi. For example,
                    ' i1 = 3 gives "3" on the left and "13" on the right.
                    Altbilgi = i1 + 10
                Else : Altbilgi = i1
                End If

                pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle8))
                pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                pCell.BorderWidth = 0.5
                pCell.MinimumHeight = 17
                table.AddCell(pCell)

                Altbilgi = ""
                pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle8))

                pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                pCell.BorderWidth = 0.5
                pCell.MinimumHeight = 17
                table.AddCell(pCell)
            Next
        Next

        ' The last row repeats total and empty-value cells for both pairs, giving 1 header row +
        ' 10 rows + 1 total row = 12 rows in all.
        For i1 = 1 To 2
            Altbilgi = "TOPLAM"
            pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle5))

            pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            pCell.BorderWidth = 0.5
            pCell.MinimumHeight = 15
            table.AddCell(pCell)

            Altbilgi = ""
            pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle5))

            pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            pCell.BorderWidth = 0.5
            pCell.MinimumHeight = 15
            table.AddCell(pCell)
        Next


        ' The grid's top-left corner sits at (225, 822), just right of the grey box and level with
        ' its top.
        table.WriteSelectedRows(0, -1, 225, doc.PageSize.Height - 20, writer.DirectContent)

        'ikinci tablo 09.02.2021
        Satırsayısı = 3
        table = New PdfPTable(Satırsayısı)
        table.TotalWidth = 230
        Dim boyutlar1 As Single() = {1, 1, 1}
        ' Three equal relative widths split the 230 points into about 76.7 points per column.
        table.SetWidths(boyutlar1)

        Altbilgi = KurumBaşlık
        ' An empty KurumBaşlık is replaced by a dotted heading template so the box is never blank.
        ' Any non-empty value is printed as it is.
        If KurumBaşlık = "" Then Altbilgi = "T.C." & vbNewLine & ".................. KAYMAKAMLIĞI" & vbNewLine & "................................ Müdürlüğü"
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle7))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        pCell.BorderWidth = 0
        ' Colspan 3 makes the heading fill a whole row of the three-column table. The title and
        ' the spacer rows below use the same setting.
        pCell.Colspan = 3
        table.AddCell(pCell)

        Altbilgi = "SINAV CEVAP KAĞIDI"
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTıtle))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        pCell.MinimumHeight = 40
        pCell.BorderWidth = 0
        pCell.Colspan = 3
        table.AddCell(pCell)

        Altbilgi = "SINIF"
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle8))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pCell.BorderWidth = 0
        table.AddCell(pCell)

        Altbilgi = ": ........................................."
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle8))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pCell.BorderWidth = 0
        ' Each field takes one label cell plus a two-column value cell, which together make
        ' exactly one full row of three.
        pCell.Colspan = 2
        table.AddCell(pCell)

        'satır2
        Altbilgi = "DERS ADI"
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle8))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pCell.BorderWidth = 0
        table.AddCell(pCell)

        Altbilgi = ": ........................................."
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle8))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pCell.BorderWidth = 0
        pCell.Colspan = 2
        table.AddCell(pCell)

        'sınav tarihi 3
        Altbilgi = "SINAV TARİHİ"
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle8))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pCell.BorderWidth = 0
        table.AddCell(pCell)

        Altbilgi = ": ........................................."
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle8))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pCell.BorderWidth = 0
        pCell.Colspan = 2
        table.AddCell(pCell)

        'boşluk 4. satır
        Altbilgi = " "
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle8))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pCell.BorderWidth = 0
        pCell.MinimumHeight = 10
        pCell.Colspan = 3
        table.AddCell(pCell)

        ' These three cells fill one row: the score label, a blank for digits and a blank for
        ' words.
        Altbilgi = "VERİLEN PUAN: "
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle7))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        pCell.BorderWidth = 0
        table.AddCell(pCell)

        Altbilgi = "Rakamla" & vbNewLine & vbNewLine & ".............."
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle7))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        pCell.BorderWidth = 0
        table.AddCell(pCell)

        Altbilgi = "Yazıyla" & vbNewLine & vbNewLine & "...................."
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle7))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        pCell.BorderWidth = 0
        table.AddCell(pCell)


        '7. satır
        Altbilgi = " "
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle8))
        pCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pCell.BorderWidth = 0
        pCell.MinimumHeight = 10
        pCell.Colspan = 3
        table.AddCell(pCell)


        'komisyon başkanı 7
        Altbilgi = "Komisyon Başkanı " & vbNewLine & vbNewLine & "...................."
        ' The three signature cells, chairman and two members, form the last row. They are aligned
        ' to the bottom so the dotted lines sit level.
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle7))
        pCell.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
        pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        pCell.BorderWidth = 0
        table.AddCell(pCell)

        'üye
        Altbilgi = "Üye" & vbNewLine & vbNewLine & "...................."
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle7))
        pCell.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
        pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        pCell.BorderWidth = 0
        table.AddCell(pCell)

        'üye 2
        Altbilgi = "Üye" & vbNewLine & vbNewLine & "...................."
        pCell = New PdfPCell(New Phrase(Altbilgi.ToString(), fontTitle7))
        pCell.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
        pCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        pCell.BorderWidth = 0
        table.AddCell(pCell)

        ' The header table starts at (350, 822), to the right of the score grid, with its top
        ' aligned with the grey box.
        table.WriteSelectedRows(0, -1, 350, doc.PageSize.Height - 20, writer.DirectContent)

        'çizgiler 09.02.2021
        cb.MoveTo(20, doc.PageSize.Height - 230)
        cb.LineTo(doc.PageSize.Width - 20, doc.PageSize.Height - 230)
        cb.SetLineWidth(2)
        cb.SetLineDash(2)
        cb.Stroke()

        ' A vertical dashed rule at x = 40 runs from y = 612 down to 842 - 820 = 22, giving a left
        ' margin for the answer lines.
        cb.MoveTo(40, doc.PageSize.Height - 230)
        cb.LineTo(40, doc.PageSize.Height - 820)
        cb.SetLineWidth(2)
        cb.SetLineDash(2)
        cb.Stroke()

        ' ysayisi starts at 20 and grows by 20 on each pass. The 29 dotted lines therefore fall at
        ' y = 592, 572, … down to 842 - 810 = 32, each from x = 40 to 575.
        Dim ysayisi As Integer = 20
        For xi = 1 To 29
            cb.MoveTo(40, doc.PageSize.Height - (230 + ysayisi))
            cb.LineTo(doc.PageSize.Width - 20, doc.PageSize.Height - (230 + ysayisi))
            cb.SetLineWidth(0.3)
            ' A dash pattern of 1 on and 1 off with phase 0, together with the 0.3-point width,
            ' makes these lines dotted and thinner than the two rules above.
            cb.SetLineDash(1, 1, 0)
            cb.Stroke()
            ysayisi = ysayisi + 20
        Next

        ' The document is closed and then its stream, so the sheet is fully written before it is
        ' read back or opened.
        doc.Close()
        raporAkışı.Close()

        ' This takes the same two paths as the two reports. The stamped copy shares the file name
        ' MERLİFdemorapor.pdf with them, so each run replaces the previous one.
        If DemoBoolean = False Then
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim imagec As Image = Nothing
            Dim content As PdfContentByte = Nothing
            Dim rctg As Rectangle = Nothing
            Dim dx As Single
            Dim dy As Single
            Dim pageNumber As Integer = 0
            Dim imgPath As String = Application.StartupPath & "\img.jpg"
            Dim DosyaYolu As String = Application.StartupPath & "\MERLİFdemorapor.pdf"
            reader = New PdfReader(PdfDosyaAdı)
            rctg = reader.GetPageSizeWithRotation(1)
            Dim demoAkışı As New FileStream(DosyaYolu, FileMode.Create)
            stamper = New PdfStamper(reader, demoAkışı)
            If System.IO.File.Exists(imgPath) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", 16, "UYARI")
                System.IO.File.Delete(PdfDosyaAdı)
            Else
                imagec = Image.GetInstance(imgPath)
                ' The image is centred on page 1's size. On this single-page sheet, the loop below
                ' stamps it once.
                If imagec.Width > rctg.Width OrElse imagec.Height > rctg.Height Then
                    imagec.ScaleToFit(rctg.Width, rctg.Height)
                    dx = (rctg.Width - imagec.ScaledWidth) / 2
                    dy = (rctg.Height - imagec.ScaledHeight) / 2
                Else
                    dx = (rctg.Width - imagec.Width) / 2
                    dy = (rctg.Height - imagec.Height) / 2
                End If
                imagec.SetAbsolutePosition(dx, dy)
                pageNumber = reader.NumberOfPages
                For i As Integer = 1 To pageNumber
                    content = stamper.GetUnderContent(i)
                    content.AddImage(imagec)
                Next
                stamper.Close()
                demoAkışı.Close()
                reader.Close()
                ' The plain answer sheet is deleted only after the stamper, its stream and the
                ' reader are all closed.
                If System.IO.File.Exists(PdfDosyaAdı) = True Then System.IO.File.Delete(PdfDosyaAdı)
                System.Diagnostics.Process.Start(DosyaYolu)
            End If
        Else : System.Diagnostics.Process.Start(PdfDosyaAdı)
        End If

100:
        ' The cursor goes back to normal only after the report has been opened, or after the
        ' missing-image warning has been shown.
        Me.Cursor = Cursors.Default
    End Sub

End Class
