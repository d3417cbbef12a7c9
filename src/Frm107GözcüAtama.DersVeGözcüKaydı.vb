' Fills the course grid from the selected exam's student records and writes invigilator ("GÖZCÜ")
' assignments to ÖgretmenGörevleri for every checked teacher and checked course. For each course
' the grid counts its students and the invigilators already assigned to it. The save and delete
' handlers end with the same refresh order. First they re-read the exam code, date, day and time
' from the current GridTarih row, then reload the courses, then recount and re-check the
' selections. Queries share the connection conn and the recordsets rs and rs0, with rs0 used for
' counts taken while rs is still being walked. Text put into SQL has its single quotes doubled.
Imports ADODB ' ActiveX Data Objects
Partial Public Class Frm107GözcüAtama
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one grid row per distinct course, level and exam type found among the exam's student
    ''' records. Column 6 holds the number of student records and column 7 the number of GÖZCÜ
    ''' assignments. Example: 30 records of the same course, level and type give a single row with
    ''' 30 in column 6.
    ''' </summary>
    Public Sub DersYükle()

        Me.Cursor = Cursors.WaitCursor

        ' Despite its name, this holds the student count read back from column 6 of a matched row
        ' before it is incremented.
        Dim SayGözcü As Integer = 0 ' Göçürülen her yeni kayıt için bir artırılacak
        Dim GözcüToplam As Integer = 0
        With GridDers
            .Rows.Clear()
            Dim sql As String
            ' Only records of the currently selected SınavKodu are read, so SınavKodu must be set
            ' before this runs.
            sql = "select * from Ögrenciler where sınavkodu='" & Replace(SınavKodu, "'", "''") & "'"
            rs = New Recordset
            rs.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            Dim DersAdı, DersSeviye, xGrupTürü As String

            ' EOF and BOF both true means no records; the grid stays empty and the total shown
            ' becomes 0.
            If (rs.EOF = True) And (rs.BOF = True) Then
            Else
                rs.MoveFirst()
                Do While rs.EOF <> True
                    DersAdı = rs!ders.Value.ToString & ""
                    DersSeviye = rs!seviye.Value.ToString & ""
                    xGrupTürü = rs!sınavtürü.Value.ToString & ""
                    ' Linear scan over existing rows on columns 2 to 4; a match adds one student
                    ' and the GoTo jumps straight to MoveNext so no second row is created.
                    For i As Integer = 0 To .Rows.Count - 1
                        If .Rows(i).Cells(2).Value = DersAdı And .Rows(i).Cells(3).Value = DersSeviye And .Rows(i).Cells(4).Value = xGrupTürü Then
                            SayGözcü = Val(.Rows(i).Cells(6).Value)
                            SayGözcü += 1
                            .Rows(i).Cells(6).Value = SayGözcü
                            GoTo SonrakiKayıta
                        End If
                    Next
                    Dim sonsatır As Integer
                    ' Column 0 gets a 1-based serial and the new row is addressed as sonsatır - 1;
                    ' with 2 rows already present, sonsatır is 3 and the new row is index 2.
                    sonsatır = .Rows.Count + 1
                    Dim row As String() = {sonsatır.ToString}
                    .Rows.Add(row)

                    .Rows(sonsatır - 1).Cells(2).Value = rs!ders.Value & ""
                    .Rows(sonsatır - 1).Cells(3).Value = rs!seviye.Value & ""
                    .Rows(sonsatır - 1).Cells(4).Value = rs!sınavtürü.Value & ""
                    .Rows(sonsatır - 1).Cells(5).Value = rs!sınavadı.Value & ""

                    ' The record that creates the row is its first student.
                    .Rows(sonsatır - 1).Cells(6).Value = 1
                    ' DersGözcüSay2 uses rs0, so this count can query the database while rs is
                    ' still positioned on the current student record.
                    .Rows(sonsatır - 1).Cells(7).Value = DersGözcüSay2(rs!ders.Value & "", rs!seviye.Value & "", rs!sınavtürü.Value & "", "GÖZCÜ") 'Ders-Gözcü Sayısı

                    ' Green marks courses that already have at least one invigilator.
                    If Val(.Rows(sonsatır - 1).Cells(7).Value) > 0 Then
                        .Rows(sonsatır - 1).DefaultCellStyle.BackColor = Color.LightGreen
                    End If
SonrakiKayıta:
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' After loading, every course checkbox is cleared and the student counts in column 6
            ' are summed into the total box.
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(1).Value = False
                GözcüToplam += Val(.Rows(i).Cells(6).Value)
            Next
            TxtToplamÖgr.Text = GözcüToplam
        End With

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Counts ÖgretmenGörevleri rows that match course, level, exam type and task name exactly by
    ''' walking the recordset, returning 0 when none match. The filter has no exam code, so
    ''' assignments from any exam with the same course values are counted.
    ''' </summary>
    Public Function DersGözcüSay2(xDersAdi As String, xDersSeviye As String, xDersTürü As String, xGörevAdi As String) As Integer

        DersGözcüSay2 = 0
        Dim sql As String
        sql = "select * from ÖgretmenGörevleri where dersadı='" & Replace(xDersAdi, "'", "''") & "' and dersseviye='" & Replace(xDersSeviye, "'", "''") & "' and sınavtürü='" & Replace(xDersTürü, "'", "''") & "' and görevadı='" & Replace(xGörevAdi, "'", "''") & "'"
        rs0 = New Recordset
        rs0.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If (rs0.EOF = True) And (rs0.BOF = True) Then
        Else
            rs0.MoveFirst()
            Do While rs0.EOF <> True
                DersGözcüSay2 += 1 + 0
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing

    End Function
    Private Sub GridDers_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellContentClick

    End Sub
    ''' <summary>
    ''' Clicking the checkbox column of a data row flips its value; the header row has index -1 and
    ''' is excluded. SeçimKontrolDers runs after every click, whatever the column.
    ''' </summary>
    Private Sub GridDers_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellClick

        With GridDers

            If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor

                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)

                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If

            End If
        End With

        SeçimKontrolDers()

    End Sub
    ''' <summary>
    ''' Checks for timetable conflicts before saving; on a conflict the user must confirm, and
    ''' answering No writes nothing and only restores the cursor.
    ''' </summary>
    Private Sub BtnGözcüKaydet_Click(sender As Object, e As EventArgs) Handles BtnGözcüKaydet.Click

        On Error GoTo Hata
        Me.Cursor = Cursors.WaitCursor

        Dim metins As String

        If ÇakışmaKontrolü(SınavTarihi, SınavSaati) = True Then
            metins = "ÇAKIŞMA VAR..."
            ' ÇkşText was filled by ÇakışmaKontrolü with the names and courses of the clashing
            ' teachers.
            If MsgBox(metins & vbCrLf & vbCrLf & ÇkşText & vbCrLf & vbCrLf & "Yukarıdaki öğretmenlerin sınavları çakışıyor. " & vbCrLf & vbCrLf &
                      "Yine de kaydetmek istiyor musunuz?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "ÇAKIŞMA VAR. ") = MsgBoxResult.Yes Then
                Call GözcüKaydet()
                Call SeçilenleriTemizle()
                Call Sayımlar()
                With GridTarih
                    ' The exam fields are re-read from the current GridTarih row before DersYükle,
                    ' because DersYükle filters by SınavKodu.
                    RowindTRH = .CurrentCell.RowIndex
                    SınavKodu = .Rows(RowindTRH).Cells(1).Value
                    SınavTarihi = .Rows(RowindTRH).Cells(2).Value
                    SınavGünü = .Rows(RowindTRH).Cells(3).Value
                    SınavSaati = .Rows(RowindTRH).Cells(4).Value
                End With
                Call DersYükle()
                Call DigerSınavAl()
                CBoxDersSeç.Checked = False
                Call ÖgretmenGörevAl()
                Call SeçimKontrolÖgretmen()
                Call SeçimKontrolDers()

                ' After GözcüKaydet the SınavDers fields hold the last checked course written by
                ' its loop, so only that course is named here.
                metins = "Ders Adı: " & SınavDersSeviye & "-" & SınavDersAdı & " (" & SınavDersTürü & ")"
                Dim frmAuto = New AutoMessage("BİLGİ", "Gözcülük Görevleri Kaydedildi." & vbCrLf & vbCrLf & metins, 0, 1)
                Dim tusEndis As DialogResult = frmAuto.ShowDialog()

                Me.Cursor = Cursors.Default
            End If
        Else
            ' No conflict: the same save and refresh steps run without asking.
            Call GözcüKaydet()
            Call SeçilenleriTemizle()
            Call Sayımlar()
            With GridTarih
                RowindTRH = .CurrentCell.RowIndex
                SınavKodu = .Rows(RowindTRH).Cells(1).Value
                SınavTarihi = .Rows(RowindTRH).Cells(2).Value
                SınavGünü = .Rows(RowindTRH).Cells(3).Value
                SınavSaati = .Rows(RowindTRH).Cells(4).Value
            End With
            Call DersYükle()
            Call DigerSınavAl()
            CBoxDersSeç.Checked = False
            Call ÖgretmenGörevAl()
            Call SeçimKontrolÖgretmen()
            Call SeçimKontrolDers()

            Dim frmAuto = New AutoMessage("BİLGİ", "Gözcülük Görevleri Kaydedildi.", 0, 1)
            Dim tusEndis As DialogResult = frmAuto.ShowDialog()
        End If
        Me.Cursor = Cursors.Default
        Exit Sub
Hata:
        Call RealHata(Err.Number, Err.Description)
    End Sub
    ''' <summary>
    ''' Unchecks every teacher, resets the selected-count label to 0 and then calls EnbTrue.
    ''' </summary>
    Public Sub SeçilenleriTemizle()
        With GridÖgretmen

            Dim xselect As Integer = 0
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(1).Value = False
            Next
            LBLsecilen.Text = xselect
        End With
        Call EnbTrue()

    End Sub
    ''' <summary>
    ''' Writes one record per checked teacher and checked course pair; 2 teachers and 3 courses give
    ''' 6 rows. Each row takes the course's student count from column 6 and the exam code, date, day
    ''' and time from the shared fields. The whole table is opened only so AddNew can append to it.
    ''' </summary>
    Public Sub GözcüKaydet()

        GörevAdı = "GÖZCÜ"

        Dim sql As String
        sql = "select * from ÖgretmenGörevleri"
        rs = New Recordset
        rs.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        With GridÖgretmen
            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    ÖgretmenKod = .Rows(i).Cells(2).Value
                    ÖgretmenAd = .Rows(i).Cells(3).Value
                    With GridDers
                        For t As Integer = 0 To .Rows.Count - 1
                            If .Rows(t).Cells(1).Value = True Then
                                SınavDersAdı = .Rows(t).Cells(2).Value
                                SınavDersSeviye = .Rows(t).Cells(3).Value
                                SınavDersTürü = .Rows(t).Cells(4).Value

                                ' Each AddNew is committed by its own Update before the next pair
                                ' is written.
                                rs.AddNew()
                                rs!kod.Value = ÖgretmenKod
                                rs!adsoyad.Value = ÖgretmenAd
                                rs!dersadı.Value = SınavDersAdı
                                rs!dersseviye.Value = SınavDersSeviye
                                rs!sınavtürü.Value = SınavDersTürü
                                rs!ögrencisayısı.Value = GridDers.Rows(t).Cells(6).Value
                                rs!sınavkodu.Value = SınavKodu
                                rs!sınavtarihi.Value = SınavTarihi
                                rs!sınavgünü.Value = SınavGünü
                                rs!sınavsaati.Value = SınavSaati
                                rs!görevadı.Value = GörevAdı

                                rs.Update()
                            End If
                        Next
                    End With
                End If
            Next
        End With
        rs.Close()
        rs = Nothing

    End Sub
    'Çakışan Öğretmenleri Buluyor ve isimlerini ÇkşText içinde Listeliyor.
    Function ÇakışmaKontrolü(xTarih As String, xSaat As String) As Boolean

        ÇakışmaKontrolü = False
        ÇkşText = ""

        ' For each checked teacher, reads all of that teacher's assignments by code and name, of
        ' any task type. A conflict is a stored date and time equal, as strings, to the exam's. An
        ' existing assignment in the same exam slot also counts. With nothing found, the result
        ' stays False and ÇkşText stays empty.
        With GridÖgretmen
            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    Dim sql As String
                    sql = "select * from ÖgretmenGörevleri where kod='" & Replace(.Rows(i).Cells(2).Value.ToString, "'", "''") & "' and adsoyad='" & Replace(.Rows(i).Cells(3).Value.ToString, "'", "''") & "'"
                    rs = New Recordset
                    rs.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                    If (rs.EOF = True) And (rs.BOF = True) Then
                    Else
                        rs.MoveFirst()
                        Dim satır As String
                        Do While rs.EOF <> True
                            ' The comparison is exact text equality, so it relies on dates and
                            ' times being stored in the same format as SınavTarihi and SınavSaati.
                            If (rs!sınavtarihi.Value & "" = xTarih) And (rs!sınavsaati.Value & "" = xSaat) Then
                                ÇakışmaKontrolü = True ' En az bir çakışma kaydı var. Çakışma An az 1 kayıt bulundu.
                                satır = "Çakışan Ders Adı: " & rs!dersseviye.Value & "-" & rs!dersadı.Value & ""
                                ÇkşText = ÇkşText & vbCrLf & rs!adsoyad.Value & " ... " & vbCrLf & satır & vbCrLf
                            End If
                            rs.MoveNext()
                        Loop
                    End If
                    rs.Close()
                    rs = Nothing

                End If
            Next
        End With

    End Function

    Private Sub BtnTemizle_Click(sender As Object, e As EventArgs) Handles BtnTemizle.Click
        Call SeçilenleriTemizle()
    End Sub
    ''' <summary>
    ''' The delete dialog gets the current exam's code, date, day and time; the grids are refreshed
    ''' only when it returns OK.
    ''' </summary>
    Private Sub BtnDersGözcüsil_Click(sender As Object, e As EventArgs) Handles BtnDersGözcüsil.Click
        Dim FrmGSİl = New Frm107GözcüSil(SınavKodu, SınavTarihi, SınavGünü, SınavSaati)
        Dim tusEndis As DialogResult = FrmGSİl.ShowDialog()
        If tusEndis = DialogResult.OK Then

            With GridTarih
                RowindTRH = .CurrentCell.RowIndex
                SınavKodu = .Rows(RowindTRH).Cells(1).Value
                SınavTarihi = .Rows(RowindTRH).Cells(2).Value
                SınavGünü = .Rows(RowindTRH).Cells(3).Value
                SınavSaati = .Rows(RowindTRH).Cells(4).Value
            End With
            Call DersYükle()
            Call DigerSınavAl()
            Call Sayımlar()
            CBoxDersSeç.Checked = False
            Call ÖgretmenGörevAl()
            Call SeçimKontrolÖgretmen()
            Call SeçimKontrolDers()
        End If

    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' After confirmation, VeriSil runs first and then teachers, courses, counts and colours are
    ''' reloaded so the grids match the emptied data.
    ''' </summary>
    Private Sub BtnTümGörevleriSil_Click(sender As Object, e As EventArgs) Handles BtnTümGörevleriSil.Click
        If MsgBox("BÜTÜN GÖREVLER (Komisyon Üyeliği ve Gözcülük Görevleri) SİLİNECEK. Emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Silme Onayı") = MsgBoxResult.Yes Then

            Call VeriSil()
            Call ÖgretmenYükle()
            Call SeçimKontrolÖgretmen()
            Call DersYükle()
            Call DigerSınavAl()
            Call Sayımlar()
            Call ÖgrtRenkTarih()
            Dim frmAuto = New AutoMessage("BİLGİ", "GÖREVLERİN TAMAMI SİLİNDİ.", 1, 1)
            Dim tusEndis As DialogResult = frmAuto.ShowDialog()
        End If
    End Sub
    Public Sub VeriSil()
        Call TabloSil("ÖgretmenGörevleri")
        Call TablolarınKontrolü()
    End Sub
    Private Sub BtnTümGözcüleriSil_Click(sender As Object, e As EventArgs) Handles BtnTümGözcüleriSil.Click
        If MsgBox("BÜTÜN GÖZCÜLÜK GÖREVLERİ SİLİNECEK. Emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Silme Onayı") = MsgBoxResult.Yes Then

            Call BütünGözcüSil()

            Call ÖgretmenYükle()
            Call SeçimKontrolÖgretmen()
            Call DersYükle()
            Call DigerSınavAl()
            Call Sayımlar()
            Call ÖgrtRenkTarih()
            Dim frmAuto = New AutoMessage("BİLGİ", "GÖZCÜLÜK GÖREVLERİNİN TAMAMI SİLİNDİ.", 1, 1)
            Dim tusEndis As DialogResult = frmAuto.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Deletes every GÖZCÜ row of all exams and leaves other task types in place. GörevAdı is set
    ''' first because the query is built from it. The DELETE runs through Recordset.Open and returns
    ''' no rows.
    ''' </summary>
    Public Sub BütünGözcüSil()

        GörevAdı = "GÖZCÜ"

        Dim sql As String
        sql = "delete from ÖgretmenGörevleri where görevadı='" & GörevAdı & "'"
        rs = New Recordset
        rs.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


    End Sub
    Private Sub BtnSaattekiGözcüSil_Click(sender As Object, e As EventArgs) Handles BtnSaattekiGözcüSil.Click

        Dim metins As String = "Sınav Tarihi ve Saati : " & SınavTarihi & "-" & SınavSaati

        If MsgBox(metins & vbCrLf & vbCrLf & "Bu Saatte görevli gözcüler silinecek. Emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Silme Onayı") = MsgBoxResult.Yes Then

            Call SınavGözcüSil()
            Call DersYükle()
            Call DigerSınavAl()
            Call Sayımlar()
            Call ÖgrtRenkTarih()
            Dim frmAuto = New AutoMessage("BİLGİ", metins & vbCrLf & vbCrLf & "Bu sınavda görevli gözcüler silindi.", 1, 2)
            Dim tusEndis As DialogResult = frmAuto.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Filters only by date, time and task, so every exam held in that same slot loses its
    ''' invigilators, not just the exam with the current SınavKodu.
    ''' </summary>
    Public Sub SınavGözcüSil()

        GörevAdı = "GÖZCÜ"

        Dim sql As String
        sql = "delete from ÖgretmenGörevleri where sınavtarihi='" & Replace(SınavTarihi, "'", "''") & "' and sınavsaati='" & Replace(SınavSaati, "'", "''") & "' and görevadı='" & GörevAdı & "'"
        rs = New Recordset
        rs.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


    End Sub
    ''' <summary>
    ''' Same count as DersGözcüSay2, but it takes the course from the shared SınavDers fields and
    ''' stores the result in DersGözcüSayısı instead of returning it.
    ''' </summary>
    Public Sub DersGözcüSay()

        DersGözcüSayısı = 0

        GörevAdı = "GÖZCÜ"

        Dim sql As String
        sql = "select * from ÖgretmenGörevleri where dersadı='" & Replace(SınavDersAdı, "'", "''") & "' and dersseviye='" & Replace(SınavDersSeviye, "'", "''") & "' and sınavtürü='" & Replace(SınavDersTürü, "'", "''") & "' and görevadı='" & GörevAdı & "'"
        rs0 = New Recordset
        rs0.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If (rs0.EOF = True) And (rs0.BOF = True) Then
        Else
            rs0.MoveFirst()
            Do While rs0.EOF <> True
                DersGözcüSayısı += 1
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing

    End Sub
    ''' <summary>
    ''' Runs OtoGözcüDagıtım only after confirmation; any runtime error jumps to Hata and is passed
    ''' to RealHata.
    ''' </summary>
    Private Sub BtnOtoDagit_Click(sender As Object, e As EventArgs) Handles BtnOtoDagit.Click

        On Error GoTo Hata

        Dim metins As String
        metins = vbCrLf & vbCrLf & "(Bu işlem sırasında hiç bir şeye dokunmayınız...)"
        If MsgBox("Sınavların Gözcüleri otomatik olarak dağıtılacak. Devam edelim mi?" & metins, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ONAYLA") = MsgBoxResult.Yes Then
            Call OtoGözcüDagıtım()
            Dim frmAuto = New AutoMessage("BİLGİ", "OTOMATİK GÖZCÜ DAĞTIMI TAMAMLANDI.", 0, 1)
            Dim tusEndis As DialogResult = frmAuto.ShowDialog()
        End If
        Exit Sub
Hata:
        Call RealHata(Err.Number, Err.Description)
    End Sub

End Class
