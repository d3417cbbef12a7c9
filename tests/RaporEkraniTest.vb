Imports System.Reflection
Imports lorvabex

''' <summary>
''' The report screens of the RAPORLAR group: the grids they show after Load, and the PDFs the four
''' new screens write from behind the demo check (the watermarked MERLİFdemorapor.pdf).
''' </summary>
Public Class RaporEkraniTest

    ''' <summary>
    ''' The level-and-course label for the mathematics exam, as the duty, distribution and student
    ''' grids build it: level "9", a dash, then the course name.
    ''' </summary>
    Private Const Mat As String = "9-MATEMATİK"

    ''' <summary>
    ''' Three sessions stored out of date order (09.07 first; 13:00 before 09:00), an exam in each, three
    ''' teachers (ZEYNEP without duties), two students, the institution and a duty vice-principal.
    ''' </summary>
    Private Sub Veri()
        ' Temizle empties and remakes every table Veri writes, and clears the queued answers and
        ' the seen messages, so row counts and row orders asserted later cannot pick up rows or
        ' messages from an earlier test.
        Temizle("kurum", "kurumamirleri", "Ögrenciler", "Ögretmenler", "ÖgretmenGörevleri", "Tarihler", "SınavProgramı",
                "MüdürYardımcıları", "programaçıklama")
        ' This row feeds the heading and the year, term and exam-name line that PdfDemoVeİçerir
        ' expects in every PDF; changing any of these values breaks those checks in all four PDF
        ' tests.
        Ekle("kurum", "okuladı", "DENEME LİSESİ", "müdür", "ALİ VELİ", "resmibaslık", "T.C. DENEME KAYMAKAMLIĞI",
             "ögretimyılı", "2025-2026", "Dönem", "ŞUBAT", "sınavadı", "SORUMLULUK")
        ' ekderssaati 3 is the hour factor behind the pay approval grid: a teacher with 2 duties
        ' shows 6 hours and one with 3 duties shows 9.
        Ekle("kurumamirleri", "ilçe", "DENEME", "ekderssaati", "3")
        ' Session code 1 is stored first but has the latest date, so a grid that kept stored order
        ' would fail the row-order checks, which expect it last.
        Ekle("Tarihler", "kod", "1", "tarih", "09.07.2024", "gün", "SALI", "saat", "09:00")
        ' On 17.06.2024 the 13:00 session is stored before the 09:00 one, while the grids expect
        ' 09:00 first, so the order must come from the time and not from the code or stored order.
        Ekle("Tarihler", "kod", "2", "tarih", "17.06.2024", "gün", "PAZARTESİ", "saat", "13:00")
        Ekle("Tarihler", "kod", "3", "tarih", "17.06.2024", "gün", "PAZARTESİ", "saat", "09:00")
        ' One exam per session. The fourth argument is the student count that the calendar shows
        ' in its eighth column (2 for mathematics, 1 for the others), and the fifth is the exam
        ' code that duties and students point to.
        Sınav("KİMYA", "11", "UYGULAMALI", "1", "3", "09.07.2024", "SALI", "09:00", "A SALONU")
        Sınav("FİZİK", "10", "YAZILI", "1", "2", "17.06.2024", "PAZARTESİ", "13:00", "B SALONU")
        Sınav("MATEMATİK", "9", "YAZILI", "2", "1", "17.06.2024", "PAZARTESİ", "09:00", "A SALONU")
        ' The third teacher gets no duty rows, so the count grids show zeros and the distribution
        ' grid shows empty session cells for that teacher.
        Ekle("Ögretmenler", "kod", "11", "adsoyad", "AYŞE KAYA", "branş", "MATEMATİK")
        Ekle("Ögretmenler", "kod", "12", "adsoyad", "MEHMET ÖZ", "branş", "FİZİK")
        Ekle("Ögretmenler", "kod", "13", "adsoyad", "ZEYNEP ŞAHİN", "branş", "KİMYA")
        ' The first teacher is commission member in mathematics and watcher in physics. The second
        ' is the reverse of that and also watches chemistry, which is the only duty on 09.07.2024.
        Görev("11", "AYŞE KAYA", "MATEMATİK", "9", "YAZILI", "1", "17.06.2024", "PAZARTESİ", "09:00", "KOMİSYON ÜYESİ")
        Görev("11", "AYŞE KAYA", "FİZİK", "10", "YAZILI", "2", "17.06.2024", "PAZARTESİ", "13:00", "GÖZCÜ")
        Görev("12", "MEHMET ÖZ", "FİZİK", "10", "YAZILI", "2", "17.06.2024", "PAZARTESİ", "13:00", "KOMİSYON ÜYESİ")
        Görev("12", "MEHMET ÖZ", "MATEMATİK", "9", "YAZILI", "1", "17.06.2024", "PAZARTESİ", "09:00", "GÖZCÜ")
        Görev("12", "MEHMET ÖZ", "KİMYA", "11", "UYGULAMALI", "3", "09.07.2024", "SALI", "09:00", "GÖZCÜ")
        Öğrenci("9-A", "101", "ALİ YILMAZ", "9", "MATEMATİK", "YAZILI", "1", "17.06.2024", "PAZARTESİ", "09:00")
        Öğrenci("9-A", "101", "ALİ YILMAZ", "11", "KİMYA", "UYGULAMALI", "3", "09.07.2024", "SALI", "09:00")
        Öğrenci("10-B", "205", "BUSE DEMİR", "10", "FİZİK", "YAZILI", "2", "17.06.2024", "PAZARTESİ", "13:00")
        Öğrenci("10-B", "205", "BUSE DEMİR", "9", "MATEMATİK", "YAZILI", "1", "17.06.2024", "PAZARTESİ", "09:00")
        ' The duty vice-principal is set only for 17.06.2024, so the signature circular adds that
        ' row only when that date is picked.
        Ekle("MüdürYardımcıları", "sınavtarihi", "17.06.2024", "sınavgünü", "PAZARTESİ", "nöbetci", "HASAN ÇELİK")
    End Sub

    ''' <summary>
    ''' Writes one SınavProgramı row through Ekle, which takes each even-indexed argument as a field
    ''' name and the one after it as that field's value.
    ''' </summary>
    Private Sub Sınav(ders$, seviye$, tür$, sayı$, kod$, tarih$, gün$, saat$, salon$)
        Ekle("SınavProgramı", "dersadı", ders, "dersseviye", seviye, "sınavtürü", tür, "ögrencisayısı", sayı, "sınavkodu", kod,
             "sınavtarihi", tarih, "sınavgünü", gün, "sınavsaati", saat, "sınavsalonu", salon)
    End Sub

    ''' <summary>
    ''' Writes one ÖgretmenGörevleri row. Code and name are stored together, so a teacher is told
    ''' apart by both, and a same-named teacher with another code is someone else.
    ''' </summary>
    Private Sub Görev(kod$, ad$, ders$, seviye$, tür$, sınavkodu$, tarih$, gün$, saat$, görevadı$)
        Ekle("ÖgretmenGörevleri", "kod", kod, "adsoyad", ad, "dersadı", ders, "dersseviye", seviye, "sınavtürü", tür,
             "sınavkodu", sınavkodu, "sınavtarihi", tarih, "sınavgünü", gün, "sınavsaati", saat, "görevadı", görevadı)
    End Sub

    ''' <summary>
    ''' Writes one Ögrenciler row per student per exam, so a student with two exams is two rows;
    ''' sınavadı is fixed to SORUMLULUK, the exam name in the kurum row.
    ''' </summary>
    Private Sub Öğrenci(sınıf$, no$, ad$, seviye$, ders$, tür$, kod$, tarih$, gün$, saat$)
        Ekle("Ögrenciler", "sınıf", sınıf, "okulno", no, "adsoyad", ad, "seviye", seviye, "ders", ders, "sınavtürü", tür,
             "sınavadı", "SORUMLULUK", "sınavkodu", kod, "sınavtarihi", tarih, "sınavgünü", gün, "sınavsaati", saat)
    End Sub

    ''' <summary>The cells of a grid row joined with "|", line breaks shown as "/".</summary>
    Private Function Satır(g As DataGridView, i As Integer, Optional ilk As Integer = 0, Optional son As Integer = -1) As String
        ' The default son of -1 means "to the last column": Satır(g, i) joins the whole row, and
        ' Satır(g, i, 2) joins from column 2 to the end.
        If son < 0 Then son = g.ColumnCount - 1
        ' Concatenating with "" turns a Nothing cell into an empty string. Range(ilk, son - ilk +
        ' 1) covers ilk through son, for example 0 to 10 gives 11 cells. A two-line cell becomes
        ' "GÖZCÜ/9-MATEMATİK".
        Return String.Join("|", Enumerable.Range(ilk, son - ilk + 1).Select(Function(c) (g.Rows(i).Cells(c).Value & "").Replace(vbCrLf, "/")))
    End Function

    ''' <summary>A click on a grid cell, as the mouse gives it (the SEÇ column of a ReadOnly grid is ticked this way).</summary>
    Private Sub Tıkla(g As DataGridView, sütun As Integer, satır As Integer)
        ' OnCellClick is protected, so it is reached through reflection. The event arguments take
        ' the column first and the row second, and the grid's own CellClick handling runs as it
        ' would for a mouse click.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(sütun, satır)})
    End Sub

    ''' <summary>The demo PDF, removed so a test sees only the file its builder writes.</summary>
    Private Function DemoRapor() As String
        ' In demo every builder writes this one fixed name in the program's start folder, so each
        ' report overwrites the one before it.
        Dim yol = Path.Combine(Application.StartupPath, "MERLİFdemorapor.pdf")
        ' Deleting the file first means a file found afterwards can only have come from the
        ' builder this test runs.
        If File.Exists(yol) Then File.Delete(yol)
        Return yol
    End Function

    ''' <summary>The text of each page of a PDF, read with pdftotext (poppler-utils).</summary>
    Private Function Sayfalar(yol As String) As String()
        ' The path is quoted so spaces survive, backslashes are turned to slashes, and the
        ' trailing "-" sends the text to standard output. UTF-8 decoding keeps Turkish letters
        ' comparable with the expected strings.
        Dim bilgi As New ProcessStartInfo("pdftotext", """" & yol.Replace("\", "/") & """ -") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using p = Process.Start(bilgi)
            ' All output is read before WaitForExit; waiting first could stall once the pipe
            ' fills, because the child blocks on a full buffer.
            Dim metin = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            ' pdftotext ends every page with a form feed (character 12). Trimming the trailing
            ' ones before splitting stops an empty last element, so two pages give an array of
            ' exactly two.
            Return metin.TrimEnd(ChrW(12)).Split(ChrW(12))
        End Using
    End Function

    ''' <summary>
    ''' Normalising the separators lets the returned path and the expected demo path compare equal
    ''' whichever slash each uses. The fixed strings below are always checked, and yazılar adds the
    ''' report-specific ones.
    ''' </summary>
    Private Sub PdfDemoVeİçerir(yol As String, beklenen As String, ParamArray yazılar As String())
        Assert.Equal(beklenen.Replace("\", "/"), yol.Replace("\", "/"))
        Assert.True(File.Exists(yol), yol)
        Dim metin = String.Join(vbLf, Sayfalar(yol))
        ' Both fixed strings come from the kurum row in Veri: the heading, then year, term and
        ' exam name joined with ÖĞRETİM YILI and DÖNEMİ.
        For Each y In {"T.C. DENEME KAYMAKAMLIĞI", "2025-2026 ÖĞRETİM YILI ŞUBAT DÖNEMİ SORUMLULUK SINAVLARI"}.Concat(yazılar)
            Assert.Contains(y, metin)
        Next
    End Sub

    <Fact>
    Public Sub SinavTakvimi_SinavlariTarihSirasiylaGorevlileriyleGosterir_PdfdeYazar()
        ' Show runs Load, which fills the grid, so the form must be shown before the grid is read.
        Veri()
        Dim f As New Frm201SinavProgrami
        f.Show()
        Dim g = f.GridProgram
        Assert.Equal(3, g.Rows.Count)
        ' Columns 0 to 10 hold the running number, date, day, time, course, level, type, student
        ' count, commission member, watcher and salon. The 09:00 session comes first although it
        ' was stored third.
        Assert.Equal("1|17.06.2024|PAZARTESİ|09:00|MATEMATİK|9|YAZILI|2|AYŞE KAYA|MEHMET ÖZ|A SALONU", Satır(g, 0, 0, 10))
        Assert.Equal("2|17.06.2024|PAZARTESİ|13:00|FİZİK|10|YAZILI|1|MEHMET ÖZ|AYŞE KAYA|B SALONU", Satır(g, 1, 0, 10))
        ' Chemistry has no commission duty, so column 8 is empty while the watcher column still
        ' shows the second teacher.
        Assert.Equal("3|09.07.2024|SALI|09:00|KİMYA|11|UYGULAMALI|1||MEHMET ÖZ|A SALONU", Satır(g, 2, 0, 10))
        Assert.True(f.BtnYazdir.Enabled)

        Dim yol = DemoRapor()
        ' PDFOlustur returns the path it wrote, and this path must equal the demo file, which
        ' shows that the demo branch chose the output name.
        PdfDemoVeİçerir(f.PDFOlustur(), yol, "SINAV TAKVİMİ", "MATEMATİK", "FİZİK", "KİMYA", "AYŞE KAYA", "MEHMET ÖZ", "B SALONU", "09.07.2024")
        f.Close()
    End Sub

    <Fact>
    Public Sub OgretmenElProgrami_GorevleriGosterir_PdfSecilenHerOgretmeneBirSayfa()
        Veri()
        Dim f As New Frm302ÖgretmenElPrg
        f.Show()
        Dim ö = f.GridÖgretmen
        ' The second column is the SEÇ checkbox, whose unticked value reads "False"; Replace
        ' empties it so the expected rows stay short. The last column is each teacher's duty
        ' count, 0 for the third teacher.
        Assert.Equal({"1||11|AYŞE KAYA|MATEMATİK|2", "2||12|MEHMET ÖZ|FİZİK|3", "3||13|ZEYNEP ŞAHİN|KİMYA|0"},
                     Enumerable.Range(0, ö.Rows.Count).Select(Function(i) Satır(ö, i).Replace("False", "")))
        ' The first teacher's duties, in time order.
        Assert.Equal(2, f.GridGörevler.Rows.Count)
        ' After Load the first teacher is shown, with that teacher's duties sorted by date and
        ' time.
        Assert.Equal("1|17.06.2024|PAZARTESİ|09:00|9|MATEMATİK|YAZILI|KOMİSYON ÜYESİ", Satır(f.GridGörevler, 0, 0, 7))
        Assert.Equal("2|17.06.2024|PAZARTESİ|13:00|10|FİZİK|YAZILI|GÖZCÜ", Satır(f.GridGörevler, 1, 0, 7))
        ' No teacher is ticked yet, so printing stays disabled.
        Assert.False(f.BtnYazdir.Enabled)

        ' Clicking column 2 of the second row chooses that teacher without ticking SEÇ; that
        ' teacher's three duties show, and chemistry on 09.07 comes last.
        Tıkla(ö, 2, 1)
        Assert.Equal("3|09.07.2024|SALI|09:00|11|KİMYA|UYGULAMALI|GÖZCÜ", Satır(f.GridGörevler, 2, 0, 7))
        ' Column 1 is SEÇ; ticking the first and third teachers is what enables the print button.
        Tıkla(ö, 1, 0)
        Tıkla(ö, 1, 2)
        Assert.True(f.BtnYazdir.Enabled)

        Dim yol = DemoRapor()
        PdfDemoVeİçerir(f.PDFOlustur(), yol, "ÖĞRETMEN GÖREV PROGRAMI")
        Dim s = Sayfalar(yol)
        ' Each ticked teacher gets one page: two ticks give two pages. The second teacher was only
        ' viewed, never ticked, so that name appears on no page.
        Assert.Equal(2, s.Length)
        Assert.Contains("AYŞE KAYA", s(0))
        Assert.Contains("KOMİSYON ÜYESİ", s(0))
        Assert.Contains("FİZİK", s(0))
        Assert.Contains("ZEYNEP ŞAHİN", s(1))
        ' The third teacher has no duties, so that page has no duty names.
        Assert.DoesNotContain("GÖZCÜ", s(1))
        Assert.DoesNotContain("MEHMET ÖZ", String.Join("", s))
        f.Close()
    End Sub

    <Fact>
    Public Sub GorevSayilari_UyeGozcuVeToplamiSayar_PdfdeYazar()
        Veri()
        Dim f As New Frm303GörevSayilari
        f.Show()
        Dim g = f.GridÖgretmen
        ' The columns are running number, code, name, branch, commission count, watcher count and
        ' total. For example the second teacher has 1 + 2 = 3, and the third has all zeros.
        Assert.Equal({"1|11|AYŞE KAYA|MATEMATİK|1|1|2", "2|12|MEHMET ÖZ|FİZİK|1|2|3", "3|13|ZEYNEP ŞAHİN|KİMYA|0|0|0"},
                     Enumerable.Range(0, g.Rows.Count).Select(Function(i) Satır(g, i)))

        Dim yol = DemoRapor()
        PdfDemoVeİçerir(f.PDFOlustur(), yol, "ÖĞRETMEN GÖREV SAYILARI", "AYŞE KAYA", "MEHMET ÖZ", "ZEYNEP ŞAHİN")
        f.Close()
    End Sub

    <Fact>
    Public Sub GorevDagilimi_OgretmenleriOturumlaraGoreGosterir_PdfdeYazar()
        Veri()
        Dim f As New Frm304GörevDagilimi
        f.Show()
        Dim g = f.GridProgram
        ' Two header rows plus one row per teacher give 2 + 3 = 5 rows; four fixed columns plus
        ' one column per session give 7.
        Assert.Equal(5, g.Rows.Count)
        Assert.Equal(7, g.ColumnCount)
        ' Row 0 carries each session's date and day, in date-then-time order, so 17.06.2024
        ' appears twice, once for each of its times.
        Assert.Equal("SIRA NO|KODU|ADI SOYADI|BRANŞI|17.06.2024 PAZARTESİ|17.06.2024 PAZARTESİ|09.07.2024 SALI", Satır(g, 0))
        Assert.Equal("||||09:00|13:00|09:00", Satır(g, 1))
        ' Each cell is the duty above the level-course, and Satır shows the line break as "/". The
        ' first teacher has nothing on 09.07, so the last cell is empty.
        Assert.Equal("1|11|AYŞE KAYA|MATEMATİK|KOMİSYON ÜYESİ/" & Mat & "|GÖZCÜ/10-FİZİK|", Satır(g, 2))
        Assert.Equal("2|12|MEHMET ÖZ|FİZİK|GÖZCÜ/" & Mat & "|KOMİSYON ÜYESİ/10-FİZİK|GÖZCÜ/11-KİMYA", Satır(g, 3))
        Assert.Equal("3|13|ZEYNEP ŞAHİN|KİMYA|||", Satır(g, 4))

        Dim yol = DemoRapor()
        PdfDemoVeİçerir(f.PDFOlustur(), yol, "ÖĞRETMEN GÖREV DAĞILIMI", "17.06.2024 PAZARTESİ", "09.07.2024 SALI", "MEHMET ÖZ", "11-KİMYA", "ZEYNEP ŞAHİN")
        f.Close()
    End Sub

    ''' <summary>
    ''' Duty counts go by distinct exam code of one teacher (code and name): a second row of the same
    ''' exam counts once, and a namesake with another code counts none of them. Two duties in one
    ''' session both show in the distribution, one under the other.
    ''' </summary>
    <Fact>
    Public Sub Gorevler_BirSinavinIkiSatiriBirSayilir_AdasKarismaz_AyniOturumdakiIkiGorevBirlikteYazilir()
        ' On top of Veri this adds a repeated duty row, a same-named teacher with code 14, and a
        ' biology exam in the 17.06 09:00 session, which the second teacher also watches.
        Veri()
        ' This is an exact copy of the first teacher's physics watcher row. Counting goes by
        ' distinct exam code, so it still counts once.
        Görev("11", "AYŞE KAYA", "FİZİK", "10", "YAZILI", "2", "17.06.2024", "PAZARTESİ", "13:00", "GÖZCÜ")
        Ekle("Ögretmenler", "kod", "14", "adsoyad", "AYŞE KAYA", "branş", "TARİH")
        ' Biology shares the mathematics session, so the second teacher's watcher count goes from
        ' 2 to 3 and the total from 3 to 4.
        Sınav("BİYOLOJİ", "9", "YAZILI", "1", "4", "17.06.2024", "PAZARTESİ", "09:00", "B SALONU")
        Görev("12", "MEHMET ÖZ", "BİYOLOJİ", "9", "YAZILI", "4", "17.06.2024", "PAZARTESİ", "09:00", "GÖZCÜ")

        Dim f3 As New Frm303GörevSayilari
        f3.Show()
        Assert.Equal("AYŞE KAYA|MATEMATİK|1|1|2", Satır(f3.GridÖgretmen, 0, 2))
        Assert.Equal("MEHMET ÖZ|FİZİK|1|3|4", Satır(f3.GridÖgretmen, 1, 2))
        ' Row 3, read from column 1, is the added same-named teacher: code 14 and no duties,
        ' because duties are matched on code as well as name.
        Assert.Equal("14|AYŞE KAYA|TARİH|0|0|0", Satır(f3.GridÖgretmen, 3, 1))
        f3.Close()

        Dim f2 As New Frm302ÖgretmenElPrg
        f2.Show()
        ' Column 5 of the teacher program grid is the duty count. It stays 2 for the first teacher
        ' despite the copied row, and is 0 for the same-named teacher.
        Assert.Equal("2", f2.GridÖgretmen.Rows(0).Cells(5).Value & "")
        Assert.Equal("0", f2.GridÖgretmen.Rows(3).Cells(5).Value & "")
        f2.Close()

        Dim f4 As New Frm304GörevDagilimi
        f4.Show()
        ' Row 3 is the second teacher, because two header rows come first, and column 4 is the
        ' 17.06 09:00 session. The two watcher duties there are stacked, mathematics above
        ' biology.
        Assert.Equal("GÖZCÜ/" & Mat & "/GÖZCÜ/9-BİYOLOJİ", Satır(f4.GridProgram, 3, 4, 4))
        f4.Close()
    End Sub

    ''' <summary>In demo every new report's print button stops at the check and writes no file.</summary>
    <Fact>
    Public Sub YeniRaporlar_DemodaYazdirDurur_DosyaYazilmaz()
        Veri()
        ' These are the four screens whose print buttons sit behind the demo check; each is shown,
        ' clicked and closed in turn.
        Dim formlar As Form() = {New Frm201SinavProgrami, New Frm302ÖgretmenElPrg, New Frm303GörevSayilari, New Frm304GörevDagilimi}
        For Each f In formlar
            f.Show()
            ' That form's print stays disabled until a teacher is ticked, so its checkbox is
            ' ticked first so the click has a selection to act on.
            If TypeOf f Is Frm302ÖgretmenElPrg Then CType(f, Frm302ÖgretmenElPrg).CboxÖgretmen.Checked = True
            Dim yol = DemoRapor()
            ' Every PDF in the folder is counted, so a file written under some other name is
            ' caught too, not only the demo file.
            Dim dosyalar = Directory.GetFiles(Application.StartupPath, "*.pdf").Length
            ' Clearing first makes the message that follows the only entry, so the exact list
            ' comparison below is meaningful.
            Mesajlar.Clear()
            ' Find with True searches nested containers, which finds the button on any of the four
            ' form types without casting to each one.
            CType(f.Controls.Find("BtnYazdir", True)(0), Button).PerformClick()
            ' The driver's timer records every message box text; the demo notice must be the only
            ' one.
            Assert.Equal({"Demo kullanımda raporları kullanamazsınız."}, Mesajlar)
            Assert.False(File.Exists(yol))
            Assert.Equal(dosyalar, Directory.GetFiles(Application.StartupPath, "*.pdf").Length)
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub OgrenciTopluProgram_OgrencileriOturumlaraGoreGosterir()
        Veri()
        ' School numbers with leading zeros or letters are read by their value, as the grid shows them.
        Öğrenci("11-C", "0303", "CAN ÖZ", "11", "KİMYA", "UYGULAMALI", "3", "09.07.2024", "SALI", "09:00")
        Öğrenci("11-C", "404A", "DENİZ AK", "10", "FİZİK", "YAZILI", "2", "17.06.2024", "PAZARTESİ", "13:00")
        Dim f As New Frm205ÖgrenciSinavPrg
        f.Show()
        Dim g = f.GridProgram
        ' The added students come last, with running numbers 3 and 4. A student's cell sits under
        ' the column of that exam's session, for example chemistry under 09.07.
        Assert.Equal("3|303|CAN ÖZ|11-C|||11-KİMYA/[UYGULAMALI]", Satır(g, 4))
        Assert.Equal("4|404|DENİZ AK|11-C||10-FİZİK/[YAZILI]|", Satır(g, 5))
        ' Two header rows plus four students give 6.
        Assert.Equal(6, g.Rows.Count)
        Assert.Equal("SIRA NO|OKUL NO|ADI SOYADI|SINIFI|17.06.2024 PAZARTESİ|17.06.2024 PAZARTESİ|09.07.2024 SALI", Satır(g, 0))
        Assert.Equal("||||09:00|13:00|09:00", Satır(g, 1))
        Assert.Equal("1|101|ALİ YILMAZ|9-A|" & Mat & "/[YAZILI]||11-KİMYA/[UYGULAMALI]", Satır(g, 2))
        Assert.Equal("2|205|BUSE DEMİR|10-B|" & Mat & "/[YAZILI]|10-FİZİK/[YAZILI]|", Satır(g, 3))
        f.Close()
    End Sub

    <Fact>
    Public Sub OgrenciElProgrami_OgrencilerVeSinavlariGorunur_AciklamaSatiriKaydedilipGeriGelir()
        Veri()
        Dim f As New Frm206ÖgrenciElPrg
        f.Show()
        Dim ö = f.GridÖgrenci
        ' Each student appears once, although each has two exam rows.
        Assert.Equal(2, ö.Rows.Count)
        ' Column 1 is skipped in the comparison; columns 2 to 5 are class, school number, name and
        ' exam count. The 10-B student is listed first.
        Assert.Equal("1|10-B|205|BUSE DEMİR|2", Satır(ö, 0, 0, 0) & "|" & Satır(ö, 0, 2, 5))
        Assert.Equal("2|9-A|101|ALİ YILMAZ|2", Satır(ö, 1, 0, 0) & "|" & Satır(ö, 1, 2, 5))
        ' The first listed student's exams are shown in date and time order, with the exam name
        ' and the salon from SınavProgramı.
        Assert.Equal("1|17.06.2024|PAZARTESİ|09:00|9|MATEMATİK|YAZILI|SORUMLULUK|A SALONU", Satır(f.GridDersler, 0, 0, 8))
        Assert.Equal("2|17.06.2024|PAZARTESİ|13:00|10|FİZİK|YAZILI|SORUMLULUK|B SALONU", Satır(f.GridDersler, 1, 0, 8))

        ' Delete with no note row asks nothing and removes nothing.
        f.BtnSatırSil.PerformClick()
        ' No message box opened.
        Assert.Empty(Mesajlar)
        ' Adding a row leaves a cell of it current, so the note can be written straight into
        ' CurrentCell.
        f.BtnSatırEkle.PerformClick()
        f.GridAciklama.CurrentCell.Value = "Sınava kimlik ile geliniz."
        ' Saving writes the notes to programaçıklama and confirms with a message box.
        f.BtnAciklamaKaydet.PerformClick()
        Assert.Contains("Açıklamalar kaydedildi.", Mesajlar)
        f.Close()

        ' School numbers with leading zeros or letters: the first listed student's exams are found, not
        ' those of a namesake with another number.
        Öğrenci("0-C", "0303", "CAN ÖZ", "11", "KİMYA", "UYGULAMALI", "3", "09.07.2024", "SALI", "09:00")
        Öğrenci("0-D", "404A", "CAN ÖZ", "10", "FİZİK", "YAZILI", "2", "17.06.2024", "PAZARTESİ", "13:00")
        Dim f2 As New Frm206ÖgrenciElPrg
        f2.Show()
        ' Reopening the form reloads the saved note, which shows that it was stored in the table
        ' and not kept only in the first form.
        Assert.Equal(1, f2.GridAciklama.Rows.Count)
        Assert.Equal("1|Sınava kimlik ile geliniz.", Satır(f2.GridAciklama, 0))
        Assert.Equal(4, f2.GridÖgrenci.Rows.Count)
        ' Class 0-C is listed first, and its school number 0303 shows as 303.
        Assert.Equal("1|0-C|303|CAN ÖZ|1", Satır(f2.GridÖgrenci, 0, 0, 0) & "|" & Satır(f2.GridÖgrenci, 0, 2, 5))
        Assert.Equal("1|09.07.2024|SALI|09:00|11|KİMYA|UYGULAMALI|SORUMLULUK|A SALONU", Satır(f2.GridDersler, 0, 0, 8))
        ' Only the chemistry exam belongs to this student; the same-named student numbered 404A
        ' keeps the physics exam.
        Assert.Equal(1, f2.GridDersler.Rows.Count)
        f2.Close()
    End Sub

    <Fact>
    Public Sub OgretmenImzaSirkusu_SecilenTarihinGorevlerineNobetciyiEkler()
        Veri()
        Dim f As New frm301imzasirküsü
        f.Show()
        ' Each session date is listed once, although 17.06.2024 has two sessions.
        Assert.Equal({"09.07.2024", "17.06.2024"}, f.ComboSınavTarihi.Items.Cast(Of Object).Select(Function(o) o & ""))
        ' Index 1 picks 17.06.2024, and the duty grid is refilled for that date.
        f.ComboSınavTarihi.SelectedIndex = 1
        Dim g = f.GridGörevler
        ' Rows are sorted by name and then by duty name, not by time. The vice-principal row sits
        ' among them by name, with empty course and time. The 09.07 chemistry duty is left out
        ' because it is on another date.
        Assert.Equal({"1|AYŞE KAYA|GÖZCÜ|10-FİZİK (YAZILI)|13:00|",
                      "2|AYŞE KAYA|KOMİSYON ÜYESİ|9-MATEMATİK (YAZILI)|09:00|",
                      "3|HASAN ÇELİK|NÖBETÇİ MÜDÜR YARDIMCISI|||",
                      "4|MEHMET ÖZ|GÖZCÜ|9-MATEMATİK (YAZILI)|09:00|",
                      "5|MEHMET ÖZ|KOMİSYON ÜYESİ|10-FİZİK (YAZILI)|13:00|"},
                     Enumerable.Range(0, g.Rows.Count).Select(Function(i) Satır(g, i)))
        f.Close()
    End Sub

    <Fact>
    Public Sub EkdersUcretOnayi_GorevliOgretmenleriSayiVeSaatleriyleGosterir()
        Veri()
        Dim f As New Frm305ÜcretOnayi
        f.Show()
        Dim g = f.GridÖgretmen
        ' Only teachers with duties are listed, so the third teacher is absent. The last column is
        ' the duty count times ekderssaati 3: 2 × 3 = 6 and 3 × 3 = 9.
        Assert.Equal({"1|11|AYŞE KAYA|MATEMATİK|2|6", "2|12|MEHMET ÖZ|FİZİK|3|9"},
                     Enumerable.Range(0, g.Rows.Count).Select(Function(i) Satır(g, i)))
        f.Close()
    End Sub

End Class
