Imports System.Text.RegularExpressions
Imports lorvabex

''' <summary>
''' The PDF reports. Each test makes its rows, calls the report's builder (behind the button's demo
''' check, so in demo it writes the watermarked MERLİFdemorapor.pdf), and reads the PDF's text.
''' </summary>
Public Class RaporTest

    ''' <summary>
    ''' In demo every builder writes this one name, so Yazdır can always read the latest report from
    ''' here.
    ''' </summary>
    Private ReadOnly DemoPdf As String = Path.Combine(Application.StartupPath, "MERLİFdemorapor.pdf")

    ''' <summary>The kurum row, officials, two students in two exams with their duties, dates and notes.</summary>
    Private Sub VeriKur()
        ' In demo every builder stamps img.jpg, which the build ships beside the program; under the
        ' test host the program's folder is the host's, so it is put there too.
        Dim resim = Path.Combine(Application.StartupPath, "img.jpg")
        ' CodeBase gives the test assembly's location as a URI, and LocalPath turns it into a file
        ' path. The copy happens only when the image is missing, because File.Copy without
        ' overwrite throws on an existing target.
        If Not File.Exists(resim) Then File.Copy(Path.Combine(Path.GetDirectoryName(New Uri(GetType(RaporTest).Assembly.CodeBase).LocalPath), "img.jpg"), resim)
        Temizle("kurum", "kurumamirleri", "Ögrenciler", "Ögretmenler", "ÖgretmenGörevleri", "Tarihler", "SınavProgramı",
                "MüdürYardımcıları", "programaçıklama")
        ' This row supplies the heading, school name, year, term, exam name, the principal and
        ' commission chair who sign the reports, and the staff name checked in the signature
        ' circular.
        Ekle("kurum", "resmibaslık", "KUMLUCA KAYMAKAMLIĞI", "okuladı", "ZEYTİNLİ LİSESİ", "ögretimyılı", "2023-2024",
             "Dönem", "HAZİRAN", "sınavadı", "SORUMLULUK", "müdür", "Mehmet Müdüroğlu", "kurumkombaşkanı", "Ayşe Başkanoğlu",
             "DüzenAdSoyad", "Derya Düzenoğlu")
        ' ekderssaati 2 turns each teacher's single duty into 2 hours on the pay approval, which
        ' is the "1 2" expected there.
        Ekle("kurumamirleri", "ilçe", "KUMLUCA", "imemüdürü", "İlhan Memoğlu", "kaymakam", "Kamil Kaymakoğlu", "ekderssaati", "2")
        ' The two students sit in different sessions with exam codes 1 and 2; the student calendar
        ' turns them into two date columns.
        Ekle("Ögrenciler", "sınıf", "9A", "okulno", "101", "adsoyad", "ALİ YILMAZ", "seviye", "9", "ders", "EDEBİYAT",
             "sınavtürü", "SÖZLÜ", "sınavadı", "SORUMLULUK", "sınavkodu", "1", "sınavtarihi", "03.06.2024",
             "sınavgünü", "PAZARTESİ", "sınavsaati", "09:00")
        Ekle("Ögrenciler", "sınıf", "10B", "okulno", "202", "adsoyad", "VELİ KAYA", "seviye", "10", "ders", "İNGİLİZCE",
             "sınavtürü", "DİNLEME-KONUŞMA", "sınavadı", "SORUMLULUK", "sınavkodu", "2", "sınavtarihi", "04.06.2024",
             "sınavgünü", "SALI", "sınavsaati", "10:00")
        Ekle("Tarihler", "kod", "1", "tarih", "03.06.2024", "gün", "PAZARTESİ", "saat", "09:00")
        Ekle("Tarihler", "kod", "2", "tarih", "04.06.2024", "gün", "SALI", "saat", "10:00")
        ' Only the literature exam has a program row, and it gives the salon that the student
        ' program prints.
        Ekle("SınavProgramı", "dersadı", "EDEBİYAT", "dersseviye", "9", "sınavtürü", "SÖZLÜ", "sınavsalonu", "KIRMIZISALON")
        Ekle("Ögretmenler", "kod", "7", "adsoyad", "Zeki Üyeoğlu", "branş", "EDEBİYAT")
        Ekle("Ögretmenler", "kod", "8", "adsoyad", "Gül Gözcüoğlu", "branş", "İNGİLİZCE")
        ' Both duties are on exam 1, so each teacher counts one duty; the pay report shows each
        ' teacher's own branch next to it.
        Ekle("ÖgretmenGörevleri", "kod", "7", "adsoyad", "Zeki Üyeoğlu", "dersadı", "EDEBİYAT", "dersseviye", "9",
             "sınavtürü", "SÖZLÜ", "sınavkodu", "1", "sınavtarihi", "03.06.2024", "sınavsaati", "09:00", "görevadı", "KOMİSYON ÜYESİ")
        Ekle("ÖgretmenGörevleri", "kod", "8", "adsoyad", "Gül Gözcüoğlu", "dersadı", "EDEBİYAT", "dersseviye", "9",
             "sınavtürü", "SÖZLÜ", "sınavkodu", "1", "sınavtarihi", "03.06.2024", "sınavsaati", "09:00", "görevadı", "GÖZCÜ")
        ' This vice-principal is set for 03.06.2024, the date the signature circular prints.
        Ekle("MüdürYardımcıları", "sınavtarihi", "03.06.2024", "nöbetci", "Nuri Nöbetçioğlu")
        ' The note has sıra 1, and the student program prints it as "1) " followed by the text.
        Ekle("programaçıklama", "sıra", "1", "v1", "Kimlik kartınızı getiriniz")
    End Sub

    ''' <summary>
    ''' Runs a builder and returns the written PDF's text without white space (cells wrap lines). The
    ''' builder's last step opens the PDF, which this Mono cannot do (Win32Exception): the file is written by then.
    ''' Left in place, the last report's file must be written over as the program does it.
    ''' </summary>
    Private Function Yazdır(builder As Action, Optional öncekiniSil As Boolean = True) As String
        ' Deleting first lets the existence check prove that this builder wrote the file. With
        ' False, the previous report stays, so the builder has to write over an existing file.
        If öncekiniSil Then File.Delete(DemoPdf)
        Try
            ' Only Win32Exception is swallowed, so any other failure in the builder still fails
            ' the test.
            builder()
        Catch ex As System.ComponentModel.Win32Exception
        End Try
        Assert.True(File.Exists(DemoPdf))
        ' -raw keeps the text in content order. All white space is stripped afterwards, so a
        ' phrase wrapped across lines in a cell still matches.
        Dim bilgi As New System.Diagnostics.ProcessStartInfo("pdftotext", "-raw """ & DemoPdf & """ -") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = System.Text.Encoding.UTF8}
        Using p = System.Diagnostics.Process.Start(bilgi)
            Dim metin = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            ' For example "9 - EDEBİYAT" and "9-EDEBİYAT" both become "9-EDEBİYAT".
            Return Regex.Replace(metin, "\s", "")
        End Using
    End Function

    ''' <summary>
    ''' Each expected part is stripped of white space in the same way as the PDF text, so both sides
    ''' compare without spaces.
    ''' </summary>
    Private Sub İçerir(metin As String, ParamArray parçalar As String())
        For Each parça In parçalar
            Assert.Contains(Regex.Replace(parça, "\s", ""), metin)
        Next
    End Sub

    <Fact>
    Public Sub TutanakCizelge_OnBirRapor_KurumVeSinavSatirlariyla()
        VeriKur()
        Dim f As New Frm202TutanakCizelge : f.Show()
        ' Ticking this checkbox makes one print call produce all eleven sections listed in the
        ' check below.
        f.CBoxRaporSeç.Checked = True
        ' An earlier run's output file is replaced, not passed over for the next number.
        Dim önceki = Path.Combine(Application.StartupPath, "sinav-evraklari0.pdf")
        ' A stale file sits at the first numbered output name; after printing, it must be gone
        ' from that name.
        File.WriteAllText(önceki, "eski")
        Dim metin = Yazdır(AddressOf f.YazdirPDF)
        f.Close()
        Assert.False(File.Exists(önceki))
        İçerir(metin, "KUMLUCA KAYMAKAMLIĞI", "ZEYTİNLİ LİSESİ", "2023-2024", "ALİ YILMAZ", "VELİ KAYA", "9-EDEBİYAT", "10-İNGİLİZCE",
               "Ayşe Başkanoğlu", "Zeki Üyeoğlu", "Gül Gözcüoğlu",
               "SINAV EVRAK ZARFI", "SINAV TUTANAĞI", "ÜNİTE VE SÜRE TUTANAĞI", "SINAV SORU TUTANAĞI",
               "CEVAP ANAHTARI TUTANAĞI", "PUAN / NOT ÇİZELGESİ",
               "KAĞIT SARF TUTANAĞI", "ORTALAMA PUAN / NOT ÇİZELGESİ",
               "SÖZLÜ SINAV DEĞERLENDİRME ÇİZELGESİ", "DİNLEME SINAVI DEĞERLENDİRME ÇİZELGESİ", "KONUŞMA SINAVI DEĞERLENDİRME ÇİZELGESİ")
    End Sub

    <Fact>
    Public Sub GerekliTutanaklar_UcRapor_KurumBasligiyla()
        VeriKur()
        Dim f As New Frm203Tutanaklar2 : f.Show()
        ' Each Yazdır call deletes the demo PDF first, so each check reads only the builder it
        ' just ran.
        İçerir(Yazdır(AddressOf f.PDFgelmeyenTut), "KUMLUCA KAYMAKAMLIĞI", "ÖĞRENCİ GELMEYEN SINAVLAR İÇİN TUTANAK")
        İçerir(Yazdır(AddressOf f.PDFparaTut), "KUMLUCA KAYMAKAMLIĞI", "SINAV PARA TUTANAĞI")
        İçerir(Yazdır(AddressOf f.PDFcevapKagidi), "KUMLUCA KAYMAKAMLIĞI", "SINAV CEVAP KAĞIDI")
        f.Close()
    End Sub

    <Fact>
    Public Sub OgrenciTopluProgram_OgrencilerTarihlerdekiSinavlariyla()
        VeriKur()
        Dim f As New Frm205ÖgrenciSinavPrg : f.Show()
        Dim metin = Yazdır(AddressOf f.PDFyazdir)
        f.Close()
        ' In "9-EDEBİYAT[SÖZLÜ]" the course and its type, written on two lines in a cell, meet
        ' once white space is stripped.
        İçerir(metin, "ZEYTİNLİ LİSESİ", "ÖĞRENCİ SINAV TAKVİMİ", "03.06.2024 PAZARTESİ", "04.06.2024 SALI", "09:00", "10:00", "ALİ YILMAZ", "VELİ KAYA",
               "9-EDEBİYAT[SÖZLÜ]", "10-İNGİLİZCE[DİNLEME-KONUŞMA]")
    End Sub

    <Fact>
    Public Sub OgrenciElProgrami_SeciliOgrenciSinavSalonuVeAciklamaSatiriyla()
        VeriKur()
        Dim f As New Frm206ÖgrenciElPrg : f.Show()
        ' Column 4 holds the name and column 1 the tick. Only one student is ticked, so the other
        ' student's name, written without its space, must be absent.
        f.GridÖgrenci.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(4).Value = "ALİ YILMAZ").Cells(1).Value = True
        Dim metin = Yazdır(AddressOf f.PDFElProgrami)
        f.Close()
        İçerir(metin, "KUMLUCA KAYMAKAMLIĞI", "ÖĞRENCİ SINAV PROGRAMI", "ALİ YILMAZ", "03.06.2024", "9 - EDEBİYAT", "KIRMIZISALON",
               "1) Kimlik kartınızı getiriniz", "Mehmet Müdüroğlu")
        Assert.DoesNotContain("VELİKAYA", metin)
    End Sub

    <Fact>
    Public Sub ImzaSirkusu_GorevlilerVeNobetciMudurYardimcisiyla()
        VeriKur()
        Dim f As New frm301imzasirküsü : f.Show()
        Dim metin = Yazdır(AddressOf f.PDFİmzaSirküsü)
        f.Close()
        İçerir(metin, "KUMLUCA KAYMAKAMLIĞI", "İMZA SİRKÜSÜ", "Zeki Üyeoğlu", "KOMİSYON ÜYESİ", "Gül Gözcüoğlu",
               "9-EDEBİYAT (SÖZLÜ)", "Nuri Nöbetçioğlu", "Derya Düzenoğlu", "Mehmet Müdüroğlu")
    End Sub

    <Fact>
    Public Sub EkdersUcretOnayi_OgretmenlerGorevVeSaatSayilariyla()
        VeriKur()
        Dim f As New Frm305ÜcretOnayi : f.Show()
        Dim metin = Yazdır(AddressOf f.PDFÜcretOnayi)
        f.Close()
        ' Each teacher's line reads name, branch, one duty and 2 hours, the hours being 1 duty
        ' times ekderssaati 2.
        İçerir(metin, "KUMLUCA KAYMAKAMLIĞI", "ZEYTİNLİ LİSESİ", "KUMLUCA İLÇE MİLLİ EĞİTİM MÜDÜRLÜĞÜNE", "İlhan Memoğlu",
               "Mehmet Müdüroğlu", "Zeki Üyeoğlu EDEBİYAT 1 2", "Gül Gözcüoğlu İNGİLİZCE 1 2")
    End Sub

    <Fact>
    Public Sub PuanCizelgeleri_OncekiDosyaYerine_SinavsizTarihteUyarir()
        VeriKur()
        Dim önceki = Path.Combine(Application.StartupPath, "puancizelgesi0.pdf")
        ' A stale numbered file that the printed report must leave gone.
        File.WriteAllText(önceki, "eski")
        Dim f As New Frm204PuanCizelgeleri : f.Show()
        İçerir(Yazdır(AddressOf f.PDFpuanCizelgesi), "ZEYTİNLİ LİSESİ", "PUAN / NOT ÇİZELGESİ", "ALİ YILMAZ", "VELİ KAYA")
        Assert.False(File.Exists(önceki))
        f.Close()

        ' The ticked dates have no courses: no page, a message, and the emptied file is closed.
        Temizle("Ögrenciler")
        Dim f2 As New Frm204PuanCizelgeleri : f2.Show()
        ' The builders are called directly, not through Yazdır, because no PDF is expected to
        ' read.
        For Each rapor In {New Action(AddressOf f2.PDFpuanCizelgesi), AddressOf f2.PDFPuanOrtalama, AddressOf f2.PDFÖlcekSözlü,
                           AddressOf f2.PDFSarfTutanak, AddressOf f2.PDFÖlcekKonuşma, AddressOf f2.PDFÖlcekDinleme}
            rapor()
            ' The cursor must be back to default even when a builder stops early, so a failed
            ' report does not leave a wait cursor behind.
            Assert.Equal(Cursors.Default, f2.Cursor)
        Next
        f2.Close()
        ' Each of the six builders adds one "Belge oluşturulamadı." message, so there are six in
        ' all.
        Assert.Equal(6, Mesajlar.Where(Function(m) m.StartsWith("Belge oluşturulamadı.")).Count())
        For Each dosya In {"puancizelgesi0.pdf", "ortalamapuancizelgesi0.pdf", "sözlüsinavölcegi0.pdf", "sarftutanagi0.pdf",
                           "konuşmasinavölcegi0.pdf", "dinlemesinavölcegi0.pdf"}
            ' FileMode.Open requires the file to exist, and FileShare.None succeeds only if no
            ' handle is still open, so this proves each builder created its file and closed it
            ' again.
            File.Open(Path.Combine(Application.StartupPath, dosya), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
        Next
    End Sub

    <Fact>
    Public Sub AyniRaporIkinciKez_YeniVeriyleYazilir()
        VeriKur()
        Dim f As New Frm203Tutanaklar2 : f.Show()
        İçerir(Yazdır(AddressOf f.PDFparaTut), "KUMLUCA KAYMAKAMLIĞI")
        ' conn is the program's shared connection; the update changes the heading in every kurum
        ' row.
        conn.Execute("update kurum set resmibaslık='FINIKE KAYMAKAMLIĞI'")
        ' The previous PDF is kept, so the new heading can only appear if the builder overwrites
        ' the existing file with the new data.
        İçerir(Yazdır(AddressOf f.PDFparaTut, False), "FINIKE KAYMAKAMLIĞI")
        f.Close()
    End Sub

End Class
