Public Class Frm105PrgHazirla1

    ''' <summary>
    ''' The table form, created but never shown, does the work. Its GridDers holds the courses, and
    ''' its routines list the students, check clashes and the daily limit, and write Ögrenciler,
    ''' ÖgretmenGörevleri and SınavProgramı. GridDers here is a copy of its GridDers in the same row
    ''' order, so a row index means the same course in both grids.
    ''' </summary>
    Dim Tablo As Frm105PrgHazirla2
    Dim RowindDRS, RowindTRH As Integer

    Private Sub Frm105PrgHazirla1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = AnaFrm.Icon
        Me.Cursor = Cursors.WaitCursor

        With ComboSınavSayısı
            .Items.Clear()
            For i = 1 To 5
                .Items.Add(i)
            Next
            ' Index 1 makes the default daily limit 2, as in the table form.
            .SelectedIndex = 1
        End With

        Bar1.Visible = False

        Tablo = New Frm105PrgHazirla2
        Tablo.DersYükle()
        Tablo.ToplamSınavSay()
        RowindDRS = 0
        RowindTRH = 0
        TarihYükle()
        DersListele()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Frm105PrgHazirla1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Tablo IsNot Nothing Then Tablo.Dispose()
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One row per Tarihler row (session): kod, tarih, gün, saat, then the exam and student counts
    ''' (filled by OturumSay), kaçsınav and otodgt. Column 9 holds a yyyyMMdd-HHmm key, so the list
    ''' is in date and hour order.
    ''' </summary>
    Public Sub TarihYükle()
        With GridTarih
            .Rows.Clear()
            ' rs and rs1 are left to the table form's routines.
            rs0 = New ADODB.Recordset
            rs0.Open("select * from Tarihler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs0.EOF And rs0.BOF Then
            Else
                rs0.MoveFirst()
                Do While Not rs0.EOF
                    Dim n As Integer = .Rows.Count + 1
                    Dim row As String() = New String() {n.ToString}
                    .Rows.Add(row)
                    .Rows(n - 1).Cells(1).Value = rs0.Fields("kod").Value & ""
                    .Rows(n - 1).Cells(2).Value = rs0.Fields("tarih").Value & ""
                    .Rows(n - 1).Cells(3).Value = rs0.Fields("gün").Value & ""
                    .Rows(n - 1).Cells(4).Value = rs0.Fields("saat").Value & ""
                    .Rows(n - 1).Cells(7).Value = rs0.Fields("kaçsınav").Value & ""
                    .Rows(n - 1).Cells(8).Value = rs0.Fields("otodgt").Value & ""
                    If rs0.Fields("tarih").Value & "" <> "" Then
                        ' The date is parsed with the current culture, as in the other forms.
                        Dim xTarih As Date = Convert.ToDateTime(rs0.Fields("tarih").Value & "")
                        Dim xSaat As String = rs0.Fields("saat").Value & ""
                        .Rows(n - 1).Cells(9).Value = xTarih.ToString("yyyyMMdd") & "-" & Mid(xSaat, 1, 2) & Mid(xSaat, 4, 2)
                    End If
                    rs0.MoveNext()
                Loop
            End If
            rs0.Close()
            rs0 = Nothing

            .Sort(.Columns(9), System.ComponentModel.ListSortDirection.Ascending)
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Counts the placed courses and their students in each session, from the table form's
    ''' GridDers. Sessions holding an exam are green.
    ''' </summary>
    Public Sub OturumSay()
        With GridTarih
            For t = 0 To .Rows.Count - 1
                Dim xSınav As Integer = 0
                Dim xÖgrenci As Integer = 0
                For d = 0 To Tablo.GridDers.Rows.Count - 1
                    If Tablo.GridDers.Rows(d).Cells(6).Value = .Rows(t).Cells(2).Value And
                        Tablo.GridDers.Rows(d).Cells(8).Value = .Rows(t).Cells(4).Value Then
                        xSınav = xSınav + 1
                        xÖgrenci = xÖgrenci + Val(Tablo.GridDers.Rows(d).Cells(4).Value)
                    End If
                Next
                .Rows(t).Cells(5).Value = xSınav
                .Rows(t).Cells(6).Value = xÖgrenci
                If xSınav > 0 Then
                    .Rows(t).DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    .Rows(t).DefaultCellStyle.BackColor = Color.White
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Copies the table form's GridDers (values and row colours) into GridDers, and its totals,
    ''' then recounts the sessions.
    ''' </summary>
    Public Sub DersListele()
        With GridDers
            .Rows.Clear()
            For i = 0 To Tablo.GridDers.Rows.Count - 1
                .Rows.Add()
                For k = 0 To 10
                    .Rows(i).Cells(k).Value = Tablo.GridDers.Rows(i).Cells(k).Value
                Next
                .Rows(i).Cells(0).Value = i + 1
                .Rows(i).DefaultCellStyle.BackColor = Tablo.GridDers.Rows(i).DefaultCellStyle.BackColor
            Next
            If RowindDRS < .Rows.Count Then
                .CurrentCell = .Rows(RowindDRS).Cells(1)
            End If
        End With
        LBLtoplamSınav.Text = Tablo.LBLtoplamSınav.Text
        LBLkayıtlıSınav.Text = Tablo.LBLkayıtlıSınav.Text
        OturumSay()
        With GridTarih
            If RowindTRH < .Rows.Count Then
                .CurrentCell = .Rows(RowindTRH).Cells(1)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Gives the table form the course of the row, and lists its students there.
    ''' </summary>
    Sub DersSeç(xDers As Integer)
        With Tablo.GridDers.Rows(xDers)
            Tablo.SınavDersAdı = .Cells(1).Value
            Tablo.SınavDersSeviye = .Cells(2).Value
            Tablo.SınavDersTürü = .Cells(3).Value
        End With
        Tablo.ÖgrenciAl()
    End Sub

    ''' <summary>
    ''' Gives the table form the session of the GridTarih row.
    ''' </summary>
    Sub OturumSeç(xOturum As Integer)
        With GridTarih.Rows(xOturum)
            Tablo.SınavKodu = .Cells(1).Value
            Tablo.SınavTarihi = .Cells(2).Value
            Tablo.SınavGünü = .Cells(3).Value
            Tablo.SınavSaati = .Cells(4).Value
        End With
    End Sub

    ''' <summary>
    ''' Writes the session chosen by OturumSeç into the course row and into the course's students
    ''' and duty rows. SınavProgramı is rewritten by the caller.
    ''' </summary>
    Sub DersKaydet(xDers As Integer)
        With Tablo.GridDers.Rows(xDers)
            .Cells(5).Value = Tablo.SınavKodu
            .Cells(6).Value = Tablo.SınavTarihi
            .Cells(7).Value = Tablo.SınavGünü
            .Cells(8).Value = Tablo.SınavSaati
        End With
        Tablo.SınavKaydetÖgrenci()
    End Sub

    Private Sub GridDers_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellClick
        If e.RowIndex < 0 Then Exit Sub
        RowindDRS = e.RowIndex
        ' The grid is ReadOnly, so the lock box is toggled here and saved, as in the table form.
        If e.ColumnIndex = 10 Then
            With Tablo.GridDers.Rows(RowindDRS)
                .Cells(10).Value = Not Convert.ToBoolean(.Cells(10).Value)
                Tablo.KilitKaydet(.Cells(1).Value, .Cells(2).Value, .Cells(3).Value, .Cells(10).Value)
            End With
            Tablo.DersRenklendir()
            DersListele()
        End If
    End Sub

    Private Sub GridTarih_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTarih.CellClick
        If e.RowIndex < 0 Then Exit Sub
        RowindTRH = e.RowIndex
    End Sub

    Private Sub BtnYerleştir_Click(sender As Object, e As EventArgs) Handles BtnYerleştir.Click
        If GridDers.CurrentCell Is Nothing Or GridTarih.CurrentCell Is Nothing Then
            MsgBox("Önce soldaki listeden bir ders, sağdaki listeden bir oturum seçiniz.", vbExclamation, "UYARI")
            Exit Sub
        End If
        RowindDRS = GridDers.CurrentCell.RowIndex
        RowindTRH = GridTarih.CurrentCell.RowIndex
        SınavKaydet(RowindDRS, RowindTRH)
    End Sub

    ''' <summary>
    ''' Places one course into one session. The checks and questions are those of the table form:
    ''' a course holds one session, a clash or a student over the daily limit asks before saving.
    ''' A session takes at most its kaçsınav exams (at least one), as the table form has that many
    ''' rows for a date.
    ''' </summary>
    Public Sub SınavKaydet(xDers As Integer, xOturum As Integer)

        Dim mesaj As String = ""

        If Tablo.GridDers.Rows(xDers).Cells(5).Value <> "" Then
            MsgBox("Bu dersin sınavı zaten programda. Başka bir oturuma almak için önce programdan kaldırınız.", vbExclamation, "UYARI")
            Exit Sub
        End If
        With GridTarih.Rows(xOturum)
            If Val(.Cells(5).Value) >= Math.Max(1, Val(.Cells(7).Value)) Then
                MsgBox("Bu oturum dolu. Oturumdaki en fazla sınav sayısı: " & Math.Max(1, Val(.Cells(7).Value)), vbExclamation, "UYARI")
                Exit Sub
            End If
        End With

        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        DersSeç(xDers)
        OturumSeç(xOturum)
        Tablo.MaxSnvSay = Val(ComboSınavSayısı.Text)
        Tablo.ÇakışmaKontrolü()
        If Tablo.ÇkşKontrol Then
            mesaj = "ÇAKIŞMA VAR!..." & vbNewLine & vbNewLine
            If MsgBox(mesaj & Tablo.ÇkşSay & " öğrencinin sınavı çakışıyor. " & vbNewLine & "Yine de kaydetmek istiyor musunuz?" & vbNewLine & Tablo.ÇakışanÖgrenciler _
            , vbYesNo + vbCritical, "Uyarı ! ") = vbNo Then GoTo iptal
        ElseIf Tablo.ÖgrSnvSay >= Tablo.MaxSnvSay Then
            mesaj = "ÖĞRENCİNİN GÜNLÜK SINAVI FAZLA !..." & vbNewLine & vbNewLine
            If MsgBox(mesaj & "Öğrencinin günlük sınav sayısı " & Tablo.MaxSnvSay & " den fazla." & vbNewLine & "Yine de kaydetmek istiyor musunuz?" & vbNewLine & Tablo.SınavıFazlaÖgrenciler _
            , vbYesNo + vbCritical, "Uyarı ! ") = vbNo Then GoTo iptal
        End If

        DersKaydet(xDers)
        Tablo.SınavProgramıKaydet()
        Tablo.ToplamSınavSay()
        Tablo.DersRenklendir()
        DersListele()

        Me.Enabled = True
        Me.Cursor = Cursors.Default
        mesaj = "Ders Adı: " & Tablo.SınavDersSeviye & "-" & Tablo.SınavDersAdı & " (" & Tablo.SınavDersTürü & ")"
        Dim msg = New AutoMessage("BİLGİ", "Sınav kaydedildi." & vbNewLine & vbNewLine & mesaj, vbOKOnly, 1)
        Dim dr = msg.ShowDialog()

iptal:
        Me.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtnKaldır_Click(sender As Object, e As EventArgs) Handles BtnKaldır.Click
        If GridDers.CurrentCell Is Nothing Then Exit Sub
        RowindDRS = GridDers.CurrentCell.RowIndex
        SınavKaldır(RowindDRS)
    End Sub

    ''' <summary>
    ''' Removes one course from the programme through the table form's SınavSil. As there, a locked
    ''' course is refused.
    ''' </summary>
    Public Sub SınavKaldır(xDers As Integer)
        With Tablo.GridDers.Rows(xDers)
            If .Cells(5).Value = "" Then
                MsgBox("Bu dersin sınavı programda değil.", vbExclamation, "UYARI")
                Exit Sub
            End If
            If .Cells(10).Value = True Then
                MsgBox("Kilitli dersi silmek için önce kilidini kaldırmalısınız.", vbCritical, "UYARI")
                Exit Sub
            End If
            DersSeç(xDers)
            Tablo.SınavSil()
            .Cells(5).Value = ""
            .Cells(6).Value = ""
            .Cells(7).Value = ""
            .Cells(8).Value = ""
        End With
        Tablo.ToplamSınavSay()
        Tablo.DersRenklendir()
        DersListele()
    End Sub

    Private Sub BtnTümünüsil_Click(sender As Object, e As EventArgs) Handles BtnTümünüsil.Click
        If Tablo.GridDers.Rows.Count = 0 Then Exit Sub
        Tablo.SınavSilTümü()
        DersListele()
    End Sub

    Private Sub BtnKilitKaldir_Click(sender As Object, e As EventArgs) Handles BtnKilitKaldir.Click
        With Tablo.GridDers
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(10).Value = False
                Tablo.KilitKaydet(.Rows(i).Cells(1).Value, .Rows(i).Cells(2).Value, .Rows(i).Cells(3).Value, False)
            Next
        End With
        Tablo.DersRenklendir()
        DersListele()
    End Sub

    Private Sub BtnOtoDagit_Click(sender As Object, e As EventArgs) Handles BtnOtoDagit.Click
        If MsgBox("Programa yerleştirilmemiş dersler, OTOMATİK DAĞITIM'ı EVET olan oturumlara dağıtılacak. Devam edelim mi?" & vbNewLine & vbNewLine &
                  "(Bu işlem sırasında hiç bir şeye dokunmayınız...)", vbQuestion + vbYesNo, "ONAYLA") = vbYes Then
            OtoDagıtım()
        End If
    End Sub

    ''' <summary>
    ''' Each course without an exam code goes into the first session, in date and hour order, that
    ''' is marked otodgt "EVET", holds fewer exams than its kaçsınav, and gives no student a clash
    ''' or more exams that day than the daily limit. A course with no such session stays unplaced
    ''' and is named in the closing message. Nothing is asked on the way.
    ''' </summary>
    Public Sub OtoDagıtım()

        Dim Yerleşen As Integer = 0
        Dim KalanSay As Integer = 0
        Dim Kalanlar As String = ""

        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        Tablo.MaxSnvSay = Val(ComboSınavSayısı.Text)

        With Tablo.GridDers
            Bar1.Minimum = 0
            Bar1.Maximum = .Rows.Count
            Bar1.Value = 0
            Bar1.Visible = True

            For d = 0 To .Rows.Count - 1
                If .Rows(d).Cells(5).Value = "" Then
                    Dim Yerleşti As Boolean = False
                    DersSeç(d)
                    For t = 0 To GridTarih.Rows.Count - 1
                        If GridTarih.Rows(t).Cells(8).Value = "EVET" And Val(GridTarih.Rows(t).Cells(5).Value) < Val(GridTarih.Rows(t).Cells(7).Value) Then
                            OturumSeç(t)
                            Tablo.ÇakışmaKontrolü()
                            If Tablo.ÇkşKontrol = False And Tablo.ÖgrSnvSay < Tablo.MaxSnvSay Then
                                DersKaydet(d)
                                GridTarih.Rows(t).Cells(5).Value = Val(GridTarih.Rows(t).Cells(5).Value) + 1
                                Yerleşen = Yerleşen + 1
                                Yerleşti = True
                                Exit For
                            End If
                        End If
                    Next
                    If Not Yerleşti Then
                        KalanSay = KalanSay + 1
                        Kalanlar = Kalanlar & vbNewLine & KalanSay & ") " & .Rows(d).Cells(2).Value & "-" & .Rows(d).Cells(1).Value & " (" & .Rows(d).Cells(3).Value & ")"
                    End If
                End If
                Bar1.Value = d + 1
                Application.DoEvents()
            Next
        End With

        If Yerleşen > 0 Then Tablo.SınavProgramıKaydet()
        Tablo.ToplamSınavSay()
        Tablo.DersRenklendir()
        DersListele()

        Bar1.Visible = False
        Me.Enabled = True
        Me.Cursor = Cursors.Default

        Dim mesaj As String = "OTOMATİK DAĞITIM TAMAMLANDI." & vbNewLine & vbNewLine & Yerleşen & " sınav yerleştirildi."
        If KalanSay > 0 Then
            mesaj = mesaj & vbNewLine & vbNewLine & KalanSay & " ders yerleştirilemedi (öğrenci çakışması, günlük sınav sayısı ya da otomatik dağıtım oturumlarında yer kalmadı). Bu dersleri elle yerleştiriniz:" & vbNewLine & Kalanlar
        End If
        MsgBox(mesaj, vbInformation + vbOKOnly, "BİLGİ")
    End Sub

    Private Sub GridDers_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridDers.ColumnStateChanged
        Dim dgv As DataGridView = sender
        ' Keeps the header cells from taking the selection colour when a whole row is selected.
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    Private Sub GridTarih_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridTarih.ColumnStateChanged
        Dim dgv As DataGridView = sender
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
End Class
