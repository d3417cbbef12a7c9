''' <summary>
''' Lets the user assign lessons to teachers in two roles, "KOMİSYON ÜYESİ" and "GÖZCÜ", and stores
''' each assignment as a row of the otoders table. On load it fills a teacher grid from Ögretmenler
''' with each teacher's count per role, fills two lesson grids with the distinct lessons found in
''' Ögrenciler, and shows the current teacher's existing assignments in a fourth grid. Saving walks
''' every checked teacher through the committee and gözcü writers, which share one recordset over
''' otoders and a duplicate check against it, and then recounts the teacher through a second
''' recordset. The current teacher, lesson and role pass between methods in form fields rather than
''' parameters, so the order in which those fields are set matters. Button enablement is recomputed
''' after every checkbox change.
''' </summary>
Public Class Frm103DersAtama
    ''' <summary>
    ''' Holds the last SQL text built for a filtered select or delete; each use overwrites it.
    ''' </summary>
    Private Sql As String = ""

    ''' <summary>
    ''' Code and name of the teacher being saved, counted or deleted. AtananDersSay,
    ''' ÖgretmenDersKontrol and the DersKaydet writers read these fields instead of taking
    ''' parameters, so callers must set both first.
    ''' </summary>
    Private ÖgretmenKod As String
    Private ÖgretmenAd As String
    ''' <summary>
    ''' Role and lesson of the row currently being written or deleted.
    ''' </summary>
    Private GörevAdı As String
    Private DersAdı As String
    Dim DersKontrol As Boolean

    ''' <summary>
    ''' Results of AtananDersSay: the committee and gözcü assignment counts of the teacher in
    ''' ÖgretmenKod and ÖgretmenAd.
    ''' </summary>
    Dim KomSay As Integer
    Dim GözSay As Integer
    ''' <summary>
    ''' Name of the teacher whose assignments GridTanımlanan shows; it is set by AtananDersYükle.
    ''' </summary>
    Dim ÖgrtAd As String

    Private lvwColumnSorter As ListViewColumnSorter = New ListViewColumnSorter()

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
    Private Sub Frm103DersAtama_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Any error in the load steps below jumps to HATALAR, which passes the error number and
        ' text to RealHata; on that path the cursor reset further down is skipped.
        On Error GoTo HATALAR
        Me.Icon = AnaFrm.Icon
        Me.Cursor = Cursors.WaitCursor

        Dim GenişlikEkran As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Dim YukseklikEkran As Integer = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height

        ' Width becomes 3/4 and height 7/8 of the primary screen; for example, 1920x1080 gives
        ' 1440x945.
        Me.Size = New Size(GenişlikEkran - (GenişlikEkran / 4), YukseklikEkran - (YukseklikEkran / 8))
        ' The left and top offsets of W/8 and H/16 split the leftover 1/4 width and 1/8 height
        ' evenly, centring the form; 1080/16 = 67.5 is rounded when converted to Integer.
        Me.Location = New Point(GenişlikEkran / 8, YukseklikEkran / 16)

        ' The tab control takes 2/5 of the form width, e.g. 576 of 1440.
        TabControl1.Width = Me.Size.Width * 2 / 5

        ' GroupBox3 gets half of the form height that remains after GroupBox1.
        GroupBox3.Height = (Me.Height - GroupBox1.Height) / 2

        ' Both buttons start disabled; the SeçimKontrol methods enable them once something is
        ' checked.
        BtnDersSil.Enabled = False
        BtnKaydet.Enabled = False

        ÖgretmenYükle()
        ' Each lesson grid runs its own query and gets its own rows and checkboxes.
        DersYükle(GridKom)
        DersYükle(GridGöz)

        ' Initial placement of the header checkbox; the CellPainting handlers place it again on
        ' every paint.
        CBoxYerlestirÖgrt()

        ' Making the first row's code cell current gives AtananDersYükle, which reads
        ' CurrentCell.RowIndex, a teacher to show; that row is the first in the sorted code order.
        If GridÖgretmenler.Rows.Count > 1 Then
            GridÖgretmenler.CurrentCell = GridÖgretmenler.Rows(0).Cells(2)
            AtananDersYükle()
        End If

        Me.Cursor = Cursors.Default
        Exit Sub

HATALAR:
        Call RealHata(Err.Number, Err.Description)
    End Sub
    ''' <summary>
    ''' Lays the select-all checkbox over the header of column 1. The column rectangle is relative
    ''' to the grid, so adding the grid's Location moves it into the coordinates of the grid's
    ''' container. The width follows the header cell, so column resizing is picked up on the next
    ''' paint.
    ''' </summary>
    Public Sub CBoxYerlestirÖgrt()
        With GridÖgretmenler
            Dim ColNo As Integer
            Dim pos As New Point(0, 0)
            Dim siz As New Size(0, 0)

            ColNo = 1
            pos = .GetColumnDisplayRectangle(ColNo, False).Location
            pos.X += .Location.X
            pos.Y += .Location.Y + 2
            ' The box shifts 2 pixels down and is 4 pixels shorter, leaving a 2-pixel margin above
            ' and below; a 24-pixel header gives a 20-pixel box.
            siz.Height = .Columns(ColNo).HeaderCell.Size.Height - 4
            siz.Width = .Columns(ColNo).HeaderCell.Size.Width

            CHögretmensec.Location = pos
            CHögretmensec.Size = siz
            CHögretmensec.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Same placement as for the teacher grid, here putting CHkomisyonSec over column 1 of GridKom.
    ''' </summary>
    Public Sub CBoxYerlestirKom()
        With GridKom
            Dim ColNo As Integer
            Dim pos As New Point(0, 0)
            Dim siz As New Size(0, 0)

            ColNo = 1
            pos = .GetColumnDisplayRectangle(ColNo, False).Location
            pos.X += .Location.X
            pos.Y += .Location.Y + 2
            siz.Height = .Columns(ColNo).HeaderCell.Size.Height - 4
            siz.Width = .Columns(ColNo).HeaderCell.Size.Width

            CHkomisyonSec.Location = pos
            CHkomisyonSec.Size = siz
            CHkomisyonSec.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Same placement, putting CHgözcüsec over column 1 of GridGöz.
    ''' </summary>
    Public Sub CBoxYerlestirGöz()
        With GridGöz
            Dim ColNo As Integer
            Dim pos As New Point(0, 0)
            Dim siz As New Size(0, 0)

            ColNo = 1
            pos = .GetColumnDisplayRectangle(ColNo, False).Location
            pos.X += .Location.X
            pos.Y += .Location.Y + 2
            siz.Height = .Columns(ColNo).HeaderCell.Size.Height - 4
            siz.Width = .Columns(ColNo).HeaderCell.Size.Width

            CHgözcüsec.Location = pos
            CHgözcüsec.Size = siz
            CHgözcüsec.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Same placement, putting CHsecAananDers over column 1 of GridTanımlanan.
    ''' </summary>
    Public Sub CBoxYerlestirAtanan()
        With GridTanımlanan
            Dim ColNo As Integer
            Dim pos As New Point(0, 0)
            Dim siz As New Size(0, 0)

            ColNo = 1
            pos = .GetColumnDisplayRectangle(ColNo, False).Location
            pos.X += .Location.X
            pos.Y += .Location.Y + 2
            siz.Height = .Columns(ColNo).HeaderCell.Size.Height - 4
            siz.Width = .Columns(ColNo).HeaderCell.Size.Width

            CHsecAananDers.Location = pos
            CHsecAananDers.Size = siz
            CHsecAananDers.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds GridTanımlanan from the otoders rows whose adsoyad equals the name on the current
    ''' teacher row. Rows are matched by name only, not by code, and the name is kept in ÖgrtAd for
    ''' the message shown by DersSil.
    ''' </summary>
    Public Sub AtananDersYükle()
        ÖgrtAd = GridÖgretmenler.Rows(GridÖgretmenler.CurrentCell.RowIndex).Cells(3).Value
        With GridTanımlanan
            .Rows.Clear()
            rs = New ADODB.Recordset
            ' Single quotes in the name are doubled, so a name containing an apostrophe stays
            ' inside the SQL string literal.
            Sql = "select * from otoders where adsoyad='" + Replace(ÖgrtAd, "'", "''") + "'"
            rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Dim strSr As Integer
            ' An empty result leaves the grid cleared; MoveFirst is called only when at least one
            ' row exists.
            If rs.EOF = True And rs.BOF = True Then
            Else
                rs.MoveFirst()
                Do Until rs.EOF
                    ' Each new row is appended at index Rows.Count, so strSr - 1 is its index. The
                    ' number goes in column 0 and the lesson and role in columns 2 and 3, while &
                    ' "" turns a database null into an empty string.
                    strSr = .Rows.Count + 1
                    Dim str(0) As String
                    str(0) = strSr.ToString
                    .Rows.Add(str)
                    .Rows(strSr - 1).Cells(2).Value = rs.Fields("dersadı").Value & ""
                    .Rows(strSr - 1).Cells(3).Value = rs.Fields("görev").Value & ""

                    rs.MoveNext()
                Loop
            End If

            rs.Close()
            rs = Nothing

            ' Sorting by lesson reorders the rows, so the numbers written while loading are
            ' rewritten below; for example, Matematik(1) and Fizik(2) become Fizik(1) and
            ' Matematik(2).
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)

            For kx = 0 To .Rows.Count - 1
                .Rows(kx).Cells(0).Value = kx + 1
            Next kx
        End With
    End Sub

    ''' <summary>
    ''' After saving, the grid shows the assignments of the last checked teacher, because DersKaydet
    ''' moves the current cell to it. The buttons then end up disabled, because all selections were
    ''' cleared.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        DersKaydet()
        AtananDersYükle()
        SeçimKontrolÖgretmenKomisyonGözcü()
    End Sub
    ''' <summary>
    ''' Opens one recordset over the whole otoders table and keeps it in rs while both role writers
    ''' and their duplicate check run against it for every checked teacher. It has to stay open
    ''' until the teacher loop ends.
    ''' </summary>
    Public Sub DersKaydet()

        Dim Cevap As DialogResult
        Dim Mesaj As AutoMessage
        Me.Cursor = Cursors.WaitCursor

        With GridÖgretmenler
            rs = New ADODB.Recordset
            rs.Open("select * from otoders", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            For sn = 0 To .Rows.Count - 1
                ' Only teachers with column 1 checked get assignments; their code and name go into
                ' the fields that the writers and AtananDersSay read.
                If .Rows(sn).Cells(1).Value = True Then
                    ÖgretmenKod = .Rows(sn).Cells(2).Value
                    ÖgretmenAd = .Rows(sn).Cells(3).Value
                    ' Moving the current cell to each teacher being saved leaves the last checked
                    ' teacher current after the loop.
                    .CurrentCell = .Rows(sn).Cells(2)

                    DersKaydetKomisyon()
                    DersKaydetGözcü()
                    ' AtananDersSay counts through its own recordset rs0, so counting does not
                    ' move rs.
                    AtananDersSay()

                    .Rows(sn).Cells(6).Value = KomSay.ToString
                    .Rows(sn).Cells(7).Value = GözSay.ToString

                    ' DoEvents lets the grid repaint the new counts between teachers during a long
                    ' save.
                    System.Windows.Forms.Application.DoEvents()
                End If
            Next sn

            rs.Close()
            rs = Nothing

        End With

        ' Unchecking the header boxes raises their CheckedChanged handlers only if they were
        ' checked; SecimTemizle then clears every row box either way.
        CHgözcüsec.Checked = False
        CHkomisyonSec.Checked = False
        CHögretmensec.Checked = False
        SecimTemizle(GridÖgretmenler)
        SecimTemizle(GridKom)
        SecimTemizle(GridGöz)

        Mesaj = New AutoMessage("BİLGİ", "Dersler seçili öğretmenlere Tanımlandı.", 0, 1)
        Cevap = Mesaj.ShowDialog

        Me.Cursor = Cursors.Default
    End Sub
    Public Sub SecimTemizle(ByVal GridAdi As DataGridView)

        ''' GRİDİN BİRİNCİ SÜTUNUNDAKİ SEÇ KUTUSUNUN SEÇİMİ TEMİZLER

        With GridAdi
            For kx = 0 To .Rows.Count - 1
                .Rows(kx).Cells(1).Value = False
            Next kx
        End With

    End Sub

    'Kod = Öğretmen Kodu
    'Ad = Öğretmen Adı
    'DersAdı = Atana Ders Adı
    'Görev = Kendisine Ters Görevi Tipi
    Public Sub DersKaydetKomisyon()
        ' For each lesson checked in GridKom, writes a committee row for the current teacher
        ' unless ÖgretmenDersKontrol reports one already present. The row is appended to rs, the
        ' recordset DersKaydet opened, so this method runs only inside that loop.
        GörevAdı = "KOMİSYON ÜYESİ"
        With GridKom
            For ky = 0 To .Rows.Count - 1
                If .Rows(ky).Cells(1).Value = True Then
                    DersAdı = .Rows(ky).Cells(2).Value
                    If ÖgretmenDersKontrol(DersAdı, GörevAdı) = False Then

                        rs.AddNew()
                        ' The column names kod, adsoyad, dersadı and görev are the same ones that
                        ' AtananDersSay and AtananDersYükle read back.
                        rs.Fields("kod").Value = ÖgretmenKod
                        rs.Fields("adsoyad").Value = ÖgretmenAd
                        rs.Fields("dersadı").Value = DersAdı
                        rs.Fields("görev").Value = GörevAdı
                        rs.Update()
                    End If
                    ' With CBox checked, a committee lesson also gets a GÖZCÜ row, guarded by its
                    ' own role-specific check, so one lesson can hold both roles for the teacher.
                    If CBox.Checked = True Then
                        If ÖgretmenDersKontrol(DersAdı, "GÖZCÜ") = False Then
                            rs.AddNew()
                            rs.Fields("kod").Value = ÖgretmenKod
                            rs.Fields("adsoyad").Value = ÖgretmenAd
                            rs.Fields("dersadı").Value = DersAdı
                            rs.Fields("görev").Value = "GÖZCÜ"
                            rs.Update()
                        End If

                    End If
                End If
            Next ky
        End With
    End Sub
    Public Sub DersKaydetGözcü()
        ' Same write as the committee loop, using the lessons checked in GridGöz and the GÖZCÜ
        ' role. With CBox unchecked, the check ignores the role, so a lesson the teacher already
        ' has as committee member is skipped here.
        GörevAdı = "GÖZCÜ"
        With GridGöz
            For ky = 0 To .Rows.Count - 1
                If .Rows(ky).Cells(1).Value = True Then
                    DersAdı = .Rows(ky).Cells(2).Value
                    If ÖgretmenDersKontrol(DersAdı, GörevAdı) = False Then

                        rs.AddNew()
                        rs.Fields("kod").Value = ÖgretmenKod
                        rs.Fields("adsoyad").Value = ÖgretmenAd
                        rs.Fields("dersadı").Value = DersAdı
                        rs.Fields("görev").Value = GörevAdı
                        rs.Update()
                    End If

                End If
            Next ky
        End With
    End Sub

    ''' <summary>
    ''' Scans rs from its first row for a row with the current teacher's name and the given lesson.
    ''' With CBox unchecked, any role counts and the result turns True at the first such row. With
    ''' CBox checked, only a match that also has xGörev as its role returns True, and the scan stops
    ''' there. Example: with a stored row (Fizik, KOMİSYON ÜYESİ), asking for Fizik/GÖZCÜ gives
    ''' False when CBox is checked and True when it is unchecked.
    ''' </summary>
    Public Function ÖgretmenDersKontrol(ByVal xDersAdi As String, ByVal xGörev As String) As Boolean
        ÖgretmenDersKontrol = False
        ' An empty table returns False, so the first assignment is written.
        If rs.EOF = True And rs.BOF = True Then
        Else
            rs.MoveFirst()
            Do Until rs.EOF
                If rs.Fields("adsoyad").Value = ÖgretmenAd And
                        rs.Fields("dersadı").Value = xDersAdi Then

                    ÖgretmenDersKontrol = True

                    ' A name-and-lesson match is reset to False unless its role also matches, so
                    ' only an exact role match can end the function with True.
                    If CBox.Checked = True Then
                        ÖgretmenDersKontrol = False
                        If rs.Fields("görev").Value = xGörev Then
                            ÖgretmenDersKontrol = True
                            Exit Function
                        End If
                    End If
                End If
                ' After the loop, rs is positioned at EOF; the writers append with AddNew from
                ' there.
                rs.MoveNext()
            Loop
        End If
    End Function

    ''' <summary>
    ''' Refills GridÖgretmenler from Ögretmenler with every box unchecked and each teacher's
    ''' committee and gözcü counts in columns 6 and 7, then sorts by code and renumbers column 0.
    ''' </summary>
    Public Sub ÖgretmenYükle()
        With GridÖgretmenler
            .Rows.Clear()
            rs = New ADODB.Recordset
            rs.Open("select * from Ögretmenler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Dim strSr As Integer
            If rs.EOF = True And rs.BOF = True Then
            Else
                rs.MoveFirst()
                Do Until rs.EOF

                    strSr = .Rows.Count + 1
                    Dim str(0) As String
                    str(0) = strSr.ToString
                    .Rows.Add(str)
                    .Rows(strSr - 1).Cells(1).Value = False
                    .Rows(strSr - 1).Cells(2).Value = rs.Fields("kod").Value & ""
                    .Rows(strSr - 1).Cells(3).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(strSr - 1).Cells(4).Value = rs.Fields("branş").Value & ""
                    .Rows(strSr - 1).Cells(5).Value = rs.Fields("görev").Value & ""

                    ÖgretmenKod = rs.Fields("kod").Value & ""
                    ÖgretmenAd = rs.Fields("adsoyad").Value & ""
                    ' Counting runs inside the loop over rs, which is why AtananDersSay uses rs0.
                    ' It reads the code and name just assigned, and those fields keep the last
                    ' loaded teacher afterwards.
                    AtananDersSay()
                    .Rows(strSr - 1).Cells(6).Value = KomSay.ToString
                    .Rows(strSr - 1).Cells(7).Value = GözSay.ToString

                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

            ' Sorting by code reorders the rows, so the numbers in column 0 are rewritten below.
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)


            For kx = 0 To .Rows.Count - 1
                .Rows(kx).Cells(0).Value = kx + 1
            Next kx
        End With
    End Sub
    ''' <summary>
    ''' Counts the otoders rows whose kod and adsoyad both equal ÖgretmenKod and ÖgretmenAd, adding
    ''' KOMİSYON ÜYESİ rows to KomSay and GÖZCÜ rows to GözSay. Rows with any other role are not
    ''' counted. Example: rows KOMİSYON ÜYESİ, GÖZCÜ, GÖZCÜ give KomSay 1 and GözSay 2. Each call
    ''' reads the whole table.
    ''' </summary>
    Public Sub AtananDersSay()
        ' Both counts reset first, so an empty table or a teacher with no rows yields 0 and 0.
        KomSay = 0
        GözSay = 0
        rs0 = New ADODB.Recordset
        rs0.Open("select * from otoders", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF = True And rs0.BOF = True Then
        Else
            rs0.MoveFirst()
            Do Until rs0.EOF
                If (rs0.Fields("kod").Value & "") = ÖgretmenKod And (rs0.Fields("adsoyad").Value & "") = ÖgretmenAd Then

                    If (rs0.Fields("görev").Value & "") = "KOMİSYON ÜYESİ" Then
                        KomSay = KomSay + 1
                    ElseIf (rs0.Fields("görev").Value & "") = "GÖZCÜ" Then
                        GözSay = GözSay + 1
                    End If
                End If
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
    End Sub

    ''' <summary>
    ''' Fills the given lesson grid with each distinct ders value from Ögrenciler. For every record,
    ''' it searches column 2 of the rows added so far and jumps to sonraki when the lesson is
    ''' already listed. Example: the records Fizik, Matematik, Fizik yield two rows. A null ders
    ''' becomes an empty string and is listed once, like any other value.
    ''' </summary>
    Public Sub DersYükle(ByVal GridAdi As DataGridView)

        With GridAdi
            .Rows.Clear()

            rs = New ADODB.Recordset
            rs.Open("select * from Ögrenciler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Dim strSr As Integer
            Dim sira As Integer
            If rs.EOF = True And rs.BOF = True Then
            Else
                rs.MoveFirst()
                Do Until rs.EOF
                    For sira = 0 To .Rows.Count - 1
                        If .Rows(sira).Cells(2).Value = rs.Fields("ders").Value & "" Then
                            GoTo sonraki
                        End If
                    Next sira

                    'Yoksa Eğer Dersi ekleyin

                    strSr = .Rows.Count + 1
                    Dim str(0) As String
                    str(0) = strSr.ToString
                    .Rows.Add(str)
                    ' The box starts False, so the selection counters see the row as unchecked.
                    .Rows(strSr - 1).Cells(1).Value = False
                    .Rows(strSr - 1).Cells(2).Value = rs.Fields("ders").Value & ""

' A lesson that is already listed lands here and only advances the cursor.
sonraki:
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing


            '' DERS LİSTESİ ALFABETİK SIRAYA GÖRE DÜZELTİLİR

            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)

            '' DERS LİSTESİNE YENİ SIRA NO VERİLİR
            For kx = 0 To .Rows.Count - 1
                .Rows(kx).Cells(0).Value = kx + 1
            Next kx

        End With

    End Sub

    Private Sub LVkom_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub
    Private Sub LVgöz_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Checks or unchecks every teacher row to match the header box, then recomputes the buttons
    ''' from the new selection.
    ''' </summary>
    Private Sub CHögretmensec_CheckedChanged(sender As Object, e As EventArgs) Handles CHögretmensec.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        Dim sn As Integer
        sn = 0
        With GridÖgretmenler
            If CHögretmensec.Checked = True Then
                For ky = 0 To .Rows.Count - 1
                    .Rows(ky).Cells(1).Value = True
                    sn = sn + 1
                Next ky
            Else
                For ky = 0 To .Rows.Count - 1
                    .Rows(ky).Cells(1).Value = False
                Next ky
            End If
        End With

        SeçimKontrolÖgretmenKomisyonGözcü()

        Me.Cursor = Cursors.Default
    End Sub


    ''' <summary>
    ''' After confirmation, deletes every otoders row that matches both the code and the name of
    ''' each checked teacher. It then reloads the teacher grid, which resets those counts to zero
    ''' and clears all boxes.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        If MsgBox("Seçili Öğretmenlere tanımlanmış tüm dersler silinecek. EMİN MİSİNİZ?", vbYesNo + vbQuestion, "SİME İŞLEMİNİ ONAYLA") = vbYes Then


            Dim Cevap As DialogResult
            Dim Mesaj As AutoMessage

            Me.Cursor = Cursors.WaitCursor

            With GridÖgretmenler
                For kx = 0 To .Rows.Count - 1
                    If .Rows(kx).Cells(1).Value = True Then

                        ÖgretmenKod = .Rows(kx).Cells(2).Value
                        ÖgretmenAd = .Rows(kx).Cells(3).Value
                        ' Quotes in the code and the name are doubled before they are embedded in
                        ' the SQL.
                        Sql = "delete from otoders where kod='" + Replace(ÖgretmenKod, "'", "''") + "' and adsoyad='" + Replace(ÖgretmenAd, "'", "''") + "'"

                        rs = New ADODB.Recordset
                        ' Opening a recordset on a delete statement runs it on conn; no rows come
                        ' back.
                        rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    End If
                Next kx
            End With

            ÖgretmenYükle()
            ' The header boxes are reset to match the unchecked rows that ÖgretmenYükle leaves.
            CHögretmensec.Checked = False
            CHkomisyonSec.Checked = False
            CHgözcüsec.Checked = False

            Me.Cursor = Cursors.Default

            Mesaj = New AutoMessage("BİLGİ", "Tüm ders atamaları silindi.", 1, 1)
            Cevap = Mesaj.ShowDialog
        End If

    End Sub

    ''' <summary>
    ''' Deletion targets the teacher on the current row of GridÖgretmenler, whose name is stored in
    ''' ÖgretmenAd for DersSil.
    ''' </summary>
    Private Sub BtnDersSil_Click(sender As Object, e As EventArgs) Handles BtnDersSil.Click
        ÖgretmenAd = GridÖgretmenler.Rows(GridÖgretmenler.CurrentCell.RowIndex).Cells(3).Value
        If MsgBox(ÖgretmenAd & " ' a Tanımlanan seçili dersler silinecek. Emin misiniz?", vbYesNo + vbQuestion, "SİLME İŞLEMİNİ ONAYLA") = vbYes Then
            DersSil()
        End If
    End Sub

    ''' <summary>
    ''' For the teacher in ÖgretmenAd, deletes each assignment checked in GridTanımlanan, then
    ''' reloads that grid and the teacher's counts.
    ''' </summary>
    Public Sub DersSil()
        Dim Cevap As DialogResult
        Dim Mesaj As AutoMessage

        Me.Cursor = Cursors.WaitCursor

        rs = New ADODB.Recordset
        ' This read of the whole table only decides whether there is anything to delete; an empty
        ' otoders table skips the loop.
        rs.Open("select * from otoders", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF = True And rs.BOF = True Then
        Else
            With GridTanımlanan
                For kx = 0 To .Rows.Count - 1
                    If .Rows(kx).Cells(1).Value = True Then

                        DersAdı = .Rows(kx).Cells(2).Value
                        GörevAdı = .Rows(kx).Cells(3).Value
                        ' Each delete matches name, lesson and role exactly, so rows for the same
                        ' lesson in another role remain.
                        Sql = "delete from otoders where adsoyad='" + Replace(ÖgretmenAd, "'", "''") + "' and dersadı='" + Replace(DersAdı, "'", "''") + "' and görev='" + Replace(GörevAdı, "'", "''") + "'"

                        rs = New ADODB.Recordset
                        rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    End If
                Next kx
            End With

        End If

        AtananDersYükle()

        ' Counts are recomputed from ÖgretmenKod and ÖgretmenAd and written into columns 6 and 7
        ' of the current teacher row.
        AtananDersSay()

        ' Unchecking the header box runs its handler, if it was checked, which refreshes the state
        ' of the delete button.
        CHsecAananDers.Checked = False

        GridÖgretmenler.Rows(GridÖgretmenler.CurrentCell.RowIndex).Cells(6).Value = KomSay.ToString
        GridÖgretmenler.Rows(GridÖgretmenler.CurrentCell.RowIndex).Cells(7).Value = GözSay.ToString

        ' ÖgrtAd was just set by AtananDersYükle from the current teacher row.
        Mesaj = New AutoMessage("BİLGİ", ÖgrtAd & "' a Tanımlanan seçili dersler silindi.", 1, 1)
        Cevap = Mesaj.ShowDialog

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub GridÖgretmenler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgretmenler.CellContentClick

    End Sub
    ''' <summary>
    ''' Checks or unchecks every committee lesson to match the header box, then recomputes the save
    ''' and delete buttons.
    ''' </summary>
    Private Sub CHkomisyonSec_CheckedChanged(sender As Object, e As EventArgs) Handles CHkomisyonSec.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        Dim sn As Integer
        sn = 0
        With GridKom
            If CHkomisyonSec.Checked = True Then
                For ky = 0 To .Rows.Count - 1
                    .Rows(ky).Cells(1).Value = True
                    sn = sn + 1
                Next ky
            Else
                For ky = 0 To .Rows.Count - 1
                    .Rows(ky).Cells(1).Value = False
                Next ky
            End If
        End With

        SeçimKontrolÖgretmenKomisyonGözcü()

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same for the gözcü lessons in GridGöz.
    ''' </summary>
    Private Sub CHgözcüsec_CheckedChanged_1(sender As Object, e As EventArgs) Handles CHgözcüsec.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        Dim sn As Integer
        sn = 0
        With GridGöz
            If CHgözcüsec.Checked = True Then
                For ky = 0 To .Rows.Count - 1
                    .Rows(ky).Cells(1).Value = True
                    sn = sn + 1
                Next ky
            Else
                For ky = 0 To .Rows.Count - 1
                    .Rows(ky).Cells(1).Value = False
                Next ky
            End If
        End With

        SeçimKontrolÖgretmenKomisyonGözcü()

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Same for the assigned lessons, but only the state of the delete-lesson button is recomputed.
    ''' </summary>
    Private Sub CHsecAananDers_CheckedChanged(sender As Object, e As EventArgs) Handles CHsecAananDers.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        Dim sn As Integer
        sn = 0
        With GridTanımlanan
            If CHsecAananDers.Checked = True Then
                For ky = 0 To .Rows.Count - 1
                    .Rows(ky).Cells(1).Value = True
                    sn = sn + 1
                Next ky
            Else
                For ky = 0 To .Rows.Count - 1
                    .Rows(ky).Cells(1).Value = False
                Next ky
            End If
        End With
        SeçimKontrolAtanan()

        Me.Cursor = Cursors.Default
    End Sub
    Private Sub GridTanımlanan_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTanımlanan.CellContentClick

    End Sub

    ''' <summary>
    ''' Any click stores the current row's teacher. A click in column 1 below the header also flips
    ''' that row's box in code. Afterwards the assigned-lesson grid is reloaded for the current row
    ''' and the buttons are recomputed.
    ''' </summary>
    Private Sub GridÖgretmenler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgretmenler.CellClick
        With GridÖgretmenler
            ÖgretmenKod = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            ÖgretmenAd = .Rows(.CurrentCell.RowIndex).Cells(3).Value
            ' RowIndex >= 0 excludes the header row, whose index is -1, so header clicks do not
            ' toggle a box.
            If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                ' Convert.ToBoolean treats an empty value as False, so the first click on such a
                ' cell sets it to True.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If
            End If
        End With

        AtananDersYükle()
        SeçimKontrolÖgretmenKomisyonGözcü()
    End Sub

    ''' <summary>
    ''' Counts checked teachers, committee lessons and gözcü lessons. Delete needs at least one
    ''' teacher, and save needs a teacher plus a lesson in either list. Example: 2 teachers, 0
    ''' committee and 3 gözcü lessons enable both buttons, while 0 teachers disables both whatever
    ''' lessons are checked.
    ''' </summary>
    Public Sub SeçimKontrolÖgretmenKomisyonGözcü()
        ' Both buttons start disabled, so each call decides from the current boxes alone.
        BtnKaydet.Enabled = False
        BtnSil.Enabled = False

        Dim kmd As Integer
        Dim gönd As Integer
        Dim ytd As Integer

        kmd = 0 : gönd = 0 : ytd = 0

        With GridÖgretmenler
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    kmd = kmd + 1
                End If
            Next i
            ' The label reports only the teacher count.
            LBLsecögrt.Text = "Seçili Öğretmen: " & kmd
        End With

        With GridKom
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    gönd = gönd + 1
                End If
            Next i
        End With

        With GridGöz
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    ytd = ytd + 1
                End If
            Next i
        End With

        If kmd > 0 Then
            BtnSil.Enabled = True
            If gönd > 0 Or ytd > 0 Then
                BtnKaydet.Enabled = True
            End If
        End If

    End Sub
    Private Sub GridKom_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridKom.CellContentClick

    End Sub
    Private Sub GridGöz_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridGöz.CellContentClick

    End Sub
    ''' <summary>
    ''' The delete-lesson button is enabled only while at least one assigned row is checked; the
    ''' label shows how many are.
    ''' </summary>
    Public Sub SeçimKontrolAtanan()
        BtnDersSil.Enabled = False
        With GridTanımlanan
            Dim ad As Integer
            ad = 0
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    ad = ad + 1
                End If
            Next i
            LBLsecAtananDers.Text = "Seçili Ders: " & ad
            If ad > 0 Then
                BtnDersSil.Enabled = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same toggle as in the teacher grid; it only affects the selection of assigned lessons.
    ''' </summary>
    Private Sub GridTanımlanan_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTanımlanan.CellClick
        With GridTanımlanan
            If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If
            End If
        End With

        SeçimKontrolAtanan()
    End Sub
    ''' <summary>
    ''' Same toggle for a committee lesson; saving depends on it, so both buttons are recomputed.
    ''' </summary>
    Private Sub GridKom_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridKom.CellClick
        With GridKom
            If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If
            End If
        End With
        SeçimKontrolÖgretmenKomisyonGözcü()
    End Sub
    ''' <summary>
    ''' Same toggle for a gözcü lesson, followed by the same button update.
    ''' </summary>
    Private Sub GridGöz_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridGöz.CellClick

        With GridGöz
            If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If
            End If
        End With
        SeçimKontrolÖgretmenKomisyonGözcü()

    End Sub
    ''' <summary>
    ''' Repositions the header box on every cell paint, so it follows horizontal scrolling and
    ''' column width changes.
    ''' </summary>
    Private Sub GridÖgretmenler_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridÖgretmenler.CellPainting
        CBoxYerlestirÖgrt()
    End Sub
    ''' <summary>
    ''' In full-row selection mode, a column header's selection back colour is set to the normal
    ''' header back colour, so the header does not show as highlighted.
    ''' </summary>
    Private Sub GridÖgretmenler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgretmenler.ColumnStateChanged
        Dim dgv As DataGridView = sender
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Keeps CHkomisyonSec over GridKom's header while the grid repaints.
    ''' </summary>
    Private Sub GridKom_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridKom.CellPainting
        CBoxYerlestirKom()
    End Sub
    ''' <summary>
    ''' Same header colouring as for GridÖgretmenler.
    ''' </summary>
    Private Sub GridKom_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridKom.ColumnStateChanged
        Dim dgv As DataGridView = sender
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Keeps CHgözcüsec over GridGöz's header while the grid repaints.
    ''' </summary>
    Private Sub GridGöz_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridGöz.CellPainting
        CBoxYerlestirGöz()
    End Sub
    Private Sub GridGöz_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridGöz.ColumnStateChanged
        Dim dgv As DataGridView = sender
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Keeps CHsecAananDers over GridTanımlanan's header while the grid repaints.
    ''' </summary>
    Private Sub GridTanımlanan_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridTanımlanan.CellPainting
        CBoxYerlestirAtanan()
    End Sub
    Private Sub GridTanımlanan_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridTanımlanan.ColumnStateChanged
        Dim dgv As DataGridView = sender
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

End Class
