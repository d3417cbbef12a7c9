Imports ADODB

''' <summary>
''' Carries this exam period's duty counts per teacher into yıllıkgörev for the current year, where
''' Frm106OtomatikGörevAtama and Frm107GözcüAtama read them as the "AKTİF YIL GÖREV SAYISI". The
''' counts are taken as in Frm107 ÖgretmenGörevSay2: distinct exam codes per görevadı. Each teacher
''' has one row per exam period of the year, and the readers add the year's rows up; a transfer
''' replaces the row of this period, so running it again does not add the counts twice.
''' </summary>
Public Class Frm306YıllıkGörevAktarim
    ' Year(Now) as text, the same value the readers pass as yıl.
    Dim Yıl As String
    ' The exam period from kurum, starting with sınavadı and split by " / ": the readers add every
    ' column from the fifth on with Val, and this text must add nothing there.
    Dim SınavDönemi As String

    Private Sub Frm306YıllıkGörevAktarim_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon
        Yıl = Year(Now).ToString
        KurumBilgileriYükleme()
        SınavDönemi = KurumSınavAdı & " / " & KurumDönem & " / " & KurumÖgretimYılı
        LBLbilgi.Text = "Bu sınav döneminin görev sayıları " & Yıl & " yılı görev bilgilerine aktarılacaktır." & vbNewLine &
            "Öğretmenin bu dönem (" & SınavDönemi & ") için kaydı varsa yenisi ile değiştirilir; yılın diğer dönemleri kalır."
        ÖgretmenYükle()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>Number of distinct exams in which the teacher has the given duty.</summary>
    Function GörevSay(xKod As String, xAdSoyad As String, xGörevAdı As String) As Integer
        Dim Sorgu As String = "SELECT COUNT(*) FROM (SELECT DISTINCT sınavkodu FROM ÖgretmenGörevleri where kod=? and adsoyad=? and görevadı=?)"
        rs0 = New ADODB.Recordset
        rs0.Open(SorguKomutu(Sorgu, xKod, xAdSoyad, xGörevAdı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim Sayı As Integer = Val(rs0.Fields(0).Value & "")
        rs0.Close()
        rs0 = Nothing
        Return Sayı
    End Function

    Sub ÖgretmenYükle()
        With GridÖgretmen
            .Rows.Clear()
            rs = New ADODB.Recordset
            rs.Open("select * from Ögretmenler", conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    Dim sat As Integer = .Rows.Count + 1
                    .Rows.Add(New String() {sat.ToString})
                    Dim kod As String = rs.Fields("kod").Value & ""
                    Dim ad As String = rs.Fields("adsoyad").Value & ""
                    Dim ÜS As Integer = GörevSay(kod, ad, "KOMİSYON ÜYESİ")
                    Dim GS As Integer = GörevSay(kod, ad, "GÖZCÜ")
                    .Rows(sat - 1).Cells(1).Value = kod
                    .Rows(sat - 1).Cells(2).Value = ad
                    .Rows(sat - 1).Cells(3).Value = rs.Fields("branş").Value & ""
                    .Rows(sat - 1).Cells(4).Value = ÜS
                    .Rows(sat - 1).Cells(5).Value = GS
                    .Rows(sat - 1).Cells(6).Value = ÜS + GS
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
    End Sub

    Private Sub BtnAktar_Click(sender As Object, e As EventArgs) Handles BtnAktar.Click
        On Error GoTo Hata
        If GridÖgretmen.Rows.Count = 0 Then
            MsgBox("Aktarılacak öğretmen bulunamadı.", MsgBoxStyle.Exclamation, "UYARI")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        With GridÖgretmen
            For S As Integer = 0 To .Rows.Count - 1
                Dim kod As String = .Rows(S).Cells(1).Value & ""
                Dim ad As String = .Rows(S).Cells(2).Value & ""
                ' The teacher's row for this period is removed first, so the new counts replace it.
                rs1 = New ADODB.Recordset
                rs1.Open(SorguKomutu("delete from yıllıkgörev where yıl=? and sınavdönemi=? and kod=? and adsoyad=?", Yıl, SınavDönemi, kod, ad), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                rs1 = New ADODB.Recordset
                rs1.Open(SorguKomutu("select * from yıllıkgörev where yıl=? and sınavdönemi=? and kod=? and adsoyad=?", Yıl, SınavDönemi, kod, ad), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                rs1.AddNew()
                rs1.Fields("yıl").Value = Yıl
                rs1.Fields("sınavdönemi").Value = SınavDönemi
                rs1.Fields("kod").Value = kod
                rs1.Fields("adsoyad").Value = ad
                rs1.Fields("branş").Value = .Rows(S).Cells(3).Value & ""
                rs1.Fields("üyesayısı").Value = .Rows(S).Cells(4).Value & ""
                rs1.Fields("gözcüsayısı").Value = .Rows(S).Cells(5).Value & ""
                rs1.Update()
                rs1.Close()
                rs1 = Nothing
            Next
        End With
        Me.Cursor = Cursors.Default
        Dim bilgimesaji As New AutoMessage("BİLGİ", Yıl & " yılı görev sayıları aktarıldı.", 0, 1)
        bilgimesaji.ShowDialog()
        Exit Sub
Hata:
        Me.Cursor = Cursors.Default
        RealHata(Err.Number, Err.Description)
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class
