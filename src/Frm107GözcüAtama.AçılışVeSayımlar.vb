' Sizes and centres the assignment window, fills the proctor-count lists and the teacher, date and
' course grids, and then counts duties from the ÖgretmenGörevleri table into grid cells. Load must
' run ÖgretmenYükle and TarihYükle before Sayımlar, because the counting loops only fill rows that
' already exist. The first date row then sets the shared exam code, date, day and time. DersYükle,
' DigerSınavAl and SeçimKontrolDers run after that. The session counts in GridTarih column 7 are
' compared with column 6 to colour each date row.
Imports ADODB
Partial Public Class Frm107GözcüAtama
    Inherits System.Windows.Forms.Form

    Private Sub Frm107GözcüAtama_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Icon = AnaFrm.Icon
        Me.Left = 0
        Me.Top = 0
        Dim ekwidth As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim ekHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The form takes nine tenths of the screen and is offset by one twentieth on each side, so
        ' it sits centred. On a 1920x1080 screen that gives a size of 1728x972 at position 96,54.
        Me.Size = New Size(ekwidth - (ekwidth / 10), ekHeight - (ekHeight / 10))
        Me.Location = New Point(ekwidth / 20, ekHeight / 20)
        GroupBox2.Width = 580
        GroupBox5.Height = Me.Height * 2 / 7
        ' GroupBox8 gets half of the form height that is left after GroupBox3, GroupBox6 and
        ' GroupBox9 are taken out.
        GroupBox8.Height = (Me.Height - GroupBox3.Height - GroupBox6.Height - GroupBox9.Height) / 2
        Yıl = Year(Now)
        GörevAdı = "GÖZCÜ"
        ' The maximum proctor count can be chosen from 1 to 30, and the minimum from 1 to 10. Both
        ' start at 1.
        For K = 1 To 30
            ComboMaxGözcü.Items.Add(K)
        Next
        For k = 1 To 10
            ComboMinGözcü.Items.Add(k)
        Next
        ComboMinGözcü.Text = 1
        ComboMaxGözcü.Text = 1
        ÖgretmenYükle()
        TarihYükle()

        Sayımlar()

        CBoxYerlestirDers()
        With GridTarih
            ' When no dates are loaded, nothing is selected and the shared exam fields are left
            ' unchanged.
            If .Rows.Count > 0 Then
                .CurrentCell = .Rows(0).Cells(1)
                .Rows(0).Selected = True
                RowindTRH = 0
                ' Columns 1 to 4 of the date grid hold the exam code, date, day and time. These
                ' values are set before the three calls below run in that order.
                SınavKodu = .Rows(RowindTRH).Cells(1).Value
                SınavTarihi = .Rows(RowindTRH).Cells(2).Value
                SınavGünü = .Rows(RowindTRH).Cells(3).Value
                SınavSaati = .Rows(RowindTRH).Cells(4).Value
                DersYükle()
                DigerSınavAl()
                SeçimKontrolDers()
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lays CBoxDersSeç over the header of GridDers column 1. The column rectangle is relative to
    ''' the grid, so the grid's location is added to it. The +2 offset and the -4 height inset the
    ''' box 2 pixels from the top and bottom of the header.
    ''' </summary>
    Sub CBoxYerlestirDers()
        With GridDers
            Dim sutun As Integer
            Dim konum As New Point
            Dim boyut As New Size
            sutun = 1
            konum = .GetColumnDisplayRectangle(sutun, False).Location
            konum.X += .Location.X
            konum.Y += .Location.Y + 2
            boyut.Height = .Columns(sutun).HeaderCell.Size.Height - 4
            boyut.Width = .Columns(sutun).HeaderCell.Size.Width
            CBoxDersSeç.Location = konum
            CBoxDersSeç.Size = boyut
            CBoxDersSeç.Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Runs the per-teacher count first and then the per-session count, which also recolours the
    ''' date rows.
    ''' </summary>
    Sub Sayımlar()
        ÖgretmenGörevSay2()
        OturumGözcüSay()
    End Sub

    ''' <summary>
    ''' For each teacher row, scans the whole table and matches on code (column 2) and name (column
    ''' 3). It counts every matching record, so two GÖZCÜ records give Val(1)+1 = 2.
    ''' </summary>
    Sub ÖgretmenGörevSay()
        GS = 0 : ÜS = 0 : TP = 0
        With GridÖgretmen
            For S = 0 To .Rows.Count - 1
                .Rows(S).Cells(6).Value = ""
                .Rows(S).Cells(7).Value = ""
                ' Val("") is 0, so column 8 shows 0 while columns 6 and 7 are blank.
                .Rows(S).Cells(8).Value = Val(.Rows(S).Cells(6).Value) + Val(.Rows(S).Cells(7).Value)
            Next
            rs = New ADODB.Recordset
            rs.Open("select * from ÖgretmenGörevleri", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            For S = 0 To .Rows.Count - 1
                GS = 0 : ÜS = 0 : TP = 0
                ' When the table is empty, every row keeps the blank and zero values set by the
                ' clearing loop above.
                If rs.EOF And rs.BOF Then Exit For
                rs.MoveFirst()
                While Not rs.EOF
                    If rs.Fields("kod").Value & "" = .Rows(S).Cells(2).Value And
                        rs.Fields("adsoyad").Value & "" = .Rows(S).Cells(3).Value Then
                        If rs.Fields("görevadı").Value & "" = "KOMİSYON ÜYESİ" Then
                            ÜS = Val(.Rows(S).Cells(6).Value)
                            ÜS = ÜS + 1
                        End If
                        If rs.Fields("görevadı").Value & "" = "GÖZCÜ" Then
                            GS = Val(.Rows(S).Cells(7).Value)
                            GS = GS + 1
                        End If
                    End If
                    .Rows(S).Cells(6).Value = ÜS
                    .Rows(S).Cells(7).Value = GS
                    TP = Val(.Rows(S).Cells(6).Value) + Val(.Rows(S).Cells(7).Value)
                    .Rows(S).Cells(8).Value = TP
                    rs.MoveNext()
                End While
            Next
            rs.Close()
            rs = Nothing
        End With
    End Sub

    Sub ÖgretmenGörevSay2()
        GS = 0 : ÜS = 0 : TP = 0
        With GridÖgretmen
            For S = 0 To .Rows.Count - 1
                .Rows(S).Cells(6).Value = ""
                .Rows(S).Cells(7).Value = ""
                .Rows(S).Cells(8).Value = Val(.Rows(S).Cells(6).Value) + Val(.Rows(S).Cells(7).Value)
            Next
            For S = 0 To .Rows.Count - 1
                GS = 0 : ÜS = 0 : TP = 0
                ' Counts distinct sınavkodu values for this teacher and duty, so repeated records
                ' for the same exam count once. For example, GÖZCÜ records for exams A, A and B
                ' give 2. Apostrophes are doubled so that a name containing a quote stays inside
                ' the SQL literal.
                Dim s1 As String = "SELECT COUNT(*) FROM (SELECT DISTINCT sınavkodu FROM ÖgretmenGörevleri where kod='" & Replace(.Rows(S).Cells(2).Value & "", "'", "''") & "'" &
                " and adsoyad='" & Replace(.Rows(S).Cells(3).Value & "", "'", "''") & "'" &
                " and görevadı='" & "KOMİSYON ÜYESİ" & "')"
                rs0 = New ADODB.Recordset
                rs0.Open(s1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ÜS = Val(rs0.Fields(0).Value)
                rs0.Close()
                rs0 = Nothing
                Dim s2 As String = "SELECT COUNT(*) FROM (SELECT DISTINCT sınavkodu FROM ÖgretmenGörevleri where kod='" & Replace(.Rows(S).Cells(2).Value & "", "'", "''") & "'" &
                " and adsoyad='" & Replace(.Rows(S).Cells(3).Value & "", "'", "''") & "'" &
                " and görevadı='" & "GÖZCÜ" & "')"
                rs0 = New ADODB.Recordset
                rs0.Open(s2, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                GS = Val(rs0.Fields(0).Value)
                rs0.Close()
                rs0 = Nothing
                TP = ÜS + GS
                .Rows(S).Cells(6).Value = ÜS
                .Rows(S).Cells(7).Value = GS
                .Rows(S).Cells(8).Value = TP
            Next
        End With
    End Sub

    ''' <summary>
    ''' For each date row, counts GÖZCÜ records whose date and time match columns 2 and 4. The
    ''' comparison is on the field's text form, so it depends on the grid showing the same format.
    ''' </summary>
    Sub OturumGözcüSay()
        DrsGS = 0
        GörevAdı = "GÖZCÜ"
        With GridTarih
            For S = 0 To .Rows.Count - 1
                .Rows(S).Cells(7).Value = ""
            Next
            rs = New ADODB.Recordset
            rs.Open("select * from ÖgretmenGörevleri", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            For S = 0 To .Rows.Count - 1
                DrsGS = 0
                If rs.EOF And rs.BOF Then Exit For
                rs.MoveFirst()
                While Not rs.EOF
                    If rs.Fields("sınavtarihi").Value & "" = .Rows(S).Cells(2).Value And
                        rs.Fields("sınavsaati").Value & "" = .Rows(S).Cells(4).Value And
                        rs.Fields("görevadı").Value & "" = GörevAdı Then
                        DrsGS = (Val(.Rows(S).Cells(7).Value & ""))
                        DrsGS = DrsGS + 1
                    End If
                    .Rows(S).Cells(7).Value = DrsGS
                    rs.MoveNext()
                End While

            Next
            rs.Close()
            rs = Nothing
        End With
        'tarihlerde gözcü sayı ve atama sayısı eşitse renklendiriyor
        TarihRenklendir()
    End Sub

    ''' <summary>
    ''' TarihRenkBeyaz whites out the rows below their target, and then the rows at or above it turn
    ''' green. Because the two tests are complementary, every row gets one of the two colours. A row
    ''' with a blank column 6 and a count of 0 turns green, since 0 &gt;= 0.
    ''' </summary>
    Sub TarihRenklendir()
        TarihRenkBeyaz()
        With GridTarih
            For S = 0 To .Rows.Count - 1
                If Val(.Rows(S).Cells(7).Value) >= Val(.Rows(S).Cells(6).Value) Then
                    .Rows(S).DefaultCellStyle.BackColor = Color.LightGreen
                End If
            Next
        End With
    End Sub

    Sub TarihRenkBeyaz()
        With GridTarih
            For S = 0 To .Rows.Count - 1
                If Val(.Rows(S).Cells(7).Value) < Val(.Rows(S).Cells(6).Value) Then
                    .Rows(S).DefaultCellStyle.BackColor = Color.White
                End If
            Next
        End With
    End Sub

End Class
