Imports System.IO

''' <summary>
''' The data layer every form shares: one connection on the database file beside the program, the
''' shared recordsets, the schema check, and the institution values loaded from the database.
''' </summary>
Module merlifmodul

    Public conn As ADODB.Connection
    Public rs As ADODB.Recordset
    Public rs0 As ADODB.Recordset
    Public rs1 As ADODB.Recordset

    ''' <summary>The live database file, made on first start beside the program.</summary>
    Public mdbYolu As String = Path.Combine(Application.StartupPath, "veritabani.mrlf")

    Public TblAd As String
    Public TblKontrol As Boolean

    Public KrmKodu As String = ""
    Public Kurumili As String = ""
    Public KurumOkulAdı As String = ""
    Public KurumMüdür As String = ""
    Public KurumBaşlık As String = ""
    Public KurumÖgretimYılı As String = ""
    Public KurumDönem As String = ""
    Public KurumSınavAdı As String = ""
    Public KurumKomBaşkanı As String = ""
    Public KurumKomBaşkanıGörev As String = ""
    Public KurumDüzenAdSoyad As String = ""
    Public KurumDüzenÜnvan As String = ""

    Public Amirilçe As String = ""
    Public AmirŞubeMüdürü As String = ""
    Public AmirMEM As String = ""
    Public AmirKaymakam As String = ""
    Public AmirEkdersSaati As String = ""

    Public Renk As Color
    Public Renk1 As Color
    Public Renk2 As Color

    ''' <summary>Every table with its columns, all text. yıllıkgörev counts start at index 4.</summary>
    Private ReadOnly Tablolar As String()() = {
        New String() {"kurum", "kurumkodu", "ili", "okuladı", "müdür", "resmibaslık", "ögretimyılı", "Dönem", "sınavadı",
                      "kurumkombaşkanı", "kurumkombaşkanıgörev", "DüzenAdSoyad", "Düzenünvan"},
        New String() {"kurumamirleri", "ilçe", "şubemüdürü", "imemüdürü", "kaymakam", "ekderssaati"},
        New String() {"Ögrenciler", "sınıf", "okulno", "adsoyad", "seviye", "ders", "sınavtürü", "sınavadı", "sınavkodu",
                      "sınavtarihi", "sınavgünü", "sınavsaati", "mesemgrup"},
        New String() {"Ögretmenler", "kod", "adsoyad", "branş", "görev", "kadro", "üyesayısı", "gözcüsayısı"},
        New String() {"otoders", "kod", "adsoyad", "dersadı", "görev"},
        New String() {"ÖgretmenGörevleri", "kod", "adsoyad", "dersadı", "dersseviye", "sınavtürü", "ögrencisayısı",
                      "sınavkodu", "sınavtarihi", "sınavgünü", "sınavsaati", "görevadı"},
        New String() {"Tarihler", "kod", "tarih", "gün", "saat", "otodgt", "kaçsınav"},
        New String() {"SınavProgramı", "dersadı", "dersseviye", "sınavtürü", "ögrencisayısı", "sınavkodu", "sınavtarihi",
                      "sınavgünü", "sınavsaati", "sınavsalonu", "kilit"},
        New String() {"salonlar", "salonadı", "kapasite"},
        New String() {"MüdürYardımcıları", "sınavtarihi", "sınavgünü", "nöbetci"},
        New String() {"yıllıkgörev", "yıl", "kod", "adsoyad", "branş", "üyesayısı", "gözcüsayısı", "sınavdönemi"},
        New String() {"programaçıklama", "sıra", "v1"}}

    Public Sub BaglantıAc()
        conn = New ADODB.Connection
        conn.Open(mdbYolu)
    End Sub

    ''' <summary>True when yol names the live database file, which a backup or restore must not delete or overwrite.</summary>
    Public Function CanlıVeritabanı(ByVal yol As String) As Boolean
        Return Path.GetFullPath(yol) = Path.GetFullPath(mdbYolu)
    End Function

    ''' <summary>Closes the connection so the database file can be copied or replaced.</summary>
    Public Sub BaglantıKapat()
        If conn IsNot Nothing Then conn.Close()
        conn = Nothing
    End Sub

    ''' <summary>Creates each missing table and adds each missing column, as after a restore of an older file.</summary>
    Public Sub TablolarınKontrolü()
        For Each Tablo In Tablolar
            TabloKontrol(Tablo(0))
            If TblKontrol = False Then
                conn.Execute("Create TABLE " & Tablo(0) & " (" & String.Join(" Text, ", Tablo.Skip(1)) & " Text)")
            Else
                For k = 1 To Tablo.Length - 1
                    KolonKontrolEt_Ekle(conn, Tablo(0), Tablo(k))
                Next
            End If
        Next
    End Sub

    ''' <summary>Drops the table; TablolarınKontrolü or the caller makes it again, empty.</summary>
    Public Sub TabloSil(ByVal TabloAdı As String)
        conn.Execute("drop table if exists " & TabloAdı)
    End Sub

    Public Sub TabloyaBaglan(ByVal Baglantı As ADODB.Connection, ByVal Kayıt As ADODB.Recordset, ByVal TabloAdı As String)
        Kayıt.Open("select * from " & TabloAdı, Baglantı, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    Public Sub TabloKapat(ByVal Kayıt As ADODB.Recordset)
        Kayıt.Close()
    End Sub

    ''' <summary>Sets TblKontrol to True when the table exists.</summary>
    Public Sub TabloKontrol(ByVal TabloAdı As String)
        Dim Kayıt As New ADODB.Recordset
        Kayıt.Open("pragma table_info(" & TabloAdı & ")", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        TblKontrol = Not (Kayıt.EOF And Kayıt.BOF)
        Kayıt.Close()
    End Sub

    Public Sub KolonKontrolEt_Ekle(ByVal Baglantı As ADODB.Connection, ByVal TabloAdı As String, ByVal KolonAdı As String)
        Dim Kayıt As New ADODB.Recordset
        Kayıt.Open("pragma table_info(" & TabloAdı & ")", Baglantı, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not Kayıt.EOF
            If String.Compare(Kayıt.Fields("name").Value & "", KolonAdı, True, Globalization.CultureInfo.InvariantCulture) = 0 Then
                Kayıt.Close()
                Exit Sub
            End If
            Kayıt.MoveNext()
        Loop
        Kayıt.Close()
        Baglantı.Execute("alter table " & TabloAdı & " add column " & KolonAdı & " Text")
    End Sub

    ''' <summary>
    ''' Reads kurum's single row into the Kurum globals ("" when there is none), and the officials
    ''' with it, since Frm305 reads those after calling only this loader.
    ''' </summary>
    Public Sub KurumBilgileriYükleme()
        Dim Kayıt As New ADODB.Recordset
        Kayıt.Open("select * from kurum", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim Var As Boolean = Not (Kayıt.EOF And Kayıt.BOF)
        KrmKodu = KurumAlanı(Kayıt, Var, "kurumkodu")
        Kurumili = KurumAlanı(Kayıt, Var, "ili")
        KurumOkulAdı = KurumAlanı(Kayıt, Var, "okuladı")
        KurumMüdür = KurumAlanı(Kayıt, Var, "müdür")
        KurumBaşlık = KurumAlanı(Kayıt, Var, "resmibaslık")
        KurumÖgretimYılı = KurumAlanı(Kayıt, Var, "ögretimyılı")
        KurumDönem = KurumAlanı(Kayıt, Var, "Dönem")
        KurumSınavAdı = KurumAlanı(Kayıt, Var, "sınavadı")
        KurumKomBaşkanı = KurumAlanı(Kayıt, Var, "kurumkombaşkanı")
        KurumKomBaşkanıGörev = KurumAlanı(Kayıt, Var, "kurumkombaşkanıgörev")
        KurumDüzenAdSoyad = KurumAlanı(Kayıt, Var, "DüzenAdSoyad")
        KurumDüzenÜnvan = KurumAlanı(Kayıt, Var, "Düzenünvan")
        Kayıt.Close()
        KurumAmiriYükle()
    End Sub

    Public Sub KurumAmiriYükle()
        Dim Kayıt As New ADODB.Recordset
        Kayıt.Open("select * from kurumamirleri", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim Var As Boolean = Not (Kayıt.EOF And Kayıt.BOF)
        Amirilçe = KurumAlanı(Kayıt, Var, "ilçe")
        AmirŞubeMüdürü = KurumAlanı(Kayıt, Var, "şubemüdürü")
        AmirMEM = KurumAlanı(Kayıt, Var, "imemüdürü")
        AmirKaymakam = KurumAlanı(Kayıt, Var, "kaymakam")
        AmirEkdersSaati = KurumAlanı(Kayıt, Var, "ekderssaati")
        Kayıt.Close()
    End Sub

    Private Function KurumAlanı(ByVal Kayıt As ADODB.Recordset, ByVal Var As Boolean, ByVal Alan As String) As String
        If Var = False Then Return ""
        Return Kayıt.Fields(Alan).Value & ""
    End Function

    ''' <summary>Reports the error and returns; the form stays open.</summary>
    Public Sub RealHata(ByVal HataNo As Integer, ByVal Açıklama As String)
        MsgBox(HataNo & " " & Açıklama, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub

    ''' <summary>Puts a branch name into one form (trimmed, Turkish upper case) before it is compared.</summary>
    Public Function TurkceYap(ByVal Metin As String) As String
        Return (Metin & "").Trim().ToUpper(New Globalization.CultureInfo("tr-TR"))
    End Function

End Module
