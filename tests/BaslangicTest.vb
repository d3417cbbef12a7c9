Imports lorvabex

''' <summary>
''' The start of the program and the main menu, driven through the main form's own Load and buttons.
''' </summary>
Public Class BaslangicTest

    <Fact>
    Public Sub ProgramAcilir_TablolarKurulur_KurumYuklenir_LisansReddedilir_DemoGosterilir()
        Dim ana = AnaForm()
        ' kurum comes first so that Skip(1) below drops every table but kurum, which is refilled
        ' with one row for Load to read.
        Dim tablolar = {"kurum", "kurumamirleri", "Ögrenciler", "Ögretmenler", "otoders", "ÖgretmenGörevleri", "Tarihler",
                        "SınavProgramı", "salonlar", "MüdürYardımcıları", "yıllıkgörev", "programaçıklama"}
        Temizle("kurum")
        Ekle("kurum", "kurumkodu", "123456", "okuladı", "DENEME MESLEKİ VE TEKNİK ANADOLU LİSESİ", "sınavadı", "SORUMLULUK")
        For Each tablo In tablolar.Skip(1)
            TabloSil(tablo)
        Next
        ' Emptied so the check at 188 can only pass if Load read the school's name again.
        KurumOkulAdı = ""

        ' The start path again, as the main form's Load runs it.
        GetType(AnaFrm).GetMethod("AnaFrm_Load", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ana, {ana, EventArgs.Empty})

        Assert.True(File.Exists(mdbYolu))
        For Each tablo In tablolar
            TabloKontrol(tablo)
            ' TabloKontrol sets TblKontrol; the table's name is the message, so a failure names
            ' the missing table.
            Assert.True(TblKontrol, tablo)
        Next
        Assert.Equal("DENEME MESLEKİ VE TEKNİK ANADOLU LİSESİ", KurumOkulAdı)
        Assert.Equal("123456", KrmKodu)
        ' With no accepted licence the program stays in demo: no uid code, and the DEMO label is
        ' shown.
        Assert.False(merlifmodülPssw.DemoBoolean)
        Assert.Equal("", UidKodu)
        Assert.True(ana.LBLdemo.Visible)
        Assert.Equal("DEMO", ana.LBLdemo.Text)
    End Sub

    <Fact>
    Public Sub HerMenuDugmesiFormunuAcar()
        Dim ana = AnaForm()
        ' The button numbers do not follow the menu order, for example Button27 opens the second
        ' programme form and Button10 opens form 109, so each pair is listed by hand.
        Dim beklenen As New Dictionary(Of Button, String) From {
            {ana.Button1, "Frm101Kurum"}, {ana.Button2, "Frm102OgrenciDers"}, {ana.Button3, "Frm103OgretmenGiris"},
            {ana.Button4, "Frm104TarihGirisi"}, {ana.Button10, "Frm109NöbetciMüdYrd"}, {ana.Button5, "Frm105PrgHazirla1"},
            {ana.Button27, "Frm105PrgHazirla2"}, {ana.Button7, "Frm106ÜyeAtama"}, {ana.Button8, "Frm107GözcüAtama"},
            {ana.Button9, "Frm108SinavSalonuAtama"}, {ana.Button6, "Frm201SinavProgrami"}, {ana.Button11, "Frm202TutanakCizelge"},
            {ana.Button13, "Frm203Tutanaklar2"}, {ana.Button14, "Frm205ÖgrenciSinavPrg"}, {ana.Button15, "Frm206ÖgrenciElPrg"},
            {ana.Button16, "frm301imzasirküsü"}, {ana.Button17, "Frm302ÖgretmenElPrg"}, {ana.Button18, "Frm303GörevSayilari"},
            {ana.Button19, "Frm304GörevDagilimi"}, {ana.Button20, "Frm305ÜcretOnayi"}, {ana.Button25, "Frm306YıllıkGörevAktarim"},
            {ana.Button24, "Frm401DataTemizleme"}, {ana.Button23, "Frm402Yedekleme"}, {ana.Button22, "Frm403GeriYükleme"},
            {ana.Button21, "Frm404Lisans"}, {ana.Button26, "Frm405Hakkinda"}}
        ' The same flag that AçılanForm sets: opened forms are recorded in Açılanlar and closed,
        ' so no button's form stays open and blocks the loop.
        HepsiniKapat = True
        Try
            For Each d In beklenen
                Açılanlar.Clear()
                d.Key.PerformClick()
                ' FirstOrDefault gives Nothing when no form opened, so the check fails naming the
                ' form that was expected.
                Assert.Equal(d.Value, Açılanlar.FirstOrDefault())
            Next
        Finally
            ' Reset even on failure, so the forms of later tests stay open.
            HepsiniKapat = False
        End Try
    End Sub

End Class
