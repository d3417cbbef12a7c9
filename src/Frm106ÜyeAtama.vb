''' <summary>
''' Lets the user pick an exam from the exam programme and add or remove the teachers who serve as
''' its committee members, stored as duty rows in ÖgretmenGörevleri. Loading fills the exam grid,
''' then selecting an exam copies its row into the Sınav fields, which every later query and insert
''' reads. Selecting an exam fills the candidate grid first and the member grid second, because the
''' member pass colours candidate rows that must already exist. Saving checks each ticked candidate
''' for a clash at the same date and hour, inserts the rest, and then reloads the members. Every
''' query shares the rs0 recordset field, opening and closing it one query at a time.
''' </summary>
Public Class Frm106ÜyeAtama

    Private SınavKodu As String
    Private SınavTarihi As String
    Private SınavGünü As String
    Private SınavSaati As String
    Private SınavDersAdı As String
    Private SınavDersSeviye As String
    Private SınavDersTürü As String
    Private ÖgrSayısı As String
    ''' <summary>
    ''' Duty name used to filter every query here and written into each new duty row, so this form
    ''' only sees and changes committee-member duties.
    ''' </summary>
    Private GörevAdı As String = "KOMİSYON ÜYESİ"
    ''' <summary>
    ''' Grid index of the selected exam, kept so ÜyeYükle can write the new member count back into
    ''' that exam's row.
    ''' </summary>
    Private RowindSNV As Integer

    Private Sub Frm106ÜyeAtama_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon

        Dim sw As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim sh As Integer = Screen.PrimaryScreen.Bounds.Height
        ' 90% of the screen, centred, as Frm106OtomatikGörevAtama does.
        Me.Size = New Size(sw - sw / 10, sh - sh / 10)
        Me.Location = New Point(sw / 20, sh / 20)

        SınavYükle()
        If GridSınav.Rows.Count > 0 Then
            ' After SınavYükle's sort, row 0 is the earliest exam, so the form opens on it.
            SınavSeç(0)
        Else
            ' With no exams, SınavSeç never runs, so the candidate and member grids stay empty and
            ' saving is blocked.
            BtnKaydet.Enabled = False
            LblAday.Text = "Sınav programında sınav yok. Önce sınav takvimini hazırlayınız."
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Frm106ÜyeAtama_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The exam list takes a little under half the form height, and the lower panels the rest.
        GroupBox1.Height = Me.Height * 2 / 5
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lists the exams of SınavProgramı in date and hour order, with the number of committee members
    ''' each already has. A member belongs to an exam when date, hour, course, level and type match,
    ''' as in Frm108's KomisyonÜyesiAl.
    ''' </summary>
    Public Sub SınavYükle()
        ' Counts existing members per exam, keyed by date, hour, course, level and type joined
        ' with tabs, so that a single table pass can serve every exam row below.
        Dim ÜyeSay As New Dictionary(Of String, Integer)
        rs0 = New ADODB.Recordset
        rs0.Open(SorguKomutu("select * from ÖgretmenGörevleri where görevadı=?", GörevAdı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do While Not rs0.EOF
                Dim xAnahtar As String = rs0.Fields("sınavtarihi").Value & vbTab & rs0.Fields("sınavsaati").Value & vbTab &
                    rs0.Fields("dersadı").Value & vbTab & rs0.Fields("dersseviye").Value & vbTab & rs0.Fields("sınavtürü").Value
                If ÜyeSay.ContainsKey(xAnahtar) Then
                    ÜyeSay(xAnahtar) = ÜyeSay(xAnahtar) + 1
                Else
                    ÜyeSay.Add(xAnahtar, 1)
                End If
                rs0.MoveNext()
            Loop
        End If
        ' rs0 is closed and cleared before the second query reuses it.
        rs0.Close()
        rs0 = Nothing

        With GridSınav
            .Rows.Clear()
            rs0 = New ADODB.Recordset
            rs0.Open("select * from SınavProgramı", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs0.EOF And rs0.BOF Then
            Else
                rs0.MoveFirst()
                Do While Not rs0.EOF
                    ' Column 0 gets a provisional number here, which is overwritten after the
                    ' sort.
                    Dim n As Integer = .Rows.Count + 1
                    Dim row As String() = {n.ToString}
                    .Rows.Add(row)
                    .Rows(n - 1).Cells(1).Value = rs0.Fields("dersadı").Value & ""
                    .Rows(n - 1).Cells(2).Value = rs0.Fields("dersseviye").Value & ""
                    .Rows(n - 1).Cells(3).Value = rs0.Fields("sınavtürü").Value & ""
                    .Rows(n - 1).Cells(4).Value = rs0.Fields("ögrencisayısı").Value & ""
                    .Rows(n - 1).Cells(5).Value = rs0.Fields("sınavkodu").Value & ""
                    .Rows(n - 1).Cells(6).Value = rs0.Fields("sınavtarihi").Value & ""
                    .Rows(n - 1).Cells(7).Value = rs0.Fields("sınavgünü").Value & ""
                    .Rows(n - 1).Cells(8).Value = rs0.Fields("sınavsaati").Value & ""
                    ' Built from the same five values, in the same order, as the counting key
                    ' above, so a grid row finds its count; exams without members show 0.
                    Dim xAnahtar As String = .Rows(n - 1).Cells(6).Value & vbTab & .Rows(n - 1).Cells(8).Value & vbTab &
                        .Rows(n - 1).Cells(1).Value & vbTab & .Rows(n - 1).Cells(2).Value & vbTab & .Rows(n - 1).Cells(3).Value
                    If ÜyeSay.ContainsKey(xAnahtar) Then
                        .Rows(n - 1).Cells(9).Value = ÜyeSay(xAnahtar)
                    Else
                        .Rows(n - 1).Cells(9).Value = 0
                    End If
                    If rs0.Fields("sınavtarihi").Value & "" <> "" Then
                        ' The date is parsed with the current culture, as in the other forms.
                        Dim xTarih As Date = Convert.ToDateTime(rs0.Fields("sınavtarihi").Value & "")
                        Dim xSaat As String = rs0.Fields("sınavsaati").Value & ""
                        ' Sort key of date and hour; for example, an hour of "09:30" gives "0930"
                        ' after the dash, so string order matches time order. Rows with no date
                        ' leave this cell empty.
                        .Rows(n - 1).Cells(10).Value = xTarih.ToString("yyyyMMdd") & "-" & Mid(xSaat, 1, 2) & Mid(xSaat, 4, 2)
                    End If
                    rs0.MoveNext()
                Loop
            End If
            rs0.Close()
            rs0 = Nothing

            .Sort(.Columns(10), System.ComponentModel.ListSortDirection.Ascending)
            ' Renumbers the rows so that column 0 follows the sorted order.
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
        End With
        SınavRenklendir()
    End Sub

    ''' <summary>
    ''' Exams with at least one member are green.
    ''' </summary>
    Sub SınavRenklendir()
        With GridSınav
            For i = 0 To .Rows.Count - 1
                ' Val treats an empty or non-numeric count as 0, so such rows stay white.
                If Val(.Rows(i).Cells(9).Value) > 0 Then
                    .Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    .Rows(i).DefaultCellStyle.BackColor = Color.White
                End If
            Next
        End With
    End Sub

    Private Sub GridSınav_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSınav.CellClick
        If e.RowIndex < 0 Then Exit Sub
        SınavSeç(e.RowIndex)
    End Sub

    ''' <summary>
    ''' Makes the exam of the row current, then lists its candidates and its members.
    ''' </summary>
    Sub SınavSeç(xRowİnd As Integer)
        RowindSNV = xRowİnd
        With GridSınav
            ' Moving the current cell highlights and scrolls to the chosen exam, which matters
            ' when the call comes from code, as in Load.
            .CurrentCell = .Rows(xRowİnd).Cells(1)
            ' These fields stay fixed until another exam is selected; the member queries, the
            ' clash check, the insert and the delete all read them.
            SınavDersAdı = .Rows(xRowİnd).Cells(1).Value
            SınavDersSeviye = .Rows(xRowİnd).Cells(2).Value
            SınavDersTürü = .Rows(xRowİnd).Cells(3).Value
            ÖgrSayısı = .Rows(xRowİnd).Cells(4).Value
            SınavKodu = .Rows(xRowİnd).Cells(5).Value
            SınavTarihi = .Rows(xRowİnd).Cells(6).Value
            SınavGünü = .Rows(xRowİnd).Cells(7).Value
            SınavSaati = .Rows(xRowİnd).Cells(8).Value
        End With
        ' Candidates are loaded before members, since ÜyeYükle colours candidate rows and reads
        ' the member grid it has just filled.
        GroupBox5.Text = "SINAVIN KOMİSYON ÜYELERİ: " & SınavDersSeviye & "-" & SınavDersAdı & " (" & SınavDersTürü & ") " & SınavTarihi & " " & SınavSaati
        ÖgretmenYükle()
        ÜyeYükle()
    End Sub

    ''' <summary>
    ''' Candidates are the teachers that Frm103DersAtama gave this course as "KOMİSYON ÜYESİ" in
    ''' otoders. When the course has none, every teacher is listed, since the automatic assignment
    ''' leaves such courses to be filled by hand.
    ''' </summary>
    Public Sub ÖgretmenYükle()
        ' Branches come from Ögretmenler, matched on the name, as otoders holds none.
        Dim Tümü As New List(Of String())
        ' Reads every teacher once, giving code, name and branch, both for the branch lookup and
        ' for the fallback list.
        rs0 = New ADODB.Recordset
        rs0.Open("select * from Ögretmenler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do While Not rs0.EOF
                Tümü.Add(New String() {rs0.Fields("kod").Value & "", rs0.Fields("adsoyad").Value & "", rs0.Fields("branş").Value & ""})
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing

        With GridÖgretmen
            .Rows.Clear()
            rs0 = New ADODB.Recordset
            rs0.Open(SorguKomutu("select * from otoders where dersadı=? and görev=?", SınavDersAdı, GörevAdı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs0.EOF And rs0.BOF Then
            Else
                rs0.MoveFirst()
                Do While Not rs0.EOF
                    Dim xBranş As String = ""
                    ' The whole list is scanned without stopping, so when names repeat, the last
                    ' match's branch wins; with no match, the branch stays empty.
                    For Each Ögrt In Tümü
                        If Ögrt(1) = rs0.Fields("adsoyad").Value & "" Then xBranş = Ögrt(2)
                    Next
                    ÖgretmenEkle(rs0.Fields("kod").Value & "", rs0.Fields("adsoyad").Value & "", xBranş)
                    rs0.MoveNext()
                Loop
            End If
            rs0.Close()
            rs0 = Nothing

            If .Rows.Count > 0 Then
                LblAday.Text = "Ders Atama bölümünde bu derse komisyon üyesi olarak atanan öğretmenler."
            Else
                ' In the fallback, codes and branches come straight from Ögretmenler rather than
                ' from otoders.
                LblAday.Text = "Ders Atama bölümünde bu derse komisyon üyesi atanmamış. Bütün öğretmenler listeleniyor."
                For Each Ögrt In Tümü
                    ÖgretmenEkle(Ögrt(0), Ögrt(1), Ögrt(2))
                Next
            End If
        End With
        ' Rebuilding the grid clears every tick, so the selected count is recalculated here, which
        ' disables saving.
        SeçimKontrol()
    End Sub

    ''' <summary>
    ''' Appends a candidate row: column 0 holds the row number, column 1 an unticked box, then code,
    ''' name and branch.
    ''' </summary>
    Sub ÖgretmenEkle(xKod As String, xAdSoyad As String, xBranş As String)
        With GridÖgretmen
            Dim n As Integer = .Rows.Count + 1
            Dim row As String() = {n.ToString}
            .Rows.Add(row)
            .Rows(n - 1).Cells(1).Value = False
            .Rows(n - 1).Cells(2).Value = xKod
            .Rows(n - 1).Cells(3).Value = xAdSoyad
            .Rows(n - 1).Cells(4).Value = xBranş
        End With
    End Sub

    ''' <summary>
    ''' Lists the members of the current exam, and marks them Aqua among the candidates, as
    ''' Frm106OtomatikGörevAtama marks a member of the current exam.
    ''' </summary>
    Public Sub ÜyeYükle()
        With GridÜye
            .Rows.Clear()
            rs0 = New ADODB.Recordset
            rs0.Open(SorguKomutu("select * from ÖgretmenGörevleri where sınavtarihi=? and sınavsaati=? and dersadı=? and dersseviye=? and sınavtürü=? and görevadı=?",
                                 SınavTarihi, SınavSaati, SınavDersAdı, SınavDersSeviye, SınavDersTürü, GörevAdı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs0.EOF And rs0.BOF Then
            Else
                rs0.MoveFirst()
                Do While Not rs0.EOF
                    Dim n As Integer = .Rows.Count + 1
                    Dim row As String() = {n.ToString}
                    .Rows.Add(row)
                    .Rows(n - 1).Cells(1).Value = rs0.Fields("kod").Value & ""
                    .Rows(n - 1).Cells(2).Value = rs0.Fields("adsoyad").Value & ""
                    rs0.MoveNext()
                Loop
            End If
            rs0.Close()
            rs0 = Nothing
        End With

        ' A candidate is a member only when both code and name match a member row; for example,
        ' the same name with another code stays white.
        For i = 0 To GridÖgretmen.Rows.Count - 1
            GridÖgretmen.Rows(i).DefaultCellStyle.BackColor = Color.White
            For k = 0 To GridÜye.Rows.Count - 1
                If GridÖgretmen.Rows(i).Cells(2).Value = GridÜye.Rows(k).Cells(1).Value And
                    GridÖgretmen.Rows(i).Cells(3).Value = GridÜye.Rows(k).Cells(2).Value Then
                    GridÖgretmen.Rows(i).DefaultCellStyle.BackColor = Color.Aqua
                End If
            Next
        Next

        ' The grid count is written back here so the exam list's colour updates without reloading
        ' SınavYükle; with an empty exam list, the check skips this.
        If RowindSNV < GridSınav.Rows.Count Then
            GridSınav.Rows(RowindSNV).Cells(9).Value = GridÜye.Rows.Count
            SınavRenklendir()
        End If
    End Sub

    Private Sub GridÖgretmen_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgretmen.CellClick
        If e.RowIndex < 0 Then Exit Sub
        With GridÖgretmen
            ' Clicks on other columns change nothing, but the count below is still refreshed.
            If e.ColumnIndex = 1 Then
                ' Every column is ReadOnly, so the click toggles the tick in code.
                .Rows(e.RowIndex).Cells(1).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(1).Value)
            End If
        End With
        SeçimKontrol()
    End Sub

    Sub SeçimKontrol()
        Dim Seçilen As Integer = 0
        With GridÖgretmen
            For i = 0 To .Rows.Count - 1
                ' Counts ticked candidate rows; an unticked or empty cell does not count.
                If .Rows(i).Cells(1).Value = True Then Seçilen = Seçilen + 1
            Next
        End With
        LBLsecilen.Text = "SEÇİLEN: " & Seçilen
        ' Saving needs at least one tick and at least one exam.
        BtnKaydet.Enabled = Seçilen > 0 And GridSınav.Rows.Count > 0
    End Sub

    ''' <summary>
    ''' Returns the duties the teacher already has at the current exam's date and hour, one line
    ''' each, or "" when there are none. Any duty counts, as in Frm107GözcüAtama's
    ''' ÇakışmaKontrolü, and so does membership of this same exam.
    ''' </summary>
    Function ÇakışmaKontrolü(xKod As String, xAdSoyad As String) As String
        ' Each clashing duty adds a line break and an indented line, so the result is non-empty
        ' exactly when a row matched; for example, two duties at that hour give two lines.
        Dim ÇkşText As String = ""
        rs0 = New ADODB.Recordset
        rs0.Open(SorguKomutu("select * from ÖgretmenGörevleri where kod=? and adsoyad=? and sınavtarihi=? and sınavsaati=?",
                             xKod, xAdSoyad, SınavTarihi, SınavSaati), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do While Not rs0.EOF
                ÇkşText = ÇkşText & vbCrLf & "   Çakışan Ders Adı: " & rs0.Fields("dersseviye").Value & "-" & rs0.Fields("dersadı").Value &
                    " (" & rs0.Fields("sınavtürü").Value & ") - " & rs0.Fields("görevadı").Value
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
        Return ÇkşText
    End Function

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        ÜyeKaydet()
    End Sub

    ''' <summary>
    ''' Adds one ÖgretmenGörevleri row for each ticked teacher who has no duty at the exam's date
    ''' and hour, with the fields ÜyeKaydet of Frm106OtomatikGörevAtama writes. Teachers with such a
    ''' duty are refused and named in a message.
    ''' </summary>
    Public Sub ÜyeKaydet()
        Dim Kaydedilen As Integer = 0
        Dim Reddedilen As String = ""

        Me.Cursor = Cursors.WaitCursor

        ' The insert uses rs rather than rs0, because ÇakışmaKontrolü reopens rs0 for every ticked
        ' teacher inside this loop.
        rs = New ADODB.Recordset
        rs.Open("select * from ÖgretmenGörevleri", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        With GridÖgretmen
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    Dim ÖgretmenKod As String = .Rows(i).Cells(2).Value & ""
                    Dim ÖgretmenAd As String = .Rows(i).Cells(3).Value & ""
                    ' Checked against the table as it stands at this point, including rows added
                    ' earlier in this loop. Ticking someone who is already a member of this exam
                    ' is refused, since that membership is a duty at the same date and hour.
                    Dim ÇkşText As String = ÇakışmaKontrolü(ÖgretmenKod, ÖgretmenAd)
                    If ÇkşText <> "" Then
                        Reddedilen = Reddedilen & vbCrLf & ÖgretmenAd & " ..." & ÇkşText & vbCrLf
                    Else
                        rs.AddNew()
                        rs.Fields("kod").Value = ÖgretmenKod
                        rs.Fields("adsoyad").Value = ÖgretmenAd
                        rs.Fields("dersadı").Value = SınavDersAdı
                        rs.Fields("dersseviye").Value = SınavDersSeviye
                        rs.Fields("sınavtürü").Value = SınavDersTürü
                        rs.Fields("ögrencisayısı").Value = ÖgrSayısı
                        rs.Fields("sınavkodu").Value = SınavKodu
                        rs.Fields("sınavtarihi").Value = SınavTarihi
                        rs.Fields("sınavgünü").Value = SınavGünü
                        rs.Fields("sınavsaati").Value = SınavSaati
                        rs.Fields("görevadı").Value = GörevAdı
                        rs.Update()
                        Kaydedilen = Kaydedilen + 1
                    End If
                    ' Saved and refused teachers are both unticked, so SeçimKontrol below finds no
                    ' ticks and disables saving again.
                    .Rows(i).Cells(1).Value = False
                End If
            Next
        End With
        rs.Close()
        rs = Nothing

        ÜyeYükle()
        SeçimKontrol()
        Me.Cursor = Cursors.Default

        ' Refusals are reported first, then the success notice, which appears only when at least
        ' one row was added.
        If Reddedilen <> "" Then
            MsgBox("ÇAKIŞMA VAR..." & vbCrLf & vbCrLf & "Aşağıdaki öğretmenlerin bu sınavın tarih ve saatinde başka görevi olduğu için komisyon üyesi yapılmadı:" & vbCrLf & Reddedilen,
                   MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "ÇAKIŞMA VAR. ")
        End If
        If Kaydedilen > 0 Then
            Dim metins As String = "Ders Adı: " & SınavDersSeviye & "-" & SınavDersAdı & " (" & SınavDersTürü & ")"
            Dim frmAuto = New AutoMessage("BİLGİ", "Komisyon Üyeleri Kaydedildi." & vbCrLf & vbCrLf & metins, 0, 1)
            Dim tusEndis As DialogResult = frmAuto.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Only the last column acts as the delete button.
    ''' </summary>
    Private Sub GridÜye_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÜye.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        With GridÜye
            ' Column 1 of a member row holds the code and column 2 the name; both go to ÜyeSil
            ' together with the current exam's fields.
            If e.ColumnIndex = .ColumnCount - 1 Then
                Dim xMsg As String = .Rows(e.RowIndex).Cells(2).Value & " adlı öğretmenin " & SınavDersSeviye & "-" & SınavDersAdı & " (" & SınavDersTürü & ")" &
                    " sınavındaki KOMİSYON ÜYESİ görevi silinecek."
                If MsgBox(xMsg & vbCrLf & vbCrLf & " EMİN MİSİNİZ?", vbQuestion + vbYesNo, "SİLME ONAYI") = vbYes Then
                    ÜyeSil(.Rows(e.RowIndex).Cells(1).Value & "", .Rows(e.RowIndex).Cells(2).Value & "")
                    ÜyeYükle()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Deletes only this teacher's KOMİSYON ÜYESİ row of the current exam. Other duties of the
    ''' teacher and other members of the exam stay.
    ''' </summary>
    Sub ÜyeSil(xKod As String, xAdSoyad As String)
        ' Every condition must match, so only rows for this teacher, this exam and this duty name
        ' go; any exact duplicates of that row are removed too.
        rs0 = New ADODB.Recordset
        ' The delete runs as the Recordset opens, and no rows come back.
        rs0.Open(SorguKomutu("delete from ÖgretmenGörevleri where kod=? and adsoyad=? and dersadı=? and dersseviye=? and sınavtürü=? and sınavtarihi=? and sınavsaati=? and görevadı=?",
                             xKod, xAdSoyad, SınavDersAdı, SınavDersSeviye, SınavDersTürü, SınavTarihi, SınavSaati, GörevAdı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs0 = Nothing
    End Sub

    Private Sub GridSınav_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridSınav.ColumnStateChanged
        Dim dataGridView As DataGridView = CType(sender, DataGridView)
        ' Under full-row selection the header keeps its normal back colour.
        If dataGridView.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            ' Runs on each column state change, such as selection, and sets the selected-header
            ' colour to the normal header colour.
            e.Column.HeaderCell.Style.SelectionBackColor = dataGridView.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

End Class
