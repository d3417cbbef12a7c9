Imports System.IO
Public Class Frm401DataTemizleme
    Dim Bugün As Date
    Dim YedekYolu As String
    Dim ConnYedek As New ADODB.Connection
    Dim rsYedek As New ADODB.Recordset
    ''' <summary>
    ''' Set to False at the start of each backup and to True only by the backup's error handler.
    ''' BtnTemizle_Click reads it right after the backup to stop before any table is cleared.
    ''' </summary>
    Dim YedekHatası As Boolean

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The button's caption is its state. "Tümünü Seç" checks all nine boxes and switches the
    ''' caption; any other caption unchecks the same nine and switches it back. CheckBox8 is not
    ''' part of this set.
    ''' </summary>
    Private Sub BtnSeç_Click(sender As Object, e As EventArgs) Handles BtnSeç.Click
        If BtnSeç.Text = "Tümünü Seç" Then
            CheckBox1.Checked = True
            CheckBox2.Checked = True
            CheckBox3.Checked = True
            CheckBox4.Checked = True
            CheckBox5.Checked = True
            CheckBox6.Checked = True
            CheckBox7.Checked = True
            CheckBox9.Checked = True
            CheckBox10.Checked = True
            BtnSeç.Text = "Seçimleri Kaldır"
        Else
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            CheckBox7.Checked = False
            CheckBox9.Checked = False
            CheckBox10.Checked = False
            BtnSeç.Text = "Tümünü Seç"
        End If
        ' Each Checked assignment above also raises that box's CheckedChanged handler, which
        ' recomputes the button state. This call recomputes it once more after all nine boxes are
        ' set.
        BtnTemizleENBtrue()
    End Sub

    ''' <summary>
    ''' Two confirmations run in order. Answering No to the first does nothing. Answering No to the
    ''' second skips the backup but still clears the selected tables. Answering Yes to the second
    ''' runs the backup, and a failed backup stops everything.
    ''' </summary>
    Private Sub BtnTemizle_Click(sender As Object, e As EventArgs) Handles BtnTemizle.Click
        On Error GoTo Hata
        Me.Cursor = Cursors.WaitCursor

        Dim Sorgu As String
        Dim UyarıMesajı As String
        If MsgBox("Seçtiğiniz tabloların içeriğini temizlemek / silmek istiyor musunuz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "UYARI") = MsgBoxResult.Yes Then
            UyarıMesajı = "VERİTABANINI (DATAYI) TEMİZLEMEDEN / SİLMEDEN ÖNCE YEDEK ALMANIZ TAVSİYE EDİLİR."
            If MsgBox(UyarıMesajı & vbCrLf & vbCrLf & "Şimdi yedek almak istiyor musunuz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "UYARI") = MsgBoxResult.Yes Then
                'Önce veri tabanını yedekle
                VeriTabanıYedekle()
                ' The cursor is restored here because Exit Sub bypasses the normal reset at the
                ' end.
                If YedekHatası Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
            ' Each checked box maps to exactly one table name, and TabloSil is called with it. The
            ' tables are processed in this fixed order. If one TabloSil raises an error, control
            ' jumps to Hata, the later tables are left untouched, and the ones already cleared
            ' stay cleared.
            If CheckBox1.Checked = True Then
                'Kurum bilgileri
                Sorgu = "Kurum"
                TabloSil(Sorgu)
            End If
            If CheckBox2.Checked = True Then
                'Öğrenciler
                Sorgu = "Ögrenciler"
                TabloSil(Sorgu)
            End If
            If CheckBox3.Checked = True Then
                'Öğretmenler
                Sorgu = "Ögretmenler"
                TabloSil(Sorgu)
            End If
            If CheckBox4.Checked = True Then
                'Öğretmen görev tanımları
                Sorgu = "otoders"
                TabloSil(Sorgu)
            End If
            If CheckBox5.Checked = True Then
                'Öğretmen görevleri
                Sorgu = "ÖgretmenGörevleri"
                TabloSil(Sorgu)
            End If
            If CheckBox6.Checked = True Then
                'Sınav tarihleri
                Sorgu = "Tarihler"
                TabloSil(Sorgu)
            End If
            If CheckBox7.Checked = True Then
                'Sınav programı
                Sorgu = "SınavProgramı"
                TabloSil(Sorgu)
            End If
            If CheckBox9.Checked = True Then
                'öğretmen ve köy(mer) yıllık görev süresi
                Sorgu = "yıllıkgörev"
                TabloSil(Sorgu)
            End If
            If CheckBox10.Checked = True Then
                'Sınav salonları
                Sorgu = "salonlar"
                TabloSil(Sorgu)
            End If

            ' Runs once after every selected table has been processed and before the completion
            ' message. It is reached only when no TabloSil call raised an error.
            TablolarınKontrolü()
            MsgBox("Data temizleme/silme işlemi tamamlandı.", MsgBoxStyle.Information, "BİLGİ")

        End If
        Me.Cursor = Cursors.Default
        Exit Sub
' Restores the cursor and reports the error through RealHata. No completion message is shown on
' this path.
Hata:
        Me.Cursor = Cursors.Default
        RealHata(Err.Number, Err.Description)
    End Sub

    ''' <summary>
    ''' Copies the file at mdbYolu to a path the user picks. On success it closes and reopens the
    ''' shared connection. It reports failure back to BtnTemizle_Click only through YedekHatası,
    ''' because the caller cannot tell a cancelled dialog from a successful copy.
    ''' </summary>
    Sub VeriTabanıYedekle()
        On Error GoTo Hata
        ' Control open file dialog
        YedekHatası = False
        Bugün = Today()
        Dim fileSave As New SaveFileDialog

        fileSave.Title = "YEDEK VERİ TABANI KAYDET"
        ' The first filter entry, *.mrlf, is the default offered in the dialog.
        fileSave.Filter = "Ekders-Puantaj veri tabanı dosyası(*.mrlf)|*.mrlf|Tüm Dosyalar(*.*)|*.*"

        ' If the dialog is cancelled, no copy is made and the caller goes on to clear the tables; a
        ' failed copy sets YedekHatası, and the caller clears nothing.
        If fileSave.ShowDialog() <> DialogResult.Cancel Then
            YedekYolu = fileSave.FileName

            Dim varmı As Boolean

            varmı = False
            varmı = File.Exists(YedekYolu)
            ' The live database itself is never deleted as an old backup; copying onto it fails.
            If varmı And Not CanlıVeritabanı(YedekYolu) Then
                ' The old file is deleted only on Yes. On No it stays in place, and the copy that
                ' follows fails.
                If (MsgBox("Bu isimde bir dosya zaten kayıtlı. Değiştirilsin mi?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "UYARI") = MsgBoxResult.Yes) Then File.Delete(YedekYolu)
            End If

            'Öncelikle veri tabanı bağlantısını kes
            BaglantıKapat()
10:
            ' The connection is closed first so the database file is not held open while it is
            ' copied. File.Copy without an overwrite flag fails if the target still exists, so
            ' declining the replace prompt ends in the error handler, which reopens the connection.
            File.Copy(mdbYolu, YedekYolu)
            ' Reopening the connection here covers only the success path; the error handler
            ' reopens it on failure.
            BaglantıAc()

            MsgBox("Veritabanı Yedekleme İşlemi Tamamlandı.", MsgBoxStyle.Information, "BİLGİ")
            Exit Sub
        Else
            Exit Sub
        End If

' Marks the backup as failed so the caller clears nothing. The connection is reopened only when
' conn is Nothing, so that a connection still open at the time of the error is not reopened.
Hata:
        YedekHatası = True
        RealHata(Err.Number, Err.Description)
        If conn Is Nothing Then BaglantıAc()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        BtnTemizleENBtrue()
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        BtnTemizleENBtrue()
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        BtnTemizleENBtrue()
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        BtnTemizleENBtrue()
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        BtnTemizleENBtrue()
    End Sub

    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        BtnTemizleENBtrue()
    End Sub

    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        BtnTemizleENBtrue()
    End Sub

    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs)
        BtnTemizleENBtrue()
    End Sub

    Private Sub CheckBox9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged
        BtnTemizleENBtrue()
    End Sub

    Private Sub CheckBox10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged
        BtnTemizleENBtrue()
    End Sub

    ''' <summary>
    ''' The button starts disabled and is enabled if any of the nine boxes is checked. For example,
    ''' if only CheckBox6 is checked, the button is enabled; if none are checked, it stays disabled.
    ''' CheckBox8 is never consulted.
    ''' </summary>
    Sub BtnTemizleENBtrue()
        BtnTemizle.Enabled = False
        If CheckBox1.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox2.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox3.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox4.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox5.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox6.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox7.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox9.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox10.Checked = True Then BtnTemizle.Enabled = True
    End Sub

    ''' <summary>
    ''' Uses AnaFrm's icon. The initial button state comes from whatever checked values the boxes
    ''' have when the form loads.
    ''' </summary>
    Private Sub Frm401DataTemizleme_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = AnaFrm.Icon
        BtnTemizleENBtrue()
    End Sub
End Class
