''' <summary>
''' Adds a student's exam entry to the "ögrenciler" table, or edits one that already exists. The
''' constructor's values decide the mode: an empty class means a new entry, and any other class
''' opens the form for editing. On load, the combos get fixed lists plus the distinct classes and
''' courses already in the table. Picking a level, course or exam type looks up "SınavProgramı" to
''' fill the exam code, date, day and time boxes. Saving finds the row by six columns and inserts it
''' if it is missing, or else updates it through Kayıtgüncelle. The code shares the recordsets rs,
''' rs0 and rs1 and the connection conn.
''' </summary>
Public Class Frm102YeniÖgrenci
    ''' <summary>
    ''' These keep the values passed to the constructor. In edit mode they stay the key that finds
    ''' the original row on save.
    ''' </summary>
    Dim nSınıf As String
    Dim nOkulno As String
    Dim nAdSoyad As String
    Dim nSeviye As String
    Dim nDers As String
    Dim nSınavTürü As String
    Dim nSınavAdı As String
    Dim nSınavKodu As String
    Dim nSınavTarihi As String
    Dim nSınavGünü As String
    Dim nSınavSaati As String
    ''' <summary>
    ''' These hold the new values that Kayıtgüncelle writes. Nothing else in the form reads them.
    ''' </summary>
    Dim YeniDersSeviye As String = ""
    Dim YeniDersAdı As String = ""
    Dim YeniSınavTürü As String = ""
    Dim YeniSınavAdı As String = ""

    ''' <summary>
    ''' Pass empty strings for a new entry. A non-empty class, school number or name locks that
    ''' field on load.
    ''' </summary>
    Sub New(ByVal xSınıf As String, ByVal xOkulNo As String, ByVal xAdSoyad As String, ByVal xSeviye As String, ByVal xDers As String, ByVal xSınavTürü As String, ByVal xSınavAdı As String)
        ' This call is required by the designer.
        InitializeComponent()
        nSınıf = xSınıf
        nOkulno = xOkulNo
        nAdSoyad = xAdSoyad
        nSeviye = xSeviye
        nDers = xDers
        nSınavTürü = xSınavTürü
        nSınavAdı = xSınavAdı
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub Frm102YeniÖgrenci_Load(sender As Object, e As EventArgs) Handles Me.Load
        CBdersadi.Items.Clear()
        CBseviye.Items.Clear()
        CBsinavadi.Items.Clear()
        CBsinavturu.Items.Clear()
        CBsinif.Items.Clear()
        ' Levels 9 to 12 go in as integers, and the two trade levels go in as text.
        For i = 9 To 12
            CBseviye.Items.Add(i)
        Next
        CBseviye.Items.Add("KALFALIK")
        CBseviye.Items.Add("USTALIK")
        CBsinavturu.Items.Add("YAZILI")
        CBsinavturu.Items.Add("SÖZLÜ")
        CBsinavturu.Items.Add("UYGULAMA")
        CBsinavturu.Items.Add("DİNLEME")
        CBsinavturu.Items.Add("KONUŞMA")
        CBsinavturu.Items.Add("YAZILI-SÖZLÜ")
        CBsinavturu.Items.Add("DİNLEME-KONUŞMA")
        CBsinavturu.Items.Add("YAZILI-DİNLEME-KONUŞMA")
        CBsinavadi.Items.Add("SORUMLULUK")
        CBsinavadi.Items.Add("TEK DERS")
        CBsinavadi.Items.Add("BECERİ")
        CBsinavadi.Items.Add("İŞ PEDAGOJİSİ")
        CBsinavadi.Items.Add("BİRİNCİ MAZERET")
        CBsinavadi.Items.Add("İKİNCİ MAZERET")
        ' The class and course lists are filled first, so the passed-in values can match existing
        ' items when they are set below.
        ComboDoldur()
        CBsinif.Text = nSınıf
        TxtOkulno.Text = nOkulno
        TxtAdSoyad.Text = nAdSoyad
        CBseviye.Text = nSeviye
        CBdersadi.Text = nDers
        CBsinavturu.Text = nSınavTürü
        CBsinavadi.Text = nSınavAdı
        If nSınıf = "" Then Me.Text = "YENİ ÖĞRENCİ GİRİŞİ" Else Me.Text = "ÖĞRENCİ BİLGİ DÜZENLEME"
        If nSınıf <> "" Then CBsinif.Enabled = False
        If nOkulno <> "" Then TxtOkulno.Enabled = False
        If nAdSoyad <> "" Then TxtAdSoyad.Enabled = False

    End Sub

    Sub ComboDoldur()
        rs = New ADODB.Recordset
        TabloyaBaglan(conn, rs, "Ögrenciler")
        ' When both EOF and BOF are true the table is empty, so the class and course lists stay
        ' empty.
        If rs.EOF And rs.BOF Then

        Else
            rs.MoveFirst()
            Do Until rs.EOF
                ' A linear scan skips values already listed. For rows with classes "9A", "9A" and
                ' "10B", only "9A" and "10B" are added. A null field becomes "" through the & ""
                ' and is added once as an empty item.
                For i = 0 To CBsinif.Items.Count - 1
                    If CBsinif.Items.Item(i) = rs.Fields("sınıf").Value & "" Then GoTo devam
                Next
                CBsinif.Items.Add(rs.Fields("sınıf").Value & "")
devam:
                For i = 0 To CBdersadi.Items.Count - 1
                    If CBdersadi.Items.Item(i) = rs.Fields("ders").Value & "" Then GoTo devam1
                Next
                CBdersadi.Items.Add(rs.Fields("ders").Value & "")
devam1:
                rs.MoveNext()
            Loop
        End If
        TabloKapat(rs)
    End Sub

    ''' <summary>
    ''' Each value is bound in order to the next ? in the query. The size is at least 1, so an empty
    ''' string still gets a valid parameter length; for example, "" gets size 1.
    ''' </summary>
    Private Function SorguKomutu(ByVal Sorgu As String, ByVal ParamArray Degerler() As String) As ADODB.Command
        Dim Komut As New ADODB.Command
        Komut.ActiveConnection = conn
        Komut.CommandText = Sorgu
        For Each Deger In Degerler
            Komut.Parameters.Append(Komut.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(Deger), 1), Deger))
        Next
        Return Komut
    End Function

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        nSınıf = CBsinif.Text
        nOkulno = TxtOkulno.Text
        nAdSoyad = TxtAdSoyad.Text
        ' Opened for editing (class given, combo locked), the opened course stays the key of the lookup
        ' and of Kayıtgüncelle; a new entry looks up the course typed in.
        If CBsinif.Enabled Then
            nDers = CBdersadi.Text
            nSeviye = CBseviye.Text
            nSınavTürü = CBsinavturu.Text
            nSınavAdı = CBsinavadi.Text
        End If
        ' Required fields are checked on the combo text, not on the kept key values.
        If nSınıf = "" Or nOkulno = "" Or nAdSoyad = "" Or CBdersadi.Text = "" Or CBseviye.Text = "" Or CBsinavturu.Text = "" Or CBsinavadi.Text = "" Then
            MsgBox("Lütfen tüm alanlara giriş yapınız.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If

        rs0 = New ADODB.Recordset
        Dim Sorgu As String = "select * from ögrenciler where okulno=? and adsoyad=? and ders=? and seviye=? and sınavtürü=? and sınavadı=?"
        ' The class is not part of the key, so the same student, course and exam in another class
        ' counts as the same row.
        rs0.Open(SorguKomutu(Sorgu, nOkulno, nAdSoyad, nDers, nSeviye, nSınavTürü, nSınavAdı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' No match means insert. In edit mode this also happens when the original row can no
        ' longer be found, and a new row is added with the current values.
        If rs0.EOF And rs0.bof Then
            rs0.AddNew()
            rs0.Fields("sınıf").Value = CBsinif.Text
            rs0.Fields("okulno").Value = TxtOkulno.Text
            rs0.Fields("adsoyad").Value = TxtAdSoyad.Text
            rs0.Fields("ders").Value = CBdersadi.Text
            rs0.Fields("seviye").Value = CBseviye.Text
            rs0.Fields("sınavtürü").Value = CBsinavturu.Text
            rs0.Fields("sınavadı").Value = CBsinavadi.Text
            ' Only inserts write the exam code, date, day and time. An update leaves these columns
            ' unchanged.
            rs0.Fields("sınavkodu").Value = TxtSınavKodu.Text
            rs0.Fields("sınavtarihi").Value = TxtSınavTarihi.Text
            rs0.Fields("sınavgünü").Value = TxtSınavGünü.Text
            rs0.Fields("sınavsaati").Value = TxtSınavSaati.Text
            rs0.Update()
            Dim y As New AutoMessage("BİLGİ", "Yeni Kayıt Eklendi.", 0, 1)
            Dim Sonuc = y.ShowDialog()
        Else
            Kayıtgüncelle()
            Dim y As New AutoMessage("BİLGİ", "Kaydedildi...", 0, 1)
            Dim Sonuc = y.ShowDialog()
        End If
        rs0.Close()
        rs0 = Nothing

        ' Setting DialogResult closes a modal form and tells the caller a save happened.
        Me.DialogResult = 1
    End Sub

    Sub Kayıtgüncelle()
        ' kayıtlıysa kayıtı düzelt...
        YeniDersSeviye = CBseviye.Text
        YeniDersAdı = CBdersadi.Text
        YeniSınavTürü = CBsinavturu.Text
        YeniSınavAdı = CBsinavadi.Text
        ' Every row that matches the old six-value key gets the new course, level, exam type and
        ' exam name.
        Dim Sorgu1 As String = "update ögrenciler set ders=?, seviye=?, sınavtürü=?, sınavadı=? where okulno=? and adsoyad=? and ders=? and seviye=? and sınavtürü=? and SınavAdı=?"
        rs1 = New ADODB.Recordset
        rs1.Open(SorguKomutu(Sorgu1, YeniDersAdı, YeniDersSeviye, YeniSınavTürü, YeniSınavAdı, nOkulno, nAdSoyad, nDers, nSeviye, nSınavTürü, nSınavAdı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    Public Sub SınavTarihSaatAl(ByVal xSeviye As String, ByVal xDersAdi As String, ByVal xSinavTürü As String)
        ' If any value is empty, the lookup is skipped and the boxes keep their earlier contents.
        If xSeviye = "" Or xDersAdi = "" Or xSinavTürü = "" Then Exit Sub

        rs = New ADODB.Recordset
        Dim Sorgu As String = "select * from SınavProgramı where dersseviye=? and dersadı=? and sınavtürü=?"
        rs.Open(SorguKomutu(Sorgu, xSeviye, xDersAdi, xSinavTürü), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.bof Then

        Else
            rs.MoveFirst()
            ' When several schedule rows match, each one overwrites the boxes, so the last row's
            ' values remain.
            Do Until rs.EOF
                TxtSınavKodu.Text = rs.Fields("sınavkodu").Value & ""
                TxtSınavTarihi.Text = rs.Fields("sınavtarihi").Value & ""
                TxtSınavGünü.Text = rs.Fields("sınavgünü").Value & ""
                TxtSınavSaati.Text = rs.Fields("sınavsaati").Value & ""
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing

    End Sub

    Private Sub CBseviye_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBseviye.SelectedIndexChanged
        ' All three combo handlers pass the current texts. The lookup only runs once the level,
        ' course and exam type are all filled.
        SınavTarihSaatAl(CBseviye.Text, CBdersadi.Text, CBsinavturu.Text)
    End Sub

    Private Sub CBdersadi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBdersadi.SelectedIndexChanged
        SınavTarihSaatAl(CBseviye.Text, CBdersadi.Text, CBsinavturu.Text)
    End Sub

    Private Sub CBsinavturu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBsinavturu.SelectedIndexChanged
        SınavTarihSaatAl(CBseviye.Text, CBdersadi.Text, CBsinavturu.Text)
    End Sub
End Class
