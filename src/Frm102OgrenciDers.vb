Public Class Frm102OgrenciDers
    ' **********   ÖĞRENCİLER VE DERSLERİ    **************
    Dim ÖgrSınıf, ÖgrNo, ÖgrAd, ÖgrSeviye, ÖgrDers, ÖgrSınavTürü, ÖgrSınavAdı As String

    Private Sub Frm102OgrenciDers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo hatayakala
        Me.Icon = AnaFrm.Icon
        ' --- Ekran Büyüklüğü Saptanır
        Dim w, h As Integer : w = Screen.PrimaryScreen.Bounds.Width : h = Screen.PrimaryScreen.Bounds.Height
        ' Three quarters of the screen width and four fifths of its height; MinimumSize keeps all
        ' buttons visible on small screens.
        Me.Size = New Size(w - (w / 4), h - (h / 5)) : Me.Location = New Point(w / 8, h / 10)

        Me.Cursor = Cursors.WaitCursor
        ' --- Butonlar
        BtnSil.Enabled = False
        ' --- Tablo Yüklenir
        ÖgrenciYükle()
        ' --- CheckBox Başlık Hücresine Yerleştirilir
        CBoxSecimYerleştir()

        Me.Cursor = Cursors.Default
        Exit Sub
hatayakala:
        Me.Cursor = Cursors.Default
        merlifmodul.RealHata(Err.Number, Err.Description)
    End Sub

    Sub CBoxSecimYerleştir()
        With GridÖgrenciler
            ' --- CheckBox Un Pozisyonu Tespit Edilerek Yerleştirilir
            Dim Col As Integer = 1 ' 1.Kolon
            Dim Pos As Point = .GetColumnDisplayRectangle(Col, False).Location
            Pos.X = Pos.X + .Location.X
            Pos.Y = Pos.Y + .Location.Y + 2
            CBoxSecim.Location = Pos
            CBoxSecim.Size = New Size(.Columns.Item(Col).HeaderCell.Size.Width, .Columns.Item(Col).HeaderCell.Size.Height - 4)
            CBoxSecim.Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Fills the grid from Ögrenciler. Frm102DersDegistir and Frm102ÖgrDegistir call it on the
    ''' default instance, which is never shown; that call does nothing, and the shown hub reloads
    ''' itself when their dialogs close.
    ''' </summary>
    Public Sub ÖgrenciYükle()
        If Not Me.IsHandleCreated Then Exit Sub
        With GridÖgrenciler
            ' --- Liste Temizlenir
            .Rows.Clear()
            BtnDüzenle.Enabled = False : BtnÖgrDegistir.Enabled = False : BtnDersDegistir.Enabled = False

            ' --- Kayıtlar Alınır
            rs = New ADODB.Recordset
            rs.Open("select * from Ögrenciler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Dim K As Integer
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    K = .Rows.Count + 1
                    Dim arrItems() As String = {K.ToString}
                    .Rows.Add(arrItems)
                    .Rows(K - 1).Cells(1).Value = False
                    .Rows(K - 1).Cells(2).Value = rs.Fields("sınıf").Value & ""
                    .Rows(K - 1).Cells(3).Value = rs.Fields("okulno").Value & ""
                    .Rows(K - 1).Cells(4).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(K - 1).Cells(5).Value = rs.Fields("seviye").Value & ""
                    .Rows(K - 1).Cells(6).Value = rs.Fields("ders").Value & ""
                    .Rows(K - 1).Cells(7).Value = rs.Fields("sınavtürü").Value & ""
                    .Rows(K - 1).Cells(8).Value = rs.Fields("sınavadı").Value & ""
                    .Rows(K - 1).Cells(9).Value = rs.Fields("sınavkodu").Value & ""
                    .Rows(K - 1).Cells(10).Value = rs.Fields("sınavtarihi").Value & ""
                    .Rows(K - 1).Cells(11).Value = rs.Fields("sınavgünü").Value & ""
                    .Rows(K - 1).Cells(12).Value = rs.Fields("sınavsaati").Value & ""
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

            ' --- Tablolar Sıralanır
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
            ' --- Sıra Numaraları Yeniden Verilir
            For C As Integer = 0 To .Rows.Count - 1
                .Rows(C).Cells(0).Value = C + 1
            Next

            If .Rows.Count > 0 Then
                ' Düzenle and the change buttons read CurrentCell.RowIndex.
                .CurrentCell = .Rows(0).Cells(1)
                BtnDüzenle.Enabled = True : BtnÖgrDegistir.Enabled = True : BtnDersDegistir.Enabled = True
            End If
        End With
        BtnSil.Enabled = False
        CBoxSecim.Checked = False
    End Sub

    ''' <summary>
    ''' Reloads the list after a subform closed and puts the header box back over its column.
    ''' </summary>
    Sub Yenile()
        ÖgrenciYükle()
        CBoxSecimYerleştir()
    End Sub

    ''' <summary>
    ''' Copies the current row's seven key fields into the form fields.
    ''' </summary>
    Function SatırAl() As Boolean
        With GridÖgrenciler
            If .Rows.Count <= 0 Or .CurrentCell Is Nothing Then Return False
            Dim R As Integer = .CurrentCell.RowIndex
            ÖgrSınıf = .Rows(R).Cells(2).Value : ÖgrNo = .Rows(R).Cells(3).Value : ÖgrAd = .Rows(R).Cells(4).Value
            ÖgrSeviye = .Rows(R).Cells(5).Value : ÖgrDers = .Rows(R).Cells(6).Value
            ÖgrSınavTürü = .Rows(R).Cells(7).Value : ÖgrSınavAdı = .Rows(R).Cells(8).Value
        End With
        Return True
    End Function

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
        ' --- Yeni Öğrenci Girilecek
        Dim YeniFrm As New Frm102YeniÖgrenci("", "", "", "", "", "", "")
        Dim DR As DialogResult = YeniFrm.ShowDialog
        If DR = Windows.Forms.DialogResult.OK Then Yenile()
    End Sub

    Sub Düzenle()
        ' --- Kayıtı Düzenlenecek öğrenci seçilir
        If SatırAl() = False Then Exit Sub
        Dim DüzenleFrm As New Frm102YeniÖgrenci(ÖgrSınıf, ÖgrNo, ÖgrAd, ÖgrSeviye, ÖgrDers, ÖgrSınavTürü, ÖgrSınavAdı)
        Dim DR As DialogResult = DüzenleFrm.ShowDialog
        If DR = Windows.Forms.DialogResult.OK Then Yenile()
    End Sub

    Private Sub BtnDüzenle_Click(sender As Object, e As EventArgs) Handles BtnDüzenle.Click
        Düzenle()
    End Sub

    Private Sub GridÖgrenciler_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellDoubleClick
        If e.RowIndex < 0 Or e.ColumnIndex = 1 Then Exit Sub
        Düzenle()
    End Sub

    Private Sub BtnÖgrDegistir_Click(sender As Object, e As EventArgs) Handles BtnÖgrDegistir.Click
        ' --- Öğrencinin Sınıf, Numara ve Adı Değiştirilir
        If SatırAl() = False Then Exit Sub
        Dim DegistirFrm As New Frm102ÖgrDegistir
        DegistirFrm.LoadMe(Me)
        ' The form reads these as the old values in its Load.
        DegistirFrm.CBsinif.Text = ÖgrSınıf
        DegistirFrm.TxtOkulno.Text = ÖgrNo
        DegistirFrm.TxtAdSoyad.Text = ÖgrAd
        Dim DR As DialogResult = DegistirFrm.ShowDialog
        If DR = Windows.Forms.DialogResult.OK Then Yenile()
    End Sub

    Private Sub BtnDersDegistir_Click(sender As Object, e As EventArgs) Handles BtnDersDegistir.Click
        ' --- Öğrencinin Dersi Değiştirilir
        If SatırAl() = False Then Exit Sub
        Dim DersFrm As New Frm102DersDegistir
        DersFrm.LoadMe(Me)
        ' The form reads these as the old values (the WHERE key) in its Load.
        DersFrm.CBsinif.Text = ÖgrSınıf
        DersFrm.TxtOkulno.Text = ÖgrNo
        DersFrm.TxtAdSoyad.Text = ÖgrAd
        DersFrm.CBdersadi.Text = ÖgrDers
        DersFrm.CBseviye.Text = ÖgrSeviye
        DersFrm.CBsinavturu.Text = ÖgrSınavTürü
        DersFrm.CBsinavadi.Text = ÖgrSınavAdı
        Dim DR As DialogResult = DersFrm.ShowDialog
        If DR = Windows.Forms.DialogResult.OK Then Yenile()
    End Sub

    Private Sub BtnTopluDers_Click(sender As Object, e As EventArgs) Handles BtnTopluDers.Click
        ' --- Toplu Ders Değiştirme
        ' Changes are saved while the form is open and closing it with the title bar returns
        ' Cancel, so the list is reloaded whatever the result.
        Dim TopluFrm As New Frm102TopluDersDegistir
        TopluFrm.ShowDialog()
        Yenile()
    End Sub

    Private Sub BtnSinavTuru_Click(sender As Object, e As EventArgs) Handles BtnSinavTuru.Click
        ' --- Sınav Türü Değiştirme (reloaded whatever the result, as above)
        Dim TürFrm As New Frm102SinavTuruDegistir
        TürFrm.ShowDialog()
        Yenile()
    End Sub

    Private Sub BtnDersGruplari_Click(sender As Object, e As EventArgs) Handles BtnDersGruplari.Click
        ' --- MESEM Ders Grupları (reloaded whatever the result, as above)
        Dim GrupFrm As New Frm102DersGruplari
        GrupFrm.ShowDialog()
        Yenile()
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        ' --- Excel' den Öğrenci ve Dersleri Alınır
        Dim AlFrm As New frm102ExÖgrencial1
        Dim DR As DialogResult = AlFrm.ShowDialog
        If DR = Windows.Forms.DialogResult.OK Then Yenile()
    End Sub

    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        If MsgBox("Seçili Öğrenciler silinecek. Emin misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Silme Onayı") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor

            ÖgrenciSil()
            Yenile()

            Me.Cursor = Cursors.Default

            ' --- SİLME İŞLEMİNİN BİTTİĞİNE DAİR MESAJ
            Dim DR2 As DialogResult
            Dim msg As New AutoMessage("BİLGİ", "Seçili Öğrenciler silindi.", 1, 1)
            DR2 = msg.ShowDialog
        End If
    End Sub

    ''' <summary>
    ''' Every ticked row is removed from Ögrenciler, matched on its seven key fields.
    ''' </summary>
    Sub ÖgrenciSil()
        Dim Sorgu As String = "delete from Ögrenciler where sınıf=? and okulno=? and adsoyad=? and seviye=? and ders=? and sınavtürü=? and sınavadı=?"
        With GridÖgrenciler
            For C As Integer = 0 To .Rows.Count - 1
                If .Rows(C).Cells(1).Value = True Then
                    rs0 = New ADODB.Recordset
                    rs0.Open(SorguKomutu(Sorgu, .Rows(C).Cells(2).Value, .Rows(C).Cells(3).Value, .Rows(C).Cells(4).Value, .Rows(C).Cells(5).Value, .Rows(C).Cells(6).Value, .Rows(C).Cells(7).Value, .Rows(C).Cells(8).Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    rs0 = Nothing
                End If
            Next C
        End With
    End Sub

    Private Sub GridÖgrenciler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick
        If GridÖgrenciler.Rows.Count <= 0 Then Exit Sub
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 1 Then
            ' The column is read-only, so a click toggles the value here.
            GridÖgrenciler.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(GridÖgrenciler.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
        End If
        SecimKontrol()
    End Sub

    Sub SecimKontrol()
        ' --- Sil düğmesi en az bir öğrenci seçiliyse etkin olur
        BtnSil.Enabled = False
        With GridÖgrenciler
            For X As Integer = 0 To .Rows.Count - 1
                If .Rows(X).Cells(1).Value = True Then
                    BtnSil.Enabled = True
                    Exit For
                End If
            Next
        End With
    End Sub

    Private Sub CBoxSecim_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxSecim.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        With GridÖgrenciler
            ' Hepsini Seç / Hepsinin Seçimi Kaldır
            For X As Integer = 0 To .Rows.Count - 1
                .Rows(X).Cells(1).Value = CBoxSecim.Checked
            Next
        End With
        Me.Cursor = Cursors.Default
        SecimKontrol()
    End Sub

    Private Sub GridÖgrenciler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenciler.ColumnStateChanged
        Dim dgv As DataGridView = CType(sender, DataGridView)
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            ' The selected column's header keeps its normal back color.
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
End Class
