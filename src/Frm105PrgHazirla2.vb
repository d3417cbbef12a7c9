''' <summary>
''' Builds an exam timetable on three grids: GridDers lists each distinct course, level and exam
''' type found in the Ögrenciler enrolment table, with its student count and any slot already
''' assigned; GridProgram is a date-by-hour board built from the Tarihler table; GridÖgrenciler
''' holds the students of the course currently selected. Clicking a course row, or its cell on the
''' board, copies its name, level and type into shared fields and into the board label
''' SeviyeDersTür. Every placement, removal and clash check then reads those fields. Placing a
''' course checks each of its students for a clash at the same date and hour and for too many exams
''' that day. It then writes the slot to Ögrenciler, ÖgretmenGörevleri and SınavProgramı. Each query
''' method reassigns the shared recordset rs, so deletes nested inside a loop over rs go through rs1
''' instead.
''' </summary>
Public Class Frm105PrgHazirla2


    ''' <summary>
    ''' Target slot of the placement in progress. SınavTarihi is also overwritten by SınavYükle and
    ''' by the board-colouring methods, so SınavKaydet reads it afresh from the board before use.
    ''' </summary>
    Friend SınavKodu, SınavTarihi, SınavGünü, SınavSaati As String
    ''' <summary>
    ''' Board label of the selected course, built as seviye-ders-tür: level 10, course Kimya and
    ''' type Yazılı give "10-Kimya-Yazılı". GridProgram cells hold exactly this text, so finding a
    ''' course on the board is plain string equality.
    ''' </summary>
    Dim SeviyeDersTür As String
    ''' <summary>
    ''' Key of the selected course; every student, teacher-duty and program query filters on these
    ''' three values.
    ''' </summary>
    Friend SınavDersAdı, SınavDersSeviye, SınavDersTürü As String
    Dim Sıralama As Boolean
    ''' <summary>
    ''' Report texts built by ÇakışmaKontrolü and shown in the SınavKaydet warnings. Each starts
    ''' with a heading line and gains one numbered line per hit.
    ''' </summary>
    Friend ÇakışanÖgrenciler As String
    Friend SınavıFazlaÖgrenciler As String
    ''' <summary>
    ''' True when at least one student of the selected course already has an exam at the target date
    ''' and hour.
    ''' </summary>
    Friend ÇkşKontrol As Boolean
    Dim AynıDersKontrol As Boolean
    Dim SözlüKontrol As Boolean
    ''' <summary>
    ''' Daily exam limit read from ComboSınavSayısı; ÇakışmaKontrolü stops as soon as one student
    ''' reaches it.
    ''' </summary>
    Friend MaxSnvSay As Integer
    ''' <summary>
    ''' Exams the most recently checked student has on the target date; reset for each student.
    ''' </summary>
    Friend ÖgrSnvSay As Integer
    ''' <summary>
    ''' Number of Tarihler records that opened a board cell, counted in GridProgramDüzenle.
    ''' </summary>
    Dim TopSnvYeri As Integer
    Dim Sql As String
    ''' <summary>
    ''' Number of clashing enrolments found by the last ÇakışmaKontrolü run, shown in the clash
    ''' warning.
    ''' </summary>
    Friend ÇkşSay As Integer
    ''' <summary>
    ''' Last clicked row of GridDers, and last clicked row and column of GridProgram.
    ''' </summary>
    Dim RowindDRS, RowindexTBL, ColindexTBL As Integer
    ''' <summary>
    ''' Lock state of the course being handled, taken from column 10 of GridDers or from the kilit
    ''' field. It is a field, so it carries into whichever method runs next.
    ''' </summary>
    Dim Kilitli As Boolean


    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal. Concatenating with "" turns Nothing
    ''' into an empty string, and each quote is doubled, so a'b becomes a''b. Every WHERE clause in
    ''' this form is built through it.
    ''' </summary>
    Private Function SqlMetin(deger As Object) As String
        Return Replace(CStr(deger & ""), "'", "''")
    End Function

    ''' <summary>
    ''' The load order matters: GridProgramDüzenle needs the date and hour lists from
    ''' TarihSaatYükle, and SınavYükle needs both the board and the course list.
    ''' </summary>
    Private Sub Frm105PrgHazirla2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = AnaFrm.Icon

        With ComboSınavSayısı
            .Items.Clear()
            For i = 1 To 5
                .Items.Add(i)
            Next
            ' Index 1 holds the value 2, so the daily limit starts at two exams.
            .SelectedIndex = 1
        End With
        MaxSnvSay = Val(ComboSınavSayısı.Text)

        Bar1.Visible = False

        DersYükle()
        TarihSaatYükle()
        GridProgramDüzenle()
        ToplamSınavSay()
        ' SınavYükle marks locked placements OrangeRed, but ProgramRenkSıfırla repaints every cell
        ' that is not LightPink. ProgramKilitKontrol therefore reapplies pink to each locked
        ' course afterwards.
        SınavYükle()
        ProgramRenkSıfırla()
        ' SeviyeDersTür and Kilitli here still hold the last course handled by SınavYükle.
        ProgramDersKilitle(SeviyeDersTür, Kilitli)
        ProgramKilitKontrol()

        ' Selects the first course so the student grid and the highlighted board cell start
        ' filled. Nothing is selected when there are no enrolments.
        With GridDers
            RowindDRS = 0
            If .Rows.Count > 0 Then
                .CurrentCell = .Rows(RowindDRS).Cells(1)
                .Rows(RowindDRS).Cells(1).Selected = True
                SınavDersAdı = .Rows(RowindDRS).Cells(1).Value
                SınavDersSeviye = .Rows(RowindDRS).Cells(2).Value
                SınavDersTürü = .Rows(RowindDRS).Cells(3).Value
                SeviyeDersTür = SınavDersSeviye & "-" & SınavDersAdı & "-" & SınavDersTürü
                ' Column 10 is the lock checkbox.
                Kilitli = .Rows(RowindDRS).Cells(10).Value
                ÖgrenciAl()
                ProgramRenkSıfırla()
                ProgramDersKilitle(SeviyeDersTür, Kilitli)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Shows the number of courses, and how many of them have an exam code in column 5, meaning
    ''' they are placed on the board.
    ''' </summary>
    Public Sub ToplamSınavSay()
        LBLkayıtlıSınav.Text = "0"
        With GridDers
            LBLtoplamSınav.Text = .Rows.Count
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(5).Value <> "" Then
                    LBLkayıtlıSınav.Text = Val(LBLkayıtlıSınav.Text) + 1
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Builds one GridDers row per distinct course, level and exam type by scanning every enrolment
    ''' in Ögrenciler. A repeated combination only increments the student count in column 4. The
    ''' first occurrence adds a row, copies that enrolment's exam code, date, day and hour, and
    ''' looks up its hall and lock in SınavProgramı. For example, three enrolments in the same
    ''' course yield one row with count 3.
    ''' </summary>
    Public Sub DersYükle()

        Dim s As Integer
        Dim x As Integer = 0
        With GridDers
            .Rows.Clear()
            Dim DersSql As String = "select * from Ögrenciler"
            rs = New ADODB.Recordset
            rs.Open(DersSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF

                    ' Each enrolment is compared against every row added so far.
                    For i = 0 To .Rows.Count - 1
                        If .Rows(i).Cells(1).Value = rs.Fields("ders").Value & "" And
                       .Rows(i).Cells(2).Value = rs.Fields("seviye").Value & "" And
                       .Rows(i).Cells(3).Value = rs.Fields("sınavtürü").Value & "" Then
                            x = Val(.Rows(i).Cells(4).Value)
                            x = x + 1
                            .Rows(i).Cells(4).Value = x
                            ' Skips the new-row code and moves on to the next enrolment.
                            GoTo aa
                        End If
                    Next

                    ' The new row is added with a 1-based number in column 0; the loop after the
                    ' scan replaces it with the row's 0-based index.
                    s = .Rows.Count + 1
                    Dim row As String() = New String() {s.ToString}
                    .Rows.Add(row)

                    .Rows(s - 1).Cells(1).Value = rs.Fields("ders").Value & ""
                    .Rows(s - 1).Cells(2).Value = rs.Fields("seviye").Value & ""
                    .Rows(s - 1).Cells(3).Value = rs.Fields("sınavtürü").Value & ""
                    x = Val(.Rows(s - 1).Cells(4).Value)
                    x = x + 1
                    .Rows(s - 1).Cells(4).Value = x

                    ' The slot columns come from the first enrolment met for this course; later
                    ' enrolments of the same course are not compared with it.
                    .Rows(s - 1).Cells(5).Value = rs.Fields("sınavkodu").Value & ""
                    .Rows(s - 1).Cells(6).Value = rs.Fields("sınavtarihi").Value & ""
                    .Rows(s - 1).Cells(7).Value = rs.Fields("sınavgünü").Value & ""
                    .Rows(s - 1).Cells(8).Value = rs.Fields("sınavsaati").Value & ""

                    Dim xSql As String = "select * from SınavProgramı where dersadı='" & SqlMetin(.Rows(s - 1).Cells(1).Value) &
                      "' and dersseviye='" & SqlMetin(.Rows(s - 1).Cells(2).Value) & "' and sınavtürü='" & SqlMetin(.Rows(s - 1).Cells(3).Value) & "'"
                    rs1 = New ADODB.Recordset
                    rs1.Open(xSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If rs1.EOF And rs1.BOF Then
                    Else
                        .Rows(s - 1).Cells(9).Value = rs1.Fields("sınavsalonu").Value & ""
                        ' kilit is read as follows: empty means unlocked, "k" means locked, and
                        ' any other text goes through VB's string-to-Boolean conversion, so "True"
                        ' locks and "False" unlocks.
                        If rs1.Fields("kilit").Value & "" = "" Then
                            Kilitli = False
                        Else
                            If rs1.Fields("kilit").Value & "" = "k" Then
                                Kilitli = True
                            Else
                                Kilitli = rs1.Fields("kilit").Value & ""
                            End If
                        End If

                        ' Only a locked state is written, so unlocked rows keep the checkbox
                        ' default.
                        If Kilitli Then
                            .Rows(s - 1).Cells(10).Value = True
                        End If
                    End If
                    rs1.Close()
                    rs1 = Nothing

aa:
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

            ' Renumbers column 0 to each row's 0-based index.
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i
            Next

        End With

        DersRenklendir()
    End Sub

    ''' <summary>
    ''' Fills two helper lists from Tarihler, whose records each carry a date, day, hour, exam count
    ''' and code. TLtarihler keeps one row per date with the largest kaçsınav seen for it, and
    ''' TLsaatler keeps each distinct hour. GridProgramDüzenle turns the dates into board rows and
    ''' the hours into board columns.
    ''' </summary>
    Public Sub TarihSaatYükle()

        Dim s As Integer

        TLtarihler.Rows.Clear()
        TLsaatler.Rows.Clear()

        Dim TarihSql As String = "select * from Tarihler"
        rs = New ADODB.Recordset
        rs.Open(TarihSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF

                For i = 0 To TLtarihler.Rows.Count - 1
                    If TLtarihler.Rows(i).Cells(0).Value = rs.Fields("tarih").Value & "" Then
                        ' A date listed on several records keeps the highest slot count; records
                        ' with 2 and 3 leave 3.
                        If Val(TLtarihler.Rows(i).Cells(2).Value) < Val(rs.Fields("kaçsınav").Value & "") Then
                            TLtarihler.Rows(i).Cells(2).Value = rs.Fields("kaçsınav").Value & ""
                        End If

                        ' Jumps past the new-date code but still runs the hour check below, so
                        ' every record contributes its hour.
                        GoTo aq
                    End If
                Next

                s = TLtarihler.Rows.Count + 1
                Dim row As String() = New String() {s.ToString}
                TLtarihler.Rows.Add(row)
                TLtarihler.Rows(s - 1).Cells(0).Value = rs.Fields("tarih").Value & ""
                TLtarihler.Rows(s - 1).Cells(1).Value = rs.Fields("gün").Value & ""
                TLtarihler.Rows(s - 1).Cells(2).Value = rs.Fields("kaçsınav").Value & ""

                ' Column 3 holds a yyyymmdd sort key. The date is parsed, cut to its date part by
                ' the FormatDateTime round trip, and month and day are zero-padded, so month 3
                ' becomes "03" and text order matches calendar order.
                Dim dt As Date = rs.Fields("tarih").Value & ""
                dt = FormatDateTime(dt, vbShortDate)
                Dim yyyy As String = dt.Year
                Dim mm As String = dt.Month
                Dim dd As String = dt.Day
                If mm.Length = 1 Then mm = "0" & mm
                If dd.Length = 1 Then dd = "0" & dd
                Dim Tarih As String = yyyy & mm & dd

                TLtarihler.Rows(s - 1).Cells(3).Value = Tarih
                ' Sorting after each insertion keeps TLtarihler in date order. The new row was
                ' already filled through index s - 1 before the sort moved it.
                TLtarihler.Sort(TLtarihler.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
aq:

                For i = 0 To TLsaatler.Rows.Count - 1
                    If TLsaatler.Rows(i).Cells(0).Value = rs.Fields("saat").Value & "" Then
                        GoTo sa
                    End If
                Next
                s = TLsaatler.Rows.Count + 1
                Dim row1 As String() = New String() {s.ToString}
                TLsaatler.Rows.Add(row1)
                TLsaatler.Rows(s - 1).Cells(0).Value = rs.Fields("saat").Value & ""

sa:
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing

        ' Hours are sorted as text, which sets the left-to-right order of the hour columns on the
        ' board.
        TLsaatler.Sort(TLsaatler.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

    End Sub


    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub GridDers_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellContentClick

    End Sub

    ''' <summary>
    ''' Redraws the board from GridDers. Every open cell is emptied and uncoloured, while cells
    ''' holding "X" are left alone. Each placed course is then written into the first empty slot row
    ''' of its date, under the column headed by its hour.
    ''' </summary>
    Public Sub SınavYükle()

        With GridProgram

            For i = 0 To .Rows.Count - 1
                For k = 3 To .ColumnCount - 1
                    If .Rows(i).Cells(k).Value <> "X" Then
                        .Item(k, i).Style.BackColor = Nothing
                        GridProgram.Rows(i).Cells(k).Value = ""
                    End If
                Next
            Next

            ' SeviyeDersTür, SınavTarihi, SınavSaati and Kilitli are overwritten for each course,
            ' so after the loop they describe the last row of GridDers.
            For i = 0 To GridDers.Rows.Count - 1
                SeviyeDersTür = GridDers.Rows(i).Cells(2).Value & "-" & GridDers.Rows(i).Cells(1).Value & "-" & GridDers.Rows(i).Cells(3).Value
                SınavTarihi = GridDers.Rows(i).Cells(6).Value
                SınavSaati = GridDers.Rows(i).Cells(8).Value
                Kilitli = False
                ' Courses without a date are not placed.
                If SınavTarihi = "" Then
                Else
                    If GridDers.Rows(i).Cells(10).Value = True Then
                        Kilitli = True
                    Else

                    End If

                    For j = 0 To GridProgram.Rows.Count - 1
                        For k = 3 To .ColumnCount - 1
                            If .Rows(j).Cells(0).Value = SınavTarihi And .Columns(k).HeaderText = SınavSaati Then
                                ' The slot is taken, so the jump moves to the next row, which for
                                ' a date with several slots is its next n.SINAV row. Two courses
                                ' at the same date and hour with kaçsınav 2 land in 1.SINAV and
                                ' 2.SINAV; a third finds no empty cell and is not shown.
                                If GridProgram.Rows(j).Cells(k).Value <> "" Then
                                    GoTo sonrak
                                End If
                                GridProgram.Rows(j).Cells(k).Value = SeviyeDersTür
                                If Kilitli Then
                                    .Item(k, j).Style.BackColor = Color.OrangeRed
                                End If
                                ' The course is placed; the jump ends the search for it.
                                GoTo bitir
                            End If
                        Next
sonrak:
                    Next
                End If
bitir:
            Next

        End With

    End Sub

    ''' <summary>
    ''' Rebuilds GridProgram from TLtarihler and TLsaatler. It creates three fixed columns for date,
    ''' day and slot label, then one column per hour. Each date gets as many rows as its kaçsınav,
    ''' so a date with kaçsınav 3 gives rows 1.SINAV, 2.SINAV and 3.SINAV.
    ''' </summary>
    Public Sub GridProgramDüzenle()

        Dim Kaç As Integer = 1
        With GridProgram
            .Rows.Clear()
            .Columns.Clear()
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            Dim ColumnB As New DataGridViewTextBoxColumn
            ColumnB = New DataGridViewTextBoxColumn
            ColumnB.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            ColumnB.HeaderText = "TARİH"
            ColumnB.FillWeight = 45
            ColumnB.Width = 75
            ColumnB.ReadOnly = True
            ColumnB.DefaultCellStyle.Font = New Font("Arial", 7) ' Font
            .Columns.Add(ColumnB)
            ColumnB = New DataGridViewTextBoxColumn
            ColumnB.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            ColumnB.HeaderText = "GÜN"
            ColumnB.FillWeight = 45
            ColumnB.Width = 75
            ColumnB.ReadOnly = True
            ColumnB.DefaultCellStyle.Font = New Font("Arial", 7) ' Font
            .Columns.Add(ColumnB)
            ColumnB = New DataGridViewTextBoxColumn
            ColumnB.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            ColumnB.HeaderText = "SINAV"
            ColumnB.FillWeight = 30
            ColumnB.Width = 75
            ColumnB.ReadOnly = True
            ColumnB.DefaultCellStyle.Font = New Font("Arial", 8) ' Font
            .Columns.Add(ColumnB)

            'gridin ilk 3 kolonunu oluşturdum.TARİH GÜN VE SINAV

            For i = 0 To TLtarihler.Rows.Count - 1
                Kaç = Val(TLtarihler.Rows(i).Cells(2).Value)
                ' A missing or zero count still gives the date one row.
                If Kaç = 0 Then Kaç = 1
                For j = 1 To Kaç
                    Dim n As Integer = .Rows.Count + 1
                    Dim row As String() = New String() {n.ToString}
                    .Rows.Add(row)
                    .Rows(n - 1).Cells(0).Value = TLtarihler.Rows(i).Cells(0).Value
                    .Rows(n - 1).Cells(1).Value = TLtarihler.Rows(i).Cells(1).Value
                    .Rows(n - 1).Cells(2).Value = j & ".SINAV"
                Next
            Next

            For i = 0 To TLsaatler.Rows.Count - 1
                'TLsaatler'dan gelen saat kolonlarını da ekledim.
                ColumnB = New DataGridViewTextBoxColumn
                ColumnB.HeaderText = TLsaatler.Rows(i).Cells(0).Value
                ColumnB.FillWeight = 45
                ColumnB.ReadOnly = True
                ColumnB.DefaultCellStyle.Font = New Font("Arial", 7) ' Font
                .Columns.Add(ColumnB)
            Next

            ' Each hour cell starts as "X" (closed) and is cleared when Tarihler has a record for
            ' that date and hour. The query ignores the slot number, so all slot rows of a date
            ' open together. One query runs per cell.
            TopSnvYeri = 0
            For i = 0 To .Rows.Count - 1
                Dim xDate As String = .Rows(i).Cells(0).Value
                For k = 3 To .ColumnCount - 1
                    .Rows(i).Cells(k).Value = "X"
                    Dim xSAAT As String = .Columns(k).HeaderText
                    Sql = "select * from Tarihler where tarih='" & SqlMetin(xDate) & "' and saat='" & SqlMetin(xSAAT) & "'"
                    rs = New ADODB.Recordset
                    rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If rs.EOF And rs.BOF Then
                    Else
                        rs.MoveFirst()
                        Do While Not rs.EOF
                            .Rows(i).Cells(k).Value = ""
                            ' Counts matching records, so duplicate Tarihler records for one date
                            ' and hour add more than one.
                            TopSnvYeri = TopSnvYeri + 1
                            rs.MoveNext()
                        Loop
                    End If
                    rs.Close()
                    rs = Nothing
                Next
            Next

            ' Sorting is disabled because SınavYükle and the colouring methods rely on rows
            ' staying grouped by date, in slot order.
            For i = 0 To .ColumnCount - 1
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

        End With


    End Sub

    ''' <summary>
    ''' Clicking a course row selects it. Clicking column 10 also flips the lock, recolours GridDers
    ''' and stores the new state in SınavProgramı before the selection is refreshed.
    ''' </summary>
    Private Sub GridDers_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellClick

        With GridDers
            If e.RowIndex < 0 Then Exit Sub

            RowindDRS = e.RowIndex
            If e.ColumnIndex = 10 Then
                ' The cell value is toggled in code; EditedFormattedValue is then read to get the
                ' displayed state after the change.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then
                    Kilitli = True
                Else
                    Kilitli = False
                End If
                DersRenklendir()
                KilitKaydet(.Rows(RowindDRS).Cells(1).Value, .Rows(RowindDRS).Cells(2).Value, .Rows(RowindDRS).Cells(3).Value, Kilitli)
            End If

            SınavDersAdı = .Rows(RowindDRS).Cells(1).Value
            SınavDersSeviye = .Rows(RowindDRS).Cells(2).Value
            SınavDersTürü = .Rows(RowindDRS).Cells(3).Value
            SeviyeDersTür = SınavDersSeviye & "-" & SınavDersAdı & "-" & SınavDersTürü
            ' Re-reads the lock from the grid, so the highlight below uses the state just stored.
            Kilitli = .Rows(RowindDRS).Cells(10).Value
            ÖgrenciAl()
            ProgramRenkSıfırla()
            ProgramDersKilitle(SeviyeDersTür, Kilitli)
        End With

    End Sub

    ''' <summary>
    ''' Lists the class, name and school number of each student enrolled in the selected course.
    ''' ÇakışmaKontrolü and SınavKaydetÖgrenci work from these rows, so this must run after the
    ''' course fields change and before a placement.
    ''' </summary>
    Public Sub ÖgrenciAl()
        With GridÖgrenciler
            .Rows.Clear()

            Sql = "select * from Ögrenciler where ders='" & SqlMetin(SınavDersAdı) & "' and seviye='" & SqlMetin(SınavDersSeviye) &
                "' and sınavtürü='" & SqlMetin(SınavDersTürü) & "'"
            rs = New ADODB.Recordset
            rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    Dim n As Integer = .Rows.Count + 1
                    Dim row As String() = New String() {n.ToString}
                    .Rows.Add(row)
                    .Rows(n - 1).Cells(1).Value = rs.Fields("sınıf").Value & ""
                    .Rows(n - 1).Cells(2).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(n - 1).Cells(3).Value = rs.Fields("okulno").Value & ""
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

        End With
    End Sub

    ''' <summary>
    ''' Colours course rows: white when no exam code is set, pink when placed and locked, green when
    ''' placed and unlocked. A lock on an unplaced course does not show here.
    ''' </summary>
    Public Sub DersRenklendir()
        With GridDers
            For Each satır As DataGridViewRow In .Rows
                If satır.Cells(5).Value = "" Then
                    satır.DefaultCellStyle.BackColor = Color.White
                ElseIf satır.Cells(10).Value = True Then
                    satır.DefaultCellStyle.BackColor = Color.LightPink
                Else
                    satır.DefaultCellStyle.BackColor = Color.LightGreen
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Stores a lock state in the kilit field of the course's SınavProgramı record. Only the first
    ''' matching record is updated, and a course with no program record keeps its lock only in the
    ''' grid.
    ''' </summary>
    Public Sub KilitKaydet(xKltDersAdi As String, xKltSeviye As String, xKltDersTürü As String, xKilitli As Boolean)

        With GridDers
            Sql = "select * from SınavProgramı where dersadı='" & SqlMetin(xKltDersAdi) &
                  "' and dersseviye='" & SqlMetin(xKltSeviye) & "' and sınavtürü='" & SqlMetin(xKltDersTürü) & "'"
            rs = New ADODB.Recordset
            rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.Fields("kilit").Value = xKilitli
                rs.Update()
            End If
            rs.Close()
            rs = Nothing
        End With
    End Sub

    Private Sub GridProgram_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridProgram.CellContentClick

    End Sub

    ''' <summary>
    ''' Highlights the first board cell holding the given label. The cell is selected, then painted
    ''' pink when locked, or given the back colour of its row's date cell when not, which restores
    ''' the date band colour. Only the first match is handled.
    ''' </summary>
    Public Sub ProgramDersKilitle(xSeviyeDersTür As String, xKilitli As Boolean)
        With GridProgram
            For i = 0 To .Rows.Count - 1
                For k = 3 To .ColumnCount - 1
                    If .Rows(i).Cells(k).Value = xSeviyeDersTür Then
                        .Item(k, i).Selected = True
                        If xKilitli Then
                            .Item(k, i).Style.BackColor = Color.LightPink
                        Else
                            .Item(k, i).Style.BackColor = .Item(0, i).Style.BackColor
                        End If
                        Exit Sub
                    End If
                Next
            Next
        End With
    End Sub

    Private Sub DersBurayaYerleştirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DersBurayaYerleştirToolStripMenuItem.Click
        SınavKaydet()
    End Sub

    ''' <summary>
    ''' Places the selected GridDers course in the current GridProgram cell. The slot comes from the
    ''' cell's row date and column hour, the exam code from Tarihler, and then ÇakışmaKontrolü runs.
    ''' On a clash or a full day the user confirms or cancels. On confirmation the slot is written
    ''' to GridDers, the students, the teacher duties and SınavProgramı before the board cell
    ''' receives the label.
    ''' </summary>
    Public Sub SınavKaydet()

        Dim mesaj As String = ""

        Me.Cursor = Cursors.WaitCursor

        With GridProgram
            SınavTarihi = .Rows(.CurrentCell.RowIndex).Cells(0).Value.ToString
            SınavGünü = .Rows(.CurrentCell.RowIndex).Cells(1).Value.ToString
            SınavSaati = .Columns(.CurrentCell.ColumnIndex).HeaderText.ToString
            SınavKodu = SınavKoduAl(SınavTarihi, SınavSaati)
        End With

        MaxSnvSay = Val(ComboSınavSayısı.Text)
        Bar1.Maximum = 100
        Bar1.Minimum = 0
        Bar1.Value = 0
        ' The form stays disabled during the check and the writes, which call DoEvents, so no
        ' other click can change the selection midway. The save path and the cancel path both
        ' reach iptal, which enables the form again.
        Me.Enabled = False
        ÇakışmaKontrolü()
        ' A clash takes precedence; the daily-limit warning only appears when no clash was found.
        If ÇkşKontrol Then
            mesaj = "ÇAKIŞMA VAR!..." & vbNewLine & vbNewLine
            If MsgBox(mesaj & ÇkşSay & " öğrencinin sınavı çakışıyor. " & vbNewLine & "Yine de kaydetmek istiyor musunuz?" & vbNewLine & ÇakışanÖgrenciler _
            , vbYesNo + vbCritical, "Uyarı ! ") = vbYes Then GoTo kaydet Else GoTo iptal
        Else
            ' ÇakışmaKontrolü returns early as soon as a student's count reaches MaxSnvSay.
            ' Otherwise it leaves the last student's count, which is then below the limit, so this
            ' test is true only after such an early return. With a limit of 2, a student who
            ' already has two exams on that date triggers it.
            If ÖgrSnvSay >= MaxSnvSay Then
                mesaj = "ÖĞRENCİNİN GÜNLÜK SINAVI FAZLA !..." & vbNewLine & vbNewLine
                If MsgBox(mesaj & "Öğrencinin günlük sınav sayısı " & MaxSnvSay & " den fazla." & vbNewLine & "Yine de kaydetmek istiyor musunuz?" & vbNewLine & SınavıFazlaÖgrenciler _
                , vbYesNo + vbCritical, "Uyarı ! ") = vbYes Then GoTo kaydet Else GoTo iptal
            End If

        End If
kaydet:
        Bar1.Visible = True
        ' GridDers.CurrentCell is the course row chosen by the last click on either grid.
        With GridDers
            .Rows(.CurrentCell.RowIndex).Cells(5).Value = SınavKodu
            .Rows(.CurrentCell.RowIndex).Cells(6).Value = SınavTarihi
            .Rows(.CurrentCell.RowIndex).Cells(7).Value = SınavGünü
            .Rows(.CurrentCell.RowIndex).Cells(8).Value = SınavSaati
        End With
        SınavKaydetÖgrenci()
        ' Runs after GridDers is updated, because SınavProgramıKaydet copies every placed row from
        ' the grid.
        SınavProgramıKaydet()
        ToplamSınavSay()
        DersRenklendir()

        ' Only the clicked cell gets the label; the rest of the board is not redrawn.
        GridProgram.CurrentCell.Value = SeviyeDersTür
        mesaj = "Ders Adı: " & SınavDersSeviye & "-" & SınavDersAdı & " (" & SınavDersTürü & ")"

        Dim msg = New AutoMessage("BİLGİ", "Sınav kaydedildi." & vbNewLine & vbNewLine & mesaj, vbOKOnly, 1)
        Dim dr = msg.ShowDialog()

iptal:
        Bar1.Visible = False
        Me.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Passes SınavProgramı to TabloSil and TablolarınKontrolü, then adds one record per GridDers
    ''' row that has an exam code. Each record copies course, level, type, student count, slot, hall
    ''' and lock from the grid.
    ''' </summary>
    Public Sub SınavProgramıKaydet()
        TabloSil("SınavProgramı")
        TablolarınKontrolü()

        rs = New ADODB.Recordset
        Sql = "select * from SınavProgramı"
        rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim x As Integer = 0
        With GridDers
            For x = 0 To .Rows.Count - 1
                If .Rows(x).Cells(5).Value <> "" Then
                    rs.AddNew()
                    rs.Fields("dersadı").Value = .Rows(x).Cells(1).Value & ""
                    rs.Fields("dersseviye").Value = .Rows(x).Cells(2).Value & ""
                    rs.Fields("sınavtürü").Value = .Rows(x).Cells(3).Value & ""
                    rs.Fields("ögrencisayısı").Value = .Rows(x).Cells(4).Value & ""
                    rs.Fields("sınavkodu").Value = .Rows(x).Cells(5).Value & ""
                    rs.Fields("sınavtarihi").Value = .Rows(x).Cells(6).Value & ""
                    rs.Fields("sınavgünü").Value = .Rows(x).Cells(7).Value & ""
                    rs.Fields("sınavsaati").Value = .Rows(x).Cells(8).Value & ""
                    rs.Fields("sınavsalonu").Value = .Rows(x).Cells(9).Value & ""
                    rs.Fields("kilit").Value = .Rows(x).Cells(10).Value
                    rs.Update()
                End If
            Next

        End With
        rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Returns the kod of the Tarihler record for the given date and hour. With several matches the
    ''' last one read wins; with none the result is an empty string.
    ''' </summary>
    Public Function SınavKoduAl(XsınavTarihi As String, xSınavSaati As String)
        Dim SınavKodu As String = ""
        Dim xSql As String = "select * from Tarihler where tarih='" & SqlMetin(XsınavTarihi) & "' and saat='" & SqlMetin(xSınavSaati) & "'"
        rs = New ADODB.Recordset
        rs.Open(xSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()

            Do While Not rs.EOF
                SınavKodu = rs.Fields("kod").Value & ""
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
        Return SınavKodu
    End Function

    ''' <summary>
    ''' Writes the new slot into each Ögrenciler record that belongs to a listed student (same name
    ''' and school number) and to the selected course, then passes the slot on to the teacher
    ''' duties. The whole table is opened once and rescanned from the start for every student in
    ''' GridÖgrenciler.
    ''' </summary>
    Public Sub SınavKaydetÖgrenci()

        With GridÖgrenciler
            Bar1.Maximum = .Rows.Count - 1

            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            Sql = "select * from Ögrenciler"
            rs = New ADODB.Recordset
            rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            For i = 0 To .Rows.Count - 1
                ' An empty table ends the loop at once; the recordset is still closed below.
                If rs.EOF And rs.BOF Then
                    Exit For
                Else
                    rs.MoveFirst()
                    Application.DoEvents()
                    Do While Not rs.EOF
                        If .Rows(i).Cells(2).Value = rs.Fields("adsoyad").Value & "" And
                        .Rows(i).Cells(3).Value = rs.Fields("okulno").Value & "" Then
                            If rs.Fields("ders").Value & "" = SınavDersAdı And rs.Fields("seviye").Value & "" = SınavDersSeviye And
                            rs.Fields("sınavtürü").Value & "" = SınavDersTürü Then
                                rs.Fields("sınavkodu").Value = SınavKodu
                                rs.Fields("sınavtarihi").Value = SınavTarihi
                                rs.Fields("sınavgünü").Value = SınavGünü
                                rs.Fields("sınavsaati").Value = SınavSaati
                                rs.Update()
                            End If
                        End If
                        rs.MoveNext()
                    Loop
                    ' The bar advances once per student, matching the Maximum of row count minus
                    ' one set above.
                    Bar1.Value = i
                    Application.DoEvents()
                End If
            Next
        End With
        rs.Close()
        rs = Nothing

        ÖgrtTarihDegistir()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Moves every ÖgretmenGörevleri record of the selected course to the new exam code, date, day
    ''' and hour.
    ''' </summary>
    Public Sub ÖgrtTarihDegistir()

        rs = New ADODB.Recordset
        Sql = "select * from ÖgretmenGörevleri where dersadı='" & SqlMetin(SınavDersAdı) & "' and dersseviye='" & SqlMetin(SınavDersSeviye) & "' and sınavtürü='" & SqlMetin(SınavDersTürü) & "'"
        rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                rs.Fields("sınavkodu").Value = SınavKodu
                rs.Fields("sınavtarihi").Value = SınavTarihi
                rs.Fields("sınavgünü").Value = SınavGünü
                rs.Fields("sınavsaati").Value = SınavSaati
                rs.Update()
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing

    End Sub

    ''' <summary>
    ''' Checks each student of the selected course against all of that student's enrolments. An
    ''' enrolment at the target date and hour is a clash and is added to ÇakışanÖgrenciler. One on
    ''' the target date counts toward ÖgrSnvSay and is added to SınavıFazlaÖgrenciler. The course
    ''' being placed only counts if one of its enrolments already carries this date.
    ''' </summary>
    Public Sub ÇakışmaKontrolü()

        ÇakışanÖgrenciler = vbNewLine & "SINAVI ÇAKIŞAN ÖĞRENCİLER VE DERSLERİ" & vbNewLine
        SınavıFazlaÖgrenciler = vbNewLine & "SINAVI FAZLA ÖĞRENCİLER" & vbNewLine
        ÇkşKontrol = False
        ÇkşSay = 0
        Me.Cursor = Cursors.WaitCursor

        With GridÖgrenciler
            Bar1.Maximum = .Rows.Count - 1
            For i = 0 To .Rows.Count - 1
                Dim xAdSoyad As String = .Rows(i).Cells(2).Value
                Dim xOkulNo As String = .Rows(i).Cells(3).Value
                ÖgrSnvSay = 0
                Sql = "select * from Ögrenciler where adsoyad='" & SqlMetin(xAdSoyad) & "' and okulno='" & SqlMetin(xOkulNo) & "'"
                rs = New ADODB.Recordset
                rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If rs.EOF And rs.BOF Then
                Else
                    rs.MoveFirst()
                    Do While Not rs.EOF
                        ' A clash needs both the date and the hour to match as text.
                        If rs.Fields("sınavtarihi").Value & "" = SınavTarihi And rs.Fields("sınavsaati").Value & "" = SınavSaati Then
                            ÇkşSay = ÇkşSay + 1
                            ÇakışanÖgrenciler = ÇakışanÖgrenciler & vbNewLine & ÇkşSay & ") " & rs.Fields("okulno").Value & "-" & rs.Fields("adsoyad").Value &
                                " (" & rs.Fields("seviye").Value & " " & rs.Fields("ders").Value & "-" & rs.Fields("sınavtürü").Value & ")"
                            ÇkşKontrol = True
                        End If

                        If rs.Fields("sınavtarihi").Value & "" = SınavTarihi Then
                            ÖgrSnvSay = ÖgrSnvSay + 1
                            SınavıFazlaÖgrenciler = SınavıFazlaÖgrenciler & vbNewLine & ÖgrSnvSay & ") " & rs.Fields("okulno").Value & "-" & rs.Fields("adsoyad").Value &
                                " (" & rs.Fields("seviye").Value & " " & rs.Fields("ders").Value & "-" & rs.Fields("sınavtürü").Value & ")"
                            ' Reaching the limit ends the whole check at once after closing rs.
                            ' Later students are then not examined and the bar is not advanced;
                            ' SınavKaydet picks up this state through ÖgrSnvSay.
                            If ÖgrSnvSay >= MaxSnvSay Then
                                rs.Close()
                                rs = Nothing
                                Exit Sub
                            End If
                        End If
                        rs.MoveNext()
                    Loop
                End If
                rs.Close()
                rs = Nothing
                Bar1.Value = i
                Application.DoEvents()
            Next
        End With
    End Sub

    Private Sub DersKaldırToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DersKaldırToolStripMenuItem.Click
        SınavKaldır()
    End Sub

    ''' <summary>
    ''' Removes the selected course from the schedule unless it is locked. SınavSil clears its
    ''' students' slot and deletes its teacher duties and program record. The GridDers slot columns
    ''' and the clicked board cell are then emptied.
    ''' </summary>
    Public Sub SınavKaldır()

        With GridDers
            Dim xmesaj As String = SınavDersSeviye & "-" & SınavDersAdı & " (" & SınavDersTürü & ")"
            If .Rows(.CurrentCell.RowIndex).Cells(10).Value = True Then
                MsgBox("Kilitli dersi silmek için önce kilidini kaldırmalısınız.", vbCritical, "UYARI")
                Exit Sub
            End If
            SınavSil()
            .Rows(.CurrentCell.RowIndex).Cells(5).Value = ""
            .Rows(.CurrentCell.RowIndex).Cells(6).Value = ""
            .Rows(.CurrentCell.RowIndex).Cells(7).Value = ""
            .Rows(.CurrentCell.RowIndex).Cells(8).Value = ""
            ' Clears the board cell that GridProgram_CellMouseClick made current on the right
            ' click.
            GridProgram.Rows(GridProgram.CurrentCell.RowIndex).Cells(GridProgram.CurrentCell.ColumnIndex).Value = ""
            ToplamSınavSay()
            DersRenklendir()
        End With

    End Sub

    ''' <summary>
    ''' Empties the exam code, date, day and hour on every enrolment of the selected course, then
    ''' deletes its teacher duties and its SınavProgramı record.
    ''' </summary>
    Public Sub SınavSil()
        rs = New ADODB.Recordset
        Sql = "select * from Ögrenciler where ders='" & SqlMetin(SınavDersAdı) & "' and seviye='" & SqlMetin(SınavDersSeviye) & "' and sınavtürü='" & SqlMetin(SınavDersTürü) & "'"
        rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                rs.Fields("sınavkodu").Value = ""
                rs.Fields("sınavtarihi").Value = ""
                rs.Fields("sınavgünü").Value = ""
                rs.Fields("sınavsaati").Value = ""
                rs.Update()
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing

        SınavSilÖgretmen()
        SınavSilProgram()

    End Sub

    ''' <summary>
    ''' Opening a recordset with a DELETE statement runs it as a command, and no rows come back. rs1
    ''' is used so that a caller iterating rs is not disturbed.
    ''' </summary>
    Public Sub SınavSilProgram()
        Sql = "delete from SınavProgramı where dersadı='" & SqlMetin(SınavDersAdı) & "' and dersseviye='" & SqlMetin(SınavDersSeviye) & "' and sınavtürü='" & SqlMetin(SınavDersTürü) & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Deletes the duty records outright, whereas ÖgrtTarihDegistir only rewrites their slot
    ''' fields.
    ''' </summary>
    Public Sub SınavSilÖgretmen()
        rs1 = New ADODB.Recordset
        Sql = "delete from ÖgretmenGörevleri where dersadı='" & SqlMetin(SınavDersAdı) & "' and dersseviye='" & SqlMetin(SınavDersSeviye) & "' and sınavtürü='" & SqlMetin(SınavDersTürü) & "'"
        rs1.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    Private Sub BtnTümünüsil_Click(sender As Object, e As EventArgs) Handles BtnTümünüsil.Click
        SınavSilTümü()
    End Sub

    ''' <summary>
    ''' After confirmation, clears the slot of every unlocked course. Its enrolments lose their exam
    ''' fields, its teacher duties and program record are deleted, and its GridDers slot columns are
    ''' emptied. Locked rows are left as they are, and SınavYükle then redraws the board from
    ''' GridDers.
    ''' </summary>
    Public Sub SınavSilTümü()

        If MsgBox("TÜM SINAV PROGRAMI SİLİNECEK. EMİN MİSİNİZ?" & vbNewLine & vbNewLine & "(Kilitli olan sınavlar silinmez. Bu sınavları da silmek için kilitlerini kaldırmalısınız.)",
                  vbYesNo + vbQuestion, "Silme Onayı") = vbYes Then
            Me.Cursor = Cursors.WaitCursor
            Me.Enabled = False
            With GridDers
                Bar1.Visible = True
                Bar1.Maximum = .Rows.Count - 1
                CircleBar1.Visible = True
                CircleBar1.Maximum = .Rows.Count - 1
                CircleBar1.Value = 0

                For i = 0 To .Rows.Count - 1
                    If .Rows(i).Cells(10).Value = False Then
                        Sql = "select * from Ögrenciler where ders='" & SqlMetin(.Rows(i).Cells(1).Value) & "' and seviye='" & SqlMetin(.Rows(i).Cells(2).Value) &
                            "' and sınavtürü='" & SqlMetin(.Rows(i).Cells(3).Value) & "'"
                        rs = New ADODB.Recordset
                        rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If rs.EOF And rs.BOF Then
                        Else
                            rs.MoveFirst()
                            Do While Not rs.EOF
                                rs.Fields("sınavkodu").Value = ""
                                rs.Fields("sınavtarihi").Value = ""
                                rs.Fields("sınavgünü").Value = ""
                                rs.Fields("sınavsaati").Value = ""
                                rs.Update()
                                ' The delete helpers read the shared course fields, so those are
                                ' set from each enrolment first. The deletes run once per
                                ' enrolment and find nothing after the first pass. The fields keep
                                ' the last processed course afterwards.
                                SınavDersAdı = rs.Fields("ders").Value & ""
                                SınavDersSeviye = rs.Fields("seviye").Value & ""
                                SınavDersTürü = rs.Fields("sınavtürü").Value & ""
                                SınavSilÖgretmen()
                                SınavSilProgram()
                                rs.MoveNext()
                            Loop
                        End If
                        rs.Close()
                        rs = Nothing
                        .Rows(i).Cells(5).Value = ""
                        .Rows(i).Cells(6).Value = ""
                        .Rows(i).Cells(7).Value = ""
                        .Rows(i).Cells(8).Value = ""
                    End If

                    ' Progress advances once per course row, locked or not.
                    Bar1.Value = i
                    CircleBar1.Value = i
                    Application.DoEvents()
                Next
            End With

            ToplamSınavSay()
            DersRenklendir()
            SınavYükle()
            Bar1.Visible = False
            CircleBar1.Visible = False
            Me.Enabled = True
            Me.Cursor = Cursors.Default
            Dim msg = New AutoMessage("BİLGİ", "BÜTÜN SINAVLAR SİLİNDİ.", 1, 1)
            Dim dr = msg.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Unlocks every course in the grid and in SınavProgramı. ProgramKilitKaldır repaints the whole
    ''' board on each pass, which clears the pink highlights.
    ''' </summary>
    Private Sub BtnKilitKaldir_Click(sender As Object, e As EventArgs) Handles BtnKilitKaldir.Click
        With GridDers
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(10).Value = False
                Kilitli = False
                DersRenklendir()
                KilitKaydet(.Rows(i).Cells(1).Value, .Rows(i).Cells(2).Value, .Rows(i).Cells(3).Value, Kilitli)
                ProgramKilitKaldır()
            Next
        End With
    End Sub

    ''' <summary>
    ''' Applies each course's lock highlight to its board cell; ProgramDersKilitle also selects each
    ''' matched cell.
    ''' </summary>
    Public Sub ProgramKilitKontrol()
        With GridDers
            For i = 0 To .Rows.Count - 1
                ProgramDersKilitle(.Rows(i).Cells(2).Value.ToString & "-" & .Rows(i).Cells(1).Value.ToString & "-" & .Rows(i).Cells(3).Value.ToString, .Rows(i).Cells(10).Value)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Uses the same date banding as ProgramRenkSıfırla, except that LightPink cells are repainted
    ''' too, so lock highlights are removed. "X" cells still turn black.
    ''' </summary>
    Public Sub ProgramKilitKaldır()
        With GridProgram
            Renk1 = Drawing.Color.Honeydew
            Renk2 = Beyaz
            Renk = Renk1
            For i = 0 To .Rows.Count - 1
                If i = 0 Then SınavTarihi = .Rows(i).Cells(0).Value
                If SınavTarihi <> .Rows(i).Cells(0).Value Then
                    If Renk = Renk1 Then
                        Renk = Renk2
                    Else
                        Renk = Renk1
                    End If
                    SınavTarihi = .Rows(i).Cells(0).Value
                End If
                For a = 0 To .ColumnCount - 1
                    If .Rows(i).Cells(0).Value = SınavTarihi Then
                        .Item(a, i).Style.BackColor = Renk
                    End If
                    If .Rows(i).Cells(a).Value = "X" Then
                        .Item(a, i).Style.BackColor = Drawing.Color.Black
                    End If
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Paints the board in bands that alternate between Honeydew and Beyaz whenever the date in
    ''' column 0 changes. "X" cells turn black and LightPink cells are left untouched. The bands
    ''' only make sense while rows stay grouped by date. SınavTarihi serves as the running date, so
    ''' it ends up holding the last row's date.
    ''' </summary>
    Public Sub ProgramRenkSıfırla()
        With GridProgram
            Renk1 = Drawing.Color.Honeydew
            Renk2 = Beyaz
            Renk = Renk1
            For i = 0 To .Rows.Count - 1
                If i = 0 Then SınavTarihi = .Rows(i).Cells(0).Value
                If SınavTarihi <> .Rows(i).Cells(0).Value Then
                    If Renk = Renk1 Then
                        Renk = Renk2
                    Else
                        Renk = Renk1
                    End If
                    SınavTarihi = .Rows(i).Cells(0).Value
                End If
                For a = 0 To .ColumnCount - 1
                    If .Rows(i).Cells(0).Value = SınavTarihi Then
                        If .Item(a, i).Style.BackColor <> Drawing.Color.LightPink Then
                            .Item(a, i).Style.BackColor = Renk
                        End If
                        If .Rows(i).Cells(a).Value = "X" Then
                            .Item(a, i).Style.BackColor = Drawing.Color.Black
                        End If
                    End If
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Handles a left or right click on an hour cell. A filled cell makes its course the selection
    ''' in GridDers, loads its students and highlights it; an empty cell keeps the current course.
    ''' On a right click on a cell that is not "X", MenüTablo then offers placement for an empty
    ''' cell or removal for a filled one.
    ''' </summary>
    Private Sub GridProgram_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GridProgram.CellMouseClick

        RowindexTBL = e.RowIndex
        ColindexTBL = e.ColumnIndex

        If RowindexTBL < 0 Then Exit Sub
        ' Columns 0 to 2 hold date, day and slot label, not exams.
        If ColindexTBL < 3 Then Exit Sub

        With GridProgram
            ' An empty cell leaves SeviyeDersTür as the course selected before, which is the
            ' course the menu would place here.
            If .Rows(RowindexTBL).Cells(ColindexTBL).Value <> "" Then
                SeviyeDersTür = .Rows(RowindexTBL).Cells(ColindexTBL).Value
            End If
        End With

        DersBurayaYerleştirToolStripMenuItem.Visible = False
        DersKaldırToolStripMenuItem.Visible = False
        DersBurayaYerleştirToolStripMenuItem.Enabled = True
        DersKaldırToolStripMenuItem.Enabled = True

        With GridDers
            For a = 0 To .Rows.Count - 1
                If SeviyeDersTür = .Rows(a).Cells(2).Value.ToString & "-" & .Rows(a).Cells(1).Value.ToString & "-" & .Rows(a).Cells(3).Value.ToString Then
                    .CurrentCell = .Rows(a).Cells(1)
                    RowindDRS = .CurrentCell.RowIndex
                    SınavDersAdı = .Rows(RowindDRS).Cells(1).Value
                    SınavDersSeviye = .Rows(RowindDRS).Cells(2).Value
                    SınavDersTürü = .Rows(RowindDRS).Cells(3).Value
                    SeviyeDersTür = SınavDersSeviye & "-" & SınavDersAdı & "-" & SınavDersTürü

                    Kilitli = .Rows(RowindDRS).Cells(10).Value
                    ' A course that already has an exam code cannot be placed again until it is
                    ' removed, so placement is disabled.
                    If .Rows(RowindDRS).Cells(5).Value.ToString <> "" Then
                        DersBurayaYerleştirToolStripMenuItem.Enabled = False
                    End If
                    ÖgrenciAl()
                    ProgramRenkSıfırla()
                    ProgramDersKilitle(SeviyeDersTür, Kilitli)
                End If
            Next
        End With

        GridProgram.CurrentCell = GridProgram.Rows(RowindexTBL).Cells(ColindexTBL)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Closed slots get no menu.
            If GridProgram.Rows(RowindexTBL).Cells(ColindexTBL).Value = "x" Or GridProgram.Rows(RowindexTBL).Cells(ColindexTBL).Value = "X" Then
                Exit Sub
            End If
            With GridDers
                For a = 0 To .Rows.Count - 1
                    If SeviyeDersTür = .Rows(a).Cells(2).Value.ToString & "-" & .Rows(a).Cells(1).Value.ToString & "-" & .Rows(a).Cells(2).Value.ToString Then
                        .CurrentCell = .Rows(a).Cells(1)
                        RowindDRS = .CurrentCell.RowIndex
                        SınavDersAdı = .Rows(RowindDRS).Cells(1).Value
                        SınavDersSeviye = .Rows(RowindDRS).Cells(2).Value
                        SınavDersTürü = .Rows(RowindDRS).Cells(3).Value
                        SeviyeDersTür = SınavDersSeviye & "-" & SınavDersAdı & "-" & SınavDersTürü

                        Kilitli = .Rows(RowindDRS).Cells(10).Value
                        If .Rows(RowindDRS).Cells(5).Value.ToString <> "" Then
                            DersBurayaYerleştirToolStripMenuItem.Enabled = False
                        End If
                        ÖgrenciAl()
                        ProgramRenkSıfırla()
                        ProgramDersKilitle(SeviyeDersTür, Kilitli)
                    End If
                Next
            End With
            ' Both menu texts name the course they act on.
            DersBurayaYerleştirToolStripMenuItem.Text = "Buraya Yerleştir (" & SeviyeDersTür & ")"
            DersKaldırToolStripMenuItem.Text = "Programdan Çıkar - Kaldır (" & SeviyeDersTür & ")"

            If GridProgram.Rows(RowindexTBL).Cells(ColindexTBL).Value = "" Then
                DersBurayaYerleştirToolStripMenuItem.Visible = True
            ElseIf GridProgram.Rows(RowindexTBL).Cells(ColindexTBL).Value <> "" Then
                DersKaldırToolStripMenuItem.Visible = True
            End If

            GridProgram.CurrentCell = GridProgram.Rows(RowindexTBL).Cells(ColindexTBL)
            MenüTablo.Show(Control.MousePosition)
        End If
    End Sub

    ''' <summary>
    ''' In full-row selection mode, keeps the header of the selected column at the normal header
    ''' colour instead of the selection colour.
    ''' </summary>
    Private Sub GridDers_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridDers.ColumnStateChanged
        Dim dgv As DataGridView = sender
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    Private Sub GridProgram_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridProgram.ColumnStateChanged
        Dim dgv As DataGridView = sender
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
End Class
