''' <summary>
''' Assigns exam rooms to scheduled exams. One grid lists rooms from the salonlar table and another
''' lists exams from SınavProgramı; each grid has a check column at index 1 with a header check box
''' laid over it. Loading builds the exam grid from a DataTable, looks up commission members and
''' invigilators for each exam through a second recordset, sorts the rows by a hidden date-time key
''' and colours them by time slot. Clicking check cells or header boxes recounts the selections to
''' enable the save, clear and room-delete buttons. Saving joins the checked rooms into one text,
''' writes it to every checked exam and reloads the exam grid; adding or deleting rooms reloads the
''' room grid.
''' </summary>
Public Class Frm108SinavSalonuAtama
    ''' <summary>
    ''' Joined room text built by BtnKaydet_Click from the checked room rows and written to each
    ''' checked exam.
    ''' </summary>
    Dim SınavSalonları As String
    ''' <summary>
    ''' Room name and capacity shared by SalonEkle and BtnSalonSil_Click.
    ''' </summary>
    Dim SalonAdı, SalonKapasite As String
    Private Sub Frm108SinavSalonuAtama_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor
        Icon = AnaFrm.Icon
        Dim xEkranGenislik, xEkranYükseklik As Double

        xEkranGenislik = Screen.PrimaryScreen.Bounds.Width
        xEkranYükseklik = Screen.PrimaryScreen.Bounds.Height

        ' Sizes the form to 90% of the primary screen and offsets it by 5% on each side, so it is
        ' centred. For example, a 1920x1080 screen gives a 1728x972 form at 96,54.
        Me.Size = New Size(xEkranGenislik - xEkranGenislik / 10, xEkranYükseklik - xEkranYükseklik / 10)
        Me.Location = New Point(xEkranGenislik / 20, xEkranYükseklik / 20)

        ' The buttons stay disabled until SalonSeçimi or DersSeçimi finds at least one checked
        ' row.
        BtnSil.Enabled = False
        BtnKaydet.Enabled = False
        BtnSalonSil.Enabled = False

        ' The header check boxes stay hidden until CboxSalonGöster and CboxDersGöster find rows to
        ' place them over.
        CBoxSalonSec.Visible = False
        CboxDersSec.Visible = False
        ' Both grids must be filled before the Göster calls, because those calls do nothing while
        ' a grid has no rows.
        SalonYükle()

        ProgramYükle()

        CboxSalonGöster()
        CboxDersGöster()

        For i = 0 To GridDers.ColumnCount - 1
            GridDers.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lays CBoxSalonSec over the header of room column 1, the check column.
    ''' </summary>
    Sub CboxSalonGöster()
        With GridSalonlar
            If .Rows.Count > 0 Then
                Dim rect As System.Drawing.Point = Nothing
                Dim sz As System.Drawing.Size = Nothing
                ' GetColumnDisplayRectangle is relative to the grid, so the grid's own location is
                ' added to move the point into the coordinates of the grid's container.
                rect = .GetColumnDisplayRectangle(1, False).Location
                rect.X += .Location.X
                ' The 2-pixel downward shift and the 4-pixel shorter height leave a 2-pixel margin
                ' above and below inside the header cell.
                rect.Y += .Location.Y + 2
                sz.Height = .Columns(1).HeaderCell.Size.Height - 4
                sz.Width = .Columns(1).HeaderCell.Size.Width
                CBoxSalonSec.Location = rect
                CBoxSalonSec.Size = sz
                CBoxSalonSec.Visible = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Does the same as CboxSalonGöster, but for CboxDersSec over column 1 of the exam grid.
    ''' </summary>
    Sub CboxDersGöster()
        With GridDers
            If .Rows.Count > 0 Then
                Dim rect As System.Drawing.Point = Nothing
                Dim sz As System.Drawing.Size = Nothing
                rect = .GetColumnDisplayRectangle(1, False).Location
                rect.X += .Location.X
                rect.Y += .Location.Y + 2
                sz.Height = .Columns(1).HeaderCell.Size.Height - 4
                sz.Width = .Columns(1).HeaderCell.Size.Width
                CboxDersSec.Location = rect
                CboxDersSec.Size = sz
                CboxDersSec.Visible = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Turns a cell or field value into SQL literal text. Concatenating with an empty string turns
    ''' Nothing into an empty string, and each single quote is doubled, so A'B becomes A''B inside
    ''' the quoted literal.
    ''' </summary>
    Private Function SqlMetni(ByVal xDeger As Object) As String
        Return CStr(xDeger & "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Refills the room grid from every salonlar record. Column 0 holds a 1-based running number,
    ''' column 2 the name and column 3 the capacity. Column 1, the check column, is left unset.
    ''' </summary>
    Sub SalonYükle()
        Dim strSorgu As String
        Dim xOrtakKayitSayisi As Integer
        strSorgu = "select * from salonlar"

        With GridSalonlar
            rs = New ADODB.Recordset
            rs.Open(strSorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            .Rows.Clear()
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do Until rs.EOF
                    ' The new row's number is the current row count plus one, so its index is that
                    ' number minus one.
                    xOrtakKayitSayisi = .Rows.Count() + 1
                    Dim row As String() = New String() {xOrtakKayitSayisi.ToString}
                    .Rows.Add(row)

                    .Rows(xOrtakKayitSayisi - 1).Cells(2).Value = rs.Fields("salonadı").Value & ""
                    .Rows(xOrtakKayitSayisi - 1).Cells(3).Value = rs.Fields("kapasite").Value & ""
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the exam grid as a DataTable bound to GridDers. The column order fixed here defines
    ''' the indices used throughout the form: 1 check, 2 date, 4 time, 5 course, 6 level, 7 exam
    ''' type, 9 members, 10 invigilators, 11 room and 12 the hidden sort key.
    ''' </summary>
    Sub ProgramYükle()
        Cursor = Cursors.WaitCursor
        Dim Tablo As New DataTable
        Dim strSorgu As String

        Tablo.Columns.Add("SIRA", GetType(String))
        Tablo.Columns.Add("SEÇ", GetType(Boolean))
        Tablo.Columns.Add("SINAV TARİHİ", GetType(String))
        Tablo.Columns.Add("SINAV GÜNÜ", GetType(String))
        Tablo.Columns.Add("SINAV SAATİ", GetType(String))
        Tablo.Columns.Add("DERS ADI", GetType(String))
        Tablo.Columns.Add("DERS SEVİYE", GetType(String))
        Tablo.Columns.Add("SINAV TÜRÜ", GetType(String))
        Tablo.Columns.Add("ÖGR SAY", GetType(String))
        Tablo.Columns.Add("ÜYELER", GetType(String))
        Tablo.Columns.Add("GÖZCÜLER", GetType(String))
        Tablo.Columns.Add("SINAV SALONU", GetType(String))
        Tablo.Columns.Add("STRH", GetType(Double))

        Dim xSTRH As Double = 0
        Dim ii As Integer = 1
        strSorgu = "select * from SınavProgramı"

        rs = New ADODB.Recordset
        rs.Open(strSorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The member and invigilator lookups run while rs is positioned on the current exam. They
        ' use rs0, so the outer rs loop keeps its place.
        Dim xUyelerim, xGozculerim As String
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do Until rs.EOF
                xUyelerim = KomisyonÜyesiAl(rs.Fields("sınavtarihi").Value & "", rs.Fields("sınavsaati").Value & "", rs.Fields("dersadı").Value & "", rs.Fields("dersseviye").Value & "", rs.Fields("sınavtürü").Value & "", "KOMİSYON ÜYESİ")
                xGozculerim = GözcüAl(rs.Fields("sınavtarihi").Value & "", rs.Fields("sınavsaati").Value & "", rs.Fields("dersadı").Value & "", rs.Fields("dersseviye").Value & "", rs.Fields("sınavtürü").Value & "", "GÖZCÜ")
                ' Builds the sort key as yyyyMMdd, a comma, then hhmm from the first two
                ' characters and characters 4-5 of the time text. Month 3, day 5 and a time of
                ' "09:30" give "...0305,0930". Assigning the string to a Double converts it by the
                ' current culture's number format. An empty date leaves xSTRH at the previous
                ' row's value, or 0 for the first row.
                If rs.Fields("sınavtarihi").Value & "" <> "" Then
                    Dim xTarih As Date = Convert.ToDateTime(rs.Fields("sınavtarihi").Value & "")
                    Dim xSYil As String = xTarih.Year.ToString
                    Dim xSAy As String = xTarih.Month.ToString
                    Dim xSGun As String = xTarih.Day.ToString
                    If Len(xSAy) = 1 Then
                        xSAy = "0" + xSAy
                    End If
                    If Len(xSGun) = 1 Then
                        xSGun = "0" + xSGun
                    End If
                    Dim xSSaat As String = Mid(rs.Fields("sınavsaati").Value & "", 1, 2)
                    Dim xSDakika As String = Mid(rs.Fields("sınavsaati").Value & "", 4, 2)
                    xSTRH = xSYil + xSAy + xSGun + "," + xSSaat + xSDakika
                End If

                Tablo.Rows.Add(ii, False, rs.Fields("sınavtarihi").Value & "", rs.Fields("sınavgünü").Value & "", rs.Fields("sınavsaati").Value & "", rs.Fields("dersadı").Value & "", rs.Fields("dersseviye").Value & "", rs.Fields("sınavtürü").Value & "", rs.Fields("ögrencisayısı").Value & "", xUyelerim, xGozculerim, rs.Fields("sınavsalonu").Value & "", xSTRH)
                ii = ii + 1
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
        ' Orders the rows by time slot, then by invigilator text. The grid shows rows in this view
        ' order.
        Tablo.DefaultView.Sort = "STRH Asc, GÖZCÜLER Asc"

        With GridDers
            ' Removing the old columns lets the new binding generate them fresh from Tablo.
            .Columns.Clear()

            .DataSource = Tablo
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            ' Hides STRH, the last column, which exists only for sorting.
            .Columns(.ColumnCount - 1).Visible = False

            ' Renumbers column 0 in the displayed sorted order. The ii value given earlier follows
            ' database order.
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next

            ' FillWeight values set relative column widths. Every column is also made unsortable
            ' so that a header click cannot break the time-slot ordering that Renklendir depends
            ' on.
            For i = 0 To .ColumnCount - 1
                If i = 0 Then .Columns(i).FillWeight = 22
                If i = 1 Then .Columns(i).FillWeight = 33
                If i = 2 Or i = 3 Then .Columns(i).FillWeight = 66
                If i = 4 Then .Columns(i).FillWeight = 44
                If i = 5 Then .Columns(i).FillWeight = 144
                If i = 6 Then .Columns(i).FillWeight = 44
                If i = 7 Then .Columns(i).FillWeight = 88
                If i = 8 Then .Columns(i).FillWeight = 44
                If i = 9 Then .Columns(i).FillWeight = 88
                If i = 10 Then .Columns(i).FillWeight = 88
                If i = 11 Then .Columns(i).FillWeight = 122
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                .Columns(i).DefaultCellStyle.WrapMode = DataGridViewTriState.True
            Next
        End With

        ' Colouring must follow binding and sorting, because it compares neighbouring rows in
        ' their displayed order.
        Renklendir()
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Fills GridDers row by row without a DataTable. Here the column 12 key uses "-" as its
    ''' separator and is sorted as text on the grid, and the rows are renumbered after the sort.
    ''' </summary>
    Sub ProgramYükle0()
        Dim strSorgu As String
        Dim xOrtakKayitSayisi As Integer
        strSorgu = "select * from SınavProgramı"

        With GridDers
            rs = New ADODB.Recordset
            rs.Open(strSorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            .Rows.Clear()
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do Until rs.EOF
                    xOrtakKayitSayisi = .Rows.Count() + 1
                    Dim row As String() = New String() {xOrtakKayitSayisi.ToString}
                    .Rows.Add(row)

                    .Rows(xOrtakKayitSayisi - 1).Cells(2).Value = rs.Fields("sınavtarihi").Value & ""
                    .Rows(xOrtakKayitSayisi - 1).Cells(3).Value = rs.Fields("sınavgünü").Value & ""
                    .Rows(xOrtakKayitSayisi - 1).Cells(4).Value = rs.Fields("sınavsaati").Value & ""
                    .Rows(xOrtakKayitSayisi - 1).Cells(5).Value = rs.Fields("dersadı").Value & ""
                    .Rows(xOrtakKayitSayisi - 1).Cells(6).Value = rs.Fields("dersseviye").Value & ""
                    .Rows(xOrtakKayitSayisi - 1).Cells(7).Value = rs.Fields("sınavtürü").Value & ""
                    .Rows(xOrtakKayitSayisi - 1).Cells(8).Value = rs.Fields("ögrencisayısı").Value & ""
                    ' Member and invigilator names are fetched per row with the same five key
                    ' fields that BtnKaydet_Click uses to match exams.
                    .Rows(xOrtakKayitSayisi - 1).Cells(9).Value = KomisyonÜyesiAl(rs.Fields("sınavtarihi").Value & "", rs.Fields("sınavsaati").Value & "", rs.Fields("dersadı").Value & "", rs.Fields("dersseviye").Value & "", rs.Fields("sınavtürü").Value & "", "KOMİSYON ÜYESİ")
                    .Rows(xOrtakKayitSayisi - 1).Cells(10).Value = GözcüAl(rs.Fields("sınavtarihi").Value & "", rs.Fields("sınavsaati").Value & "", rs.Fields("dersadı").Value & "", rs.Fields("dersseviye").Value & "", rs.Fields("sınavtürü").Value & "", "GÖZCÜ")
                    .Rows(xOrtakKayitSayisi - 1).Cells(11).Value = rs.Fields("sınavsalonu").Value & ""

                    If rs.Fields("sınavtarihi").Value & "" <> "" Then
                        Dim xTarih As Date = Convert.ToDateTime(rs.Fields("sınavtarihi").Value & "")
                        Dim xSYil As String = xTarih.Year.ToString
                        Dim xSAy As String = xTarih.Month.ToString
                        Dim xSGun As String = xTarih.Day.ToString
                        If Len(xSAy) = 1 Then
                            xSAy = "0" + xSAy
                        End If
                        If Len(xSGun) = 1 Then
                            xSGun = "0" + xSGun
                        End If
                        Dim xSSaat As String = Mid(rs.Fields("sınavsaati").Value & "", 1, 2)
                        Dim xSDakika As String = Mid(rs.Fields("sınavsaati").Value & "", 4, 2)
                        .Rows(xOrtakKayitSayisi - 1).Cells(12).Value = xSYil + xSAy + xSGun + "-" + xSSaat + xSDakika
                    End If
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True

            ' Columns 9 and 10 can hold several names separated by line breaks, so they size to
            ' their displayed content and wrap.
            .Columns(9).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .Columns(9).DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .Columns(10).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
            .Columns(10).DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .Sort(.Columns(12), System.ComponentModel.ListSortDirection.Ascending)

            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
        End With

        Renklendir()
    End Sub
    ''' <summary>
    ''' Returns the adsoyad values of ÖgretmenGörevleri rows that match the exam's date, time,
    ''' course, level, type and the given duty name, joined by CRLF. It returns an empty string when
    ''' nothing matches. Its query uses rs0 so that a caller's open rs is not replaced.
    ''' </summary>
    Function GözcüAl(ByVal xTarih As String, ByVal xSaat As String, ByVal xDersAdi As String, ByVal xDersSvy As String, ByVal xSınavTürü As String, ByVal xGörevAdi As String) As String
        GözcüAl = ""
        Dim strSorgu As String
        strSorgu = "select * from ÖgretmenGörevleri where sınavtarihi='" + SqlMetni(xTarih) + "' and sınavsaati='" + SqlMetni(xSaat) + "' and dersadı='" + SqlMetni(xDersAdi) + "' and dersseviye='" + SqlMetni(xDersSvy) + "' and sınavtürü='" + SqlMetni(xSınavTürü) + "' and görevadı='" + SqlMetni(xGörevAdi) + "'"
        rs0 = New ADODB.Recordset
        rs0.Open(strSorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do Until rs0.EOF
                ' The first name is taken alone, and later names are prefixed with a line break.
                ' Two matches give "name1" CRLF "name2".
                If GözcüAl = "" Then
                    GözcüAl = rs0.Fields("adsoyad").Value & ""
                Else
                    GözcüAl = GözcüAl + vbCrLf & rs0.Fields("adsoyad").Value & ""
                End If
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
    End Function
    ''' <summary>
    ''' Has the same logic as GözcüAl; ProgramYükle passes "KOMİSYON ÜYESİ" as the duty name instead
    ''' of "GÖZCÜ".
    ''' </summary>
    Function KomisyonÜyesiAl(ByVal xTarih As String, ByVal xSaat As String, ByVal xDersAdi As String, ByVal xDersSvy As String, ByVal xSınavTürü As String, ByVal xGörevAdi As String) As String
        KomisyonÜyesiAl = ""
        Dim strSorgu As String
        strSorgu = "select * from ÖgretmenGörevleri where sınavtarihi='" + SqlMetni(xTarih) + "' and sınavsaati='" + SqlMetni(xSaat) + "' and dersadı='" + SqlMetni(xDersAdi) + "' and dersseviye='" + SqlMetni(xDersSvy) + "' and sınavtürü='" + SqlMetni(xSınavTürü) + "' and görevadı='" + SqlMetni(xGörevAdi) + "'"
        rs0 = New ADODB.Recordset
        rs0.Open(strSorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do Until rs0.EOF
                If KomisyonÜyesiAl = "" Then
                    KomisyonÜyesiAl = rs0.Fields("adsoyad").Value & ""
                Else
                    KomisyonÜyesiAl = KomisyonÜyesiAl + vbCrLf & rs0.Fields("adsoyad").Value & ""
                End If
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
    End Function

    Private Sub GridDers_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellContentClick

    End Sub

    ''' <summary>
    ''' Column header positions move when a grid resizes, so both header check boxes are placed
    ''' again.
    ''' </summary>
    Private Sub GridDers_Resize(sender As Object, e As EventArgs) Handles GridDers.Resize
        CboxSalonGöster()
        CboxDersGöster()
    End Sub

    Private Sub GridSalonlar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSalonlar.CellContentClick

    End Sub

    Private Sub GridSalonlar_Resize(sender As Object, e As EventArgs) Handles GridSalonlar.Resize
        CboxSalonGöster()
        CboxDersGöster()
    End Sub

    ''' <summary>
    ''' Toggles the clicked check cell in column 1 itself; RowIndex below 0 is the header row and is
    ''' ignored. The selection counts are then recalculated so the buttons match the new state.
    ''' </summary>
    Private Sub GridSalonlar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSalonlar.CellClick
        With GridSalonlar
            If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                ' Convert.ToBoolean treats an unset cell as False, so the first click on a fresh
                ' room row sets it to True.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not (Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))

                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then

                End If
            End If
        End With
        SalonSeçimi()
        DersSeçimi()
    End Sub
    ''' <summary>
    ''' Counts checked room rows and enables room deletion only when the count is above zero.
    ''' </summary>
    Sub SalonSeçimi()
        BtnSalonSil.Enabled = False
        With GridSalonlar
            Dim xSecim As Integer = 0
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    xSecim = xSecim + 1
                End If
            Next
            If xSecim > 0 Then
                BtnSalonSil.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Counts checked exam rows. Save and clear are enabled together only when at least one exam is
    ''' checked.
    ''' </summary>
    Sub DersSeçimi()
        BtnSil.Enabled = False
        BtnKaydet.Enabled = False
        With GridDers
            Dim xSecim As Integer = 0
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    xSecim = xSecim + 1
                End If
            Next
            If xSecim > 0 Then
                BtnKaydet.Enabled = True
                BtnSil.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Works like GridSalonlar_CellClick for the exam grid, but it only recalculates the exam
    ''' buttons.
    ''' </summary>
    Private Sub GridDers_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellClick
        With GridDers
            If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not (Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))

                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then

                End If
            End If
        End With
        DersSeçimi()
    End Sub

    ''' <summary>
    ''' Sets every room check to the header box's state and then refreshes the delete button.
    ''' </summary>
    Private Sub CBoxSalonSec_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxSalonSec.CheckedChanged
        With GridSalonlar
            If CBoxSalonSec.Checked = True Then
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next
            Else
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next
            End If
        End With
        SalonSeçimi()
    End Sub

    ''' <summary>
    ''' Sets every exam check to the header box's state. This handler also runs when the save and
    ''' clear handlers reset the box, but only if its state actually changes.
    ''' </summary>
    Private Sub CboxDersSec_CheckedChanged(sender As Object, e As EventArgs) Handles CboxDersSec.CheckedChanged
        With GridDers
            If CboxDersSec.Checked = True Then
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next
            Else
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next
            End If
        End With
        DersSeçimi()
    End Sub

    ''' <summary>
    ''' Exits with a warning before any database change when no room is checked.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        SınavSalonları = ""
        Dim xSkl As String
        With GridSalonlar
            For i = 0 To .Rows.Count - 1
                ' Builds the room text in grid order as name[capacity], joined by " - "; an empty
                ' capacity leaves out the brackets. For example, rooms A (30) and B (no capacity)
                ' give "A[30] - B".
                If .Rows(i).Cells(1).Value = True Then
                    If SınavSalonları = "" Then
                        If .Rows(i).Cells(3).Value <> "" Then
                            SınavSalonları = .Rows(i).Cells(2).Value & "[" & .Rows(i).Cells(3).Value & "]"
                        Else
                            SınavSalonları = .Rows(i).Cells(2).Value
                        End If
                    Else
                        If .Rows(i).Cells(3).Value <> "" Then
                            SınavSalonları = SınavSalonları + " - " & .Rows(i).Cells(2).Value & "[" & .Rows(i).Cells(3).Value & "]"
                        Else
                            SınavSalonları = SınavSalonları + " - " & .Rows(i).Cells(2).Value
                        End If
                    End If
                End If
            Next
        End With

        If SınavSalonları = "" Then
            Dim xBaslik1 As String
            xBaslik1 = "... İŞLEM İPTAL EDİLDİ ..." + vbCrLf + vbCrLf
            MsgBox(xBaslik1 + "Lütfen sınav salonu seçin.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If

        With GridDers
            ' Each checked exam gets one UPDATE that matches the five key columns, so every
            ' SınavProgramı record with the same date, time, course, level and type receives the
            ' room text.
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    xSkl = "update SınavProgramı set sınavsalonu='" + SqlMetni(SınavSalonları) + "' " +
                                 " where sınavtarihi='" + SqlMetni(.Rows(i).Cells(2).Value) + "'" +
                                   " and sınavsaati='" + SqlMetni(.Rows(i).Cells(4).Value) + "'" +
                                   " and dersadı='" + SqlMetni(.Rows(i).Cells(5).Value) + "'" +
                                   " and dersseviye='" + SqlMetni(.Rows(i).Cells(6).Value) + "'" +
                                   " and sınavtürü='" + SqlMetni(.Rows(i).Cells(7).Value) + "'"
                    rs = New ADODB.Recordset
                    rs.Open(xSkl, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    .Rows(i).Cells(11).Value = SınavSalonları
                    .Rows(i).Cells(1).Value = False
                End If
            Next
        End With
        CboxDersSec.Checked = False
        ' Reloading rebuilds the grid from the database with every check cleared. DersSeçimi then
        ' disables save and clear again.
        ProgramYükle()
        DersSeçimi()

        Dim msgbxfrm As New AutoMessage("BİLGİ", "Kayıt işlemi tamamlandı.", 0, 1)
        Dim dr As DialogResult = msgbxfrm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Gives rows that share a date and time the same back colour, alternating between White and
    ''' LightBlue for each group. The first group is LightBlue.
    ''' </summary>
    Sub Renklendir()
        Renk1 = Color.White
        Renk2 = Color.LightBlue
        Dim xRenk1Kontrol As Boolean = True

        Dim xRow As Integer = 1
        Dim xRenk As System.Drawing.Color = Renk2

        Dim xTarih, xSaat As String

        With GridDers
            For i = 0 To .Rows.Count - 1
                xTarih = .Rows(i).Cells(2).Value
                xSaat = .Rows(i).Cells(4).Value
                ' Scans forward for rows with the same date and time, colours them and moves i to
                ' the last match, so the outer loop resumes after that group. With rows (d1
                ' 09:00), (d1 09:00), (d1 13:00), rows 0 and 1 become LightBlue, i becomes 1, and
                ' row 2 becomes White.
                For j = i To .Rows.Count - 1
                    If xTarih = .Rows(j).Cells(2).Value And xSaat = .Rows(j).Cells(4).Value Then
                        .Rows(j).DefaultCellStyle.BackColor = xRenk
                        i = j
                    End If
                Next
                If xRenk = Renk1 Then
                    xRenk = Renk2
                Else
                    xRenk = Renk1
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' After confirmation, blanks the stored room for each checked exam and updates its grid cell
    ''' directly, without reloading.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        Dim xBaslik1, xskl As String
        Dim say As Double

        xBaslik1 = "Seçili sınavlara atanan sınav salonları silinecek." + vbCrLf + vbCrLf + "EMİN MİSİNİZ?"

        If MsgBox(xBaslik1, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "UYARI") = MsgBoxResult.Yes Then
            With GridDers
                For i = 0 To .Rows.Count - 1
                    If .Rows(i).Cells(1).Value = True Then
                        xskl = "select * from SınavProgramı where sınavtarihi='" + SqlMetni(.Rows(i).Cells(2).Value) + "' and sınavsaati='" + SqlMetni(.Rows(i).Cells(4).Value) + "' and dersadı='" + SqlMetni(.Rows(i).Cells(5).Value) + "' and dersseviye='" + SqlMetni(.Rows(i).Cells(6).Value) + "'" +
                                  " and sınavtürü='" + SqlMetni(.Rows(i).Cells(7).Value) + "'"
                        rs1 = New ADODB.Recordset
                        ' The field change and Update apply to the current record, which is the
                        ' first record matching the five key columns.
                        rs1.Open(xskl, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        rs1.Fields("sınavsalonu").Value = ""
                        rs1.Update()
                        rs1.Close()
                        rs1 = Nothing

                        .Rows(i).Cells(11).Value = ""
                        .Rows(i).Cells(1).Value = False
                    End If
                Next
            End With
            CboxDersSec.Checked = False
            DersSeçimi()
        End If
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnSalonEkle_Click(sender As Object, e As EventArgs) Handles BtnSalonEkle.Click
        SalonEkle()
    End Sub
    ''' <summary>
    ''' Asks for a room name until one is given or the user declines. A cancelled InputBox also
    ''' returns an empty string and takes the same path. The capacity may be left empty.
    ''' </summary>
    Sub SalonEkle()
Tekrar:
        SalonAdı = InputBox("Yeni Salon adını giriniz.", "YENİ SALON ADI")
        If SalonAdı = "" Then
            Dim X As MsgBoxResult = MsgBox("Salon Adı girmek zorunluluk. Tekrar giriş yapmak ister misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SALON ADINI GİRİNİZ")
            If X = MsgBoxResult.Yes Then
                GoTo Tekrar
            End If
        Else
            SalonKapasite = InputBox("Yeni Salonun kapasitesini giriniz.", "YENİ SALON KAPASİTESİ")
            Dim strSorgu As String
            strSorgu = "select * from salonlar where salonadı='" + SqlMetni(SalonAdı) + "'"
            rs = New ADODB.Recordset
            rs.Open(strSorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' An existing room with the same name is updated only if the user agrees. In either
            ' case GoTo Atla skips AddNew, so no duplicate is inserted.
            If rs.EOF And rs.BOF Then
            Else
                Dim Y As MsgBoxResult = MsgBox(SalonAdı + " Salonu kayıtlı. Değiştirmek ister misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SALON ADINI DEĞİŞTİR")
                If Y = MsgBoxResult.Yes Then
                    rs.Fields("Salonadı").Value = SalonAdı
                    rs.Fields("kapasite").Value = SalonKapasite
                    rs.Update()
                End If
                GoTo Atla
            End If

            rs.AddNew()
            rs.Fields("Salonadı").Value = SalonAdı
            rs.Fields("kapasite").Value = SalonKapasite
            rs.Update()
Atla:
            rs.Close()
            rs = Nothing

            ' Reloads the room grid so that it shows the insert or update.
            SalonYükle()
        End If
    End Sub

    ''' <summary>
    ''' Deletes, by name, every checked room from salonlar, so all records with that name go. The
    ''' grid is reloaded afterwards, which also clears the checks.
    ''' </summary>
    Private Sub BtnSalonSil_Click(sender As Object, e As EventArgs) Handles BtnSalonSil.Click
        If MsgBox("Seçil salonlar salonlar listesinden çıkartılacak. Devam edelim mi?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SİLME ONAYI") = MsgBoxResult.Yes Then
            With GridSalonlar
                For i = 0 To .Rows.Count - 1
                    If .Rows(i).Cells(1).Value = True Then
                        SalonAdı = .Rows(i).Cells(2).Value
                        Dim strSorgu As String
                        strSorgu = "delete from salonlar where salonadı='" + SqlMetni(SalonAdı) + "'"
                        rs = New ADODB.Recordset
                        rs.Open(strSorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If
                Next
            End With
            SalonYükle()
        End If
    End Sub

    ''' <summary>
    ''' In full-row selection mode, sets the header's selection colour to the normal header colour
    ''' so that a selected column's header is not highlighted.
    ''' </summary>
    Private Sub GridSalonlar_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridSalonlar.ColumnStateChanged
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Does the same header colour adjustment as GridSalonlar_ColumnStateChanged, for the exam
    ''' grid.
    ''' </summary>
    Private Sub GridDers_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridDers.ColumnStateChanged
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

End Class
