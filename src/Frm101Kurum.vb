''' <summary>
''' Edits the institution's report header data and its supervising officials, which are held in
''' shared variables declared outside this form. On load it fills the period and exam-name lists. It
''' then calls KurumBilgileriYükleme and KurumAmiriYükle, and only after that does TxtDoldur copy
''' the variables into the controls. Button1 reverses that path: it copies the controls back into
''' the variables, and KurumBilgiKaydet then rewrites the "kurum" and "kurumamirleri" tables inside
''' one transaction.
''' </summary>
Public Class Frm101Kurum
    Private Sub Frm101Kurum_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Me.Icon = AnaFrm.Icon

        ComboDonem.Items.Clear()
        ComboDonem.Items.Add("OCAK")
        ComboDonem.Items.Add("ŞUBAT")
        ComboDonem.Items.Add("MART")
        ComboDonem.Items.Add("NİSAN")
        ComboDonem.Items.Add("MAYIS")
        ComboDonem.Items.Add("HAZİRAN")
        ComboDonem.Items.Add("TEMMUZ")
        ComboDonem.Items.Add("AĞUSTOS")
        ComboDonem.Items.Add("EYLÜL")
        ComboDonem.Items.Add("EKİM")
        ComboDonem.Items.Add("KASIM")
        ComboDonem.Items.Add("ARALIK")
        ComboDonem.Items.Add("1.DÖNEM")
        ComboDonem.Items.Add("2.DÖNEM")
        ' This default selection is replaced when TxtDoldur sets the combo's Text to the stored
        ' period.
        ComboDonem.SelectedIndex = 0

        ComboSinavAdi.Items.Clear()
        ComboSinavAdi.Items.Add("SORUMLULUK")
        ComboSinavAdi.Items.Add("TEK DERS")
        ComboSinavAdi.Items.Add("BECERİ")
        ComboSinavAdi.Items.Add("İŞ PEDAGOJİSİ")
        ComboSinavAdi.Items.Add("BİRİNCİ MAZERET")
        ComboSinavAdi.Items.Add("İKİNCİ MAZERET")
        ComboSinavAdi.SelectedIndex = 0

        KurumBilgileriYükleme()
        KurumAmiriYükle()
        TxtDoldur()

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub
    ''' <summary>
    ''' Removes the "kurumamirleri" table through TabloSil and then runs TablolarınKontrolü, in that
    ''' order.
    ''' </summary>
    Sub KurumAmirKaydet()
        TabloSil("kurumamirleri")
        TablolarınKontrolü()
    End Sub
    Public Sub KurumBilgiKaydet()

        ' rs is a shared recordset field, so it is reused for both tables and is not local to this
        ' call.
        rs = New ADODB.Recordset
        TabloyaBaglan(conn, rs, "kurum")
        ' One transaction covers both tables, so the two rewrites either commit together or roll
        ' back together.
        conn.BeginTrans()
        Try
            ' When EOF and BOF are both true the table is empty, so the delete pass is skipped.
            If (rs.EOF And rs.BOF) Then
            Else
                rs.MoveFirst()
                ' Every existing row is deleted, so after the AddNew below the table holds exactly
                ' one header row.
                Do Until rs.EOF = True
                    rs.Delete(ADODB.AffectEnum.adAffectCurrent)
                    rs.Update()
                    rs.MoveNext()
                Loop
            End If

            rs.AddNew()

            rs.Fields("kurumkodu").Value = KrmKodu
            rs.Fields("ili").Value = Kurumili
            rs.Fields("okuladı").Value = KurumOkulAdı
            rs.Fields("müdür").Value = KurumMüdür
            rs.Fields("resmibaslık").Value = KurumBaşlık
            rs.Fields("ögretimyılı").Value = KurumÖgretimYılı
            rs.Fields("Dönem").Value = KurumDönem
            rs.Fields("sınavadı").Value = KurumSınavAdı
            rs.Fields("kurumkombaşkanı").Value = KurumKomBaşkanı
            rs.Fields("kurumkombaşkanıgörev").Value = KurumKomBaşkanıGörev
            rs.Fields("DüzenAdSoyad").Value = KurumDüzenAdSoyad
            rs.Fields("Düzenünvan").Value = KurumDüzenÜnvan

            rs.Update()
            ' The "kurum" recordset is closed here so that rs can be reopened on the second table
            ' while the same transaction stays open.
            TabloKapat(rs)

            rs = New ADODB.Recordset
            TabloyaBaglan(conn, rs, "kurumamirleri")
            ' This uses the same empty check and delete-all pass as above, so "kurumamirleri" also
            ' ends with a single row.
            If (rs.EOF And rs.BOF) Then
            Else
                rs.MoveFirst()
                Do Until rs.EOF = True
                    rs.Delete(ADODB.AffectEnum.adAffectCurrent)
                    rs.Update()
                    rs.MoveNext()
                Loop
            End If

            rs.AddNew()

            rs.Fields("ilçe").Value = Amirilçe
            rs.Fields("şubemüdürü").Value = AmirŞubeMüdürü
            rs.Fields("imemüdürü").Value = AmirMEM
            rs.Fields("kaymakam").Value = AmirKaymakam
            rs.Fields("ekderssaati").Value = AmirEkdersSaati

            rs.Update()
            conn.CommitTrans()
        Catch
            ' A pending AddNew or edit is cancelled before the rollback. Rethrowing hands the
            ' error to the caller's On Error handler.
            If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
            conn.RollbackTrans()
            TabloKapat(rs)
            Throw
        End Try
        TabloKapat(rs)


    End Sub
    Public Sub TxtDoldur()
        ' Any failure while filling the controls is shown as an error-number message instead of
        ' stopping the load.
        On Error GoTo Err_
        TxtKurumKodu.Text = KrmKodu
        Txtil.Text = Kurumili
        TxtKurumAdi.Text = KurumOkulAdı
        TxtMudur.Text = KurumMüdür

        TxtAntet.Text = KurumBaşlık

        TxtOgretimYili.Text = KurumÖgretimYılı
        ComboDonem.Text = KurumDönem
        ComboSinavAdi.Text = KurumSınavAdı

        TxtKomBaskani.Text = KurumKomBaşkanı
        TxtKomBaskaniGorev.Text = KurumKomBaşkanıGörev

        TxtDuzenleyen.Text = KurumDüzenAdSoyad
        TxtDuzenleyenUnvan.Text = KurumDüzenÜnvan

        Txtilçeadi.Text = Amirilçe
        TxtŞubeMüdürü.Text = AmirŞubeMüdürü
        TxtMEM.Text = AmirMEM
        TxtKaymakam.Text = AmirKaymakam
        TxtEkdersSaat.Text = AmirEkdersSaati

        Exit Sub


Err_:   MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each edit of the principal's name replaces the chair's name with it and resets the chair's
    ''' title, so a different chair has to be typed after the principal.
    ''' </summary>
    Private Sub TxtMudur_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMudur.TextChanged
        TxtKomBaskani.Text = TxtMudur.Text
        TxtKomBaskaniGorev.Text = "Okul Müdürü"
    End Sub

    ''' <summary>
    ''' The shared variables are updated before saving, so they keep the new values even if the save
    ''' then fails.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        On Error GoTo Err_
        KrmKodu = TxtKurumKodu.Text
        Kurumili = Txtil.Text
        KurumOkulAdı = TxtKurumAdi.Text
        KurumMüdür = TxtMudur.Text

        KurumBaşlık = TxtAntet.Text

        KurumÖgretimYılı = TxtOgretimYili.Text
        KurumDönem = ComboDonem.Text
        KurumSınavAdı = ComboSinavAdi.Text

        KurumKomBaşkanı = TxtKomBaskani.Text
        KurumKomBaşkanıGörev = TxtKomBaskaniGorev.Text

        KurumDüzenAdSoyad = TxtDuzenleyen.Text
        KurumDüzenÜnvan = TxtDuzenleyenUnvan.Text

        Amirilçe = Txtilçeadi.Text
        AmirŞubeMüdürü = TxtŞubeMüdürü.Text
        AmirMEM = TxtMEM.Text
        AmirKaymakam = TxtKaymakam.Text
        AmirEkdersSaati = TxtEkdersSaat.Text

        ' The confirmation below appears only if KurumBilgiKaydet returns without throwing. A
        ' rethrown save error jumps to Err_.
        KurumBilgiKaydet()

        Dim frm101 As New AutoMessage("BİLGİ", "KAYIT TAMAMLANDI.", 0, 1)
        frm101.ShowDialog()

        Exit Sub


Err_:   RealHata(Err.Number, Err.Description)
    End Sub
End Class
