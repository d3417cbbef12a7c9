' Lets the user choose which exams and which reports to print. The exam list is built from the
' distinct level-course, exam type and exam name combinations in the Ögrenciler table. The report
' list is a fixed set of eleven. Checking at least one of each enables the print button, and
' clicking an exam row loads that exam's students into a third grid. The recordset rs, the
' connection conn, RowindDRS and the Sınav* fields are shared state declared outside this file.
Imports System.ComponentModel
Partial Public Class Frm202TutanakCizelge
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The grids must be filled before the header checkboxes are placed, because each placement
    ''' routine exits when its grid has no rows.
    ''' </summary>
    Private Sub Frm202TutanakCizelge_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Icon = AnaFrm.Icon
        Dim formgenişlik As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim formyükseklik As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The form fills 6/7 of the screen width and 5/6 of its height. On a 1400x900 screen that
        ' gives 1200x750 at (100,75), which leaves 100 and 75 pixels on each side, so the form is
        ' centred.
        Size = New Size(CInt(formgenişlik - formgenişlik / 7), CInt(formyükseklik - formyükseklik / 6))
        Location = New Point(CInt(formgenişlik / 14), CInt(formyükseklik / 12))
        Call DersYükle()
        Call RaporYükle()
        Call CboxDersGöster()
        Call CboxRaporGöster()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lays the select-all checkbox over the header of column 1 (the check column). The display
    ''' rectangle is relative to the grid, so the grid's own location is added. The box is moved
    ''' down 2 and made 4 shorter so it sits inside the header border. With an empty grid the
    ''' checkbox is left untouched.
    ''' </summary>
    Sub CboxDersGöster()
        With GridDers
            If .Rows.Count <= 0 Then Exit Sub
            Dim konum As New Point
            Dim boyut As New Size
            konum = .GetColumnDisplayRectangle(1, False).Location
            konum.X = konum.X + .Location.X
            konum.Y = konum.Y + .Location.Y + 2
            boyut.Height = .Columns(1).HeaderCell.Size.Height - 4
            boyut.Width = .Columns(1).HeaderCell.Size.Width
            CBoxDersSeç.Location = konum
            CBoxDersSeç.Size = boyut
            CBoxDersSeç.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Same placement as CboxDersGöster, done for the report grid and its checkbox.
    ''' </summary>
    Sub CboxRaporGöster()
        With GridRaporlar
            If .Rows.Count <= 0 Then Exit Sub
            Dim konum As New Point
            Dim boyut As New Size
            konum = .GetColumnDisplayRectangle(1, False).Location
            konum.X = konum.X + .Location.X
            konum.Y = konum.Y + .Location.Y + 2
            boyut.Height = .Columns(1).HeaderCell.Size.Height - 4
            boyut.Width = .Columns(1).HeaderCell.Size.Width
            CBoxRaporSeç.Location = konum
            CBoxRaporSeç.Size = boyut
            CBoxRaporSeç.Visible = True
        End With
    End Sub
    Sub RaporYükle()
        With GridRaporlar
            Dim s As Integer

            ' User sorting is turned off, so the eleven reports keep the fixed order that their
            ' row numbers show.
            For s = 0 To .ColumnCount - 1
                .Columns(s).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            .Rows.Clear()
            For s = 1 To 11 'Sınav Raporları
                Dim i As Integer = s
                Dim raporadı As String = ""
                Select Case s
                    Case 1
                        raporadı = "Sınav Evrak Zarfı Kapağı"
                    Case 2
                        raporadı = "Komisyon Sınav Tutanağı"
                    Case 3
                        raporadı = "Ünite ve Sınav Süresi Tutanağı"
                    Case 4
                        raporadı = "Soru Tutanağı"
                    Case 5
                        raporadı = "Cevap Anahtarı Tutanağı"
                    Case 6
                        raporadı = "Puan Çizelgesi"
                    Case 7
                        raporadı = "Kağıt Sarf Tutanağı"
                    Case 8
                        raporadı = "Ortalama Puan Çizelgesi"
                    Case 9
                        raporadı = "Sözlü Sınav Değerlendirme Çizelgesi"
                    Case 10
                        raporadı = "Dinleme Sınavı Değerlendirme Çizelgesi"
                    Case 11
                        raporadı = "Konuşma Sınavı Değerlendirme Çizelgesi"
                End Select
                Dim dizi() As String = {i.ToString}
                .Rows.Add(dizi)
                ' Index i-1 is valid because the rows were cleared above and each pass adds
                ' exactly one row. Every report starts unchecked.
                .Rows(i - 1).Cells(1).Value = False
                .Rows(i - 1).Cells(2).Value = raporadı
            Next
            .Columns(2).DefaultCellStyle.WrapMode = DataGridViewTriState.True

        End With
    End Sub
    ''' <summary>
    ''' Reads every student record and keeps one grid row for each distinct level-course, exam type
    ''' and exam name. That row also carries the exam code, date, day and hour from the first record
    ''' seen.
    ''' </summary>
    Sub DersYükle()
        Me.Cursor = Cursors.WaitCursor
        CBoxDersSeç.Checked = True
        Dim CEvet As Integer = 0
        Dim BEvet As Integer = 0
        With GridDers
            .Rows.Clear()
            rs = New ADODB.Recordset
            Dim dersbul As String = "select * from Ögrenciler"
            rs.Open(dersbul, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Dim x As Integer
            ' A recordset that is both EOF and BOF is empty, so nothing is added and the grid
            ' stays empty.
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    ' A linear duplicate check against the rows added so far. A match jumps past
                    ' the add, so later records of an exam already listed change nothing.
                    For r As Integer = 0 To .Rows.Count - 1
                        If (.Rows(r).Cells(2).Value = rs.Fields("seviye").Value & "-" & rs.Fields("ders").Value & "") And (.Rows(r).Cells(3).Value = rs.Fields("sınavtürü").Value & "") And (.Rows(r).Cells(4).Value = rs.Fields("sınavadı").Value & "") Then GoTo sonrakidevam
                    Next
                    ' Rows.Count + 1 is both the displayed number and, minus one, the index of the
                    ' row about to be added. New exams start checked.
                    x = .Rows.Count + 1
                    Dim dizi() As String = {x.ToString}
                    .Rows.Add(dizi)
                    .Rows(x - 1).Cells(1).Value = True
                    .Rows(x - 1).Cells(2).Value = rs.Fields("seviye").Value & "-" & rs.Fields("ders").Value & ""
                    .Rows(x - 1).Cells(3).Value = rs.Fields("sınavtürü").Value & ""
                    .Rows(x - 1).Cells(4).Value = rs.Fields("sınavadı").Value & ""
                    .Rows(x - 1).Cells(5).Value = rs.Fields("sınavkodu").Value & ""
                    .Rows(x - 1).Cells(6).Value = rs.Fields("sınavtarihi").Value & ""
                    .Rows(x - 1).Cells(7).Value = rs.Fields("sınavgünü").Value & ""
                    .Rows(x - 1).Cells(8).Value = rs.Fields("sınavsaati").Value & ""
sonrakidevam:
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' After sorting by the level-course text, the load-order numbers in column 0 no longer
            ' match, so they are rewritten from 1.
            .Sort(.Columns(2), ComponentModel.ListSortDirection.Ascending)
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
            ' The first row becomes current and is stored in RowindDRS, which DersSeçimi reads.
            If .Rows.Count > 0 Then
                RowindDRS = 0
                .CurrentCell = .Rows(RowindDRS).Cells(1)
                .Rows(RowindDRS).Selected = True
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
    Private Sub GridDers_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellContentClick

    End Sub
    ''' <summary>
    ''' Header clicks (row -1) are ignored. Any other click records the row, so clicking any column
    ''' of an exam loads its students, not only clicks on the checkbox.
    ''' </summary>
    Private Sub GridDers_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellClick
        With GridDers
            If e.RowIndex < 0 Then Exit Sub
            RowindDRS = e.RowIndex
            If e.ColumnIndex = 1 Then
                ' The check value is toggled by hand. Convert.ToBoolean turns an empty (Nothing)
                ' cell into False, so an empty cell becomes True.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then

                End If
            End If
        End With
        Call SeçimKontrol()
        Call DersSeçimi()
    End Sub
    ''' <summary>
    ''' Counts the checked exams and checked reports. BtnYazdir is enabled only when both counts are
    ''' above zero.
    ''' </summary>
    Sub SeçimKontrol()
        Dim CEvet As Integer = 0
        Dim BEvet As Integer = 0
        With GridDers
            BtnYazdir.Enabled = False
            For x As Integer = 0 To .Rows.Count - 1
                If .Rows(x).Cells(1).Value = True Then
                    CEvet += 1
                End If
            Next
        End With
        With GridRaporlar
            BtnYazdir.Enabled = False
            For b As Integer = 0 To .Rows.Count - 1
                If .Rows(b).Cells(1).Value = True Then
                    BEvet += 1
                End If
            Next
        End With
        If CEvet > 0 And BEvet > 0 Then BtnYazdir.Enabled = True
    End Sub
    ''' <summary>
    ''' Copies the current exam row (RowindDRS) into the shared Sınav* fields, then loads its
    ''' students. RowindDRS must point at an existing row.
    ''' </summary>
    Sub DersSeçimi()
        With GridDers
            SınavSeviyeDers = .Rows(RowindDRS).Cells(2).Value
            SınavTürü = .Rows(RowindDRS).Cells(3).Value
            SınavAdı = .Rows(RowindDRS).Cells(4).Value
            SınavKodu = .Rows(RowindDRS).Cells(5).Value
            SınavTarihi = .Rows(RowindDRS).Cells(6).Value
            SınavGünü = .Rows(RowindDRS).Cells(7).Value
            SınavSaati = .Rows(RowindDRS).Cells(8).Value

        End With
        DersÖgrenciAl(SınavSeviyeDers, SınavTürü, SınavAdı)
    End Sub
    Sub DersÖgrenciAl(ByVal xSeviyeDers As String, ByVal xSınavTürü As String, ByVal xSınavAdi As String)
        Me.Cursor = Cursors.WaitCursor
        Dim dt As New DataTable
        dt.Columns.Add("SIRA", GetType(System.String))
        dt.Columns.Add("SINIF", GetType(System.String))
        dt.Columns.Add("NO", GetType(System.Double))
        dt.Columns.Add("AD SOYAD", GetType(System.String))
        Dim yenino As Integer = 1
        ' Single quotes are doubled so that a name with an apostrophe cannot end the SQL literal.
        ' The level-course is not in the WHERE clause; it is checked record by record below.
        Dim sınavbul As String = "select * from Ögrenciler where sınavtürü='" & Replace(xSınavTürü, "'", "''") & "' and sınavadı='" & Replace(xSınavAdi, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(sınavbul, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While rs.EOF = False
                ' Built in the same "seviye-ders" form as column 2 of GridDers, so it can be
                ' compared directly with the value passed in.
                Dim SınavSeviyeDersOgren As String = rs.Fields("seviye").Value & "-" & rs.Fields("ders").Value
                If SınavSeviyeDersOgren = xSeviyeDers Then
                    Dim i As Integer = dt.Rows.Count + 1
                    Dim dizi() As String = {i.ToString}
                    ' The school number goes into a Double column so the sort is numeric: 9 comes
                    ' before 12, where text would put "12" before "9". An empty or non-numeric
                    ' school number is left empty in the NO column.
                    Dim okulnoSayı As Double
                    Dim okulnoDeğer As Object = DBNull.Value
                    If Double.TryParse(rs.Fields("okulno").Value & "", okulnoSayı) Then okulnoDeğer = okulnoSayı
                    dt.Rows.Add(i, rs.Fields("sınıf").Value & "", okulnoDeğer, rs.Fields("adsoyad").Value & "")
                End If
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
        ' The sort is set on DefaultView. A DataTable bound as DataSource is shown through that
        ' view, so the grid appears ordered by class, then by numeric school number.
        dt.DefaultView.Sort = "SINIF Asc, NO Asc"
        With GridÖgrenciler
            ' Clearing the columns lets the binding create the four columns from dt.
            .Columns.Clear()
            .DataSource = dt
            ' SIRA was filled in load order. Rewriting it in displayed order numbers the sorted
            ' list 1, 2, 3 and so on.
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
        End With
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Runs the same query and filter as DersÖgrenciAl but fills the grid's rows directly. The
    ''' school number is stored as text, and sorting is only by the class column.
    ''' </summary>
    Sub DersÖgrenciAl0(ByVal xSeviyeDers As String, ByVal xSınavTürü As String, ByVal xSınavAdi As String)
        With GridÖgrenciler
            .Rows.Clear()
            Dim sınavbul As String = "select * from Ögrenciler where sınavtürü='" & Replace(xSınavTürü, "'", "''") & "' and sınavadı='" & Replace(xSınavAdi, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(sınavbul, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    Dim SınavSeviyeDersOgren As String = rs.Fields("seviye").Value & "-" & rs.Fields("ders").Value
                    If SınavSeviyeDersOgren = xSeviyeDers Then
                        Dim i As Integer = .Rows.Count + 1
                        Dim dizi() As String = {i.ToString}
                        .Rows.Add(dizi)
                        .Rows(i - 1).Cells(1).Value = rs.Fields("sınıf").Value & ""
                        .Rows(i - 1).Cells(2).Value = rs.Fields("okulno").Value & ""
                        .Rows(i - 1).Cells(3).Value = rs.Fields("adsoyad").Value & ""
                    End If
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' This is a text sort on class alone, so students within one class keep the order in
            ' which the recordset returned them.
            .Sort(.Columns(1), ComponentModel.ListSortDirection.Ascending)
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
        End With
    End Sub
End Class
