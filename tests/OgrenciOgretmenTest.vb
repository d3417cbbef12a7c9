Imports System.Reflection
Imports lorvabex

''' <summary>
''' Öğrenci ve Ders Girişi (Frm102OgrenciDers) and Öğretmen Girişi (Frm103OgretmenGiris): each job is done from the
''' hub as the user does it; the subform the hub opens modally is worked through Sonraki.
''' </summary>
Public Class OgrenciOgretmenTest

    ''' <summary>
    ''' Binding flags for reaching the protected instance methods OnColumnClick and OnCellClick
    ''' through reflection; those methods are not public, so NonPublic is needed, and Instance
    ''' because they are called on a control object.
    ''' </summary>
    Private Const Gizli As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ' ---------- Students ----------

    <Fact>
    Public Sub YeniOgrencilerEklenir_DuzenleSeciliDersiDegistirir()
        ' The table is emptied first, so the final comparison sees only the three students saved
        ' below.
        Temizle("Ögrenciler")
        ÖğrenciMerkezinde(
            Sub(hub)
                ' The first two entries differ only in course, so one student with two courses is
                ' stored as two rows that share class, number and name.
                For Each ö In {New String() {"10-A", "101", "ALİ KAYA", "10", "MATEMATİK"},
                               New String() {"10-A", "101", "ALİ KAYA", "10", "FİZİK"},
                               New String() {"11-B", "205", "AYŞE ER", "11", "KİMYA"}}
                    ' Sonraki gets its job before the button is clicked, because the click opens
                    ' the subform modally and does not return until that form closes.
                    Sonraki(Of Frm102YeniÖgrenci)(
                        Sub(f)
                            f.CBsinif.Text = ö(0) : f.TxtOkulno.Text = ö(1) : f.TxtAdSoyad.Text = ö(2) : f.CBseviye.Text = ö(3)
                            f.CBdersadi.Text = ö(4) : f.CBsinavturu.Text = "YAZILI" : f.CBsinavadi.Text = "SORUMLULUK"
                            f.BtnKaydet.PerformClick()
                        End Sub)
                    ' This click opens the new-student form that the job queued above fills and
                    ' saves; each pass of the loop needs its own Sonraki and click.
                    hub.BtnYeni.PerformClick()
                Next
                ' The expected list is in ordinal order, as Öğrenciler returns it: for the same
                ' student, "FİZİK" sorts before "MATEMATİK" because F comes before M.
                Assert.Equal({"10-A|101|ALİ KAYA|10|FİZİK|YAZILI|SORUMLULUK", "10-A|101|ALİ KAYA|10|MATEMATİK|YAZILI|SORUMLULUK",
                              "11-B|205|AYŞE ER|11|KİMYA|YAZILI|SORUMLULUK"}, Öğrenciler())
                ' Hub grid columns 2 to 8 hold sınıf, okulno, adsoyad, seviye, ders, sınavtürü and
                ' sınavadı (see ÖğrenciMerkezinde), so column 6 finds the KİMYA row; making it
                ' current picks the row that BtnDüzenle edits.
                hub.GridÖgrenciler.CurrentCell = hub.GridÖgrenciler.Rows(SatırNo(hub.GridÖgrenciler, 6, "KİMYA")).Cells(2)
                Sonraki(Of Frm102YeniÖgrenci)(
                    Sub(f)
                        ' Only the exam type and name are set; the assertion below expects AYŞE's
                        ' class, number, level and course to stay as they were.
                        f.CBsinavturu.Text = "UYGULAMA" : f.CBsinavadi.Text = "TEK DERS"
                        f.BtnKaydet.PerformClick()
                    End Sub)
                hub.BtnDüzenle.PerformClick()
            End Sub)
        ' Checked again after the hub has closed, against the table alone; ÖğrenciMerkezinde has
        ' already compared the hub's grid with the same rows.
        Assert.Equal({"10-A|101|ALİ KAYA|10|FİZİK|YAZILI|SORUMLULUK", "10-A|101|ALİ KAYA|10|MATEMATİK|YAZILI|SORUMLULUK",
                      "11-B|205|AYŞE ER|11|KİMYA|UYGULAMA|TEK DERS"}, Öğrenciler())
    End Sub

    <Fact>
    Public Sub OgrenciDegistir_SinifNumaraVeAdTumDerslerindeDegisir()
        ' Seeds ALİ KAYA with MATEMATİK and FİZİK, and AYŞE ER with KİMYA, each as
        ' YAZILI/SORUMLULUK.
        İkiÖğrenci()
        ÖğrenciMerkezinde(
            Sub(hub)
                ' Column 4 is adsoyad, so the first ALİ KAYA row is picked; the expected result
                ' shows that both of his rows change, not just the one that was picked.
                hub.GridÖgrenciler.CurrentCell = hub.GridÖgrenciler.Rows(SatırNo(hub.GridÖgrenciler, 4, "ALİ KAYA")).Cells(2)
                Sonraki(Of Frm102ÖgrDegistir)(
                    Sub(f)
                        f.TxtYeniSınıf.Text = "11-C" : f.TxtYeniOkulNo.Text = "333" : f.TxtYeniAdSoyad.Text = "ALİ KAYAN"
                        f.BtnDegistir.PerformClick()
                    End Sub)
                hub.BtnÖgrDegistir.PerformClick()
            End Sub)
        ' Class, number and name change on both of ALİ's rows, while level and course stay; "11-B"
        ' sorts before "11-C", so AYŞE now comes first.
        Assert.Equal({"11-B|205|AYŞE ER|11|KİMYA|YAZILI|SORUMLULUK", "11-C|333|ALİ KAYAN|10|FİZİK|YAZILI|SORUMLULUK",
                      "11-C|333|ALİ KAYAN|10|MATEMATİK|YAZILI|SORUMLULUK"}, Öğrenciler())
    End Sub

    <Fact>
    Public Sub DersDegistir_YalnizSeciliDersDegisir()
        İkiÖğrenci()
        ÖğrenciMerkezinde(
            Sub(hub)
                ' Column 6 is the course, so only ALİ's FİZİK row is current; his MATEMATİK row
                ' must stay unchanged.
                hub.GridÖgrenciler.CurrentCell = hub.GridÖgrenciler.Rows(SatırNo(hub.GridÖgrenciler, 6, "FİZİK")).Cells(2)
                Sonraki(Of Frm102DersDegistir)(
                    Sub(f)
                        f.CBdersadi.Text = "BİYOLOJİ" : f.CBseviye.Text = "9" : f.CBsinavturu.Text = "UYGULAMA" : f.CBsinavadi.Text = "TEK DERS"
                        f.BtnDegistir.PerformClick()
                    End Sub)
                hub.BtnDersDegistir.PerformClick()
            End Sub)
        ' In ordinal order, "10-A|101|ALİ KAYA|10|…" comes before "…|9|BİYOLOJİ" because the level
        ' characters '1' and '9' are compared first, so the untouched MATEMATİK row is listed
        ' before the changed one.
        Assert.Equal({"10-A|101|ALİ KAYA|10|MATEMATİK|YAZILI|SORUMLULUK", "10-A|101|ALİ KAYA|9|BİYOLOJİ|UYGULAMA|TEK DERS",
                      "11-B|205|AYŞE ER|11|KİMYA|YAZILI|SORUMLULUK"}, Öğrenciler())
    End Sub

    <Fact>
    Public Sub TopluDersDegistir_SeciliOgrencilerinDersiDegisir()
        İkiÖğrenci()
        Öğrenci("11-B", "205", "AYŞE ER", "10", "MATEMATİK")
        ÖğrenciMerkezinde(
            Sub(hub)
                Sonraki(Of Frm102TopluDersDegistir)(
                    Sub(f)
                        ' In this form's grid, column 2 holds the course name; the click raises
                        ' CellClick on the MATEMATİK row before the checkbox and the new name are
                        ' set.
                        Tıkla(f.GridDersler, SatırNo(f.GridDersler, 2, "MATEMATİK"), 2)
                        f.CBoxSecim.Checked = True
                        f.TxtYeniDers.Text = "MATEMATİK II"
                        f.BtnKaydet.PerformClick()
                        ' Closing the subform ends its modal loop, so the hub's BtnTopluDers click
                        ' can return.
                        f.BtnKapat.PerformClick()
                    End Sub)
                hub.BtnTopluDers.PerformClick()
            End Sub)
        ' Both students' MATEMATİK rows become "MATEMATİK II", while FİZİK and KİMYA keep their
        ' names.
        Assert.Equal({"10-A|101|ALİ KAYA|10|FİZİK|YAZILI|SORUMLULUK", "10-A|101|ALİ KAYA|10|MATEMATİK II|YAZILI|SORUMLULUK",
                      "11-B|205|AYŞE ER|10|MATEMATİK II|YAZILI|SORUMLULUK", "11-B|205|AYŞE ER|11|KİMYA|YAZILI|SORUMLULUK"}, Öğrenciler())
    End Sub

    <Fact>
    Public Sub SinavTuruDegistir_OgrencilerdeVeProgramdaDegisir()
        İkiÖğrenci()
        ' One exam program row for level-11 KİMYA, YAZILI, is made so the test can check whether
        ' the type change also reaches SınavProgramı.
        Temizle("SınavProgramı")
        Ekle("SınavProgramı", "dersadı", "KİMYA", "dersseviye", "11", "sınavtürü", "YAZILI")
        ÖğrenciMerkezinde(
            Sub(hub)
                Sonraki(Of Frm102SinavTuruDegistir)(
                    Sub(f)
                        ' Column 3 of GridSınavlar is the course; the click goes to column 1 of
                        ' the KİMYA row.
                        Tıkla(f.GridSınavlar, SatırNo(f.GridSınavlar, 3, "KİMYA"), 1)
                        f.ListSinavTurleri.SelectedItem = "UYGULAMA"
                        f.BtnDegistir.PerformClick()
                        f.BtnKapat.PerformClick()
                    End Sub)
                hub.BtnSinavTuru.PerformClick()
            End Sub)
        Assert.Equal({"10-A|101|ALİ KAYA|10|FİZİK|YAZILI|SORUMLULUK", "10-A|101|ALİ KAYA|10|MATEMATİK|YAZILI|SORUMLULUK",
                      "11-B|205|AYŞE ER|11|KİMYA|UYGULAMA|SORUMLULUK"}, Öğrenciler())
        ' Single also checks that the program still has exactly one row, changed in place rather
        ' than added to.
        Assert.Equal("UYGULAMA", Satırlar("select * from SınavProgramı").Single()("sınavtürü"))
    End Sub

    <Fact>
    Public Sub SinavTuruEkle_KayitliOlanAtlanir_SonrakiSecilenEklenir()
        İkiÖğrenci()
        ' ALİ's FİZİK is now stored both as YAZILI and as UYGULAMA, so adding UYGULAMA to FİZİK
        ' would make a duplicate.
        Ekle("Ögrenciler", "sınıf", "10-A", "okulno", "101", "adsoyad", "ALİ KAYA", "seviye", "10", "ders", "FİZİK", "sınavtürü", "UYGULAMA", "sınavadı", "SORUMLULUK")
        ÖğrenciMerkezinde(
            Sub(hub)
                Sonraki(Of Frm102SinavTuruDegistir)(
                    Sub(f)
                        For Each ders In {"FİZİK", "KİMYA"}
                            ' FİZİK now appears twice in the grid, so rows are found by course
                            ' (column 3) together with exam type YAZILI (column 4) before each is
                            ' clicked in column 1.
                            Tıkla(f.GridSınavlar, f.GridSınavlar.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(3).Value = ders And r.Cells(4).Value = "YAZILI").Index, 1)
                        Next
                        f.ListSinavTurleri.SelectedItem = "UYGULAMA"
                        ' Expected: FİZİK is skipped with the message checked below, and KİMYA
                        ' gets a new UYGULAMA row next to its YAZILI row, giving five rows in all.
                        f.BtnEkle.PerformClick()
                        f.BtnKapat.PerformClick()
                    End Sub)
                hub.BtnSinavTuru.PerformClick()
            End Sub)
        Assert.Equal({"10-A|101|ALİ KAYA|10|FİZİK|UYGULAMA|SORUMLULUK", "10-A|101|ALİ KAYA|10|FİZİK|YAZILI|SORUMLULUK", "10-A|101|ALİ KAYA|10|MATEMATİK|YAZILI|SORUMLULUK",
                      "11-B|205|AYŞE ER|11|KİMYA|UYGULAMA|SORUMLULUK", "11-B|205|AYŞE ER|11|KİMYA|YAZILI|SORUMLULUK"}, Öğrenciler())
        ' The message names the course as level and course joined by a dash, "10-FİZİK", with the
        ' final line on its own after vbCrLf.
        Assert.Contains("10-FİZİK dersi, sınav türü UYGULAMA olarak kayıtlı. Tekrar eklemek mükerrer (tekrarlanan) kayıta sebep olur." & vbCrLf & "BU DERS EKLENMEYECEK.", Mesajlar)
    End Sub

    <Fact>
    Public Sub MesemDersGruplari_OgrencilerGruplaraAyrilir()
        ' Three apprentices in the same class, level and course, with no group yet, give the
        ' grouping something to split.
        Temizle("Ögrenciler")
        For Each no In {"1", "2", "3"}
            Ekle("Ögrenciler", "sınıf", "MESEM", "okulno", no, "adsoyad", "ÇIRAK " & no, "seviye", "KALFALIK", "ders", "KAYNAK",
                 "sınavtürü", "UYGULAMA", "sınavadı", "BECERİ")
        Next
        ÖğrenciMerkezinde(
            Sub(hub)
                Sonraki(Of Frm102DersGruplari)(
                    Sub(f)
                        ' The expected rows show two groups, with students 1 and 3 in 1.GRUP and
                        ' student 2 in 2.GRUP.
                        f.CheckBox1.Checked = True
                        f.ComboGrupSayisi.SelectedIndex = 1
                        f.BtnGruplandir.PerformClick()
                        f.BtnKapat.PerformClick()
                    End Sub)
                hub.BtnDersGruplari.PerformClick()
            End Sub)
        ' The group name is appended to the course, "KAYNAK" becoming "KAYNAK 1.GRUP", and every
        ' other field stays the same.
        Assert.Equal({"MESEM|1|ÇIRAK 1|KALFALIK|KAYNAK 1.GRUP|UYGULAMA|BECERİ", "MESEM|2|ÇIRAK 2|KALFALIK|KAYNAK 2.GRUP|UYGULAMA|BECERİ",
                      "MESEM|3|ÇIRAK 3|KALFALIK|KAYNAK 1.GRUP|UYGULAMA|BECERİ"}, Öğrenciler())
    End Sub

    <Fact>
    Public Sub SeciliOgrenciSilinir()
        İkiÖğrenci()
        ÖğrenciMerkezinde(
            Sub(hub)
                ' Delete starts disabled; it is checked before any row has been clicked.
                Assert.False(hub.BtnSil.Enabled)
                ' Column 4 is the name; Tıkla raises CellClick, which the test expects to make
                ' AYŞE's row the one that BtnSil removes.
                Tıkla(hub.GridÖgrenciler, SatırNo(hub.GridÖgrenciler, 4, "AYŞE ER"), 1)
                hub.BtnSil.PerformClick()
            End Sub)
        Assert.Equal({"10-A|101|ALİ KAYA|10|FİZİK|YAZILI|SORUMLULUK", "10-A|101|ALİ KAYA|10|MATEMATİK|YAZILI|SORUMLULUK"}, Öğrenciler())
        ' The confirmation text is expected to be among Mesajlar once the delete has run.
        Assert.Contains("Seçili Öğrenciler silinecek. Emin misiniz?", Mesajlar)
    End Sub

    <Fact>
    Public Sub ExceldenOgrenciAlAcilir()
        İkiÖğrenci()
        ' Set inside the modal job and read after the hub closes; the lambda captures the local
        ' variable.
        Dim açıldı As Boolean
        ÖğrenciMerkezinde(
            Sub(hub)
                Sonraki(Of frm102ExÖgrencial1)(
                    Sub(f)
                        ' Nothing to read or save before a workbook and a sheet are chosen.
                        açıldı = Not f.BtnGöster.Enabled And Not f.BtnDataAktar.Enabled
                        ' Cancelling closes the import form without reading any workbook.
                        f.Btniptal.PerformClick()
                    End Sub)
                hub.BtnExcel.PerformClick()
            End Sub)
        Assert.True(açıldı)
        ' Still three rows: opening and cancelling the import adds nothing.
        Assert.Equal(3, Öğrenciler().Count)
    End Sub

    ' ---------- Teachers ----------

    <Fact>
    Public Sub YeniOgretmenlerEklenir()
        ' The teachers table is emptied, so only the two saved below are compared.
        Temizle("Ögretmenler")
        ÖğretmenMerkezinde(
            Sub(hub)
                For Each ö In {New String() {"11111111111", "AHMET YILMAZ", "ÖĞRETMEN", "KADROLU", "MATEMATİK"},
                               New String() {"22222222222", "FATMA DEMİR", "MÜDÜR YARDIMCISI", "KADROLU", "FİZİK"}}
                    Sonraki(Of Frm103YeniÖgretmen)(
                        Sub(f)
                            f.TxtKod.Text = ö(0) : f.TXTadsoyad.Text = ö(1) : f.CBgörev.Text = ö(2) : f.TxtKadro.Text = ö(3) : f.TXTbranş.Text = ö(4)
                            f.BtnKaydet.PerformClick()
                        End Sub)
                    hub.BtnYeni.PerformClick()
                Next
            End Sub)
        ' Sorted by code first, so the 111… teacher comes before the 222… teacher.
        Assert.Equal({"11111111111|AHMET YILMAZ|ÖĞRETMEN|KADROLU|MATEMATİK", "22222222222|FATMA DEMİR|MÜDÜR YARDIMCISI|KADROLU|FİZİK"},
                     Öğretmenler())
    End Sub

    <Fact>
    Public Sub OgretmenDuzenlenir()
        İkiÖğretmen()
        ÖğretmenMerkezinde(
            Sub(hub)
                ' Teacher grid columns 2 to 6 hold kod, adsoyad, görev, kadro and branş, so column
                ' 3 finds FATMA's row for BtnDüzenle.
                hub.GridÖgretmenler.CurrentCell = hub.GridÖgretmenler.Rows(SatırNo(hub.GridÖgretmenler, 3, "FATMA DEMİR")).Cells(2)
                Sonraki(Of Frm103YeniÖgretmen)(
                    Sub(f)
                        ' Only duty and staff type change; code, name and branch are expected to
                        ' stay.
                        f.CBgörev.Text = "ÖĞRETMEN" : f.TxtKadro.Text = "SÖZLEŞMELİ"
                        f.BtnKaydet.PerformClick()
                    End Sub)
                hub.BtnDüzenle.PerformClick()
                ' A changed name updates the opened teacher's row too.
                hub.GridÖgretmenler.CurrentCell = hub.GridÖgretmenler.Rows(SatırNo(hub.GridÖgretmenler, 3, "AHMET YILMAZ")).Cells(2)
                ' The second edit works on AHMET's row, selected on the line above, and changes
                ' only the name.
                Sonraki(Of Frm103YeniÖgretmen)(
                    Sub(f)
                        f.TXTadsoyad.Text = "AHMET YILMAZER"
                        f.BtnKaydet.PerformClick()
                    End Sub)
                hub.BtnDüzenle.PerformClick()
            End Sub)
        Assert.Equal({"11111111111|AHMET YILMAZER|ÖĞRETMEN|KADROLU|MATEMATİK", "22222222222|FATMA DEMİR|ÖĞRETMEN|SÖZLEŞMELİ|FİZİK"},
                     Öğretmenler())
        ' The confirmation is asserted only for FATMA's edit; Contains does not require it to be
        ' the only message.
        Assert.Contains("FATMA DEMİR adlı öğretmen kayıt edilmiş. Değitirilsin mi?", Mesajlar)
    End Sub

    <Fact>
    Public Sub SeciliOgretmen_DersleriVeGorevleriyleSilinir()
        İkiÖğretmen()
        ' Both tables that link teachers to courses and tasks are emptied, and each teacher then
        ' gets one row in each.
        Temizle("otoders", "ÖgretmenGörevleri")
        For Each ö In {New String() {"11111111111", "AHMET YILMAZ"}, New String() {"22222222222", "FATMA DEMİR"}}
            Ekle("otoders", "kod", ö(0), "adsoyad", ö(1), "dersadı", "KİMYA", "görev", "GÖZCÜ")
            Ekle("ÖgretmenGörevleri", "kod", ö(0), "adsoyad", ö(1), "dersadı", "KİMYA", "görevadı", "GÖZCÜ")
        Next
        ÖğretmenMerkezinde(
            Sub(hub)
                Tıkla(hub.GridÖgretmenler, SatırNo(hub.GridÖgretmenler, 3, "AHMET YILMAZ"), 1)
                ' No confirmation is asserted here; only the rows left behind are checked.
                hub.BtnSil.PerformClick()
            End Sub)
        Assert.Equal({"22222222222|FATMA DEMİR|MÜDÜR YARDIMCISI|KADROLU|FİZİK"}, Öğretmenler())
        ' AHMET's rows are expected to be gone from otoders and ÖgretmenGörevleri as well; Single
        ' checks that exactly FATMA's row is left in each.
        Assert.Equal("FATMA DEMİR", Satırlar("select * from otoders").Single()("adsoyad"))
        Assert.Equal("FATMA DEMİR", Satırlar("select * from ÖgretmenGörevleri").Single()("adsoyad"))
    End Sub

    <Fact>
    Public Sub DersAtama_KomisyonVeGozcuDersleriTanimlanir()
        İkiÖğretmen()
        İkiÖğrenci()
        Temizle("otoders")
        ' Both are set inside the modal job and read after the hub closes.
        Dim sayılar As String = "", tanımlanan As Integer
        ÖğretmenMerkezinde(
            Sub(hub)
                Sonraki(Of Frm103DersAtama)(
                    Sub(f)
                        ' The row index is kept so the same teacher's count cells can be read
                        ' after saving.
                        Dim satır = SatırNo(f.GridÖgretmenler, 3, "AHMET YILMAZ")
                        Tıkla(f.GridÖgretmenler, satır, 1)
                        ' Column 2 of GridKom and GridGöz is the course; MATEMATİK is ticked for
                        ' committee duty and FİZİK for proctoring.
                        Tıkla(f.GridKom, SatırNo(f.GridKom, 2, "MATEMATİK"), 1)
                        Tıkla(f.GridGöz, SatırNo(f.GridGöz, 2, "FİZİK"), 1)
                        f.BtnKaydet.PerformClick()
                        ' Grid columns 6 and 7 of the selected teacher, joined as "a/b"; with one
                        ' committee course and one proctor course saved, "1/1" is expected.
                        sayılar = f.GridÖgretmenler.Rows(satır).Cells(6).Value & "/" & f.GridÖgretmenler.Rows(satır).Cells(7).Value
                        ' GridTanımlanan is expected to list the two assignments just saved.
                        tanımlanan = f.GridTanımlanan.Rows.Count
                        f.BtnKapat.PerformClick()
                    End Sub)
                hub.BtnGörevAtama.PerformClick()
            End Sub)
        ' Each course is stored with its duty name, GÖZCÜ or KOMİSYON ÜYESİ; ordinal sorting puts
        ' FİZİK before MATEMATİK.
        Assert.Equal({"11111111111|AHMET YILMAZ|FİZİK|GÖZCÜ", "11111111111|AHMET YILMAZ|MATEMATİK|KOMİSYON ÜYESİ"}, Atamalar())
        Assert.Equal("1/1", sayılar)
        Assert.Equal(2, tanımlanan)
    End Sub

    <Fact>
    Public Sub OgretmenGorevleri_ListelenirVeSeciliGorevSilinir()
        İkiÖğretmen()
        Temizle("ÖgretmenGörevleri")
        For Each görev In {"KOMİSYON ÜYESİ", "GÖZCÜ"}
            ' FATMA with code 22222222222 gets two tasks on the same KİMYA exam, committee first
            ' and then proctor.
            Ekle("ÖgretmenGörevleri", "kod", "22222222222", "adsoyad", "FATMA DEMİR", "görevadı", görev, "dersadı", "KİMYA",
                 "dersseviye", "11", "sınavtürü", "YAZILI", "sınavtarihi", "12.02.2024", "sınavgünü", "PAZARTESİ", "sınavsaati", "09:00")
        Next
        ' The same task of AHMET, and of another teacher with FATMA's name but not her code, is not hers to delete.
        For Each ö In {New String() {"11111111111", "AHMET YILMAZ"}, New String() {"33333333333", "FATMA DEMİR"}}
            Ekle("ÖgretmenGörevleri", "kod", ö(0), "adsoyad", ö(1), "görevadı", "GÖZCÜ", "dersadı", "KİMYA",
                 "dersseviye", "11", "sınavtürü", "YAZILI", "sınavtarihi", "12.02.2024", "sınavgünü", "PAZARTESİ", "sınavsaati", "09:00")
        Next
        Dim önce, sonra As String
        ÖğretmenMerkezinde(
            Sub(hub)
                ' Selecting FATMA's row, whose code is 22222222222, is what decides whose tasks
                ' the tasks form lists.
                hub.GridÖgretmenler.CurrentCell = hub.GridÖgretmenler.Rows(SatırNo(hub.GridÖgretmenler, 3, "FATMA DEMİR")).Cells(2)
                Sonraki(Of Frm103OgretmenGörevleri)(
                    Sub(f)
                        önce = String.Join(",", f.LVgörevler.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
                        ' SubItems(1) is the task name; only the GÖZCÜ item is checked before
                        ' BtnSil.
                        f.LVgörevler.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(1).Text = "GÖZCÜ").Checked = True
                        f.BtnSil.PerformClick()
                        ' After the delete, both the remaining task list and column 3 of the
                        ' selected teacher row are read, joined with "/".
                        sonra = String.Join(",", f.LVgörevler.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text)) &
                                "/" & f.LVögretmenler.SelectedItems(0).SubItems(3).Text
                        f.Btnkapat.PerformClick()
                    End Sub)
                hub.BtnGörevler.PerformClick()
            End Sub)
        Assert.Equal("KOMİSYON ÜYESİ,GÖZCÜ", önce)
        ' Only KOMİSYON ÜYESİ remains for FATMA, and her count column reads 1.
        Assert.Equal("KOMİSYON ÜYESİ/1", sonra)
        ' AHMET's GÖZCÜ row and the GÖZCÜ row of the other teacher with code 33333333333 survive,
        ' so deletion follows the code, not the name.
        Assert.Equal({"AHMET YILMAZ GÖZCÜ", "FATMA DEMİR GÖZCÜ", "FATMA DEMİR KOMİSYON ÜYESİ"},
                     Satırlar("select * from ÖgretmenGörevleri").Select(Function(d) d("adsoyad") & " " & d("görevadı")).OrderBy(Function(s) s))
    End Sub

    ' ---------- Rules ----------

    <Fact>
    Public Sub DersGruplari_SeviyeBasligiSayilariSayiGibiSiralar()
        Temizle("Ögrenciler")
        ' Five levels in mixed order, four numeric and one text, all in the same course.
        For Each seviye In {"10", "KALFALIK", "9", "12", "11"}
            Öğrenci("MESEM", "1", "ÇIRAK", seviye, "KAYNAK")
        Next
        ' Opened directly with Show rather than from the hub, so no modal loop or Sonraki is
        ' involved.
        Dim f As New Frm102DersGruplari
        f.Show()
        Try
            ' SubItems(2) is the level shown in each list row.
            Dim seviyeler = Function() String.Join(",", f.LVdersler.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(2).Text))
            ' OnColumnClick is protected, so it is reached through reflection to raise ColumnClick
            ' as a header click would.
            Dim başlık = GetType(ListView).GetMethod("OnColumnClick", Gizli)
            başlık.Invoke(f.LVdersler, {New ColumnClickEventArgs(2)})
            ' Numbers sort by value, giving "9,10,11,12" and not the text order "10,11,12,9"; the
            ' text level KALFALIK comes after them.
            Assert.Equal("9,10,11,12,KALFALIK", seviyeler())
            başlık.Invoke(f.LVdersler, {New ColumnClickEventArgs(2)})
            ' A second click on the same header reverses the order.
            Assert.Equal("KALFALIK,12,11,10,9", seviyeler())
        Finally
            ' Closed in Finally, so a failed assertion does not leave the form open.
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DersGruplari_YeniGrupEskisininYerineGecer_TumGruplarSilinincDersAdiDoner()
        Temizle("Ögrenciler")
        For Each no In {"1", "2"}
            ' Both students already have "KAYNAK 1.GRUP" as the course and "1.GRUP" in mesemgrup.
            Ekle("Ögrenciler", "sınıf", "MESEM", "okulno", no, "adsoyad", "ÇIRAK " & no, "seviye", "KALFALIK", "ders", "KAYNAK 1.GRUP",
                 "sınavtürü", "UYGULAMA", "sınavadı", "BECERİ", "mesemgrup", "1.GRUP")
        Next
        ' Field 4 of each Öğrenciler string is the course, in Öğrenciler's sorted order, where
        ' okulno 1 comes first.
        Dim dersler = Function() String.Join(",", Öğrenciler().Select(Function(s) s.Split("|"c)(4)))
        Dim f As New Frm102DersGruplari
        f.Show()
        Try
            ' Only row 0 is clicked; the result below shows the student with okulno 1 moved, while
            ' the other stays in 1.GRUP.
            Tıkla(f.GridÖgrenciler, 0, 1)
            f.ComboGrupAdi.SelectedItem = "3.GRUP"
            f.BtnKaydet.PerformClick()
            ' The new group replaces the old suffix, "KAYNAK 1.GRUP" becoming "KAYNAK 3.GRUP",
            ' instead of being appended.
            Assert.Equal("KAYNAK 3.GRUP,KAYNAK 1.GRUP", dersler())
            ' Removing every group takes the suffix off, so both courses go back to "KAYNAK".
            f.BtnTümünüSil.PerformClick()
            Assert.Equal("KAYNAK,KAYNAK", dersler())
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub YeniOgrenci_EksikGirisVeAyniDersTekrariEklenmez()
        İkiÖğrenci()
        ÖğrenciMerkezinde(
            Sub(hub)
                ' The first pass leaves the name empty; the second repeats AYŞE's stored KİMYA row
                ' exactly.
                For Each ad In {"", "AYŞE ER"}
                    Sonraki(Of Frm102YeniÖgrenci)(
                        Sub(f)
                            f.CBsinif.Text = "11-B" : f.TxtOkulno.Text = "205" : f.TxtAdSoyad.Text = ad : f.CBseviye.Text = "11"
                            f.CBdersadi.Text = "KİMYA" : f.CBsinavturu.Text = "YAZILI" : f.CBsinavadi.Text = "SORUMLULUK"
                            f.BtnKaydet.PerformClick()
                        End Sub)
                    hub.BtnYeni.PerformClick()
                Next
            End Sub)
        Assert.Equal({"10-A|101|ALİ KAYA|10|FİZİK|YAZILI|SORUMLULUK", "10-A|101|ALİ KAYA|10|MATEMATİK|YAZILI|SORUMLULUK",
                      "11-B|205|AYŞE ER|11|KİMYA|YAZILI|SORUMLULUK"}, Öğrenciler())
        ' Exactly one message is expected: the empty field is reported, and the duplicate is
        ' turned away without a further message in Mesajlar.
        Assert.Equal({"Lütfen tüm alanlara giriş yapınız."}, Mesajlar)
    End Sub

    <Fact>
    Public Sub DersAtama_TekrarKayitYokIkiGorevYalnizIsaretleyle()
        İkiÖğretmen()
        İkiÖğrenci()
        Temizle("otoders")
        Dim f As New Frm103DersAtama
        f.Show()
        Try
            ' Three saves of the same selection: twice with the checkbox off, then once with it
            ' on.
            For Each ikisi In {False, False, True}
                ' The same course is ticked as committee and as proctor; twice without the box, then with it.
                f.CBox.Checked = ikisi
                Tıkla(f.GridÖgretmenler, SatırNo(f.GridÖgretmenler, 3, "AHMET YILMAZ"), 1)
                Tıkla(f.GridKom, SatırNo(f.GridKom, 2, "KİMYA"), 1)
                Tıkla(f.GridGöz, SatırNo(f.GridGöz, 2, "KİMYA"), 1)
                f.BtnKaydet.PerformClick()
                ' With the box off, only the committee row is kept, and the second save adds no
                ' copy of it.
                If Not ikisi Then Assert.Equal({"11111111111|AHMET YILMAZ|KİMYA|KOMİSYON ÜYESİ"}, Atamalar())
            Next
        Finally
            f.Close()
        End Try
        ' With the box on, the proctor row for the same course is added next to the committee row.
        Assert.Equal({"11111111111|AHMET YILMAZ|KİMYA|GÖZCÜ", "11111111111|AHMET YILMAZ|KİMYA|KOMİSYON ÜYESİ"}, Atamalar())
    End Sub

    ' ---------- Helpers ----------

    ''' <summary>Shows a new hub as the menu does, runs the job, then checks that its list shows the table.</summary>
    Private Shared Sub ÖğrenciMerkezinde(iş As Action(Of Frm102OgrenciDers))
        ' A fresh hub for each test, closed in Finally, so no state carries over between tests.
        Dim hub As New Frm102OgrenciDers
        hub.Show()
        Try
            iş(hub)
            ' Range(2, 7) reads grid columns 2 to 8, and & "" turns a Nothing cell into an empty
            ' string; both sides are sorted ordinally, so the grid's own row order does not
            ' matter. This check runs only when the job returns without throwing.
            Assert.Equal(Öğrenciler(), hub.GridÖgrenciler.Rows.Cast(Of DataGridViewRow)().
                         Select(Function(r) String.Join("|", Enumerable.Range(2, 7).Select(Function(c) r.Cells(c).Value & ""))).
                         OrderBy(Function(s) s, StringComparer.Ordinal))
        Finally
            hub.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Works as ÖğrenciMerkezinde does, for the teachers hub, comparing grid columns 2 to 6 with
    ''' Öğretmenler.
    ''' </summary>
    Private Shared Sub ÖğretmenMerkezinde(iş As Action(Of Frm103OgretmenGiris))
        Dim hub As New Frm103OgretmenGiris
        hub.Show()
        Try
            iş(hub)
            Assert.Equal(Öğretmenler(), hub.GridÖgretmenler.Rows.Cast(Of DataGridViewRow)().
                         Select(Function(r) String.Join("|", Enumerable.Range(2, 5).Select(Function(c) r.Cells(c).Value & ""))).
                         OrderBy(Function(s) s, StringComparer.Ordinal))
        Finally
            hub.Close()
        End Try
    End Sub

    ''' <summary>Ögrenciler as "sınıf|okulno|adsoyad|seviye|ders|sınavtürü|sınavadı", in the hub's column order.</summary>
    Private Shared Function Öğrenciler() As List(Of String)
        ' Ordinal sorting orders Turkish letters such as İ and Ö by code point, so the same list
        ' comes out whatever the current culture.
        Return Satırlar("select * from Ögrenciler").
            Select(Function(d) String.Join("|", d("sınıf"), d("okulno"), d("adsoyad"), d("seviye"), d("ders"), d("sınavtürü"), d("sınavadı"))).
            OrderBy(Function(s) s, StringComparer.Ordinal).ToList()
    End Function

    ''' <summary>Ögretmenler as "kod|adsoyad|görev|kadro|branş", in the hub's column order.</summary>
    Private Shared Function Öğretmenler() As List(Of String)
        ' Sorted the same ordinal way, so the result can be compared with the teacher hub's grid.
        Return Satırlar("select * from Ögretmenler").
            Select(Function(d) String.Join("|", d("kod"), d("adsoyad"), d("görev"), d("kadro"), d("branş"))).
            OrderBy(Function(s) s, StringComparer.Ordinal).ToList()
    End Function

    Private Shared Function Atamalar() As List(Of String)
        ' Assignment rows as "kod|adsoyad|dersadı|görev", sorted ordinally.
        Return Satırlar("select * from otoders").Select(Function(d) String.Join("|", d("kod"), d("adsoyad"), d("dersadı"), d("görev"))).
            OrderBy(Function(s) s, StringComparer.Ordinal).ToList()
    End Function

    Private Shared Sub Öğrenci(sınıf As String, no As String, ad As String, seviye As String, ders As String)
        ' Every row seeded through this helper gets exam type YAZILI and exam name SORUMLULUK.
        Ekle("Ögrenciler", "sınıf", sınıf, "okulno", no, "adsoyad", ad, "seviye", seviye, "ders", ders,
             "sınavtürü", "YAZILI", "sınavadı", "SORUMLULUK")
    End Sub

    Private Shared Sub İkiÖğrenci()
        ' Makes three rows for two students, because ALİ KAYA has two courses.
        Temizle("Ögrenciler")
        Öğrenci("10-A", "101", "ALİ KAYA", "10", "MATEMATİK")
        Öğrenci("10-A", "101", "ALİ KAYA", "10", "FİZİK")
        Öğrenci("11-B", "205", "AYŞE ER", "11", "KİMYA")
    End Sub

    Private Shared Sub İkiÖğretmen()
        ' Two teachers, with codes 11111111111 and 22222222222, used by all the teacher tests.
        Temizle("Ögretmenler")
        Ekle("Ögretmenler", "kod", "11111111111", "adsoyad", "AHMET YILMAZ", "görev", "ÖĞRETMEN", "kadro", "KADROLU", "branş", "MATEMATİK")
        Ekle("Ögretmenler", "kod", "22222222222", "adsoyad", "FATMA DEMİR", "görev", "MÜDÜR YARDIMCISI", "kadro", "KADROLU", "branş", "FİZİK")
    End Sub

    Private Shared Function SatırNo(grid As DataGridView, sütun As Integer, değer As String) As Integer
        ' Returns the index of the first row whose cell text matches, with & "" making an empty
        ' cell compare as ""; First throws when no row matches, which fails the test.
        Return grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells(sütun).Value & "" = değer).Index
    End Function

    ''' <summary>A click on a grid cell: it becomes current and the grid raises CellClick.</summary>
    Private Shared Sub Tıkla(grid As DataGridView, satır As Integer, sütun As Integer)
        ' The cell is made current before CellClick is raised, so a handler reading CurrentCell
        ' sees the clicked row; the event arguments take the column first and then the row.
        grid.CurrentCell = grid.Rows(satır).Cells(sütun)
        GetType(DataGridView).GetMethod("OnCellClick", Gizli).Invoke(grid, {New DataGridViewCellEventArgs(sütun, satır)})
    End Sub

End Class
