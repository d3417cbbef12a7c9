Imports lorvabex
Imports NPOI.SS.UserModel
Imports NPOI.HSSF.UserModel
Imports NPOI.XSSF.UserModel

''' <summary>
''' The Excel jobs: student and teacher lists read from the workbooks the school downloads, and the
''' two Excel exports, read back from the saved workbook.
''' </summary>
Public Class ExcelTest

    Private Const SınavAdı As String = "SORUMLULUK"
    ''' <summary>
    ''' Lines joined with CrLf; the exported title holds them with the CR removed, as the check at
    ''' 390 shows.
    ''' </summary>
    Private Const Başlık As String = "T.C." & vbCrLf & "KADIKÖY KAYMAKAMLIĞI" & vbCrLf & "DENEME ANADOLU LİSESİ MÜDÜRLÜĞÜ"

    <Fact>
    Public Sub OgrenciAktarma_HerSablonSayfaninOgrencileriniVeDersleriniYazar_AciklamasiniAcar()
        Temizle("kurum")
        ' Without sınavadı nothing is read, as the next test shows, so it is set first.
        Ekle("kurum", "sınavadı", SınavAdı)
        Dim k As New HSSFWorkbook
        ' e-okul: class headings, student rows from a sequence number, and a row with only a course
        ' for the student above it.
        Sayfa(k, "eokul", "ÖĞRENCİ LİSTESİ", "9. Sınıf / A Şubesi", "1|1001|ALİ YILMAZ||||||9|MATEMATİK",
              "||||||||9|FİZİK", "2|1002|AYŞE KARA||||||9|TÜRK DİLİ VE" & vbLf & "EDEBİYATI", "",
              "10. Sınıf / B Şubesi", "1|1101|CAN DEMİR||||||10|BİYOLOJİ")
        ' A blank first row: the sheet's used range starts at row 2, and its last row is still read.
        Sayfa(k, "sirali", "", "10-A|1201|DENİZ ŞAHİN|10|MATEMATİK", "", "10-B||EMRE ÖZ|10|DİN KÜLTÜRÜ  VE" & vbTab & "AHLAK BİLGİSİ" & ChrW(160))
        ' The class cell "ELEKTRİK 11" gets " KALFALIK" added, the level is KALFALIK, the course
        ' is the trade, and the exam type is UYGULAMA.
        Sayfa(k, "kalfalik", "ADAY LİSTESİ", "", "S.No|TC|Aday No|Adı Soyadı|||Meslek||Sınıf", "1||3001|FATMA ÇELİK|||ELEKTRİK||ELEKTRİK 11")
        ' No title rows here and the columns shift by one against the kalfalık sheet: Aday No is
        ' in column D.
        Sayfa(k, "ustalik", "S.No|TC||Aday No|Adı Soyadı|||Meslek|Sınıf", "1|||4001|GÜL AK|||MOBİLYA|MOBİLYA 12")
        Sayfa(k, "pedagoji", "ADAY LİSTESİ", "", "S.No|Aday No|Adı Soyadı|||Ders", "1|5001|HASAN UÇAR|||İŞ PEDAGOJİSİ")
        ' Sınıf 11 and Şube A are joined as 11-A, and the course comes from the Ders column.
        Sayfa(k, "sorumluluk", "ÖĞRENCİ DERS LİSTESİ", "S.No|Okul|Okul No||Adı Soyadı|Sınıf|Şube||Seviye|Dal|Ders",
              "1|ANADOLU|1301||İPEK SU|11|A||11|BİLİŞİM|KİMYA")
        ' All six sheets go into one .xls file, so each case only picks another sheet of it.
        Dim dosya = Kaydet(k, "ogrenciler.xls")

        ' Key: sheet name, expected explanation form, then the radio buttons to check; value: the
        ' rows expected in Ögrenciler, in table order.
        Dim beklenen As New Dictionary(Of String(), String()) From {
            {{"eokul", "Frm102aciklama1", "RadioButton1"},
             {"9. Sınıf / A Şubesi|1001|ALİ YILMAZ|9|MATEMATİK|YAZILI", "9. Sınıf / A Şubesi|1001|ALİ YILMAZ|9|FİZİK|YAZILI",
              "9. Sınıf / A Şubesi|1002|AYŞE KARA|9|TÜRK DİLİ VE EDEBİYATI|YAZILI", "10. Sınıf / B Şubesi|1101|CAN DEMİR|10|BİYOLOJİ|YAZILI"}},
            {{"sirali", "Frm102aciklama2", "RadioButton2"},
             {"10-A|1201|DENİZ ŞAHİN|10|MATEMATİK|YAZILI", "10-B|0|EMRE ÖZ|10|DİN KÜLTÜRÜ VE AHLAK BİLGİSİ|YAZILI"}},
            {{"kalfalik", "Frm102aciklama3", "RadioButton3", "RBtnKalfalık"},
             {"ELEKTRİK 11 KALFALIK|3001|FATMA ÇELİK|KALFALIK|ELEKTRİK|UYGULAMA"}},
            {{"ustalik", "Frm102aciklama3", "RadioButton3", "RBtnUstalık"},
             {"MOBİLYA 12 USTALIK|4001|GÜL AK|USTALIK|MOBİLYA|UYGULAMA"}},
            {{"pedagoji", "Frm102aciklama5", "RadioButton3", "RBtnPedagoji"},
             {"İş Pedagojisi İŞ PEDAGOJİSİ|5001|HASAN UÇAR|İŞ PEDAGOJİSİ|İŞ PEDAGOJİSİ|UYGULAMA"}},
            {{"sorumluluk", "Frm102aciklama4", "RadioButton4"},
             {"11-A|1301|İPEK SU|11|KİMYA|YAZILI"}}}

        For Each b In beklenen
            ' Emptied for each sheet, so each comparison sees only that sheet's students.
            Temizle("Ögrenciler")
            Dim f As New frm102ExÖgrencial1
            f.Show()
            ' The file path is queued as the answer for the file choice that the open button
            ' makes.
            Cevaplar.Enqueue(dosya)
            f.BtnExAc.PerformClick()
            f.List1.SelectedItem = b.Key(0)
            For Each seçenek In b.Key.Skip(2)
                ' Controls.Find searches nested containers; index 0 throws if no control has that
                ' name.
                CType(f.Controls.Find(seçenek, True)(0), RadioButton).Checked = True
            Next
            ' The explanation form follows the checked options: kalfalık and ustalık share form 3,
            ' while pedagoji opens form 5 although it uses RadioButton3 too.
            Assert.Equal(b.Key(1), AçılanForm(f.BtnAciklama))
            f.BtnGöster.PerformClick()
            f.BtnDataAktar.PerformClick()
            ' The form hides itself after a transfer; the sheet name is the message for a failed
            ' case.
            Assert.False(f.Visible, b.Key(0))
            ' SınavAdı is added to each expected row, since every written row carries the exam
            ' name from kurum.
            Assert.Equal(b.Value.Select(Function(s) s & "|" & SınavAdı),
                         Satırlar("select * from Ögrenciler").Select(Function(d) String.Join("|", d("sınıf"), d("okulno"), d("adsoyad"), d("seviye"), d("ders"), d("sınavtürü"), d("sınavadı"))))
        Next
    End Sub

    <Fact>
    Public Sub OgrenciAktarma_SinavAdiYoksaOkumaz()
        ' Emptying kurum leaves no exam name, so the list must be refused with a message and an
        ' empty grid.
        Temizle("kurum", "Ögrenciler")
        Dim k As New HSSFWorkbook
        Sayfa(k, "sirali", "10-A|1201|DENİZ ŞAHİN|10|MATEMATİK")
        Dim f As New frm102ExÖgrencial1
        f.Show()
        Cevaplar.Enqueue(Kaydet(k, "sinavadsiz.xls"))
        f.BtnExAc.PerformClick()
        f.RadioButton2.Checked = True
        f.BtnGöster.PerformClick()
        Assert.StartsWith("Kurum Bilgi Girişi bölümünden", Mesajlar.Single())
        Assert.Equal(0, f.GridÖgrenci.Rows.Count)
        Assert.False(f.BtnDataAktar.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub OgretmenAktarma_EokulVeMebbisOgretmenleriYazar_KayitliOlaniYazmaz_AciklamasiniAcar()
        ' An .xlsx this time, so the teacher form is checked on the newer format as well.
        Dim k As New XSSFWorkbook
        Sayfa(k, "eokul", "Adı Soyadı||||||Görevi||Kadro||Branş", "MEHMET ÖZTÜRK||||||Öğretmen||KADROLU||MATEMATİK", "",
              "SEVGİ AYDIN||||||Öğretmen||SÖZLEŞMELİ||FİZİK")
        Sayfa(k, "mebbis", "PERSONEL LİSTESİ", "S.No|||||Adı Soyadı||||Görevi|||Branşı",
              "1|||||AHMET KOÇ (12345678901)||||Öğretmen/Matematik|||Matematik",
              "2|||||ZEYNEP ARSLAN (23456789012)||||Sözleşmeli Öğretmen|||Fizik", "3|||||SEVGİ AYDIN (34567890123)||||Öğretmen/Fizik|||Fizik",
              "4|||||ALİ VURAL (45678901234)||||Müdür Yardımcısı|||Tarih")
        Dim dosya = Kaydet(k, "ogretmenler.xlsx")

        ' Teacher 7 exists before each run and is not written again, though the e-okul sheet gives
        ' her another kadro; new teachers are numbered from 101 on. In MEBBİS the number in
        ' brackets is dropped, the part after "/" becomes the duty, "Sözleşmeli" gives the
        ' SÖZLEŞMELİ kadro, and the deputy head is left out.
        Dim beklenen As New Dictionary(Of String(), String()) From {
            {{"eokul", "Frm103aciklama", "RBtneOkul"},
             {"7|SEVGİ AYDIN|Öğretmen|KADROLU|FİZİK", "101|MEHMET ÖZTÜRK|Öğretmen|KADROLU|MATEMATİK"}},
            {{"mebbis", "Frm103AciklamaMebbis", "RBtnMebbis"},
             {"7|SEVGİ AYDIN|Öğretmen|KADROLU|FİZİK", "101|AHMET KOÇ|Matematik|KADROLU|Matematik", "102|ZEYNEP ARSLAN|Sözleşmeli Öğretmen|SÖZLEŞMELİ|Fizik"}}}

        For Each b In beklenen
            Temizle("Ögretmenler")
            Ekle("Ögretmenler", "kod", "7", "adsoyad", "SEVGİ AYDIN", "görev", "Öğretmen", "kadro", "KADROLU", "branş", "FİZİK")
            Dim f As New Frm103ExcelögretmenAl
            f.Show()
            Cevaplar.Enqueue(dosya)
            f.BtnExAc.PerformClick()
            f.List1.SelectedItem = b.Key(0)
            CType(f.Controls.Find(b.Key(2), True)(0), RadioButton).Checked = True
            Assert.Equal(b.Key(1), AçılanForm(f.BtnAciklama))
            f.BtnGöster.PerformClick()
            f.BtnDataAktar.PerformClick()
            Assert.False(f.Visible, b.Key(0))
            Assert.Equal(b.Value, Satırlar("select * from Ögretmenler").Select(Function(d) String.Join("|", d("kod"), d("adsoyad"), d("görev"), d("kadro"), d("branş"))))
        Next
    End Sub

    <Fact>
    Public Sub UcretOnayi_ExcelAktar_BaslikVeOgretmenGorevleriniKaydeder()
        Temizle("kurum", "kurumamirleri", "Ögretmenler", "ÖgretmenGörevleri")
        Ekle("kurum", "resmibaslık", Başlık, "ögretimyılı", "2024-2025", "Dönem", "HAZİRAN", "sınavadı", SınavAdı)
        Ekle("kurumamirleri", "ilçe", "KADIKÖY", "ekderssaati", "2")
        Ekle("Ögretmenler", "kod", "101", "adsoyad", "ALİ VELİ", "branş", "MATEMATİK")
        Ekle("Ögretmenler", "kod", "102", "adsoyad", "AYŞE GÜL", "branş", "FİZİK")
        Ekle("Ögretmenler", "kod", "103", "adsoyad", "GÖREVSİZ", "branş", "KİMYA")
        ' ALİ VELİ has three rows but only two distinct exams, and the list shows 2 duties; with
        ' ekderssaati 2 that is 2 × 2 = 4 hours, and AYŞE's one duty gives 2.
        For Each g In {"101|ALİ VELİ|1", "101|ALİ VELİ|2", "101|ALİ VELİ|2", "102|AYŞE GÜL|1"}
            Ekle("ÖgretmenGörevleri", "kod", g.Split("|"c)(0), "adsoyad", g.Split("|"c)(1), "sınavkodu", g.Split("|"c)(2))
        Next
        Dim dosya As String = Application.StartupPath & "\" & "Ücretonayi.xls"
        ' Removed first, so no overwrite question is asked; File.Delete does not throw when the
        ' file is absent.
        File.Delete(dosya)
        Dim f As New Frm305ÜcretOnayi
        f.Show()
        f.ExcelAktar1()
        f.Close()

        Dim s = Oku(dosya)
        Assert.Equal(Başlık, Hücreler(s, 1, 1))
        Assert.Equal("Sayı: 125.01/ ", Hücreler(s, 5, 1))
        ' The year in the subject comes from Now.Year, not from ögretimyılı.
        Assert.Equal("Konu: HAZİRAN-" & Now.Year & " Dönemi SORUMLULUK SINAVLARI ÜCRET ONAYI", Hücreler(s, 6, 1))
        Assert.Equal("KADIKÖY İLÇE MİLLİ EĞİTİM MÜDÜRLÜĞÜNE", Hücreler(s, 8, 1))
        Assert.Equal("PERSONEL LİSTESİ", Hücreler(s, 29, 1))
        Assert.Equal("SIRA|KODU|ADI SOYADI|BRANŞI|GÖREV SAYISI|GÖREV SAAT SAYISI", Hücreler(s, 30, 6))
        Assert.Equal("1|101|ALİ VELİ|MATEMATİK|2|4", Hücreler(s, 31, 6))
        Assert.Equal("2|102|AYŞE GÜL|FİZİK|1|2", Hücreler(s, 32, 6))
        ' Row 33 is empty: GÖREVSİZ has no duty rows and is not listed.
        Assert.Equal("", Hücreler(s, 33, 6).Replace("|", ""))
    End Sub

    <Fact>
    Public Sub OgrenciTopluProgram_ExcelDisaAktar_BaslikVeProgramiKaydeder()
        Temizle("kurum", "Ögrenciler", "Tarihler")
        Ekle("kurum", "resmibaslık", Başlık, "ögretimyılı", "2024-2025", "Dönem", "HAZİRAN", "sınavadı", SınavAdı)
        ' Each date becomes a column after SINIFI, with its time in the row below the header.
        Ekle("Tarihler", "kod", "1", "tarih", "10.06.2025", "gün", "SALI", "saat", "09:00")
        Ekle("Tarihler", "kod", "2", "tarih", "11.06.2025", "gün", "ÇARŞAMBA", "saat", "10:30")
        Ekle("Ögrenciler", "sınıf", "10-A", "okulno", "1201", "adsoyad", "DENİZ ŞAHİN", "seviye", "10", "ders", "MATEMATİK",
             "sınavtürü", "YAZILI", "sınavtarihi", "11.06.2025", "sınavgünü", "ÇARŞAMBA", "sınavsaati", "10:30")
        Dim dosya = IO.Path.Combine(Application.StartupPath, "DisaAktarma.xls")
        File.Delete(dosya)
        Dim f As New Frm205ÖgrenciSinavPrg
        f.Show()
        ' The title as the Excel button makes it behind its demo check.
        KurumBilgileriYükleme()
        DisaAktarma.Excel_Disa_Aktar(f.GridProgram, KurumBaşlık & vbCrLf & KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem &
                                     " DÖNEMİ " & KurumSınavAdı & vbCrLf & "ÖĞRENCİ SINAV TAKVİMİ")
        f.Close()

        Dim s = Oku(dosya)
        Assert.Equal(Replace(Başlık, vbCr, "") & vbLf & "2024-2025 ÖĞRETİM YILI HAZİRAN DÖNEMİ SORUMLULUK" & vbLf & "ÖĞRENCİ SINAV TAKVİMİ", Hücreler(s, 1, 1))
        Assert.Equal("|||||", Hücreler(s, 5, 6))
        Assert.Equal("SIRA NO|OKUL NO|ADI SOYADI|SINIFI|10.06.2025 SALI|11.06.2025 ÇARŞAMBA", Hücreler(s, 6, 6))
        Assert.Equal("||||09:00|10:30", Hücreler(s, 7, 6))
        ' The student's exam falls on the second date, so column 6 holds level-course with the
        ' exam type in brackets on a second line, and column 5 stays empty.
        Assert.Equal("1|1201|DENİZ ŞAHİN|10-A||10-MATEMATİK" & vbLf & "[YAZILI]", Hücreler(s, 8, 6))
    End Sub

    <Fact>
    Public Sub ExcelAktarmalari_VarOlanDosyaOnaylanmazsaDegismez()
        Temizle()
        Dim dosyalar = {Application.StartupPath & "\" & "Ücretonayi.xls", IO.Path.Combine(Application.StartupPath, "DisaAktarma.xls")}
        For Each d In dosyalar
            File.WriteAllText(d, "eski")
        Next
        ' The answer to the overwrite question; each export asks it and then reports the cancel,
        ' so two exports give four messages of two kinds.
        Cevaplar.Enqueue(DialogResult.No)
        Dim f As New Frm305ÜcretOnayi
        f.Show()
        f.ExcelAktar1()
        f.Close()
        Cevaplar.Enqueue(DialogResult.No)
        DisaAktarma.Excel_Disa_Aktar(New DataGridView, "BAŞLIK")
        For Each d In dosyalar
            Assert.Equal("eski", File.ReadAllText(d))
        Next
        Assert.Equal({"Aynı isimde bir dosya var. DEĞİŞTİRİLSİN Mİ?", "İşlem iptal edildi."}, Mesajlar.Distinct())
        Assert.Equal(4, Mesajlar.Count)
    End Sub

    ''' <summary>Clicks the button and gives the type name of the modal form it opened, which is closed.</summary>
    Private Shared Function AçılanForm(düğme As Button) As String
        Açılanlar.Clear()
        HepsiniKapat = True
        Try
            düğme.PerformClick()
        Finally
            HepsiniKapat = False
        End Try
        ' Single throws unless exactly one form was opened by the click.
        Return Açılanlar.Single()
    End Function

    ''' <summary>
    ''' Adds a sheet. Each row is its cells from column A joined with "|"; an empty one leaves the cell
    ''' empty, and one of digits only is a number, as in the downloaded lists.
    ''' </summary>
    Private Shared Sub Sayfa(k As IWorkbook, ad As String, ParamArray satırlar As String())
        Dim s = k.CreateSheet(ad)
        For r = 0 To satırlar.Length - 1
            Dim hücreler = satırlar(r).Split("|"c)
            For c = 0 To hücreler.Length - 1
                If hücreler(c) = "" Then Continue For
                ' A row is made only for a non-empty cell, so a row of only empty texts is missing
                ' from the sheet, which gives the blank rows the lists have.
                Dim h = If(s.GetRow(r), s.CreateRow(r)).CreateCell(c)
                Dim n As Double
                ' NumberStyles.None lets only plain digits parse: "1001" is stored as the number
                ' 1001, while "10-A", "9. Sınıf" and "ELEKTRİK 11" stay text.
                If Double.TryParse(hücreler(c), Globalization.NumberStyles.None, Nothing, n) Then h.SetCellValue(n) Else h.SetCellValue(hücreler(c))
            Next
        Next
    End Sub

    Private Shared Function Kaydet(k As IWorkbook, ad As String) As String
        ' A fixed name in the temp folder; FileMode.Create replaces the file from an earlier run.
        Dim yol = Path.Combine(Path.GetTempPath(), "ExcelTest_" & ad)
        Using f As New FileStream(yol, FileMode.Create)
            k.Write(f)
        End Using
        Return yol
    End Function

    Private Shared Function Oku(dosya As String) As ISheet
        Using f As New FileStream(dosya, FileMode.Open, FileAccess.Read)
            ' WorkbookFactory tells .xls from .xlsx by the content; only the first sheet is read.
            Return WorkbookFactory.Create(f).GetSheetAt(0)
        End Using
    End Function

    ''' <summary>The texts of the first n cells of row r (from 1), joined with "|"; numbers as written.</summary>
    Private Shared Function Hücreler(s As ISheet, r As Integer, n As Integer) As String
        Dim l As New List(Of String)
        For c = 0 To n - 1
            ' Rows are counted from 1 here but from 0 in the sheet; a missing row or cell gives an
            ' empty text, so a short row still yields n parts.
            Dim h = s.GetRow(r - 1)?.GetCell(c)
            ' A number is shown with ToString, so 101 reads "101" and matches the text the checks
            ' use.
            l.Add(If(h Is Nothing, "", If(h.CellType = CellType.Numeric, h.NumericCellValue.ToString(), h.StringCellValue)))
        Next
        Return String.Join("|", l)
    End Function

End Class
