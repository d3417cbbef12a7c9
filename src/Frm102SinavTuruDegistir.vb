' Lists each distinct combination of seviye, ders and sınavtürü found in Ögrenciler as a grid row
' with a tick box, and lets the user act on the ticked rows. The user can change their exam type
' in three tables, copy their student rows under another type, or delete their student rows. Load
' sizes the form, fills ListSinavTurleri, builds the grid through SınavYükle and places the header
' checkbox CBoxSecim. Every action reads cells 1 to 4 of the ticked rows into the form fields and
' builds SQL by concatenation, with SqlMetin doubling quotes, then calls SınavYükle to rebuild the
' grid. SecimKontrol enables the three action buttons only while at least one row is ticked.
Imports System.ComponentModel
Imports ADODB

Public Class Frm102SinavTuruDegistir
    ''' <summary>
    ''' These fields are refilled for each ticked row inside the button loops before being passed
    ''' on, so afterwards they hold the last processed row's values.
    ''' </summary>
    Dim Seviye, DersAdı, SınavTürü, SeçSınavTürü As String
    Dim Sıralama As Boolean
    Dim SıraCol As Integer
    Private Sub Frm102SinavTuruDegistir_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = AnaFrm.Icon

        Dim X, Y As Integer
        X = Screen.PrimaryScreen.Bounds.Width
        Y = Screen.PrimaryScreen.Bounds.Height
        ' The form takes two thirds of the screen width and three quarters of its height, centred:
        ' 1920x1080 gives 1280x810 placed at (320,135), since X/6 + 2X/3 + X/6 = X.
        Me.Size = New System.Drawing.Size(X - (X / 3), Y - (Y / 4))
        Me.Location = New System.Drawing.Point(X / 6, Y / 8)

        ' No row is ticked yet; SecimKontrol re-enables these when a tick appears.
        BtnDegistir.Enabled = False
        BtnEkle.Enabled = False
        BtnSinavSil.Enabled = False

        With ListSinavTurleri
            .Items.Clear()
            .Items.Add("SÖZLÜ")
            .Items.Add("YAZILI")
            .Items.Add("UYGULAMA")
            .Items.Add("DİNLEME")
            .Items.Add("KONUŞMA")
            .Items.Add("YAZILI-SÖZLÜ")
            .Items.Add("DİNLEME-KONUŞMA")
            .Items.Add("YAZILI-DİNLEME-KONUŞMA")
            ' Selecting the first entry gives SelectedItem a value when the change and add
            ' handlers first read it.
            .SelectedIndex = 0
        End With

        SınavYükle()
        CBoxSecimYerleştir()
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. a'b becomes
    ''' a''b.
    ''' </summary>
    Private Function SqlMetin(xMetin As String) As String
        Return Replace(xMetin, "'", "''")
    End Function
    ''' <summary>
    ''' Builds one table row per distinct (seviye, ders, sınavtürü) triple by reading every student
    ''' row and scanning the rows already added, so the cost grows with students times distinct
    ''' triples. It then binds the table to the grid, renumbers it and colours it.
    ''' </summary>
    Sub SınavYükle()
        Dim xTablo As New DataTable
        xTablo.Columns.Add("SIRA NO", GetType(String))
        xTablo.Columns.Add("SEÇ", GetType(Boolean))
        xTablo.Columns.Add("SEVİYE", GetType(String))
        xTablo.Columns.Add("DERS ADI", GetType(String))
        xTablo.Columns.Add("SINAV TÜRÜ", GetType(String))
        Dim SıraNo As Integer = 1

        rs = New Recordset
        rs.Open("select * from Ögrenciler", conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF and BOF both true means the table has no rows, so it jumps straight to closing.
        If rs.EOF And rs.BOF Then
            GoTo a
        Else
            rs.MoveFirst()
            While rs.EOF = False
                With xTablo
                    Dim Varmı As Boolean = False
                    For i As Integer = 0 To .Rows.Count - 1
                        ' Appending "" turns a Null field into an empty string, so Null and empty
                        ' values count as the same triple.
                        If .Rows(i).Item(2) = rs.Fields("seviye").Value & "" And
                        .Rows(i).Item(3) = rs.Fields("ders").Value & "" And
                        .Rows(i).Item(4) = rs.Fields("sınavtürü").Value & "" Then
                            Varmı = True
                            ' Stops the scan at the first matching row.
                            GoTo b
                        End If
                    Next
b:                  If Varmı = False Then
                        .Rows.Add(SıraNo, False, rs.Fields("seviye").Value & "", rs.Fields("ders").Value & "", rs.Fields("sınavtürü").Value & "")
                        SıraNo += 1
                    End If
                End With
                rs.MoveNext()
            End While
        End If
a:      rs.Close()
        rs = Nothing

        ' The grid bound to the table shows rows in this view order: course, then level, then exam
        ' type.
        xTablo.DefaultView.Sort = "DERS ADI Asc, SEVİYE Asc, SINAV TÜRÜ Asc"

        With GridSınavlar
            ' Clearing columns before rebinding lets the grid regenerate exactly the five table
            ' columns, keeping index 1 as the SEÇ boolean column that every other method reads.
            .Columns.Clear()
            .DataSource = xTablo
            ' SıraNo followed insertion order, so the numbers are rewritten to follow the sorted
            ' display order.
            For yy As Integer = 0 To .Rows.Count - 1
                .Rows(yy).Cells(0).Value = yy + 1
            Next
            ' Under fill sizing, columns share the width in proportion to these weights: DERS ADI
            ' gets 212 of 391, about 54%.
            For cc As Integer = 0 To .ColumnCount - 1
                If cc = 0 Then .Columns(cc).FillWeight = 22
                If cc = 1 Then .Columns(cc).FillWeight = 25
                If cc = 2 Then .Columns(cc).FillWeight = 33
                If cc = 3 Then .Columns(cc).FillWeight = 212
                If cc = 4 Then .Columns(cc).FillWeight = 99
            Next
        End With

        ' Colours are set on the grid's row objects, so they must be applied after binding and
        ' sorting.
        Call Renklendir()
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Fills the grid's own rows directly instead of binding a table. It uses the same duplicate
    ''' scan, but sorts only on column 3.
    ''' </summary>
    Sub SınavYükle0()
        With GridSınavlar
            .Rows.Clear()

            rs = New Recordset
            rs.Open("select * from Ögrenciler", conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
                GoTo a
            Else
                rs.MoveFirst()
                While rs.EOF = False
                    For i As Integer = 0 To .Rows.Count - 1
                        If .Rows(i).Cells(2).Value = rs.Fields("seviye").Value & "" And
                        .Rows(i).Cells(3).Value = rs.Fields("ders").Value & "" And
                        .Rows(i).Cells(4).Value = rs.Fields("sınavtürü").Value & "" Then
                            GoTo b
                        End If
                    Next
                    Dim SıraNo As Integer
                    ' A new row's index equals the row count before it is added: with 4 rows,
                    ' SıraNo is 5 and the row lands at index 4.
                    SıraNo = .Rows.Count + 1
                    Dim aa(0) As String
                    aa(0) = SıraNo.ToString
                    .Rows.Add(aa)
                    .Rows(SıraNo - 1).Cells(1).Value = False
                    .Rows(SıraNo - 1).Cells(2).Value = rs.Fields("seviye").Value & ""
                    .Rows(SıraNo - 1).Cells(3).Value = rs.Fields("ders").Value & ""
                    .Rows(SıraNo - 1).Cells(4).Value = rs.Fields("sınavtürü").Value & ""
b:
                    rs.MoveNext()
                End While
            End If
a:          rs.Close()
            rs = Nothing

            .Sort(.Columns(3), ListSortDirection.Ascending)

            For ysy As Integer = 0 To .Rows.Count - 1
                .Rows(ysy).Cells(0).Value = ysy + 1
            Next

            Call Renklendir()
        End With

    End Sub
    ''' <summary>
    ''' Colours each row by the exact text in column 4. YAZILI and any unlisted value keep the
    ''' default colour, and since the rows are rebuilt on every reload, this runs after each one.
    ''' </summary>
    Private Sub Renklendir()
        With GridSınavlar
            Dim i As Integer = 0
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(4).Value = "SÖZLÜ" Then
                    .Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                ElseIf .Rows(i).Cells(4).Value = "UYGULAMA" Then
                    .Rows(i).DefaultCellStyle.BackColor = Color.LightBlue
                ElseIf .Rows(i).Cells(4).Value = "DİNLEME" Then
                    .Rows(i).DefaultCellStyle.BackColor = Color.LightCoral
                ElseIf .Rows(i).Cells(4).Value = "KONUŞMA" Then
                    .Rows(i).DefaultCellStyle.BackColor = Color.LightSalmon
                ElseIf .Rows(i).Cells(4).Value = "DİNLEME-KONUŞMA" Then
                    .Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                ElseIf .Rows(i).Cells(4).Value = "YAZILI-DİNLEME-KONUŞMA" Then
                    .Rows(i).DefaultCellStyle.BackColor = Color.LightCyan
                ElseIf .Rows(i).Cells(4).Value = "YAZILI-SÖZLÜ" Then
                    .Rows(i).DefaultCellStyle.BackColor = Color.LightGreen
                End If
            Next
        End With
    End Sub
    Private Sub LVsinavlar_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Close()
    End Sub
    ''' <summary>
    ''' For each ticked row, the old triple and the chosen type go to SınavTürüGüncelle. If another
    ''' row already has the chosen type for the same level and course, the two show as one row after
    ''' reload.
    ''' </summary>
    Private Sub BtnDegistir_Click(sender As Object, e As EventArgs) Handles BtnDegistir.Click
        SeçSınavTürü = ListSinavTurleri.SelectedItem.ToString
        If MsgBox("Seçili sınavların sınav türleri " & SeçSınavTürü & " olarak DEĞİŞTİRİLECEK. Devam edelim mi?", MsgBoxStyle.Question + vbYesNo, "ONAY") = MsgBoxResult.Yes Then
            With GridSınavlar
                For cc As Integer = 0 To .Rows.Count - 1
                    If .Rows(cc).Cells(1).Value = True Then
                        Seviye = .Rows(cc).Cells(2).Value
                        DersAdı = .Rows(cc).Cells(3).Value
                        SınavTürü = .Rows(cc).Cells(4).Value

                        Call SınavTürüGüncelle(Seviye, DersAdı, SınavTürü, SeçSınavTürü)
                    End If
                Next
            End With
            ' Reloading rebuilds the table with every SEÇ value False, so all ticks are cleared.
            SınavYükle()
            Dim Msg As New AutoMessage("BİLGİ", "Seçili sınavların sınav türleri " & SeçSınavTürü & " olarak DEĞİŞTİRİLDİ.", 0, 1)
            Dim DlgRslt As System.Windows.Forms.DialogResult = Msg.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Opens the matching ÖgretmenGörevleri rows and rewrites sınavtürü row by row through the
    ''' recordset, matching on dersseviye and dersadı.
    ''' </summary>
    Sub ÖgretmenSınavTürüDegistir(xSeviye As String, xDersAdı As String, xSınavTürü As String, xYeniSınavTürü As String)
        Dim Sorgu As String = "select * from ÖgretmenGörevleri where dersseviye='" & SqlMetin(xSeviye) & "' and dersadı='" & SqlMetin(xDersAdı) & "' and sınavtürü='" & SqlMetin(xSınavTürü) & "'"
        rs0 = New Recordset
        rs0.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
            GoTo A
        Else
            rs0.MoveFirst()
            While rs0.EOF = False
                rs0.Fields("sınavtürü").Value = xYeniSınavTürü
                rs0.Update()
                rs0.MoveNext()
            End While
        End If
A:      rs0.Close()
        rs0 = Nothing
    End Sub
    ''' <summary>
    ''' Runs three UPDATE statements with the same old-triple filter, on Ögrenciler,
    ''' ÖgretmenGörevleri and SınavProgramı; the last two name their columns dersseviye and dersadı.
    ''' Each runs on its own, so an error in a later one leaves earlier changes in place.
    ''' </summary>
    Sub SınavTürüGüncelle(xSeviye As String, xDersAdı As String, xSınavTürü As String, xYeniSınavTürü As String)
        Dim Sorgu As String = ""

        Sorgu = "update Ögrenciler set sınavtürü='" & SqlMetin(xYeniSınavTürü) & "' where seviye='" & SqlMetin(xSeviye) & "' and ders='" & SqlMetin(xDersAdı) & "' and sınavtürü='" & SqlMetin(xSınavTürü) & "'"
        rs0 = New Recordset
        ' An action query returns no rows, so the recordset is only released afterwards, not
        ' closed.
        rs0.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        rs0 = Nothing

        Sorgu = "update ÖgretmenGörevleri set sınavtürü='" & SqlMetin(xYeniSınavTürü) & "' where dersseviye='" & SqlMetin(xSeviye) & "' and dersadı='" & SqlMetin(xDersAdı) & "' and sınavtürü='" & SqlMetin(xSınavTürü) & "'"
        rs0 = New Recordset
        rs0.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        rs0 = Nothing

        Sorgu = "update SınavProgramı set sınavtürü='" & SqlMetin(xYeniSınavTürü) & "' where dersseviye='" & SqlMetin(xSeviye) & "' and dersadı='" & SqlMetin(xDersAdı) & "' and sınavtürü='" & SqlMetin(xSınavTürü) & "'"
        rs0 = New Recordset
        rs0.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        rs0 = Nothing
    End Sub
    ''' <summary>
    ''' For each ticked row, copies every student row of that triple as new rows carrying the chosen
    ''' type. A row is skipped when the grid already shows the same level and course with that type.
    ''' </summary>
    Private Sub BtnEkle_Click(sender As Object, e As EventArgs) Handles BtnEkle.Click
        SeçSınavTürü = ListSinavTurleri.SelectedItem.ToString
        If MsgBox("Seçili sınavların sınav türleri " & SeçSınavTürü & " olarak EKLENECEK. Devam edelim mi?", MsgBoxStyle.Question + vbYesNo, "ONAY") = MsgBoxResult.Yes Then
            Dim Eklenen As String = ""

            With GridSınavlar
                For cc As Integer = 0 To .Rows.Count - 1
                    If .Rows(cc).Cells(1).Value = True Then
                        Seviye = .Rows(cc).Cells(2).Value
                        DersAdı = .Rows(cc).Cells(3).Value
                        SınavTürü = .Rows(cc).Cells(4).Value

                        ' The check reads the grid as loaded before this click. A ticked row whose
                        ' own type equals the chosen one matches itself and is always skipped.
                        For i As Integer = 0 To .Rows.Count - 1
                            If .Rows(i).Cells(2).Value = Seviye And
                            .Rows(i).Cells(3).Value = DersAdı And
                            .Rows(i).Cells(4).Value = SeçSınavTürü Then
                                Dim Msg As String = Seviye & "-" & DersAdı & " dersi, sınav türü " & SeçSınavTürü & " olarak kayıtlı. Tekrar eklemek mükerrer (tekrarlanan) kayıta sebep olur." & vbCrLf &
                                                    "BU DERS EKLENMEYECEK."
                                MsgBox(Msg, MsgBoxStyle.Critical, "UYARI")
                                ' Jumping to d skips only this exam; later ticked exams are
                                ' still copied.
                                GoTo d
                            End If
                        Next

                        Dim Sorgu As String = "select * from Ögrenciler where seviye='" & SqlMetin(Seviye) & "' and ders='" & SqlMetin(DersAdı) & "' and sınavtürü='" & SqlMetin(SınavTürü) & "'"
                        rs1 = New Recordset
                        rs1.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                        If rs1.EOF And rs1.BOF Then
                            GoTo c
                        Else
                            rs1.MoveFirst()
                            While rs1.EOF = False
                                ' A fresh recordset over the whole table is opened for every
                                ' copied student just to call AddNew; only the seven fields below
                                ' are set.
                                Sorgu = "select * from Ögrenciler"
                                rs = New Recordset
                                rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                                rs.AddNew()
                                rs.Fields("sınıf").Value = rs1.Fields("sınıf").Value & ""
                                rs.Fields("okulno").Value = rs1.Fields("okulno").Value & ""
                                rs.Fields("adsoyad").Value = rs1.Fields("adsoyad").Value & ""
                                rs.Fields("seviye").Value = rs1.Fields("seviye").Value & ""
                                rs.Fields("ders").Value = rs1.Fields("ders").Value & ""
                                rs.Fields("sınavtürü").Value = SeçSınavTürü
                                rs.Fields("sınavadı").Value = rs1.Fields("sınavadı").Value & ""
                                rs.Update()
                                rs.Close()
                                rs = Nothing
                                rs1.MoveNext()
                            End While
                        End If
c:                      rs1.Close()
                        rs1 = Nothing
                        ' This is also reached through c when the source triple has no student
                        ' rows, so Eklenen names it even though nothing was copied.
                        Eklenen = Seviye & "-" & DersAdı
d:
                    End If
                Next
            End With
            SınavYükle()

            ' Eklenen holds the last exam actually added, so the message names only that
            ' exam.
            If Eklenen <> "" Then
                Dim Msg2 As New AutoMessage("BİLGİ", Eklenen & " sınavı, " & SeçSınavTürü & " olarak EKLENDİ.", 0, 2)
                Dim DlgRslt2 As System.Windows.Forms.DialogResult = Msg2.ShowDialog()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes the student rows of each ticked triple. Because the grid is built only from
    ''' Ögrenciler, the triple disappears after reload, while ÖgretmenGörevleri and SınavProgramı
    ''' are not touched here.
    ''' </summary>
    Private Sub BtnSinavSil_Click(sender As Object, e As EventArgs) Handles BtnSinavSil.Click
        If MsgBox("Seçili sınavlar silinecek. Emin misiniz?" & vbCrLf & "(Bu sınavlara kayıtlı öğrenciler de silinir.)", MsgBoxStyle.Question + vbYesNo, "ONAY") = MsgBoxResult.Yes Then
            With GridSınavlar
                For cc As Integer = 0 To .Rows.Count - 1
                    If .Rows(cc).Cells(1).Value = True Then
                        Seviye = .Rows(cc).Cells(2).Value
                        DersAdı = .Rows(cc).Cells(3).Value
                        SınavTürü = .Rows(cc).Cells(4).Value

                        Dim Sorgu As String = "delete from Ögrenciler where seviye='" & SqlMetin(Seviye) & "' and ders='" & SqlMetin(DersAdı) & "' and sınavtürü='" & SqlMetin(SınavTürü) & "'"
                        rs = New Recordset
                        rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If
                Next
            End With
            SınavYükle()
            Dim Msg As New AutoMessage("BİLGİ", "Seçili sınavlar silindi.", 1, 1)
            Dim DlgRslt As System.Windows.Forms.DialogResult = Msg.ShowDialog()
        End If
    End Sub
    Private Sub GridSınavlar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSınavlar.CellContentClick
    End Sub
    ''' <summary>
    ''' Clicks on the header row (RowIndex -1) are ignored. A click in column 1 flips the tick by
    ''' hand, and any other cell click still reruns SecimKontrol.
    ''' </summary>
    Private Sub GridSınavlar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSınavlar.CellClick
        If GridSınavlar.Rows.Count <= 0 Then Exit Sub
        If e.RowIndex < 0 Then Return

        If e.ColumnIndex = 1 Then
            GridSınavlar.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(GridSınavlar.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            If Convert.ToBoolean(GridSınavlar.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then
            End If
        End If
        Call SecimKontrol()
    End Sub
    ''' <summary>
    ''' All three buttons are disabled first, then enabled if any row is ticked; later unticked rows
    ''' never disable them again.
    ''' </summary>
    Sub SecimKontrol()
        BtnDegistir.Enabled = False
        BtnEkle.Enabled = False
        BtnSinavSil.Enabled = False

        With GridSınavlar
            For cc As Integer = 0 To .Rows.Count - 1
                If .Rows(cc).Cells(1).Value = True Then
                    BtnDegistir.Enabled = True
                    BtnEkle.Enabled = True
                    BtnSinavSil.Enabled = True
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Repositions the header checkbox on every painted cell, so it follows column 1's header after
    ''' scrolling or resizing.
    ''' </summary>
    Private Sub GridSınavlar_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridSınavlar.CellPainting
        Call CBoxSecimYerleştir()
    End Sub
    ''' <summary>
    ''' Column 1's display rectangle is relative to the grid, so adding the grid's location gives
    ''' parent coordinates. The 2-pixel offset and 4-pixel shorter height keep the box inside the
    ''' header. If column 1 is scrolled out of view the rectangle is empty and the box moves to the
    ''' grid's top-left.
    ''' </summary>
    Sub CBoxSecimYerleştir()
        With GridSınavlar
            Dim ColIndeks As Integer
            Dim oPoint As New Point
            Dim oSizeX As New Size
            ColIndeks = 1
            oPoint = .GetColumnDisplayRectangle(ColIndeks, False).Location
            oPoint.X += .Location.X
            oPoint.Y += .Location.Y + 2
            oSizeX.Height = .Columns(ColIndeks).HeaderCell.Size.Height - 4   'Height değeri
            oSizeX.Width = .Columns(ColIndeks).HeaderCell.Size.Width      'Width değeri
            CBoxSecim.Location = oPoint
            CBoxSecim.Size = oSizeX
            CBoxSecim.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Sets every row's tick to match the header box and then updates the buttons. A later reload
    ''' clears the row ticks but leaves the header box as it was.
    ''' </summary>
    Private Sub CBoxSecim_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxSecim.CheckedChanged
        Cursor = Cursors.WaitCursor
        With GridSınavlar
            If CBoxSecim.Checked = True Then
                For cc As Integer = 0 To .Rows.Count - 1
                    .Rows(cc).Cells(1).Value = True
                Next
            Else
                For cc As Integer = 0 To .Rows.Count - 1
                    .Rows(cc).Cells(1).Value = False
                Next
            End If
        End With

        Cursor = Cursors.Default
        Call SecimKontrol()
    End Sub
    ''' <summary>
    ''' In full-row selection, a selected column's header keeps the normal header colour instead of
    ''' a highlight.
    ''' </summary>
    Private Sub GridSınavlar_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridSınavlar.ColumnStateChanged
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        If grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = grid.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
End Class
