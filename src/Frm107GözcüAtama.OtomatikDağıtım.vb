' Automatically assigns invigilators: for each exam slot in GridTarih it loads that slot's
' courses, builds a per-course candidate list in GridOto ordered by fewest past duties, works out
' how many invigilators the course needs, then picks candidates one at a time and saves each with
' GözcüKaydet. A candidate is skipped if they already hold a duty in the same slot (GridÇakışma)
' or, when the branch option is on, if their branch differs from the one KomisyonBranşı derives
' for the course. The steps share form-level state rather than parameters: the current slot and
' course fields, the chosen teacher in ÖgretmenKod/ÖgretmenAd/ÖgretmenBranş, the search position
' OtoYer, the exhaustion flag ÖgrtBitti, and the recordsets rs, rs0 and rs1. Order matters:
' OtoÖgretmenYükle must fill GridOto before OtoGözcüSayısı caps against it, and GridÇakışma must
' be loaded before OtoÖgretmenAl reads it. The file also handles deleting a saved duty, select-all
' for courses and header colouring of the grids.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal
Imports System.Drawing.Printing
Imports iTextSharp.text.pdf

Partial Public Class Frm107GözcüAtama
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks every exam slot in GridTarih and, for each course in it, adds invigilators until the
    ''' count from OtoGözcüSayısı is reached. Candidates come from GridOto, read once round from
    ''' position OtoYer.
    ''' </summary>
    Sub OtoGözcüDagıtım()
        ' OtoYer is reset only here, not per slot or per course, so each search resumes where the
        ' previous pick stopped; OtoÖgretmenAl wraps it to 0 when the newly rebuilt GridOto is
        ' shorter.
        OtoYer = 0
        ' Val yields 0 for blank or non-numeric text; MinÖgr is the divisor used by
        ' OtoGözcüSayısı.
        MinGözcü = Val(ComboMinGözcü.Text)
        MaxGözcü = Val(ComboMaxGözcü.Text)
        MinÖgr = Val(TxtMinÖgr.Text)

        ' OTObranş switches on the branch filter inside OtoÖgretmenAl.
        OTObranş = False
        If CBoxAynıBranş.Checked = True Then
            OTObranş = True
        End If
        BtnSaattekiGözcüSil.Enabled = False

        With GridTarih
            For trh = 0 To .Rows.Count - 1
                ' The slot row is selected and made current, and its code, date, day and time are
                ' copied into form-level fields that stay set for the whole course loop below.
                RowindTRH = trh
                .Rows(RowindTRH).Selected = True
                .CurrentCell = .Rows(RowindTRH).Cells(1)
                SınavKodu = .Rows(RowindTRH).Cells(1).Value
                SınavTarihi = .Rows(RowindTRH).Cells(2).Value
                SınavGünü = .Rows(RowindTRH).Cells(3).Value
                SınavSaati = .Rows(RowindTRH).Cells(4).Value
                ' GridDers is tested right after DersYükle and DigerSınavAl, so a slot whose
                ' GridDers comes back empty gets no assignments.
                DersYükle()
                DigerSınavAl()
                ' DoEvents lets the grids repaint and queued UI events run during this long loop,
                ' which is why it is repeated between almost every step.
                Application.DoEvents()
                If GridDers.Rows.Count > 0 Then
                    Cursor = Cursors.WaitCursor
                    ' GridÇakışma is filled here, before any course of the slot gets invigilators,
                    ' and again after each one saved. OtoÇakışmaKontrol reads it.
                    SinavGörevliGöster(SınavTarihi, SınavSaati)
                    For y = 0 To GridDers.Rows.Count - 1
                        ÖgrtBitti = False
                        ' GridDers columns used: 2 course name, 3 level, 4 exam type, 6 student
                        ' count, 7 invigilators already assigned; Val turns a blank count into 0.
                        SınavDersAdı = GridDers.Rows(y).Cells(2).Value
                        SınavDersSeviye = GridDers.Rows(y).Cells(3).Value
                        SınavDersTürü = GridDers.Rows(y).Cells(4).Value
                        ÖgrSayısı = Val(GridDers.Rows(y).Cells(6).Value)
                        GözcüSay = Val(GridDers.Rows(y).Cells(7).Value)
                        GridDers.Rows(y).Selected = True
                        GridDers.CurrentCell = GridDers.Rows(y).Cells(1)
                        GridDers.Rows(y).Cells(1).Value = True
                        ' Must run before OtoGözcüSayısı, which caps the target by GridOto's row
                        ' count.
                        OtoÖgretmenYükle()
                        Application.DoEvents()
                        OtoGözcüSayısı()
                        ' OGözcüSayısı is 0 or below when MinGözcü is 0 and no formula applies, or
                        ' when GridOto has no rows (the cap then gives -1), so such courses are
                        ' skipped.
                        If OGözcüSayısı > 0 Then
                            If GözcüSay < OGözcüSayısı Then
                                ' sy counts every pass, including retries through GoTo l0 that do
                                ' not advance z; because it starts at 1 and is incremented before
                                ' the test, at most 49 passes run per course, however many
                                ' candidates are rejected.
                                Dim sy As Integer = 1
                                For z = 1 To OGözcüSayısı - GözcüSay
' Jumping back here repeats the body without advancing z, so a rejected candidate does not use up
' one of the places still to fill.
l0:
                                    sy += 1
                                    If sy > 50 Then Exit For
                                    ' Nobody of this course is free: the next course is tried.
                                    If ÖgrtBitti = True Then Exit For

                                    ' Runs before every pick, ahead of OtoÖgretmenSeç ticking the
                                    ' new candidate in GridÖgretmen.
                                    SeçilenleriTemizle()
                                    Application.DoEvents()
                                    OtoÖgretmenAl()
                                    Application.DoEvents()
                                    ' An empty name means OtoÖgretmenAl found nobody; l1 ends this
                                    ' pass, and since ÖgrtBitti is then True the next pass leaves
                                    ' the loop.
                                    If ÖgretmenAd = "" Then GoTo l1

                                    Application.DoEvents()
                                    OtoÖgretmenSeç()
                                    Application.DoEvents()
                                    ' OtoÖgretmenAl also calls ÇakışmaKontrolü and steps one row
                                    ' past OtoYer when it returns True, so the retry starts on a
                                    ' different candidate.
                                    If ÇakışmaKontrolü(SınavTarihi, SınavSaati) = True Then GoTo l0

                                    Application.DoEvents()
                                    GözcüKaydet()
                                    ' The new duty joins GridÇakışma, so the search passes over this
                                    ' teacher for the rest of the slot.
                                    SinavGörevliGöster(SınavTarihi, SınavSaati)
                                    Application.DoEvents()
                                    ÖgretmenGörevAl()
                                    Application.DoEvents()
                                    DersGözcüSay()
                                    Application.DoEvents()
                                    ' Copies the refreshed duty counts from GridÖgretmen into
                                    ' GridOto column 4.
                                    OtoÖgretmenGözcüSay()
                                    Application.DoEvents()
l1:
                                Next
                            End If
                        End If
                        ' The For bound was evaluated once on entry, so y keeps indexing the
                        ' reloaded GridDers by position.
                        DersYükle()
                        Application.DoEvents()
                    Next
                End If
                ' Runs once per slot, whether or not the slot had courses.
                Sayımlar()
                Cursor = Cursors.Default
            Next
        End With
    End Sub

    ''' <summary>
    ''' Variant of OtoGözcüDagıtım that ends with a completion message. It does not reset OtoYer or
    ''' read the branch checkbox, so both keep their earlier values. It does not load GridÇakışma,
    ''' so OtoÇakışmaKontrol checks whatever rows that grid already holds.
    ''' </summary>
    Sub OtoGözcüDagıtımı0()
        Dim Mesaj As String

        MinGözcü = Val(ComboMinGözcü.Text)
        MaxGözcü = Val(ComboMaxGözcü.Text)
        MinÖgr = Val(TxtMinÖgr.Text)

        BtnSaattekiGözcüSil.Enabled = False

        With GridTarih
            For trh = 0 To .Rows.Count - 1
                RowindTRH = trh
                .Rows(RowindTRH).Selected = True
                .CurrentCell = .Rows(RowindTRH).Cells(1)
                SınavKodu = .Rows(RowindTRH).Cells(1).Value
                SınavTarihi = .Rows(RowindTRH).Cells(2).Value
                SınavGünü = .Rows(RowindTRH).Cells(3).Value
                SınavSaati = .Rows(RowindTRH).Cells(4).Value
                DersYükle()
                DigerSınavAl()
                Application.DoEvents()
                If GridDers.Rows.Count > 0 Then
                    Cursor = Cursors.WaitCursor
                    ' ÖgrtBitti is cleared per course, so exhaustion of one course's candidates
                    ' does not stop the next course.
                    For y = 0 To GridDers.Rows.Count - 1
                        ÖgrtBitti = False
                        SınavDersAdı = GridDers.Rows(y).Cells(2).Value
                        SınavDersSeviye = GridDers.Rows(y).Cells(3).Value
                        SınavDersTürü = GridDers.Rows(y).Cells(4).Value
                        ÖgrSayısı = Val(GridDers.Rows(y).Cells(6).Value)
                        GözcüSay = Val(GridDers.Rows(y).Cells(7).Value)

                        OtoÖgretmenYükle()
                        ' Refreshes GridOto's duty counts before the target is computed, which
                        ' differs from OtoGözcüDagıtım's order.
                        OtoÖgretmenGözcüSay()
                        OtoGözcüSayısı()
                        If OGözcüSayısı > 0 Then
                            If GözcüSay < OGözcüSayısı Then

                                ' The course row is ticked only when it still needs invigilators,
                                ' and is unticked again after its loop.
                                GridDers.CurrentCell = GridDers.Rows(y).Cells(1)
                                GridDers.Rows(y).Cells(1).Value = True

                                Dim sy As Integer = 1
                                For z = 1 To OGözcüSayısı - GözcüSay
l0:
                                    sy += 1
                                    ' Past 50, control jumps to l3 and skips the untick below, so
                                    ' that course stays ticked.
                                    If sy > 50 Then GoTo l3
                                    If ÖgrtBitti = True Then Exit For

                                    SeçilenleriTemizle()
                                    Application.DoEvents()
                                    OtoÖgretmenAl()
                                    Application.DoEvents()
                                    If ÖgretmenAd = "" Then
                                        GoTo l1
                                    End If

                                    Application.DoEvents()
                                    OtoÖgretmenSeç()
                                    Application.DoEvents()
                                    If ÇakışmaKontrolü(SınavTarihi, SınavSaati) = True Then GoTo l0

                                    Application.DoEvents()
                                    GözcüKaydet()
                                    Application.DoEvents()
                                    ÖgretmenGörevAl()
                                    Application.DoEvents()
                                    DersGözcüSay()
                                    Application.DoEvents()
                                    OtoÖgretmenGözcüSay()
l1:
                                    Application.DoEvents()
                                Next

                                GridDers.CurrentCell = GridDers.Rows(y).Cells(1)
                                GridDers.Rows(y).Cells(1).Value = False
l3:
                            End If
                        End If
                        DersYükle()
                        Application.DoEvents()
                    Next
                End If
                Sayımlar()
                Cursor = Cursors.Default
            Next
        End With

        ' The message is shown once after all slots. It reports that assignment is finished, says
        ' that slots shown white got no assignment or had teacher clashes, and asks the user to
        ' check the assigned counts.
        Mesaj = "OTOMATİK ATAMA TAMAMLANDI. " & vbCrLf & vbCrLf
        Mesaj = Mesaj & "[Tarih listesinde beyaz ile gösterilen tarih ve saatlerdeki sınavlara öğretmen ataması yapılmadığından YA DA öğretmen sınav çakışması olduğundan görevlendirme yapılmadı. Bu tarihlerdeki sınavların gözcülerini elle belirleyiniz...]"
        Mesaj = Mesaj & vbCrLf & vbCrLf & "ATANAN GÖZCÜ SAYILARINI KONTROL EDİNİZ... "
        MsgBox(Mesaj, vbInformation, "BİLGİ")
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sets OGözcüSayısı from the student count, MinGözcü, MaxGözcü and the size of GridOto.
    ''' GridOto must already be loaded for the current course.
    ''' </summary>
    Sub OtoGözcüSayısı()
        Dim kalan As Double

        ' MinGözcü stays the result when GridOto has 3 or fewer rows, or when the student count is
        ' below MinÖgr.
        OGözcüSayısı = MinGözcü

        With GridOto
            If .Rows.Count > 3 Then
                If Val(ÖgrSayısı) >= MinÖgr Then
                    ' With no remainder the result is the quotient, for example 60 students and
                    ' MinÖgr 20 give 3; any remainder adds one to the quotient.
                    kalan = Val(ÖgrSayısı) Mod MinÖgr
                    If kalan = 0 Then
                        OGözcüSayısı = Val(Val(ÖgrSayısı) / MinÖgr)
                    Else
                        OGözcüSayısı = Val(Val(ÖgrSayısı) / MinÖgr) + 1
                    End If
                End If
            End If

            ' The MaxGözcü cap is applied first, then the row cap; for example MaxGözcü 4 with 3
            ' rows in GridOto gives 2.
            If OGözcüSayısı > MaxGözcü Then
                OGözcüSayısı = MaxGözcü
            End If

            If OGözcüSayısı > .Rows.Count - 1 Then
                OGözcüSayısı = .Rows.Count - 1
            End If
        End With

    End Sub

    'sınav tarihinde başkaca sınav da varsa gösteriyoruz.
    Sub SinavGörevliGöster(xSınavTarihi As String, xSınavSaati As String)
        ' Fills GridÇakışma with every duty stored for the given date and time, of any course, so
        ' that OtoÇakışmaKontrol can spot teachers already busy in that slot.
        Dim SQLstr As String
        Cursor = Cursors.WaitCursor
        BtnSaattekiGözcüSil.Enabled = False
        With GridÇakışma
            ' Cleared first so only the requested slot's duties remain.
            .Rows.Clear()

            SQLstr = "select * from ÖgretmenGörevleri where sınavtarihi=? and sınavsaati=?"
            rs = New ADODB.Recordset
            ' Every query in this form uses the same cursor and lock pair.
            rs.Open(SqlKomutu(SQLstr, xSınavTarihi, xSınavSaati), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF both true means no records, and the loop is skipped.
            If Not (rs.EOF And rs.BOF) Then
                rs.MoveFirst()

                Do While rs.EOF = False
                    ' Column 0 holds the 1-based row number passed to Rows.Add.
                    Dim rNo As Integer = .Rows.Count + 1
                    .Rows.Add(rNo.ToString)
                    ' Appending "" turns a DBNull field into an empty string. Columns 1 and 2
                    ' (code and name) are the pair that OtoÇakışmaKontrol matches on.
                    .Rows(rNo - 1).Cells(1).Value = rs.Fields("kod").Value & ""
                    .Rows(rNo - 1).Cells(2).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(rNo - 1).Cells(3).Value = rs.Fields("sınavtarihi").Value & ""
                    .Rows(rNo - 1).Cells(4).Value = rs.Fields("sınavsaati").Value & ""
                    .Rows(rNo - 1).Cells(5).Value = rs.Fields("görevadı").Value & ""
                    ' The delete button ends up enabled only if at least one duty was listed.
                    BtnSaattekiGözcüSil.Enabled = True
                    rs.MoveNext()
                Loop
            End If

            rs.Close()
            rs = Nothing

        End With
        ÖgrtRenkTarih()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' For every GridOto row, finds GridÖgretmen rows with the same code (column 2) and name
    ''' (column 3) and copies column 8 into GridOto's duty count. Rows without a match keep the
    ''' count from OtoÖgretmenYükle.
    ''' </summary>
    Sub OtoÖgretmenGözcüSay()

        For roto = 0 To GridOto.Rows.Count - 1
            For rinOgr = 0 To GridÖgretmen.Rows.Count - 1
                If GridOto.Rows(roto).Cells(0).Value.ToString = GridÖgretmen.Rows(rinOgr).Cells(2).Value.ToString And
                    GridOto.Rows(roto).Cells(1).Value.ToString = GridÖgretmen.Rows(rinOgr).Cells(3).Value.ToString Then
                    GridOto.Rows(roto).Cells(4).Value = Val(GridÖgretmen.Rows(rinOgr).Cells(8).Value.ToString)
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Picks the next candidate, once round GridOto from OtoYer, that passes the branch filter and
    ''' is not in GridÇakışma, leaving it in ÖgretmenKod, ÖgretmenAd and ÖgretmenBranş. When nobody
    ''' qualifies it sets ÖgrtBitti and leaves ÖgretmenAd empty.
    ''' </summary>
    Sub OtoÖgretmenAl()
        ' Deneme counts the rows examined in this call; reaching Rows.Count means every row was
        ' tried once.
        Deneme = 0
        With GridOto
            ' With an empty GridOto this returns without changing ÖgretmenAd or ÖgrtBitti.
            If .Rows.Count <= 0 Then Exit Sub

            Dim row As Integer
            row = OtoYer
            ' GridOto is rebuilt for each course, so the saved position can lie past its end.
            If row > .Rows.Count - 1 Then
                row = 0
            End If

            If ÇakışmaKontrolü(SınavTarihi, SınavSaati) = True Then
                row = (row + 1) Mod .Rows.Count
            End If

l0:
            ÖgretmenKod = .Rows(row).Cells(0).Value.ToString
            ÖgretmenAd = .Rows(row).Cells(1).Value.ToString
            ÖgretmenBranş = .Rows(row).Cells(2).Value.ToString
            ' OtoYer points at the candidate itself, so the next call starts there; once that
            ' teacher is saved and GridÇakışma is reloaded, the same row is skipped.
            OtoYer = row

            If OTObranş = True Then
                ' TurkceYap is applied to both sides before comparing. KomisyonBranşı queries the
                ' database again for each candidate examined, although its arguments depend only
                ' on the course.
                If TurkceYap(ÖgretmenBranş) <> TurkceYap(KomisyonBranşı(SınavDersSeviye, SınavDersAdı, SınavDersTürü)) Then GoTo l1
            End If

            OtoÇakışmaKontrol()
            ' OtoÇkşKontrol False means the candidate is not in GridÇakışma, so they are accepted
            ' and their values stay in the shared fields.
            If OtoÇkşKontrol = False Then Exit Sub
l1:
            Deneme += 1
            ' Example with 5 rows starting at row 3: rows 3, 4, 0, 1, 2 are tried, then Deneme
            ' reaches 5 and the search gives up.
            If Deneme = .Rows.Count Then
                ÖgrtBitti = True
                ÖgretmenAd = ""
                Exit Sub
            End If
            row = (row + 1) Mod .Rows.Count
            GoTo l0
        End With

    End Sub


    ''' <summary>
    ''' Returns the branch of the teacher on the last matching duty record, found by name through
    ''' OTOÖgretmenBranşı, or "" when the course has no stored duties.
    ''' </summary>
    Function KomisyonBranşı(xSeviye As String, xDers As String, xTür As String) As String
        Dim SQLstr As String
        Dim xAdSoyad As String
        KomisyonBranşı = ""

        SQLstr = "select * from ÖgretmenGörevleri where dersseviye=? and dersadı=? and sınavtürü=?"
        ' Uses rs1 because OTOÖgretmenBranşı opens rs0 inside this loop; separate fields keep this
        ' cursor open during that call.
        rs1 = New ADODB.Recordset
        rs1.Open(SqlKomutu(SQLstr, xSeviye, xDers, xTür), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
            rs1.Close()
            rs1 = Nothing
            Exit Function
        End If

        rs1.MoveFirst()

        ' Each record overwrites the result, so only the last one counts.
        Do While rs1.EOF = False
            xAdSoyad = rs1.Fields("adsoyad").Value & ""
            KomisyonBranşı = OTOÖgretmenBranşı(xAdSoyad)
            rs1.MoveNext()
        Loop

        rs1.Close()
        rs1 = Nothing

    End Function

    ''' <summary>
    ''' Sets OtoÇkşKontrol True if any GridÇakışma row has both the current ÖgretmenKod and
    ''' ÖgretmenAd. The scan goes on after a match, but the outcome is the same.
    ''' </summary>
    Sub OtoÇakışmaKontrol()

        OtoÇkşKontrol = False
        With GridÇakışma
            For r = 0 To .Rows.Count - 1
                If .Rows(r).Cells(1).Value = ÖgretmenKod And .Rows(r).Cells(2).Value = ÖgretmenAd Then
                    OtoÇkşKontrol = True
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' Ticks column 1 of the first GridÖgretmen row whose code and name match the chosen teacher;
    ''' if none matches, nothing changes.
    ''' </summary>
    Sub OtoÖgretmenSeç()
        With GridÖgretmen
            For r = 0 To .Rows.Count - 1
                If ÖgretmenKod = .Rows(r).Cells(2).Value And ÖgretmenAd = .Rows(r).Cells(3).Value Then
                    .Rows(r).Cells(1).Value = True
                    .CurrentCell = .Rows(r).Cells(2)
                    Exit For
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds OTOtable and binds it to GridOto as the candidate list for SınavDersAdı, one row
    ''' per otoders record for that course.
    ''' </summary>
    Sub OtoÖgretmenYükle()

        OTOtable = New DataTable
        OTOtable.Columns.Add("KOD", GetType(String))
        OTOtable.Columns.Add("AD SOYAD", GetType(String))
        OTOtable.Columns.Add("BRANŞ", GetType(String))
        OTOtable.Columns.Add("GÖREV ADI", GetType(String))
        OTOtable.Columns.Add("GÖREV SAY", GetType(Double))

        Dim x As Integer = 1
        Dim xKod As String
        Dim xAdSoyad As String
        Dim xBranş As String
        Dim xGSay As Double

        Dim dsString As String = "select * from otoders where dersadı=?"

        rs = New ADODB.Recordset
        rs.Open(SqlKomutu(dsString, SınavDersAdı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If Not (rs.EOF And rs.BOF) Then
            rs.MoveFirst()

            Do While rs.EOF = False
                xKod = rs.Fields("kod").Value & ""
                xAdSoyad = rs.Fields("adsoyad").Value & ""
                ' These helpers use rs0, so rs stays positioned on the current otoders record.
                xGSay = ÖgrGörevSayTümü(xKod, xAdSoyad)
                xBranş = OTOÖgretmenBranşı(xAdSoyad)
                OTOtable.Rows.Add(New Object() {rs.Fields("kod").Value & "", rs.Fields("adsoyad").Value & "", xBranş, rs.Fields("görev").Value & "", xGSay})
                x = x + 1
                rs.MoveNext()
            Loop
        End If

        rs.Close()
        rs = Nothing

        ' GridOto shows the table through its DefaultView, so row 0 is the candidate with the
        ' fewest duties.
        OTOtable.DefaultView.Sort = "GÖREV SAY Asc"

        With GridOto
            ' Existing columns are cleared so the grid builds its columns from the new table.
            .Columns.Clear()
            .DataSource = OTOtable
        End With
    End Sub

    ''' <summary>
    ''' Looks up the branch by name only; if several teachers share a name, the last record read
    ''' wins, and "" is returned when there is none.
    ''' </summary>
    Function OTOÖgretmenBranşı(xAdSoyad As String) As String
        Dim SQLstr As String
        OTOÖgretmenBranşı = ""

        SQLstr = "select * from Ögretmenler where adsoyad=?"

        rs0 = New ADODB.Recordset
        rs0.Open(SqlKomutu(SQLstr, xAdSoyad), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs0.EOF And rs0.BOF Then
            rs0.Close()
            rs0 = Nothing
            Exit Function
        End If

        rs0.MoveFirst()

        Do While rs0.EOF = False
            OTOÖgretmenBranşı = rs0.Fields("branş").Value & ""
            rs0.MoveNext()
        Loop

        rs0.Close()
        rs0 = Nothing

    End Function

    ''' <summary>
    ''' Counts distinct exam codes, not duty rows: for example, three duty records spread over two
    ''' codes give 2.
    ''' </summary>
    Function ÖgrGörevSayTümü(xKod As String, xAdSoyad As String) As Double
        Dim SQLstr As String
        ÖgrGörevSayTümü = 0
        SQLstr = "SELECT COUNT(*) FROM (SELECT DISTINCT sınavkodu FROM ÖgretmenGörevleri where kod=? and adsoyad=?)"

        rs0 = New ADODB.Recordset
        rs0.Open(SqlKomutu(SQLstr, xKod, xAdSoyad), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ÖgrGörevSayTümü = Val(rs0.Fields(0).Value)
        rs0.Close()
        rs0 = Nothing

    End Function

    ''' <summary>
    ''' Builds an ADO command on conn whose positional ? markers are filled, in order, by the given
    ''' strings. A Nothing value becomes "".
    ''' </summary>
    Private Function SqlKomutu(SQLstr As String, ParamArray Degerler() As String) As ADODB.Command
        Dim Komut As New ADODB.Command
        Komut.ActiveConnection = conn
        Komut.CommandText = SQLstr
        For Each Deger As String In Degerler
            Dim Metin As String = Deger & ""
            ' Each parameter is sent as adVarWChar with a size of at least 1, so an empty string
            ' still gets a valid length.
            Komut.Parameters.Append(Komut.CreateParameter(, ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(Metin)), Metin))
        Next
        Return Komut
    End Function

    ''' <summary>
    ''' A click on the grid's last column deletes the duty of the current row after a Yes/No
    ''' confirmation, using columns 1 to 4 as name, level, course and type.
    ''' </summary>
    Private Sub GridGözcüler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridGözcüler.CellContentClick
        With GridGözcüler
            If e.ColumnIndex = .ColumnCount - 1 Then
                Dim xMsg As String

                xMsg = .Rows(.CurrentCell.RowIndex).Cells(1).Value & "' ya kaydedilen " &
                    .Rows(.CurrentCell.RowIndex).Cells(2).Value & "-" & .Rows(.CurrentCell.RowIndex).Cells(3).Value & "-" & .Rows(.CurrentCell.RowIndex).Cells(4).Value &
                    " sınavındaki GÖZCÜLÜK görevi silinecek."
                If MsgBox(xMsg & vbCrLf & vbCrLf & " EMİN MİSİNİZ?",
                        vbQuestion + vbYesNo,
                        "SİLME ONAYI") = vbYes Then
                    ÖgretmenGörevSil(.Rows(.CurrentCell.RowIndex).Cells(1).Value, .Rows(.CurrentCell.RowIndex).Cells(2).Value, .Rows(.CurrentCell.RowIndex).Cells(3).Value, .Rows(.CurrentCell.RowIndex).Cells(4).Value)
                    ' After deleting, the counts, the teacher duties and GridDers are refreshed in
                    ' this order.
                    Sayımlar()
                    ÖgretmenGörevAl()
                    DersYükle()
                End If
            End If

        End With

    End Sub

    ''' <summary>
    ''' Deletes every ÖgretmenGörevleri record matching name, level, course and exam type, whatever
    ''' the date, teacher code or task name.
    ''' </summary>
    Sub ÖgretmenGörevSil(xÖgrtAd As String, xSeviye As String, xDers As String, xTürü As String)
        Dim SQLstr As String
        GörevAdı = "GÖZCÜ"
        SQLstr = "delete from ÖgretmenGörevleri where adsoyad=? and dersseviye=? and dersadı=? and sınavtürü=?"
        rs = New ADODB.Recordset
        rs.Open(SqlKomutu(SQLstr, xÖgrtAd, xSeviye, xDers, xTürü), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' In full-row-select mode, gives the header the same background when selected as when not, so
    ''' headers don't look highlighted.
    ''' </summary>
    Private Sub GridÖgretmen_ColumnStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles GridÖgretmen.ColumnStateChanged
        Dim dataGridX As DataGridView = CType(sender, DataGridView)
        If dataGridX.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dataGridX.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Same header treatment for GridTarih.
    ''' </summary>
    Private Sub GridTarih_ColumnStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles GridTarih.ColumnStateChanged
        Dim dataGridX As DataGridView = CType(sender, DataGridView)
        If dataGridX.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dataGridX.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Same header treatment for GridDers.
    ''' </summary>
    Private Sub GridDers_ColumnStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles GridDers.ColumnStateChanged
        Dim dataGridX As DataGridView = CType(sender, DataGridView)
        If dataGridX.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dataGridX.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
    ''' <summary>
    ''' Same header treatment for GridGözcüler.
    ''' </summary>
    Private Sub GridGözcüler_ColumnStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles GridGözcüler.ColumnStateChanged
        Dim dataGridX As DataGridView = CType(sender, DataGridView)
        If dataGridX.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dataGridX.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Fires once for every cell painted, so CBoxYerlestirDers runs on each repaint of GridDers.
    ''' </summary>
    Private Sub GridDers_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridDers.CellPainting
        CBoxYerlestirDers()
    End Sub

    Private Sub CBoxDersSeç_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxDersSeç.CheckedChanged
        ' Any error in the tick loop or in SeçimKontrolDers goes to RealHata instead of being
        ' raised.
        On Error GoTo L0
        With GridDers
            If CBoxDersSeç.Checked = True Then
                For y = 0 To .Rows.Count - 1
                    .Rows(y).Cells(1).Value = True
                Next
            Else
                For y = 0 To .Rows.Count - 1
                    .Rows(y).Cells(1).Value = False
                Next
            End If
        End With
        ' Runs after every row's tick in column 1 has been set to match the checkbox.
        SeçimKontrolDers()

        Exit Sub
L0:
        RealHata(Err.Number, Err.Description)
    End Sub


    Private Sub GridDers_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellDoubleClick
    End Sub


End Class
