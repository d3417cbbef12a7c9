' The main menu form. On load it sets colour variables declared outside this class, opens the
' connection, checks tables and loads institution data. It then runs a licence check against code
' files in the startup folder, which decides DemoBoolean, and finally opens the login form. The
' Pasword object exists only during that check, and every path through the check ends at the aaa
' label. Each button handler builds a new instance of one form and shows it modally, so the menu
' is blocked until that form closes.
Imports System.IO


Public Class AnaFrm


    ''' <summary>
    ''' A new instance is created on every click, so each opening starts from a freshly constructed
    ''' form, and ShowDialog returns only when it closes. The handlers below follow the same
    ''' pattern.
    ''' </summary>
    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Frm101 As Form
        Frm101 = New Frm101Kurum
        Frm101.ShowDialog()
    End Sub

    ''' <summary>
    ''' The steps run in order: the connection is opened before the table check and the institution
    ''' load, and the licence check finishes before DemoKontrol, ValrotixKontrol and the login form
    ''' run.
    ''' </summary>
    Private Sub AnaFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Pasword = New Pssw.Psw
        ' The colours are stored in variables declared outside this class, so they are set once
        ' here rather than per form.
        Siyah = Color.Black
        Gri = Color.LightGray
        Sarı = Color.Yellow
        Mavi = Color.MediumBlue
        Kırmızı = Color.Red
        Beyaz = Color.White
        ASarı = Color.LightYellow
        AMavi = Color.LightBlue
        AKırmızı = Color.IndianRed
        Turuncu = Color.Orange


        bClose = False
        'Bağlantı kuruldu
        merlifmodul.BaglantıAc()
        'Bağlantı kuruldu

        TablolarınKontrolü()

        KurumBilgileriYükleme()

        ' The label shows the fixed fallback text unless the executable exists in the startup
        ' folder. If it does, its last write time is converted to a string in the current
        ' culture's format.
        Dim s As String
        s = "13.03.2023"
        Dim var As Boolean = False
        var = File.Exists(Application.StartupPath & "\valrotix-4.exe")
        If var = True Then s = File.GetLastWriteTime(Application.StartupPath & "\valrotix-4.exe")
        Label2.Text = "Program Güncelleme Tarihi: " & vbNewLine & s


        ' Every licence field is reset first, so any early exit leaves them empty and DemoBoolean
        ' False. DemoBoolean can become True only at the final comparison.
        DemoBoolean = False
        TarihHatalı = False
        UidKodu = ""
        KRkodu = ""
        BTkodu = ""
        PrgKodu = ""
        HDkodu = ""
        Lisans1 = ""
        Lisans2 = ""
        BaşTarih = ""
        BitTarih = ""
        SonTarih = ""

        UidKodu = Pasword.UidKodAl(Application.StartupPath & "\uid.lsn")

        ' An empty UID code skips the whole check, leaving DemoBoolean False.
        If UidKodu = "" Then
            DemoBoolean = False
            GoTo aaa
        End If

        ' Mid is 1-based: characters 1–6 go to KRkodu, 8–15 to BTkodu and 17–25 to PrgKodu, and
        ' positions 7 and 16 are skipped. A shorter UidKodu gives shorter or empty parts instead
        ' of an error.
        KRkodu = Mid(UidKodu, 1, 6)
        BTkodu = Mid(UidKodu, 8, 8)
        PrgKodu = Mid(UidKodu, 17, 9)

        ' The flag tested below is Pasword's own TarihHatalı, not the variable of the same name
        ' reset above.
        Pasword.BaşTarihAl(UidKodu)
        Pasword.SonKullanımKaydet(Application.StartupPath & "\sonkul.lsn")
        If Pasword.TarihHatalı = True Then
            GoTo aaa
        End If

        ' Both licence files are read through Lisans1Al.
        Lisans1 = Pasword.Lisans1Al(Application.StartupPath & "\lsn1.lsn")
        Lisans2 = Pasword.Lisans1Al(Application.StartupPath & "\lsn2.lsn")

        ' These are the expected values the two loaded licences must equal at the end; one is
        ' derived from KRkodu and the other from PrgKodu.
        Dim Lisans1SonKodu As String = Pasword.DogrulamaKrm(KRkodu, "TALDENOR")

        Dim Lisans2SonKodu As String = Pasword.DogrulamaPrg(PrgKodu, "TALDENOR")


        LsnTarih = Pasword.LsnTarih


        SonkulTarih = Pasword.SonKulTarih


        ' The gap between the last-use value and the licence value decides expiry. For example,
        ' 21000 minus 10500 gives 10500, which is at least 10000, so both licence files are
        ' deleted while the UID and last-use files stay.
        Dim fark As Double
        fark = SonkulTarih - LsnTarih
        If fark >= 10000 Then
            DemoBoolean = False
            Pasword.LisansSil(Application.StartupPath & "\lsn1.lsn")
            Pasword.LisansSil(Application.StartupPath & "\lsn2.lsn")
            MsgBox("UİD (PROGRAM) KODUNUN SÜRESİ DOLMUŞ." & vbNewLine & vbNewLine &
                   "YENİ UİD PROGRAM KODU ALMAK İÇİN PROGRAM SATICINIZ İLE İRTİBATA GEÇİNİZ.",
                            MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "UYARI")
            GoTo aaa
        End If
        ' KrmKodu is not assigned in this class. On a mismatch all four files are deleted and
        ' every licence variable is cleared, so the next start finds an empty UID code and takes
        ' the early exit.
        If KrmKodu <> KRkodu Then
            DemoBoolean = False
            Pasword.LisansSil(Application.StartupPath & "\lsn1.lsn")
            Pasword.LisansSil(Application.StartupPath & "\lsn2.lsn")
            Pasword.LisansSil(Application.StartupPath & "\uid.lsn")
            Pasword.LisansSil(Application.StartupPath & "\sonkul.lsn")

            UidKodu = ""
            KRkodu = ""
            BTkodu = ""
            PrgKodu = ""
            HDkodu = ""
            Lisans1 = ""
            Lisans2 = ""
            BaşTarih = ""
            BitTarih = ""
            SonTarih = ""

            MsgBox("BAŞKA KURUMA AİT LİSANS KODLARINI KULLANMAZSINIZ. LİSANS KODLARINIZ SİLİNDİ." & vbNewLine & vbNewLine &
               "Program bir kurum için kullanılabilir.", MsgBoxStyle.Critical, "UYARI")
            GoTo aaa
        End If

        ' Both licences must match their expected codes; any GoTo above skips this line, so
        ' DemoBoolean stays False.
        If Lisans1 = Lisans1SonKodu And Lisans2 = Lisans2SonKodu Then DemoBoolean = True
' This is the common exit for every branch: Pasword is released, and the checks and exam-code step
' below run whatever the licence outcome was.
aaa:
        Pasword = Nothing
        DemoKontrol()
        ValrotixKontrol()

        SınavKoduKayıt()

        ' The login form is opened from inside Load, so Load does not finish, and the rest of the
        ' form's startup waits, until the login form closes.
        Dim Frm0 As Form
        Frm0 = New Frm0Giris
        Frm0.ShowDialog()

    End Sub

    Private Sub button2_Click(sender As System.Object, e As EventArgs) Handles Button2.Click
        Dim Frm102 As Form
        Frm102 = New Frm102OgrenciDers
        Frm102.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim Frm103 As Form
        Frm103 = New Frm103OgretmenGiris
        Frm103.ShowDialog()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim Frm104 As Form
        Frm104 = New Frm104TarihGirisi
        Frm104.ShowDialog()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim Frm105 As Form
        Frm105 = New Frm105PrgHazirla1
        Frm105.ShowDialog()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim Frm106 As Form
        Frm106 = New Frm106ÜyeAtama
        Frm106.ShowDialog()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim Frm107 As Form
        Frm107 = New Frm107GözcüAtama
        Frm107.ShowDialog()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim Frm108 As Form
        Frm108 = New Frm108SinavSalonuAtama
        Frm108.ShowDialog()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim Frm109 As Form
        Frm109 = New Frm109NöbetciMüdYrd
        Frm109.ShowDialog()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim Frm201 As Form
        Frm201 = New Frm201SinavProgrami
        Frm201.ShowDialog()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim Frm202 As Form
        Frm202 = New Frm202TutanakCizelge
        Frm202.ShowDialog()
    End Sub


    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim Frm2032 As Form
        Frm2032 = New Frm203Tutanaklar2
        Frm2032.ShowDialog()
    End Sub


    ''' <summary>
    ''' The variable names here and in Button15 lag one number behind the form classes they hold;
    ''' only the class chosen decides which form opens.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Dim Frm204 As Form
        Frm204 = New Frm205ÖgrenciSinavPrg
        Frm204.ShowDialog()
    End Sub


    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Dim Frm205 As Form
        Frm205 = New Frm206ÖgrenciElPrg
        Frm205.ShowDialog()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Dim Frm301 As Form
        Frm301 = New frm301imzasirküsü
        Frm301.ShowDialog()
    End Sub


    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim Frm302 As Form
        Frm302 = New Frm302ÖgretmenElPrg
        Frm302.ShowDialog()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim Frm303 As Form
        Frm303 = New Frm303GörevSayilari
        Frm303.ShowDialog()
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Dim Frm304 As Form
        Frm304 = New Frm304GörevDagilimi
        Frm304.ShowDialog()
    End Sub


    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim Frm305 As Form
        Frm305 = New Frm305ÜcretOnayi
        Frm305.ShowDialog()
    End Sub


    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        Dim Frm306 As Form
        Frm306 = New Frm306YıllıkGörevAktarim
        Frm306.ShowDialog()
    End Sub


    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Dim Frm401 As Form
        Frm401 = New Frm401DataTemizleme
        Frm401.ShowDialog()
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Dim Frm402 As Form
        Frm402 = New Frm402Yedekleme
        Frm402.ShowDialog()
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Dim Frm403 As Form
        Frm403 = New Frm403GeriYükleme
        Frm403.ShowDialog()
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        Dim Frm404 As Form
        Frm404 = New Frm404Lisans
        Frm404.ShowDialog()
    End Sub


    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        Dim Frm405 As Form
        Frm405 = New Frm405Hakkinda
        Frm405.ShowDialog()
    End Sub


    ''' <summary>
    ''' This reuses the Frm105 variable name from Button5 but opens a different class, the second
    ''' preparation form.
    ''' </summary>
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Dim Frm105 As Form
        Frm105 = New Frm105PrgHazirla2
        Frm105.ShowDialog()
    End Sub


    ''' <summary>
    ''' On Error Resume Next swallows any failure to start the browser, so a click that fails does
    ''' nothing visible.
    ''' </summary>
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        On Error Resume Next
        System.Diagnostics.Process.Start("http://www.toolsite.example/")
    End Sub


    ''' <summary>
    ''' The Frm106 name is shared with Button7, but this handler opens the automatic-assignment form
    ''' class.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim Frm106 As Form
        Frm106 = New Frm106OtomatikGörevAtama
        Frm106.ShowDialog()
    End Sub


    ''' <summary>
    ''' Unlike Label4, a failure here is passed to RealHata; inside the Catch, Err.Number and
    ''' Err.Description are filled from the caught exception.
    ''' </summary>
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        Try
            System.Diagnostics.Process.Start(
                "https://www.youtube.com/playlist?list=PLAYLIST_ID_PLACEHOLDER")
        Catch ex As Exception
            RealHata(Err.Number, Err.Description)
        End Try


    End Sub
End Class
