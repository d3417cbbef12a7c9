Imports System.Reflection
Imports lorvabex

''' <summary>
''' The exam calendar (table and list), exam rooms, committee members and proctors, on sessions,
''' students and teachers made here. Grid clicks are raised through the grid's own On… methods, so
''' the forms' Handles clauses run as with the mouse.
''' </summary>
Public Class TakvimAtamaTest

    Private Const Gizli As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Const Pzt As String = "16.06.2025", Salı As String = "17.06.2025"

#Region "Veriler ve tıklamalar"

    ''' <summary>
    ''' Sessions 1 (Pzt 09:00, HAYIR, 2 exams), 2 (Pzt 11:00, EVET, 1), 3 (Salı 09:00, EVET, 2).
    ''' ALİ takes FİZİK and KİMYA, AYŞE FİZİK and BİYOLOJİ, CAN TARİH.
    ''' </summary>
    Private Sub Kur()
        Temizle("Ögrenciler", "Ögretmenler", "otoders", "ÖgretmenGörevleri", "Tarihler", "SınavProgramı", "salonlar")
        Oturum("1", Pzt, "09:00", "HAYIR", "2")
        Oturum("2", Pzt, "11:00", "EVET", "1")
        Oturum("3", Salı, "09:00", "EVET", "2")
        Öğrenci("101", "ALİ YILMAZ", "FİZİK")
        Öğrenci("101", "ALİ YILMAZ", "KİMYA")
        Öğrenci("102", "AYŞE KARA", "FİZİK")
        Öğrenci("102", "AYŞE KARA", "BİYOLOJİ")
        Öğrenci("103", "CAN ÖZ", "TARİH")
    End Sub

    Private Sub Oturum(kod As String, tarih As String, saat As String, otodgt As String, kaçsınav As String)
        Ekle("Tarihler", "kod", kod, "tarih", tarih, "gün", If(tarih = Pzt, "Pazartesi", "Salı"), "saat", saat, "otodgt", otodgt, "kaçsınav", kaçsınav)
    End Sub

    Private Sub Öğrenci(no As String, ad As String, ders As String)
        Ekle("Ögrenciler", "sınıf", "10/A", "okulno", no, "adsoyad", ad, "seviye", "10", "ders", ders, "sınavtürü", "YAZILI", "sınavadı", "SORUMLULUK")
    End Sub

    Private Sub Öğretmen(kod As String, ad As String, ParamArray dersler As String())
        Ekle("Ögretmenler", "kod", kod, "adsoyad", ad, "branş", "FEN")
        For Each d In dersler
            Ekle("otoders", "kod", kod, "adsoyad", ad, "dersadı", d, "görev", If(d = "FİZİK", "KOMİSYON ÜYESİ", "GÖZCÜ"))
        Next
    End Sub

    ''' <summary>Puts a course into a session as the calendar forms leave it: student slot fields and a SınavProgramı row.</summary>
    Private Sub Yerleşik(ders As String, kod As String, tarih As String, saat As String)
        conn.Execute("update Ögrenciler set sınavkodu='" & kod & "', sınavtarihi='" & tarih & "', sınavgünü='" & If(tarih = Pzt, "Pazartesi", "Salı") &
                     "', sınavsaati='" & saat & "' where ders='" & ders & "'")
        Ekle("SınavProgramı", "dersadı", ders, "dersseviye", "10", "sınavtürü", "YAZILI", "ögrencisayısı", Satırlar("select * from Ögrenciler where ders='" & ders & "'").Count.ToString, "sınavkodu", kod,
             "sınavtarihi", tarih, "sınavgünü", If(tarih = Pzt, "Pazartesi", "Salı"), "sınavsaati", saat)
    End Sub

    ''' <summary>Slot of a course as its students hold it: "kod tarih saat", or "" when not placed; all students must agree.</summary>
    Private Function Yeri(ders As String) As String
        Return String.Join("|", Satırlar("select * from Ögrenciler where ders='" & ders & "'").
                           Select(Function(r) Trim(r("sınavkodu") & " " & r("sınavtarihi") & " " & r("sınavsaati"))).Distinct())
    End Function

    ''' <summary>Every field of each row, joined with "|".</summary>
    Private Function Kayıtlar(sql As String) As List(Of String)
        Dim r As New ADODB.Recordset, l As New List(Of String)
        r.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not r.EOF
            l.Add(String.Join("|", Enumerable.Range(0, r.Fields.Count).Select(Function(i) r.Fields(i).Value & "")))
            r.MoveNext()
        Loop
        r.Close()
        Return l
    End Function

    Private Function Program() As List(Of Dictionary(Of String, String))
        Return Satırlar("select * from SınavProgramı order by dersadı")
    End Function

    Private Function Görevler(görev As String) As List(Of Dictionary(Of String, String))
        Return Satırlar("select * from ÖgretmenGörevleri where görevadı='" & görev & "' order by dersadı, kod")
    End Function

    Private Function SatırNo(g As DataGridView, kolon As Integer, değer As String) As Integer
        Return g.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(kolon).Value) = değer).Index
    End Function

    Private Sub Olay(g As DataGridView, ad As String, e As EventArgs)
        GetType(DataGridView).GetMethod(ad, Gizli, Nothing, {e.GetType()}, Nothing).Invoke(g, {e})
    End Sub

    ''' <summary>A left click on a cell: the cell becomes current, then CellClick runs.</summary>
    Private Sub Tıkla(g As DataGridView, kolon As Integer, satır As Integer)
        g.CurrentCell = g.Rows(satır).Cells(kolon)
        Olay(g, "OnCellClick", New DataGridViewCellEventArgs(kolon, satır))
    End Sub

    Private Sub İçerikTıkla(g As DataGridView, kolon As Integer, satır As Integer)
        g.CurrentCell = g.Rows(satır).Cells(kolon)
        Olay(g, "OnCellContentClick", New DataGridViewCellEventArgs(kolon, satır))
    End Sub

    ''' <summary>Chooses the course in the table form, right-clicks the slot and clicks the menu item.</summary>
    Private Sub TablodaSeç(f As Frm105PrgHazirla2, ders As String, satır As Integer, kolon As Integer, menü As ToolStripMenuItem)
        Tıkla(f.GridDers, 1, SatırNo(f.GridDers, 1, ders))
        f.GridProgram.CurrentCell = f.GridProgram.Rows(satır).Cells(kolon)
        Olay(f.GridProgram, "OnCellMouseClick", New DataGridViewCellMouseEventArgs(kolon, satır, 5, 5, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)))
        menü.PerformClick()
        f.MenüTablo.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>Answers each InputBox (on Mono a plain Form with a TextBox and OK) from Girdiler, then stops.</summary>
    Private Shared WithEvents GirdiSaati As Timer
    Private Shared ReadOnly Girdiler As New Queue(Of String)

    Private Shared Sub GirdiSaati_Tick(sender As Object, e As EventArgs) Handles GirdiSaati.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType() Is GetType(Form) AndAlso f.Visible AndAlso Girdiler.Count > 0 Then
                f.Controls.OfType(Of TextBox)().First().Text = Girdiler.Dequeue()
                f.Controls.OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.OK).PerformClick()
            End If
        Next
        If Girdiler.Count = 0 Then GirdiSaati.Stop()
    End Sub

    Private Sub Gir(ParamArray metinler As String())
        If GirdiSaati Is Nothing Then GirdiSaati = New Timer With {.Interval = 100}
        For Each m In metinler
            Girdiler.Enqueue(m)
        Next
        GirdiSaati.Start()
    End Sub

#End Region

#Region "İşler"

    <Fact>
    Public Sub TakvimTablo_IkiDersYerlesir_CakismaBildirilir_Kilitlenir_BiriVeTumuKaldirilir()
        Kur()
        Dim f As New Frm105PrgHazirla2
        f.Show()
        ' Rows 0-1 are the two exams of Pzt, rows 2-3 those of Salı; column 3 is 09:00, column 4 11:00.
        TablodaSeç(f, "FİZİK", 0, 3, f.DersBurayaYerleştirToolStripMenuItem)
        TablodaSeç(f, "TARİH", 2, 3, f.DersBurayaYerleştirToolStripMenuItem)
        Assert.Equal("1 " & Pzt & " 09:00", Yeri("FİZİK"))
        Assert.Equal("3 " & Salı & " 09:00", Yeri("TARİH"))
        Assert.Equal({"FİZİK", "TARİH"}, Program().Select(Function(r) r("dersadı")))
        Assert.Equal("10-FİZİK-YAZILI", f.GridProgram.Rows(0).Cells(3).Value)

        ' ALİ already sits FİZİK at Pzt 09:00: the clash is reported and, answered No, nothing is saved.
        Mesajlar.Clear()
        Cevaplar.Enqueue(DialogResult.No)
        TablodaSeç(f, "KİMYA", 1, 3, f.DersBurayaYerleştirToolStripMenuItem)
        Assert.Contains("ÇAKIŞMA VAR", Mesajlar.Single())
        Assert.Contains("ALİ YILMAZ", Mesajlar.Single())
        Assert.Equal("", Yeri("KİMYA"))
        Assert.Equal(2, Program().Count)

        ' Lock FİZİK; a proctor of TARİH goes with TARİH when it is removed.
        Tıkla(f.GridDers, 10, SatırNo(f.GridDers, 1, "FİZİK"))
        Assert.Equal("True", Program().First(Function(r) r("dersadı") = "FİZİK")("kilit"))
        Ekle("ÖgretmenGörevleri", "kod", "1", "adsoyad", "EMRE AK", "dersadı", "TARİH", "dersseviye", "10", "sınavtürü", "YAZILI",
             "sınavtarihi", Salı, "sınavsaati", "09:00", "görevadı", "GÖZCÜ")
        TablodaSeç(f, "TARİH", 2, 3, f.DersKaldırToolStripMenuItem)
        Assert.Equal("", Yeri("TARİH"))
        Assert.Equal({"FİZİK"}, Program().Select(Function(r) r("dersadı")))
        Assert.Empty(Görevler("GÖZCÜ"))

        ' Removing all keeps the locked course; after the locks are cleared it goes too.
        f.BtnTümünüsil.PerformClick()
        Assert.Equal("1 " & Pzt & " 09:00", Yeri("FİZİK"))
        f.BtnKilitKaldir.PerformClick()
        f.BtnTümünüsil.PerformClick()
        Assert.Equal("", Yeri("FİZİK"))
        Assert.Empty(Program())
        f.Close()
    End Sub

    <Fact>
    Public Sub TakvimListe_Yerlestirir_OtomatikDagitir_Kaldirir()
        Kur()
        Dim f As New Frm105PrgHazirla1
        f.Show()
        ' Sessions are listed in date and hour order: 1, 2, 3.
        Assert.Equal({"1", "2", "3"}, f.GridTarih.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)))
        f.GridDers.CurrentCell = f.GridDers.Rows(SatırNo(f.GridDers, 1, "FİZİK")).Cells(1)
        f.GridTarih.CurrentCell = f.GridTarih.Rows(0).Cells(1)
        f.BtnYerleştir.PerformClick()
        Assert.Equal("1 " & Pzt & " 09:00", Yeri("FİZİK"))
        Assert.Equal({"FİZİK"}, Program().Select(Function(r) r("dersadı")))

        ' KİMYA takes session 2 (Pzt 11:00, one exam); BİYOLOJİ and TARİH go on to session 3.
        Mesajlar.Clear()
        f.BtnOtoDagit.PerformClick()
        Assert.Contains("3 sınav yerleştirildi", Mesajlar.Last())
        Assert.Equal("2 " & Pzt & " 11:00", Yeri("KİMYA"))
        Assert.Equal("3 " & Salı & " 09:00", Yeri("BİYOLOJİ"))
        Assert.Equal("3 " & Salı & " 09:00", Yeri("TARİH"))
        Assert.Equal({"BİYOLOJİ", "FİZİK", "KİMYA", "TARİH"}, Program().Select(Function(r) r("dersadı")))
        Assert.Equal({"1", "1", "2"}, f.GridTarih.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(5).Value)))

        f.GridDers.CurrentCell = f.GridDers.Rows(SatırNo(f.GridDers, 1, "KİMYA")).Cells(1)
        f.BtnKaldır.PerformClick()
        Assert.Equal("", Yeri("KİMYA"))
        Assert.Equal({"BİYOLOJİ", "FİZİK", "TARİH"}, Program().Select(Function(r) r("dersadı")))
        Assert.Equal("0", CStr(f.GridTarih.Rows(1).Cells(5).Value))
        f.Close()
    End Sub

    <Fact>
    Public Sub SinavSalonu_IkiSalonEklenir_SinavaVerilir_SalonSilinir()
        Kur()
        Yerleşik("FİZİK", "1", Pzt, "09:00")
        Yerleşik("TARİH", "3", Salı, "09:00")
        Dim f As New Frm108SinavSalonuAtama
        f.Show()
        Gir("A-101", "30")
        f.BtnSalonEkle.PerformClick()
        Gir("B-102", "25")
        f.BtnSalonEkle.PerformClick()
        Assert.Equal({"A-101 30", "B-102 25"}, Satırlar("select * from salonlar order by salonadı").Select(Function(r) r("salonadı") & " " & r("kapasite")))
        Assert.Equal(2, f.GridSalonlar.Rows.Count)

        ' Both rooms to FİZİK (first in time), none to TARİH.
        Tıkla(f.GridSalonlar, 1, 0)
        Tıkla(f.GridSalonlar, 1, 1)
        Tıkla(f.GridDers, 1, SatırNo(f.GridDers, 5, "FİZİK"))
        f.BtnKaydet.PerformClick()
        Assert.Equal({"A-101[30] - B-102[25]", ""}, Program().Select(Function(r) r("sınavsalonu")))
        Assert.Equal("A-101[30] - B-102[25]", f.GridDers.Rows(SatırNo(f.GridDers, 5, "FİZİK")).Cells(11).Value)

        ' A-101 is unticked, so only B-102 leaves the list; FİZİK keeps the text already given.
        Tıkla(f.GridSalonlar, 1, 0)
        f.BtnSalonSil.PerformClick()
        Assert.Equal({"A-101"}, Satırlar("select * from salonlar").Select(Function(r) r("salonadı")))
        Assert.Equal(1, f.GridSalonlar.Rows.Count)
        Assert.Equal("A-101[30] - B-102[25]", Program()(0)("sınavsalonu"))
        f.Close()
    End Sub

    <Fact>
    Public Sub KomisyonUyesi_IkiUyeAtanir_CakisanReddedilir_BiriSilinir()
        Kur()
        Yerleşik("FİZİK", "1", Pzt, "09:00")
        Yerleşik("TARİH", "1", Pzt, "09:00")
        Öğretmen("1", "EMRE AK", "FİZİK")
        Öğretmen("2", "ZEYNEP SU", "FİZİK")
        Öğretmen("3", "MERT UÇAR", "FİZİK")
        Öğretmen("4", "NUR EL")
        ' MERT is already a proctor of TARİH at the same date and hour.
        Ekle("ÖgretmenGörevleri", "kod", "3", "adsoyad", "MERT UÇAR", "dersadı", "TARİH", "dersseviye", "10", "sınavtürü", "YAZILI",
             "sınavkodu", "1", "sınavtarihi", Pzt, "sınavgünü", "Pazartesi", "sınavsaati", "09:00", "görevadı", "GÖZCÜ")
        Dim f As New Frm106ÜyeAtama
        f.Show()
        Tıkla(f.GridSınav, 1, SatırNo(f.GridSınav, 1, "FİZİK"))
        ' The candidates are FİZİK's committee teachers of otoders, not NUR.
        Assert.Equal({"EMRE AK", "ZEYNEP SU", "MERT UÇAR"}, f.GridÖgretmen.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(3).Value)))
        Tıkla(f.GridÖgretmen, 1, 0)
        Tıkla(f.GridÖgretmen, 1, 1)
        f.BtnKaydet.PerformClick()
        Assert.Equal({"1|EMRE AK|FİZİK|10|YAZILI|2|1|" & Pzt & "|Pazartesi|09:00|KOMİSYON ÜYESİ",
                      "2|ZEYNEP SU|FİZİK|10|YAZILI|2|1|" & Pzt & "|Pazartesi|09:00|KOMİSYON ÜYESİ"},
                     Kayıtlar("select * from ÖgretmenGörevleri where görevadı='KOMİSYON ÜYESİ' order by kod"))
        Assert.Equal(2, f.GridÜye.Rows.Count)

        Mesajlar.Clear()
        Tıkla(f.GridÖgretmen, 1, 2)
        f.BtnKaydet.PerformClick()
        Assert.Contains("MERT UÇAR", Mesajlar.Single())
        Assert.Equal(2, Görevler("KOMİSYON ÜYESİ").Count)

        İçerikTıkla(f.GridÜye, f.GridÜye.ColumnCount - 1, SatırNo(f.GridÜye, 2, "EMRE AK"))
        Assert.Equal({"ZEYNEP SU"}, Görevler("KOMİSYON ÜYESİ").Select(Function(r) r("adsoyad")))
        Assert.Equal({"MERT UÇAR"}, Görevler("GÖZCÜ").Select(Function(r) r("adsoyad")))
        f.Close()
    End Sub

    <Fact>
    Public Sub Gozcu_ElleVeOtomatikAtanir_Silinir()
        Kur()
        Yerleşik("FİZİK", "1", Pzt, "09:00")
        Yerleşik("KİMYA", "3", Salı, "09:00")
        Öğretmen("1", "EMRE AK", "FİZİK")
        Öğretmen("2", "ZEYNEP SU", "FİZİK")
        Öğretmen("3", "MERT UÇAR", "FİZİK")
        Öğretmen("4", "NUR EL", "KİMYA")
        Öğretmen("5", "ALP ER", "KİMYA")
        Ekle("ÖgretmenGörevleri", "kod", "2", "adsoyad", "ZEYNEP SU", "dersadı", "FİZİK", "dersseviye", "10", "sınavtürü", "YAZILI",
             "sınavkodu", "1", "sınavtarihi", Pzt, "sınavgünü", "Pazartesi", "sınavsaati", "09:00", "görevadı", "KOMİSYON ÜYESİ")
        Dim f As New Frm107GözcüAtama
        f.Show()
        ' Session 1 is chosen at load: EMRE is made FİZİK's proctor by hand.
        Tıkla(f.GridTarih, 1, 0)
        Tıkla(f.GridDers, 1, SatırNo(f.GridDers, 2, "FİZİK"))
        Tıkla(f.GridÖgretmen, 1, SatırNo(f.GridÖgretmen, 3, "EMRE AK"))
        f.BtnGözcüKaydet.PerformClick()
        Assert.Equal({"1|EMRE AK|FİZİK|10|YAZILI|2|1|" & Pzt & "|Pazartesi|09:00|GÖZCÜ"},
                     Kayıtlar("select * from ÖgretmenGörevleri where görevadı='GÖZCÜ'"))

        ' Automatic: FİZİK has its one proctor; KİMYA gets one of its two otoders teachers.
        Mesajlar.Clear()
        f.BtnOtoDagit.PerformClick()
        Assert.Contains("otomatik olarak dağıtılacak", Mesajlar.Single())
        Dim gözcüler = Görevler("GÖZCÜ")
        Assert.Equal({"FİZİK", "KİMYA"}, gözcüler.Select(Function(r) r("dersadı")))
        Assert.Contains(gözcüler(1)("adsoyad"), {"NUR EL", "ALP ER"})
        Assert.Equal("3 " & Salı & " 09:00", gözcüler(1)("sınavkodu") & " " & gözcüler(1)("sınavtarihi") & " " & gözcüler(1)("sınavsaati"))

        ' Frm107GözcüSil removes the ticked proctor of session 1, not his duty in session 2; "all proctors" the rest, members stay.
        Ekle("ÖgretmenGörevleri", "kod", "1", "adsoyad", "EMRE AK", "dersadı", "FİZİK", "dersseviye", "10", "sınavtürü", "YAZILI",
             "sınavkodu", "2", "sınavtarihi", Pzt, "sınavgünü", "Pazartesi", "sınavsaati", "11:00", "görevadı", "GÖZCÜ")
        Dim sil As New Frm107GözcüSil("1", Pzt, "Pazartesi", "09:00")
        sil.Show()
        Assert.Equal(1, sil.GridGözcüler.Rows.Count)
        Tıkla(sil.GridGözcüler, 1, 0)
        sil.BtnGözcüSil.PerformClick()
        Assert.Equal({"FİZİK 11:00", "KİMYA 09:00"}, Görevler("GÖZCÜ").Select(Function(r) r("dersadı") & " " & r("sınavsaati")))
        f.BtnTümGözcüleriSil.PerformClick()
        Assert.Empty(Görevler("GÖZCÜ"))
        Assert.Equal({"ZEYNEP SU"}, Görevler("KOMİSYON ÜYESİ").Select(Function(r) r("adsoyad")))
        f.Close()
    End Sub

#End Region

#Region "Kurallar"

    <Fact>
    Public Sub Tablo_CakismaAyniTarihVeSaatte_GunlukSinirTarihteki_SinavSayisinda()
        Kur()
        Oturum("4", Pzt, "14:00", "EVET", "1")
        Öğrenci("101", "ALİ YILMAZ", "COĞRAFYA")
        Dim f As New Frm105PrgHazirla2
        f.Show()
        ' Columns 3, 4, 5 are 09:00, 11:00, 14:00.
        TablodaSeç(f, "FİZİK", 0, 3, f.DersBurayaYerleştirToolStripMenuItem)
        ' ALİ's second exam that day, at another hour: neither a clash nor over the limit of 2.
        TablodaSeç(f, "KİMYA", 0, 4, f.DersBurayaYerleştirToolStripMenuItem)
        Assert.Empty(Mesajlar)
        Assert.Equal("2 " & Pzt & " 11:00", Yeri("KİMYA"))

        ' A third that day is asked about; No keeps it out, and with a limit of 3 it goes in unasked.
        Cevaplar.Enqueue(DialogResult.No)
        TablodaSeç(f, "COĞRAFYA", 0, 5, f.DersBurayaYerleştirToolStripMenuItem)
        Assert.Contains("GÜNLÜK SINAVI FAZLA", Mesajlar.Single())
        Assert.Equal("", Yeri("COĞRAFYA"))
        f.ComboSınavSayısı.SelectedIndex = 2
        TablodaSeç(f, "COĞRAFYA", 0, 5, f.DersBurayaYerleştirToolStripMenuItem)
        Assert.Single(Mesajlar)
        Assert.Equal("4 " & Pzt & " 14:00", Yeri("COĞRAFYA"))

        ' A clash answered Yes is saved all the same.
        Mesajlar.Clear()
        TablodaSeç(f, "BİYOLOJİ", 1, 3, f.DersBurayaYerleştirToolStripMenuItem)
        Assert.Contains("AYŞE KARA", Mesajlar.Single())
        Assert.Equal("1 " & Pzt & " 09:00", Yeri("BİYOLOJİ"))
        Assert.Equal(4, Program().Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub OtomatikDagitim_YalnizEvetOturumlarina_KacsinavKadar_SigmayaniBildirir()
        Temizle("Ögrenciler", "ÖgretmenGörevleri", "Tarihler", "SınavProgramı")
        Oturum("1", Pzt, "09:00", "HAYIR", "5")
        Oturum("2", Pzt, "11:00", "EVET", "2")
        Oturum("3", Salı, "09:00", "EVET", "1")
        For Each d In {"D1", "D2", "D3", "D4"}
            Öğrenci(d, "ÖĞRENCİ " & d, d)
        Next
        Dim f As New Frm105PrgHazirla1
        f.Show()
        ' D4 is placed by hand in session 3, which then is full.
        f.GridDers.CurrentCell = f.GridDers.Rows(SatırNo(f.GridDers, 1, "D4")).Cells(1)
        f.GridTarih.CurrentCell = f.GridTarih.Rows(2).Cells(1)
        f.BtnYerleştir.PerformClick()
        Mesajlar.Clear()
        f.BtnOtoDagit.PerformClick()
        Assert.Equal("2 " & Pzt & " 11:00", Yeri("D1"))
        Assert.Equal("2 " & Pzt & " 11:00", Yeri("D2"))
        Assert.Equal("", Yeri("D3"))
        Assert.Equal("3 " & Salı & " 09:00", Yeri("D4"))
        Assert.Contains("2 sınav yerleştirildi", Mesajlar.Last())
        Assert.Contains("1) 10-D3 (YAZILI)", Mesajlar.Last())
        ' Session 1 is not for automatic distribution, though it has room.
        Assert.Equal({"0", "2", "1"}, f.GridTarih.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(5).Value)))
        f.Close()
    End Sub

    <Fact>
    Public Sub OtomatikDagitim_OgrenciCakismasinaVeGunlukSinira_Uyar()
        Temizle("Ögrenciler", "ÖgretmenGörevleri", "Tarihler", "SınavProgramı")
        Oturum("2", Pzt, "11:00", "EVET", "5")
        Oturum("4", Pzt, "14:00", "EVET", "5")
        Oturum("3", Salı, "09:00", "EVET", "5")
        Öğrenci("101", "ALİ YILMAZ", "FİZİK")
        Öğrenci("101", "ALİ YILMAZ", "KİMYA")
        Öğrenci("103", "CAN ÖZ", "TARİH")
        Dim f As New Frm105PrgHazirla1
        f.Show()
        ' Limit 2: KİMYA may not share ALİ's hour, but may share his day.
        f.BtnOtoDagit.PerformClick()
        Assert.Equal({"2", "4", "2"}, {Yeri("FİZİK"), Yeri("KİMYA"), Yeri("TARİH")}.Select(Function(y) y.Split(" "c)(0)))
        ' Limit 1: KİMYA goes to the next day.
        f.BtnTümünüsil.PerformClick()
        Assert.Empty(Program())
        f.ComboSınavSayısı.SelectedIndex = 0
        f.BtnOtoDagit.PerformClick()
        Assert.Equal({"2", "3", "2"}, {Yeri("FİZİK"), Yeri("KİMYA"), Yeri("TARİH")}.Select(Function(y) y.Split(" "c)(0)))
        f.Close()
    End Sub

    <Fact>
    Public Sub Kilit_TrueFalseMetniOlarakSaklanir_GeriOkunur_SalonlaBirlikteKorunur()
        Kur()
        Dim f As New Frm105PrgHazirla2
        f.Show()
        TablodaSeç(f, "FİZİK", 0, 3, f.DersBurayaYerleştirToolStripMenuItem)
        Dim fizik = SatırNo(f.GridDers, 1, "FİZİK")
        Tıkla(f.GridDers, 10, fizik)
        Assert.Equal("True", Program()(0)("kilit"))
        Tıkla(f.GridDers, 10, fizik)
        Assert.Equal("False", Program()(0)("kilit"))
        Tıkla(f.GridDers, 10, fizik)
        f.Close()
        conn.Execute("update SınavProgramı set sınavsalonu='A-101[30]'")

        ' Read back as locked; placing TARİH rewrites SınavProgramı and keeps FİZİK's lock and room.
        f = New Frm105PrgHazirla2
        f.Show()
        Assert.True(CBool(f.GridDers.Rows(fizik).Cells(10).Value))
        Assert.Equal(Drawing.Color.LightPink, f.GridDers.Rows(fizik).DefaultCellStyle.BackColor)
        TablodaSeç(f, "TARİH", 2, 3, f.DersBurayaYerleştirToolStripMenuItem)
        Assert.Equal({"FİZİK True A-101[30]", "TARİH  "}, Program().Select(Function(r) r("dersadı") & " " & r("kilit") & " " & r("sınavsalonu")))
        Mesajlar.Clear()
        TablodaSeç(f, "FİZİK", 0, 3, f.DersKaldırToolStripMenuItem)
        Assert.Contains("Kilitli dersi silmek", Mesajlar.Single())
        Assert.Equal("1 " & Pzt & " 09:00", Yeri("FİZİK"))

        ' "False" is read back as unlocked, and the course can be removed.
        f.BtnKilitKaldir.PerformClick()
        f.Close()
        Assert.Equal({"False", "False"}, Program().Select(Function(r) r("kilit")))
        f = New Frm105PrgHazirla2
        f.Show()
        Assert.False(CBool(f.GridDers.Rows(fizik).Cells(10).Value))
        TablodaSeç(f, "FİZİK", 0, 3, f.DersKaldırToolStripMenuItem)
        Assert.Equal("", Yeri("FİZİK"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Salon_BosAdTekrarSorulur_KayitliAdDegistirilir_SalonsuzKayitReddedilir()
        Kur()
        Yerleşik("FİZİK", "1", Pzt, "09:00")
        Dim f As New Frm108SinavSalonuAtama
        f.Show()
        Gir("", "A-101", "30")
        f.BtnSalonEkle.PerformClick()
        Assert.Contains("Tekrar giriş", Mesajlar.Single())
        Gir("A-101", "40")
        f.BtnSalonEkle.PerformClick()
        Assert.Contains("kayıtlı. Değiştirmek", Mesajlar.Last())
        Assert.Equal({"A-101 40"}, Satırlar("select * from salonlar").Select(Function(r) r("salonadı") & " " & r("kapasite")))

        Mesajlar.Clear()
        Tıkla(f.GridDers, 1, 0)
        f.BtnKaydet.PerformClick()
        Assert.Contains("Lütfen sınav salonu seçin.", Mesajlar.Single())
        Assert.Equal("", Program()(0)("sınavsalonu"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Gozcu_CakismaSorulur_OtomatikCakisanOgretmeniAtlar()
        Kur()
        Yerleşik("FİZİK", "1", Pzt, "09:00")
        Yerleşik("KİMYA", "1", Pzt, "09:00")
        Öğretmen("4", "NUR EL", "KİMYA")
        Öğretmen("5", "ALP ER", "KİMYA")
        ' NUR is a member of FİZİK at the same hour; ALP has more duties, so NUR comes first as candidate.
        Ekle("ÖgretmenGörevleri", "kod", "4", "adsoyad", "NUR EL", "dersadı", "FİZİK", "dersseviye", "10", "sınavtürü", "YAZILI",
             "sınavkodu", "1", "sınavtarihi", Pzt, "sınavsaati", "09:00", "görevadı", "KOMİSYON ÜYESİ")
        For Each kod In {"7", "8"}
            Ekle("ÖgretmenGörevleri", "kod", "5", "adsoyad", "ALP ER", "dersadı", "TARİH", "sınavkodu", kod, "görevadı", "GÖZCÜ")
        Next
        Dim f As New Frm107GözcüAtama
        f.Show()
        Tıkla(f.GridDers, 1, SatırNo(f.GridDers, 2, "KİMYA"))
        Tıkla(f.GridÖgretmen, 1, SatırNo(f.GridÖgretmen, 3, "NUR EL"))
        Cevaplar.Enqueue(DialogResult.No)
        f.BtnGözcüKaydet.PerformClick()
        Assert.Contains("ÇAKIŞMA VAR", Mesajlar.Single())
        Assert.Equal(2, Görevler("GÖZCÜ").Count)

        f.BtnTemizle.PerformClick()
        f.BtnOtoDagit.PerformClick()
        Assert.Equal({"ALP ER"}, Görevler("GÖZCÜ").Where(Function(r) r("dersadı") = "KİMYA").Select(Function(r) r("adsoyad")))
        f.Close()
    End Sub

    <Fact>
    Public Sub OtomatikGozcu_AdaylarBirKezDolasilir_BosAdaysizDersSonrakiniDurdurmaz()
        Kur()
        For Each ders In {"FİZİK", "KİMYA", "BİYOLOJİ"}
            Yerleşik(ders, "1", Pzt, "09:00")
        Next
        ' BORA and CEM sit on committees at this hour. Least loaded first: FİZİK and KİMYA list BORA, CEM, ADA;
        ' BİYOLOJİ lists DENİZ, BORA, ADA. ADA takes FİZİK, so KİMYA has nobody free, and BİYOLOJİ's free
        ' DENİZ stands above the row the search starts from.
        Öğretmen("1", "BORA", "FİZİK", "KİMYA", "BİYOLOJİ")
        Öğretmen("2", "ADA", "FİZİK", "KİMYA", "BİYOLOJİ")
        Öğretmen("3", "CEM", "FİZİK", "KİMYA")
        Öğretmen("4", "DENİZ", "BİYOLOJİ")
        For Each ö In {New String() {"1", "BORA", "1"}, New String() {"3", "CEM", "1"}, New String() {"3", "CEM", "7"},
                       New String() {"2", "ADA", "7"}, New String() {"2", "ADA", "8"}, New String() {"2", "ADA", "9"}}
            Ekle("ÖgretmenGörevleri", "kod", ö(0), "adsoyad", ö(1), "dersadı", "TARİH", "sınavkodu", ö(2), "sınavtarihi", If(ö(2) = "1", Pzt, ""),
                 "sınavsaati", If(ö(2) = "1", "09:00", ""), "görevadı", "KOMİSYON ÜYESİ")
        Next
        Dim f As New Frm107GözcüAtama
        f.Show()
        f.BtnOtoDagit.PerformClick()
        Assert.Equal({"BİYOLOJİ|DENİZ", "FİZİK|ADA"}, Satırlar("select * from ÖgretmenGörevleri where görevadı='GÖZCÜ' order by dersadı").
                     Select(Function(r) r("dersadı") & "|" & r("adsoyad")))
        Assert.Equal(6, Görevler("KOMİSYON ÜYESİ").Count)
        f.Close()
    End Sub

#End Region

End Class
