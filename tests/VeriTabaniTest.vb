Imports lorvabex

''' <summary>
''' The jobs on the database itself (institution, sessions, duty deputies, cleanup, backup, restore),
''' done through their forms, and the rules of the data layer they rest on.
''' </summary>
Public Class VeriTabaniTest

    ''' <summary>
    ''' Builds a path in the temporary folder and deletes any file already there, so each test that
    ''' writes or opens this path starts without a leftover from an earlier run. The file itself is
    ''' not created here.
    ''' </summary>
    Private Shared Function Geçici(ad As String) As String
        Dim yol = Path.Combine(Path.GetTempPath(), ad)
        If File.Exists(yol) Then File.Delete(yol)
        Return yol
    End Function

    ''' <summary>Reads one column of a table in another database file, as a backup is read back.</summary>
    Private Shared Function DosyadanOku(dosya As String, sql As String, alan As String) As List(Of String)
        ' Uses its own connection on the given file, separate from the shared conn, so a backup
        ' can be read while the live database stays open.
        Dim c As New ADODB.Connection, r As New ADODB.Recordset, l As New List(Of String)
        c.Open(dosya)
        r.Open(sql, c, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not r.EOF
            ' Appending "" turns a value of Nothing into an empty string, so an unset field still
            ' yields an entry in the list.
            l.Add(r.Fields(alan).Value & "")
            r.MoveNext()
        Loop
        r.Close()
        ' The recordset and the connection are both closed before returning, so the file is not
        ' left open for later steps or tests.
        c.Close()
        Return l
    End Function

    Private Shared Function Oturumlar() As String
        ' Each session becomes "kod tarih saat", and the strings are sorted as text. The result
        ' therefore ignores the table's row order, and because the code leads each string, it
        ' comes out as "11 … | 12 …".
        Return String.Join(" | ", Satırlar("select * from Tarihler").Select(Function(d) d("kod") & " " & d("tarih") & " " & d("saat")).OrderBy(Function(s) s))
    End Function

    <Fact>
    Public Sub KurumBilgileriKaydedilir_FormYenidenAçılınca_Görünür()
        ' The single old row means a save must replace it rather than add to it; the Single
        ' asserts below check this for both tables.
        Temizle("kurum", "kurumamirleri")
        Ekle("kurum", "okuladı", "ESKİ KAYIT")
        Dim f As New Frm101Kurum : f.Show()
        f.TxtKurumKodu.Text = "973412"
        f.TxtKurumAdi.Text = "ÇAĞLAYAN MESLEKİ VE TEKNİK ANADOLU LİSESİ"
        f.TxtMudur.Text = "Ömer Şahin"
        f.TxtKomBaskani.Text = "İpek Güler"
        f.TxtKomBaskaniGorev.Text = "Müdür Yardımcısı"
        f.ComboDonem.Text = "ŞUBAT"
        f.ComboSinavAdi.Text = "BECERİ"
        f.TxtKaymakam.Text = "Işıl Çınar"
        f.TxtEkdersSaat.Text = "2"
        ' Button1 stores the fields. The checks after it expect no message and exactly one row in
        ' kurum and in kurumamirleri.
        f.Button1.PerformClick()
        f.Close()
        Assert.Empty(Mesajlar)
        Assert.Single(Satırlar("select * from kurum"))
        Assert.Single(Satırlar("select * from kurumamirleri"))

        ' A new form instance loads its fields from the database, so each match proves a round
        ' trip and not leftover control text.
        Dim g As New Frm101Kurum : g.Show()
        Assert.Equal("973412", g.TxtKurumKodu.Text)
        Assert.Equal("ÇAĞLAYAN MESLEKİ VE TEKNİK ANADOLU LİSESİ", g.TxtKurumAdi.Text)
        Assert.Equal("Ömer Şahin", g.TxtMudur.Text)
        Assert.Equal("İpek Güler", g.TxtKomBaskani.Text)
        Assert.Equal("Müdür Yardımcısı", g.TxtKomBaskaniGorev.Text)
        Assert.Equal("ŞUBAT", g.ComboDonem.Text)
        Assert.Equal("BECERİ", g.ComboSinavAdi.Text)
        Assert.Equal("Işıl Çınar", g.TxtKaymakam.Text)
        Assert.Equal("2", g.TxtEkdersSaat.Text)
        g.Close()
    End Sub

    <Fact>
    Public Sub Oturumlar_EklenirDeğiştirilirSilinir_Kodlar11denSıralanır()
        Temizle("Tarihler", "Ögrenciler", "ÖgretmenGörevleri", "SınavProgramı", "MüdürYardımcıları")
        OturumİşleriniYap()
    End Sub

    Private Sub OturumİşleriniYap()
        ' The list form stays open for the whole run, and TarihYükle reloads its grid after each
        ' change made through the entry forms.
        Dim liste As New Frm104TarihGirisi : liste.Show()
        ' The later session is entered first. Codes follow date order from 11: 15.06 09:30 is
        ' saved first but ends as 12, and 14.06 14:00 ends as 11.
        For Each oturum In {New Date(2024, 6, 15, 9, 30, 0), New Date(2024, 6, 14, 14, 0, 0)}
            ' An empty code opens the form for a new session; "12" below opens that session for
            ' editing.
            Dim yeni As New Frm104YeniTarihGirisi("") : yeni.Show()
            ' The same value goes to both pickers. The expected strings show the date taken from
            ' DTtarih and the hour from DTsaat.
            yeni.DTtarih.Value = oturum
            yeni.DTsaat.Value = oturum
            yeni.BtnKaydet.PerformClick()
            Assert.Equal(DialogResult.OK, yeni.DialogResult)
            yeni.Close()
            liste.TarihYükle()
        Next
        Assert.Equal("11 14.06.2024 14:00 | 12 15.06.2024 09:30", Oturumlar())
        ' The student sits session 12 so that the edit and the delete below can be seen following
        ' through to student rows.
        Ekle("Ögrenciler", "adsoyad", "Ayşe Yılmaz", "sınavkodu", "12", "sınavtarihi", "15.06.2024", "sınavsaati", "09:30")

        Dim düzenle As New Frm104YeniTarihGirisi("12") : düzenle.Show()
        ' Only the date changes, so the hour stays 09:30. Moved to 13.06, the session now sorts
        ' first: it becomes 11, and 14.06 14:00 becomes 12.
        düzenle.DTtarih.Value = New Date(2024, 6, 13)
        düzenle.BtnKaydet.PerformClick()
        düzenle.Close()
        liste.TarihYükle()
        Assert.Equal("11 13.06.2024 09:30 | 12 14.06.2024 14:00", Oturumlar())

        For Each satır As DataGridViewRow In liste.GrdTarih.Rows
            ' Ticks (cell 1) only the row whose code (cell 2) is "12", which after the renumbering
            ' is the 14.06 14:00 session.
            satır.Cells(1).Value = (satır.Cells(2).Value = "12")
        Next
        ' The ticks are written straight into the cells, so SecimKontrol runs before BtnSil, which
        ' deletes the ticked sessions.
        liste.SecimKontrol()
        liste.BtnSil.PerformClick()
        liste.Close()
        Assert.Equal("11 13.06.2024 09:30", Oturumlar())
        Dim ögrenci = Satırlar("select * from Ögrenciler").Single()
        ' The student first placed at 15.06 09:30 now reads code 11 on 13.06, following the edit
        ' and the renumbering.
        Assert.Equal("11 13.06.2024 09:30", ögrenci("sınavkodu") & " " & ögrenci("sınavtarihi") & " " & ögrenci("sınavsaati"))
        Assert.Equal(2, Mesajlar.Count)
    End Sub

    ''' <summary>From the menu, as modal forms: the list must stay open after the new-session loop ends.</summary>
    <Fact>
    Public Sub YeniOturumDöngüsüBitince_TarihListesiAçıkKalır()
        Temizle("Tarihler")
        ' PerformClick on the menu button blocks while the modal list is open, so this timer
        ' drives the forms from inside that modal loop. adım counts the steps done and tık counts
        ' the ticks.
        Dim adım = 0, tık = 0, listeAçıktı = False
        Dim saat As New Timer With {.Interval = 150}
        AddHandler saat.Tick,
            Sub()
                Dim liste = Application.OpenForms.OfType(Of Frm104TarihGirisi)().FirstOrDefault()
                Dim yeni = Application.OpenForms.OfType(Of Frm104YeniTarihGirisi)().FirstOrDefault()
                tık += 1
                ' After 100 ticks (about 15 seconds at 150 ms) whichever form is open is closed,
                ' so the blocking PerformClick returns and the asserts can fail instead of
                ' hanging.
                If tık > 100 Then
                    If yeni IsNot Nothing Then yeni.Close() Else If liste IsNot Nothing Then liste.Close()
                ElseIf adım = 0 AndAlso liste IsNot Nothing Then
                    ' BeginInvoke defers the click until the tick handler has returned, so a modal
                    ' form it opens does not keep this tick from completing.
                    adım = 1 : liste.BeginInvoke(Sub() liste.BtnYeni.PerformClick())
                ElseIf adım = 1 AndAlso yeni IsNot Nothing Then
                    adım = 2 : yeni.BeginInvoke(Sub() yeni.BtnKaydet.PerformClick())
                ElseIf adım = 2 AndAlso yeni IsNot Nothing AndAlso yeni.TxtKod.Text = "12" Then
                    adım = 3 : yeni.BeginInvoke(Sub() yeni.BtnKapat.PerformClick())
                ElseIf adım = 3 AndAlso yeni Is Nothing Then
                    ' Records whether the list survived the closing of the entry form, then closes
                    ' the list so the menu click returns.
                    adım = 4 : listeAçıktı = liste IsNot Nothing
                    If liste IsNot Nothing Then liste.Close()
                End If
            End Sub
        saat.Start()
        AnaForm().Button4.PerformClick()
        ' Runs only once the modal list has closed, so the timer cannot fire into later tests.
        saat.Dispose()
        Assert.True(listeAçıktı)
        Assert.Single(Satırlar("select * from Tarihler"))
    End Sub

    <Fact>
    Public Sub NöbetçiMüdürYardımcıları_TarihBaşınaKaydedilir_YenidenGörünür()
        Temizle("Tarihler", "MüdürYardımcıları")
        Ekle("Tarihler", "kod", "11", "tarih", "13.06.2024", "gün", "Perşembe", "saat", "09:30")
        Ekle("Tarihler", "kod", "12", "tarih", "14.06.2024", "gün", "Cuma", "saat", "09:30")
        ' Three sessions on two dates: the grid shows one row per date, hence two rows.
        Ekle("Tarihler", "kod", "13", "tarih", "14.06.2024", "gün", "Cuma", "saat", "14:00")
        Ekle("MüdürYardımcıları", "sınavtarihi", "01.01.2020", "nöbetci", "Eski Nöbetçi")
        Dim f As New Frm109NöbetciMüdYrd : f.Show()
        Assert.Equal(2, f.GridTarih.Rows.Count)
        f.GridTarih.Rows(0).Cells(3).Value = "Şükrü Öztürk"
        f.GridTarih.Rows(1).Cells(3).Value = "Çiğdem İnce"
        ' Saving replaces the old 01.01.2020 row, as the joined result holds only the two new
        ' dates.
        f.BtnKaydet.PerformClick()
        f.Close()
        Assert.Empty(Mesajlar)
        Assert.Equal("13.06.2024 Şükrü Öztürk | 14.06.2024 Çiğdem İnce",
                     String.Join(" | ", Satırlar("select * from MüdürYardımcıları").Select(Function(d) d("sınavtarihi") & " " & d("nöbetci"))))

        Dim g As New Frm109NöbetciMüdYrd : g.Show()
        ' A new form reads the date, the day and the deputy back in cells 1 to 3.
        Assert.Equal({"13.06.2024", "Perşembe", "Şükrü Öztürk"}, {g.GridTarih.Rows(0).Cells(1).Value, g.GridTarih.Rows(0).Cells(2).Value, g.GridTarih.Rows(0).Cells(3).Value})
        Assert.Equal({"14.06.2024", "Cuma", "Çiğdem İnce"}, {g.GridTarih.Rows(1).Cells(1).Value, g.GridTarih.Rows(1).Cells(2).Value, g.GridTarih.Rows(1).Cells(3).Value})
        g.Close()
    End Sub

    <Fact>
    Public Sub DataTemizliği_ÖnceYedekAlır_SeçilenTablolarıBoşaltır_ProgramSürer()
        Temizle("kurum", "Ögrenciler", "salonlar", "Tarihler")
        Ekle("kurum", "okuladı", "TEMİZLENECEK OKUL")
        Ekle("Ögrenciler", "adsoyad", "Ayşe Yılmaz")
        Ekle("salonlar", "salonadı", "A-101")
        Ekle("Tarihler", "kod", "11", "tarih", "14.06.2024")
        Dim yedek = Geçici("temizlikoncesi.mrlf")
        Dim f As New Frm401DataTemizleme : f.Show()
        f.CheckBox1.Checked = True
        f.CheckBox2.Checked = True
        f.CheckBox10.Checked = True
        ' The backup file is there and its replacing is declined: no backup, so nothing is cleared.
        File.WriteAllText(yedek, "")
        ' The answers are queued in the order the dialogs ask them: the backup file, the
        ' confirmation, then No to replacing the existing file.
        Cevaplar.Enqueue(yedek) : Cevaplar.Enqueue(DialogResult.OK) : Cevaplar.Enqueue(DialogResult.No)
        f.BtnTemizle.PerformClick()
        Assert.Single(Satırlar("select * from kurum"))
        Assert.Single(Satırlar("select * from salonlar"))
        ' Second run: the same file and OK, with no No queued. This time the backup is written and
        ' the ticked tables are emptied.
        Cevaplar.Enqueue(yedek) : Cevaplar.Enqueue(DialogResult.OK)
        f.BtnTemizle.PerformClick()
        f.Close()

        ' The backup was taken before the clearing, so it still holds the old institution row.
        Assert.Equal({"TEMİZLENECEK OKUL"}, DosyadanOku(yedek, "select * from kurum", "okuladı"))
        Assert.Empty(Satırlar("select * from kurum"))
        Assert.Empty(Satırlar("select * from Ögrenciler"))
        Assert.Empty(Satırlar("select * from salonlar"))
        ' Tarihler was not among the ticked tables, so its row survives.
        Assert.Single(Satırlar("select * from Tarihler"))
        Assert.Equal("Data temizleme/silme işlemi tamamlandı.", Mesajlar.Last())
        ' The emptied table still accepts rows, so the program can go on working after the
        ' cleanup.
        Ekle("salonlar", "salonadı", "B-202")
        Assert.Single(Satırlar("select * from salonlar"))
    End Sub

    <Fact>
    Public Sub Yedekleme_VeritabanınıSeçilenDosyayaYazar()
        Temizle("kurum")
        Ekle("kurum", "okuladı", "YEDEKLENEN OKUL")
        Dim yedek = Geçici("yedek402.mrlf")
        Dim f As New Frm402Yedekleme : f.Show()
        Cevaplar.Enqueue(yedek)
        f.BtnYedekle.PerformClick()
        f.Close()
        Assert.Empty(Mesajlar)
        Assert.Equal({"YEDEKLENEN OKUL"}, DosyadanOku(yedek, "select * from kurum", "okuladı"))
        Assert.Single(Satırlar("select * from kurum"))
        ' The live database chosen as the backup file is not deleted, and the program goes on.
        f = New Frm402Yedekleme : f.Show()
        Cevaplar.Enqueue(mdbYolu) : Cevaplar.Enqueue(DialogResult.OK)
        f.BtnYedekle.PerformClick()
        f.Close()
        ' The institution row is still there after the live database was chosen as the backup
        ' target.
        Assert.Single(Satırlar("select * from kurum"))
    End Sub

    <Fact>
    Public Sub GeriYükleme_EskiYedeğiYerineKoyar_VerisiFormdaGörünür()
        Temizle("kurum")
        Ekle("kurum", "okuladı", "ŞİMDİKİ OKUL")
        ' A backup from an older version: one table with fewer columns.
        Dim yedek = Geçici("eski403.mrlf")
        Dim c As New ADODB.Connection
        c.Open(yedek)
        ' The backup has only kurum, with two columns, unlike the live schema.
        c.Execute("create table kurum (kurumkodu Text, okuladı Text)")
        c.Execute("insert into kurum values ('654321', 'GERİ YÜKLENEN OKUL')")
        c.Close()

        Dim f As New Frm403GeriYükleme : f.Show()
        ' The live database chosen as its own backup stays as it is.
        Cevaplar.Enqueue(mdbYolu)
        f.BtnGeriYükle.PerformClick()
        Assert.Equal("ŞİMDİKİ OKUL", Satırlar("select * from kurum").Single()("okuladı"))
        Cevaplar.Enqueue(yedek)
        f.BtnGeriYükle.PerformClick()
        f.Close()
        Assert.Empty(Mesajlar)
        ' The backup has no ÖgretmenGörevleri, yet the check finds it after the restore.
        TabloKontrol("ÖgretmenGörevleri")
        Assert.True(TblKontrol)

        Dim k As New Frm101Kurum : k.Show()
        Assert.Equal("654321", k.TxtKurumKodu.Text)
        Assert.Equal("GERİ YÜKLENEN OKUL", k.TxtKurumAdi.Text)
        ' The backup has no column for the principal, so that field loads empty.
        Assert.Equal("", k.TxtMudur.Text)
        k.Close()
    End Sub

    <Fact>
    Public Sub TürkçeBüyükHarfFarkı_AynıTabloyuVeAlanıAdlandırır_DeğerlerDokunulmaz()
        Temizle("Ögrenciler")
        Ekle("Ögrenciler", "adsoyad", "Ömer Işık", "ders", "KİMYA", "seviye", "10")
        ' As Frm102DersDegistir writes it: the table in small letters, the values in capitals.
        Dim r As New ADODB.Recordset
        ' Recordset.Open runs the update on the table named in small letters.
        r.Open("update ögrenciler set ders='İŞ GÜVENLİĞİ' where adsoyad='Ömer Işık' and ders='KİMYA'", conn,
               ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The table named in capitals with a dotted İ, and fields fetched as "DERS" and AdSoyad,
        ' reach the same data; the stored values keep their own case.
        r.Open("select * from ÖGRENCİLER", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Assert.Equal("İŞ GÜVENLİĞİ", r.Fields("DERS").Value)
        Assert.Equal("Ömer Işık", r!AdSoyad.Value)
        r.Close()
    End Sub

    <Fact>
    Public Sub TablolarınKontrolü_EskiTablodaEksikKolonuEkler_SatırlarıKorur()
        Temizle()
        TabloSil("Tarihler")
        ' Recreates Tarihler with only four columns, as an older database has it.
        conn.Execute("create table Tarihler (kod Text, tarih Text, gün Text, saat Text)")
        Ekle("Tarihler", "kod", "11", "tarih", "14.06.2024", "gün", "Cuma", "saat", "09:30")
        TablolarınKontrolü()
        Dim f As New Frm104TarihGirisi : f.Show()
        ' Cells 6 and 7 come from the columns TablolarınKontrolü added; they read empty, while the
        ' old values are kept.
        Assert.Equal({"11", "14.06.2024", "", ""}, {f.GrdTarih.Rows(0).Cells(2).Value, f.GrdTarih.Rows(0).Cells(3).Value,
                                                 f.GrdTarih.Rows(0).Cells(6).Value, f.GrdTarih.Rows(0).Cells(7).Value})
        f.Close()
        ' A second check on the now complete table neither duplicates nor drops the row.
        TablolarınKontrolü()
        Assert.Single(Satırlar("select * from Tarihler"))
    End Sub

    <Fact>
    Public Sub SilinenTablo_YenidenSilinceHataYok_BoşKurumBoşDeğerVerir()
        Temizle()
        TabloSil("kurum")
        ' Dropping a table that is already gone raises no error.
        TabloSil("kurum")
        TabloKontrol("kurum")
        Assert.False(TblKontrol)
        TablolarınKontrolü()
        ' Stale values are set first, so the empty strings after loading prove that
        ' KurumBilgileriYükleme overwrites them from the empty table.
        KrmKodu = "973412" : KurumOkulAdı = "ESKİ" : KurumDüzenÜnvan = "ESKİ"
        KurumBilgileriYükleme()
        Assert.Equal({"", "", ""}, {KrmKodu, KurumOkulAdı, KurumDüzenÜnvan})
    End Sub

End Class
