Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

''' <summary>
''' What the new forms share: the parameterised command their SQL runs with, the
''' date-time sort key of their grids, and the beginning and end of their PDF reports.
''' </summary>
Module RaporOrtak

    ''' <summary>
    ''' Builds a Command whose ? marks take the values in order, as Frm102Yeni_grenci does.
    ''' </summary>
    Function SorguKomutu(ByVal Sorgu As String, ByVal ParamArray Degerler() As String) As ADODB.Command
        Dim Komut As New ADODB.Command
        Komut.ActiveConnection = conn
        Komut.CommandText = Sorgu
        For Each Deger In Degerler
            Komut.Parameters.Append(Komut.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(Deger), 1), Deger & ""))
        Next
        Return Komut
    End Function
    ''' <summary>
    ''' Text key yyyyMMdd-HHmm from a "dd.MM.yyyy" date and an "HH:mm" time, so text order is time
    ''' order. An unreadable date gives "", which sorts first.
    ''' </summary>
    Function SıralamaAnahtarı(ByVal xTarih As String, ByVal xSaat As String) As String
        Dim xGün As Date
        If Date.TryParseExact(xTarih, "d.M.yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, xGün) = False Then Return ""
        Return xGün.ToString("yyyyMMdd") & "-" & Mid(xSaat, 1, 2) & Mid(xSaat, 4, 2)
    End Function
    ''' <summary>
    ''' StartupPath\&lt;Ad&gt;&lt;n&gt;.pdf for the first n from 0 whose old file is not there or
    ''' could be deleted.
    ''' </summary>
    Function RaporDosyaAdı(ByVal Ad As String) As String
        Dim ısayi As Integer = 0
        Dim DosyaAdı As String
        Do
            ' A file that cannot be deleted (open in a viewer) moves on to the next number.
            DosyaAdı = Application.StartupPath & "\" & Ad & ısayi & ".pdf"
            Try
                If File.Exists(DosyaAdı) Then File.Delete(DosyaAdı)
            Catch ex As Exception
                ısayi += 1
                Continue Do
            End Try
            Exit Do
        Loop
        Return DosyaAdı
    End Function
    ''' <summary>
    ''' Adds the institution header (KurumBilgileriYükleme must have run) and the report title,
    ''' centred over the page width.
    ''' </summary>
    Sub RaporBaşlığıEkle(ByVal pdfDoc As Document, ByVal bf As BaseFont, ByVal Başlık As String)
        Dim FontBaşlık As New iTextSharp.text.Font(bf, 14, iTextSharp.text.Font.BOLD)
        Dim Font9B As New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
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
        Hucre = New PdfPCell(New Phrase(Başlık, FontBaşlık))
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER
        Hucre.BorderWidth = 0
        Hucre.MinimumHeight = 30
        Tablo.AddCell(Hucre)
        pdfDoc.Add(Tablo)
    End Sub
    ''' <summary>
    ''' Closes the report and its stream and returns the path of the report left on disk: the file
    ''' itself, or, when DemoBoolean is False, MERLİFdemorapor.pdf with img.jpg under every page ("" when
    ''' img.jpg is missing). The report left is opened.
    ''' </summary>
    Function PdfBitir(ByVal pdfDoc As Document, ByVal fs As FileStream, ByVal DosyaAdı As String) As String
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
        Return SonDosya
    End Function
End Module
