' Shows a dialog for entering a new teacher or editing an existing one, and writes the result to
' the Ögretmenler table over the ADODB connection conn. The constructor seeds the fields, Load
' copies them into the controls, and the save button reads them back, checks them and looks the
' teacher up by name. Depending on that lookup and the user's answers, it calls YeniKayıt to
' insert a row or Kayıtgüncelle to update rows, using rs1 for the lookup and rs0 for the write.
Imports ADODB

Public Class Frm103YeniÖgretmen
    Dim nÖgrtKod As String
    Dim nÖgrtAd As String
    Dim nÖgrtGörev As String
    Dim nÖgrtKadro As String
    Dim nÖgrtBranş As String
    ''' <summary>
    ''' Holds the name the form was opened with and does not change while the user edits, so a
    ''' renamed teacher is still found by the old name; empty means a new entry.
    ''' </summary>
    Dim eskiAd As String = ""
    Dim Sql As String = ""

    Public Sub New(ByVal xÖgrtKod As String, ByVal xÖgrtAd As String,
                ByVal xÖgrtGörev As String, ByVal xÖgrtKadro As String,
                       ByVal xÖgrtBranş As String)
        ' Bu çağrı Windows Form Tasarımcısı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra bir başlatma bildirimi ekleyin.
        nÖgrtKod = xÖgrtKod
        nÖgrtAd = xÖgrtAd
        eskiAd = xÖgrtAd
        nÖgrtGörev = xÖgrtGörev
        nÖgrtKadro = xÖgrtKadro
        nÖgrtBranş = xÖgrtBranş
    End Sub

    Private Sub Frm103YeniÖgretmen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        CBgörev.Items.Clear()
        CBgörev.Items.Add("MÜDÜR")
        CBgörev.Items.Add("MÜDÜR BAŞYARDIMCISI")
        CBgörev.Items.Add("MÜDÜR YARDIMCISI")
        CBgörev.Items.Add("REHBER ÖĞRETMEN")
        CBgörev.Items.Add("ÖĞRETMEN")
        CBgörev.Items.Add("DİĞER")

        TxtKod.Text = nÖgrtKod
        TXTadsoyad.Text = nÖgrtAd
        CBgörev.Text = nÖgrtGörev
        TxtKadro.Text = nÖgrtKadro
        TXTbranş.Text = nÖgrtBranş

        ' An empty starting name selects the new-entry title, and any other name means editing.
        If nÖgrtAd = "" Then
            Me.Text = "YENİ ÖĞRETMEN GİRİŞİ"
        Else
            Me.Text = "ÖĞRETMEN BİLGİ DÜZENLEME"
        End If

    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        nÖgrtKod = TxtKod.Text
        nÖgrtAd = TXTadsoyad.Text
        nÖgrtGörev = CBgörev.Text
        nÖgrtKadro = TxtKadro.Text
        nÖgrtBranş = TXTbranş.Text

        ' All five fields are required; if any is empty, the save stops with a warning and the
        ' form stays open.
        If nÖgrtKod = "" Or nÖgrtAd = "" Or
            nÖgrtBranş = "" Or nÖgrtGörev = "" Or nÖgrtKadro = "" Then
            MsgBox("Lütfen tüm alanlara giriş yapınız.", MsgBoxStyle.Critical, "UYARI")
        Else
            ' Doubling single quotes keeps the name inside the SQL literal, so O'Neil becomes
            ' O''Neil. When there is no original name, the typed name is the lookup key.
            Sql = "select * from Ögretmenler where adsoyad='" & Replace(If(eskiAd = "", nÖgrtAd, eskiAd), "'", "''") & "'"

            rs1 = New ADODB.Recordset
            rs1.Open(Sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' EOF and BOF both true means no row matched, so the teacher is inserted without
            ' asking.
            If rs1.EOF = True And rs1.BOF = True Then
                YeniKayıt()
            Else
                Dim Message As String = nÖgrtAd & " adlı öğretmen kayıt edilmiş."
                Dim yanıt = MsgBox(Message & " Değitirilsin mi?",
                               MsgBoxStyle.Question + MsgBoxStyle.YesNo, "DEĞİŞTİRME ONAYI")
                If yanıt = MsgBoxResult.Yes Then
                    Kayıtgüncelle()
                Else
                    ' If the user declines the update, this offers to insert a second row with the
                    ' edited values instead.
                    Dim sonuc = MsgBox("Yeni kayıt eklensin mi?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "YENİ KAYIT EKLE")
                    If sonuc = MsgBoxResult.Yes Then YeniKayıt()
                End If
            End If
            rs1.Close()
            rs1 = Nothing
            ' Runs on every path past the check, including when both prompts were answered No.
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Sub YeniKayıt()
        rs0 = New ADODB.Recordset

        rs0.Open("select * from Ögretmenler", conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' AddNew on a recordset over the whole table appends a row, and the values are written
        ' only when Update is called.
        rs0.AddNew()

        rs0("kod").Value = nÖgrtKod
        rs0("adsoyad").Value = nÖgrtAd
        rs0("branş").Value = nÖgrtBranş
        rs0("görev").Value = nÖgrtGörev
        rs0("kadro").Value = nÖgrtKadro
        rs0.Update()
        rs0.Close()
        rs0 = Nothing

        Dim x As New AutoMessage("BİLGİ", "YENİ KAYIT EKLENDİ.", 0, 1)
        Dim y = x.ShowDialog
    End Sub

    Sub Kayıtgüncelle()
        ' The original name is the WHERE key, so every row with that name gets the
        ' same code, name, duty, status and subject.
        Sql = "update Ögretmenler set kod='" & Replace(nÖgrtKod, "'", "''") & "', " &
                "adsoyad='" & Replace(nÖgrtAd, "'", "''") & "', " &
                "branş='" & Replace(nÖgrtBranş, "'", "''") & "', " &
                "görev='" & Replace(nÖgrtGörev, "'", "''") & "', " &
                "kadro='" & Replace(nÖgrtKadro, "'", "''") & "' where adsoyad='" & Replace(If(eskiAd = "", nÖgrtAd, eskiAd), "'", "''") & "'"
        rs0 = New ADODB.Recordset
        ' Opening a recordset with an UPDATE statement runs it, and no rows come back to read.
        rs0.Open(Sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        Dim x As New AutoMessage("BİLGİ", "Kayıt Güncellendi.", 0, 1)
        Dim y = x.ShowDialog
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
End Class
