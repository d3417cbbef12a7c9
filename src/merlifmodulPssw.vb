Imports System.IO

''' <summary>
''' Licence and demo state, set once by AnaFrm_Load. DemoBoolean is True only when the licence check
''' passes; while it is False the program runs as DEMO.
''' </summary>
Module merlifmodülPssw

    Public Pasword As Pssw.Psw
    Public UidKodu As String = ""
    Public KRkodu As String = ""
    Public BTkodu As String = ""
    Public PrgKodu As String = ""
    Public HDkodu As String = ""
    Public Lisans1 As String = ""
    Public Lisans2 As String = ""
    Public BaşTarih As String = ""
    Public BitTarih As String = ""
    Public SonTarih As String = ""
    Public LsnTarih As Double
    Public SonkulTarih As Double
    Public TarihHatalı As Boolean
    Public DemoBoolean As Boolean = False
    Public bClose As Boolean

    Public Siyah, Gri, Sarı, Mavi, Kırmızı, Beyaz, ASarı, AMavi, AKırmızı, Turuncu As Color

    ''' <summary>Shows the main menu's DEMO label while the program is not licensed.</summary>
    Public Sub DemoKontrol()
        AnaFrm.LBLdemo.Visible = (DemoBoolean = False)
    End Sub

    ''' <summary>Warns when the program's database file is not beside the program.</summary>
    Public Sub ValrotixKontrol()
        If File.Exists(mdbYolu) = False Then
            MsgBox("Veri tabanı dosyası bulunamadı: " & mdbYolu, MsgBoxStyle.Exclamation, "UYARI")
        End If
    End Sub

    ''' <summary>
    ''' Writes each session's code from Tarihler onto the exam rows of the same date and time, the way
    ''' Frm104TarihGirisi passes a renumbered code on.
    ''' </summary>
    Public Sub SınavKoduKayıt()
        Dim Tarih As New ADODB.Recordset
        Tarih.Open("select * from Tarihler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not Tarih.EOF
            For Each Tablo In {"Ögrenciler", "ÖgretmenGörevleri", "SınavProgramı"}
                Dim Sonuç As New ADODB.Recordset
                Sonuç.Open(SorguKomutu("update " & Tablo & " set sınavkodu=? where sınavtarihi=? and sınavsaati=?",
                                      Tarih.Fields("kod").Value & "", Tarih.Fields("tarih").Value & "", Tarih.Fields("saat").Value & ""),
                           , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Next
            Tarih.MoveNext()
        Loop
        Tarih.Close()
    End Sub

End Module
