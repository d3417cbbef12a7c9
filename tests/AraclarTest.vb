Imports System.Reflection
Imports lorvabex

''' <summary>The tools of the menu: yearly duty transfer, licence entry, about box and the two links.</summary>
Public Class AraclarTest

    ''' <summary>
    ''' Instance members that are not public, so reflection can reach AnaFrm_Load and the protected
    ''' Control.OnClick, which have no public way in.
    ''' </summary>
    Private Const Gizli As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    ''' <summary>
    ''' Read once when the class is built; every row the transfer writes is looked up under this
    ''' year, and the earlier year is made from Year(Now) - 1 beside it.
    ''' </summary>
    Private ReadOnly Yıl As String = Year(Now).ToString

    ''' <summary>Teacher 1 is a member in two exams and a proctor in one; teacher 2 has no duty.</summary>
    Private Sub GörevleriKur()
        ' Tarihler is emptied with the duty tables, so only the rows below feed the counts.
        Temizle("Ögretmenler", "ÖgretmenGörevleri", "yıllıkgörev", "Tarihler")
        Ekle("Ögretmenler", "kod", "1", "adsoyad", "AYŞE KAYA", "branş", "BİLİŞİM")
        Ekle("Ögretmenler", "kod", "2", "adsoyad", "ALİ ÇELİK", "branş", "MATEMATİK")
        ' Two member duties and one proctor duty give teacher 1 the count 3 that the first test
        ' expects; teacher 2 has no row here, so it must come out as 0.
        Ekle("ÖgretmenGörevleri", "kod", "1", "adsoyad", "AYŞE KAYA", "sınavkodu", "1", "görevadı", "KOMİSYON ÜYESİ")
        Ekle("ÖgretmenGörevleri", "kod", "1", "adsoyad", "AYŞE KAYA", "sınavkodu", "2", "görevadı", "KOMİSYON ÜYESİ")
        Ekle("ÖgretmenGörevleri", "kod", "1", "adsoyad", "AYŞE KAYA", "sınavkodu", "3", "görevadı", "GÖZCÜ")
    End Sub

    ''' <summary>
    ''' Each call is one whole transfer: the form opens, its button runs and the form closes, so a
    ''' test can call it twice to show that repeating it changes nothing.
    ''' </summary>
    Private Sub Aktar()
        Dim f As New Frm306YıllıkGörevAktarim
        f.Show()
        f.BtnAktar.PerformClick()
        f.Close()
    End Sub

    ''' <summary>AKTİF YIL GÖREV SAYISI of the proctor screen, per teacher name.</summary>
    Private Function GözcüEkranıSayıları() As Dictionary(Of String, String)
        Dim g As New Frm107GözcüAtama
        g.Show()
        ' Column 3 holds the name and column 5 the count; ToDictionary throws on a repeated name,
        ' so the names in Ögretmenler must differ.
        Dim d = g.GridÖgretmen.Rows.Cast(Of DataGridViewRow)().ToDictionary(Function(r) CStr(r.Cells(3).Value), Function(r) CStr(r.Cells(5).Value))
        g.Close()
        Return d
    End Function

    <Fact>
    Public Sub YillikGorevAktarimi_SayilariYazar_GozcuEkraniGosterir()
        GörevleriKur()
        Aktar()
        ' Sorted by kod, so the check matches "1","2" in order; teacher 2 gets a row even with no
        ' duty.
        Dim y = Satırlar("select * from yıllıkgörev where yıl='" & Yıl & "' order by kod")
        Assert.Equal({"1", "2"}, y.Select(Function(r) r("kod")))
        Dim s = GözcüEkranıSayıları()
        Assert.Equal("3", s("AYŞE KAYA"))
        Assert.Equal("0", s("ALİ ÇELİK"))
    End Sub

    <Fact>
    Public Sub YillikGorevAktarimi_DonemdeTekrarYenisiniYazar_YeniDonemYilaEklenir()
        GörevleriKur()
        Temizle("kurum")
        Ekle("kurum", "sınavadı", "SORUMLULUK", "Dönem", "HAZİRAN", "ögretimyılı", "2025-2026")
        ' An earlier year's row with 5 and 5: if it were added in, AYŞE would show more than 4,
        ' and the check at 102 shows it stays as its own single row.
        Ekle("yıllıkgörev", "yıl", (Year(Now) - 1).ToString, "kod", "1", "adsoyad", "AYŞE KAYA", "üyesayısı", "5", "gözcüsayısı", "5")
        Aktar()
        Ekle("ÖgretmenGörevleri", "kod", "1", "adsoyad", "AYŞE KAYA", "sınavkodu", "4", "görevadı", "GÖZCÜ")
        ' Same period, one more proctor duty: the year's row for kod 1 is replaced, not doubled,
        ' so the screen shows 3 + 1 = 4.
        Aktar()
        Assert.Single(Satırlar("select * from yıllıkgörev where yıl='" & Yıl & "' and kod='1'"))
        Assert.Single(Satırlar("select * from yıllıkgörev where yıl='" & (Year(Now) - 1).ToString & "'"))
        Assert.Equal("4", GözcüEkranıSayıları()("AYŞE KAYA"))
        ' The next period of the year: the period's duties are cleared, ALİ gets one.
        conn.Execute("update kurum set Dönem='EYLÜL'")
        Temizle("ÖgretmenGörevleri")
        Ekle("ÖgretmenGörevleri", "kod", "2", "adsoyad", "ALİ ÇELİK", "sınavkodu", "1", "görevadı", "GÖZCÜ")
        Aktar()
        ' A second transfer in EYLÜL must leave the counts alone: AYŞE keeps 4 from HAZİRAN plus
        ' 0, and ALİ gets 0 + 1 = 1, not 2.
        Aktar()
        Dim s = GözcüEkranıSayıları()
        Assert.Equal({"4", "1"}, {s("AYŞE KAYA"), s("ALİ ÇELİK")})
    End Sub

    <Fact>
    Public Sub LisansGirisi_KodlariSaklar_ProgramDemoKalir()
        Dim ana = AnaForm()
        ' The three files sit under the startup path, in the order uid, first code, second code,
        ' which is the order the check at 127 expects.
        Dim dosyalar = {"\uid.lsn", "\lsn1.lsn", "\lsn2.lsn"}.Select(Function(d) Application.StartupPath & d).ToArray()
        Try
            Dim f As New Frm404Lisans
            f.Show()
            Assert.Equal("DEMO KULLANIM", f.LBLdurum.Text)
            f.TxtUid.Text = "UID-DENEME"
            f.TxtLisans1.Text = "KOD-BIR"
            f.TxtLisans2.Text = "KOD-IKI"
            f.BtnKaydet.PerformClick()
            f.Close()
            Assert.Equal({"UID-DENEME", "KOD-BIR", "KOD-IKI"}, dosyalar.Select(Function(d) File.ReadAllText(d)))
            ' The next start: AnaFrm_Load's licence block reads the files; the stand-in refuses them.
            GetType(AnaFrm).GetMethod("AnaFrm_Load", Gizli).Invoke(ana, {ana, EventArgs.Empty})
            Assert.False(merlifmodülPssw.DemoBoolean)
            Assert.True(ana.LBLdemo.Visible)
        Finally
            ' Removed in every case, so the next load of the main form finds no licence files.
            For Each d In dosyalar
                File.Delete(d)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub ProgramHakkinda_BaslikVeGuncellemeTarihiniGosterir()
        Dim ana = AnaForm()
        Dim f As New Frm405Hakkinda
        f.Show()
        Assert.Equal("PROGRAM HAKKINDA", f.Text)
        Assert.Contains("SINAV HAZIRLAMA", f.LBLbaslik.Text)
        ' The about box shows the same update date text as the main form's Label2.
        Assert.Equal(ana.Label2.Text, f.LBLtarih.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub SiteVeVideoBaglantilari_ProcessStarta_HatasizUlasir()
        Dim ana = AnaForm()
        Mesajlar.Clear()
        ' A Label has no PerformClick, so its protected OnClick is invoked to run the site link's
        ' handler.
        GetType(Control).GetMethod("OnClick", Gizli).Invoke(ana.Label4, {EventArgs.Empty})
        Assert.Empty(Mesajlar)
        ana.Button28.PerformClick()
        ' Where Process.Start can't hand the URL on (Debian's Mono 6.8 never runs xdg-open), the handler
        ' reports it through RealHata instead of letting the click fail.
        Assert.True(Mesajlar.Count <= 1)
    End Sub

End Class
