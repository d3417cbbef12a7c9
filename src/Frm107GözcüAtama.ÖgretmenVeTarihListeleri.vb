' Fills the grids of the Frm107GözcüAtama form from ADODB queries on the shared connection conn,
' and reacts to clicks on them. ÖgretmenYükle and TarihYükle fill GridÖgretmen and GridTarih and
' call small per-row count functions. Those functions use the second recordset rs0, so the outer
' rs loop is not disturbed. Clicking a GridTarih row stores that row's code, date, day and time in
' form-level fields, which DigerSınavAl and ÖgrtRenkTarih then read. The selection handlers
' recount checked rows, and BtnGözcüKaydet is enabled only when both counts are positive.
Partial Public Class Frm107GözcüAtama
    Inherits System.Windows.Forms.Form

    Public Sub ÖgretmenYükle()
        With GridÖgretmen
            .Rows.Clear()
            ' The header puts the Yıl value on its own line above the label, so the count column
            ' names the year it was computed for.
            .Columns(5).HeaderText = Yıl + vbCrLf + "AKTİF YIL GÖREV SAYISI"
            rs = New ADODB.Recordset
            Dim xSQL = "select * from Ögretmenler"
            rs.Open(xSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' The row number is the count before adding plus one, so sat - 1 is the index
                    ' of the row just added and cell 0 holds the 1-based position.
                    Dim sat As Integer = .Rows.Count + 1
                    Dim f1() As String = {sat.ToString}
                    .Rows.Add(f1)
                    .Rows(sat - 1).Cells(2).Value = rs.Fields("kod").Value & ""
                    .Rows(sat - 1).Cells(3).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(sat - 1).Cells(4).Value = rs.Fields("branş").Value & ""
                    ' The count comes from ÖgrtGörevSayısıAl, which opens rs0 rather than rs, so
                    ' this loop's recordset stays positioned.
                    .Rows(sat - 1).Cells(5).Value = ÖgrtGörevSayısıAl(rs.Fields("kod").Value & "", rs.Fields("adsoyad").Value & "", Yıl)

                    .Rows(sat - 1).Cells(6).Value = rs.Fields("üyesayısı").Value & ""
                    .Rows(sat - 1).Cells(7).Value = rs.Fields("gözcüsayısı").Value & ""
                    ' Val of an empty string is 0, so a missing value counts as zero; for example
                    ' "2" and "" give 2.
                    .Rows(sat - 1).Cells(8).Value = Val(rs.Fields("üyesayısı").Value & "") + Val(rs.Fields("gözcüsayısı").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' ÖgretmenGörevAl reads CurrentCell, so a current cell must be set first, and that is
            ' only possible when at least one row exists.
            If .Rows.Count > 0 Then
                .CurrentCell = .Rows(0).Cells(2)
                ÖgretmenGörevAl()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the sum of every field from index 4 onward, over all yıllıkgörev rows matching year,
    ''' code and name; returns 0 when nothing matches.
    ''' </summary>
    Function ÖgrtGörevSayısıAl(xÖgrtKod As String, xÖgrtAdSoyad As String, xYıl As String) As Int32
        Dim xGörevSayısı As Int32 = 0
        With GridÖgretmen
            ' Single quotes are doubled so names containing an apostrophe still form a valid
            ' string literal.
            Dim xSQL = "select * from yıllıkgörev where yıl='" + Replace(xYıl, "'", "''") + "' and kod='" + Replace(xÖgrtKod, "'", "''") + "' and adsoyad='" + Replace(xÖgrtAdSoyad, "'", "''") + "'"
            rs0 = New ADODB.Recordset
            rs0.Open(xSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs0.EOF And rs0.BOF Then
            Else
                rs0.MoveFirst()
                Do While Not rs0.EOF
                    For i As Int32 = 4 To rs0.Fields.Count - 1
                        ' Appending "" turns a null field into an empty string, which Val reads as
                        ' 0, so blank columns add nothing.
                        xGörevSayısı += Val(rs0.Fields(i).Value & "")
                    Next
                    rs0.MoveNext()
                Loop
            End If
            rs0.Close()
            rs0 = Nothing
        End With
        Return xGörevSayısı
    End Function

    ''' <summary>
    ''' Rows are appended to whatever GridTarih already holds, and column 8 receives a sort key only
    ''' for rows whose tarih is not empty.
    ''' </summary>
    Public Sub TarihYükle()
        With GridTarih
            rs = New ADODB.Recordset
            Dim xSQL = "select * from Tarihler"
            rs.Open(xSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Dim sat As Integer
            Dim f1() As String
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    sat = .Rows.Count + 1
                    f1 = {sat.ToString}
                    .Rows.Add(f1)
                    .Rows(sat - 1).Cells(1).Value = rs.Fields("kod").Value & ""
                    .Rows(sat - 1).Cells(2).Value = rs.Fields("tarih").Value & ""
                    .Rows(sat - 1).Cells(3).Value = rs.Fields("gün").Value & ""
                    .Rows(sat - 1).Cells(4).Value = rs.Fields("saat").Value & ""
                    ' Both counts run their own query on rs0 for this row's tarih and saat.
                    .Rows(sat - 1).Cells(5).Value = TarihÖgrenciSay(rs.Fields("tarih").Value & "", rs.Fields("saat").Value & "")
                    .Rows(sat - 1).Cells(6).Value = TarihSınavSay(rs.Fields("tarih").Value & "", rs.Fields("saat").Value & "")
                    Dim xYıl As String
                    Dim xAy As String
                    Dim xGün As String
                    Dim xSaat As String
                    Dim xDakika As String
                    If rs.Fields("tarih").Value & "" <> "" Then
                        Dim xTarih = Convert.ToDateTime(rs.Fields("tarih").Value & "")
                        xYıl = xTarih.Year.ToString
                        xAy = xTarih.Month.ToString
                        xGün = xTarih.Day.ToString
                        ' Month and day are zero-padded so the key compares correctly as text;
                        ' month 3 becomes "03".
                        If Len(xAy) = 1 Then xAy = "0" + xAy
                        If Len(xGün) = 1 Then xGün = "0" + xGün
                        ' Mid expects saat in a form like "09:30", with hours at positions 1-2 and
                        ' minutes at 4-5, which yields "0930".
                        xSaat = Mid(rs.Fields("saat").Value & "", 1, 2)
                        xDakika = Mid(rs.Fields("saat").Value & "", 4, 2)

                        ' The key has the form yyyyMMdd-HHmm, so an ascending text sort equals
                        ' chronological order.
                        .Rows(sat - 1).Cells(8).Value = xYıl + xAy + xGün + "-" + xSaat + xDakika
                    End If
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' Sorting reorders the rows and leaves their earlier numbers scrambled, so column 0 is
            ' renumbered from 1 afterwards.
            .Sort(.Columns(8), System.ComponentModel.ListSortDirection.Ascending)
            For i As Int32 = 0 To .Rows.Count() - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
        End With
    End Sub
    ''' <summary>
    ''' Also leaves the count in the form-level ÖgrSay. COUNT(*) always returns one row, so no EOF
    ''' check is needed before reading field 0.
    ''' </summary>
    Public Function TarihÖgrenciSay(xSinavTarihi As String, xSinavSaati As String)
        ÖgrSay = 0
        Dim xSQL As String = "SELECT COUNT(*) FROM Ögrenciler where sınavtarihi='" + Replace(xSinavTarihi, "'", "''") + "' and sınavsaati='" + Replace(xSinavSaati, "'", "''") + "'"
        rs0 = New ADODB.Recordset
        rs0.Open(xSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ÖgrSay = Val(rs0.Fields(0).Value)
        rs0.Close()
        rs0 = Nothing
        Return ÖgrSay
    End Function
    ''' <summary>
    ''' Same pattern as TarihÖgrenciSay, counting SınavProgramı rows for one date and time into a
    ''' local value.
    ''' </summary>
    Public Function TarihSınavSay(xSinavTarihi As String, xSinavSaati As String)
        Dim xSınavSay As Double = 0
        Dim xSQL As String = "SELECT COUNT(*) FROM SınavProgramı where sınavtarihi='" + Replace(xSinavTarihi, "'", "''") + "' and sınavsaati='" + Replace(xSinavSaati, "'", "''") + "'"
        rs0 = New ADODB.Recordset
        rs0.Open(xSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        xSınavSay = Val(rs0.Fields(0).Value)
        rs0.Close()
        rs0 = Nothing
        Return xSınavSay
    End Function


    Private Sub Frm107GözcüAtama_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        GroupBox2.Width = 580
        ' GroupBox8 takes half of the height left after the other three boxes. For example, a
        ' height of 900 with boxes of 100, 150 and 50 gives (900 - 300) / 2 = 300.
        GroupBox8.Height = (Me.Height - GroupBox3.Height - GroupBox6.Height - GroupBox9.Height) / 2
        ' The size is checked after the layout, so the form is held at no less than 1020 by 600.
        If Me.Height <= 600 Then Me.Height = 600
        If Me.Width <= 1020 Then Me.Width = 1020
    End Sub

    Private Sub GridÖgretmen_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgretmen.CellContentClick

    End Sub

    Private Sub GridÖgretmen_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgretmen.CellClick
        With GridÖgretmen
            ' Only column 1 on a data row (RowIndex -1 is the header) toggles. Its value is
            ' flipped here instead of relying on the checkbox's own edit commit.
            If e.ColumnIndex = 1 AndAlso e.RowIndex >= 0 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then

                End If
            End If
        End With
        ÖgretmenGörevAl()
        ' After the toggle, the görev list for the current row is reloaded and both selection
        ' counts are refreshed, so the save button state follows every click.
        SeçimKontrolÖgretmen()
        SeçimKontrolDers()
    End Sub
    Public Sub ÖgretmenGörevAl()
        With GridGözcüler
            ' GörevAdı is form-level state set here on each reload.
            GörevAdı = "GÖZCÜ"
            .Rows.Clear()
            ' Assignments are matched only on the name in column 3 of the current GridÖgretmen
            ' row, not on the teacher code.
            Dim xSQL = "select * from ÖgretmenGörevleri where adsoyad='" & Replace(GridÖgretmen.Rows(GridÖgretmen.CurrentCell.RowIndex).Cells(3).Value & "", "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(xSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    Dim sat As Integer = .Rows.Count + 1
                    Dim f1() As String = {sat.ToString}
                    .Rows.Add(f1)
                    .Rows(sat - 1).Cells(1).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(sat - 1).Cells(2).Value = rs.Fields("dersseviye").Value & ""
                    .Rows(sat - 1).Cells(3).Value = rs.Fields("dersadı").Value & ""
                    .Rows(sat - 1).Cells(4).Value = rs.Fields("sınavtürü").Value & ""
                    .Rows(sat - 1).Cells(5).Value = rs.Fields("görevadı").Value & ""
                    .Rows(sat - 1).Cells(6).Value = rs.Fields("sınavtarihi").Value & ""
                    .Rows(sat - 1).Cells(7).Value = rs.Fields("sınavsaati").Value & ""
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
    End Sub
    Public Sub SeçimKontrolÖgretmen()
        With GridÖgretmen
            Dim xSeç As Int32 = 0
            For i As Integer = 0 To .Rows.Count() - 1
                ' Column 1 holds the checkbox value; only rows equal to True are counted.
                If .Rows(i).Cells(1).Value = True Then xSeç += 1
            Next
            Me.LBLsecilen.Text = xSeç
        End With
        EnbTrue()
    End Sub
    Public Sub SeçimKontrolDers()
        With GridDers
            Dim xSeç As Int32 = 0
            xSeç = 0
            For i As Integer = 0 To .Rows.Count() - 1
                ' GridDers rows add their column 6 value when checked, so the result is a total of
                ' that column, not a row count.
                If .Rows(i).Cells(1).Value = True Then xSeç += Val(.Rows(i).Cells(6).Value)
            Next
            TxtSecilenÖgr.Text = xSeç
        End With
        EnbTrue()
    End Sub
    Public Sub EnbTrue()
        BtnGözcüKaydet.Enabled = True
        ' Saving needs both at least one checked GridÖgretmen row and a positive GridDers total.
        If Val(TxtSecilenÖgr.Text) <= 0 Or Val(Me.LBLsecilen.Text) <= 0 Then BtnGözcüKaydet.Enabled = False
    End Sub

    Private Sub GridTarih_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridTarih.CellContentClick

    End Sub

    Private Sub GridTarih_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridTarih.CellClick
        On Error GoTo Hata
        With GridTarih
            ' The row comes from CurrentCell, not e.RowIndex, and any error, such as a header
            ' click with no current cell, jumps to Hata.
            RowindTRH = .CurrentCell.RowIndex
            ' These fields must be set before the calls below, because DigerSınavAl filters on
            ' SınavTarihi and ÖgrtRenkTarih on SınavTarihi and SınavSaati.
            SınavKodu = .Rows(RowindTRH).Cells(1).Value
            SınavTarihi = .Rows(RowindTRH).Cells(2).Value
            SınavGünü = .Rows(RowindTRH).Cells(3).Value
            SınavSaati = .Rows(RowindTRH).Cells(4).Value
        End With

        DersYükle()
        DigerSınavAl()
        ' The ders checkbox is cleared and the ders total recomputed, so the save button reflects
        ' the newly loaded date.
        CBoxDersSeç.Checked = False
        SeçimKontrolDers()
        Exit Sub
Hata:
        RealHata(Err.Number, Err.Description)
    End Sub

    Public Sub DigerSınavAl()
        Me.Cursor = Cursors.WaitCursor
        ' The delete button starts disabled and is re-enabled only if this date yields a row here
        ' or an assignment match in ÖgrtRenkTarih.
        BtnSaattekiGözcüSil.Enabled = False
        With GridDigerSınavlar
            .Rows.Clear()
            ' Only the date filters the query; rows are grouped below by ders, seviye and
            ' sınavtürü regardless of time.
            Dim xSQL = "select * from Ögrenciler where sınavtarihi='" + Replace(SınavTarihi, "'", "''") + "'"
            rs = New ADODB.Recordset
            rs.Open(xSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    Dim xDERS = rs.Fields("ders").Value.ToString + ""
                    Dim xSVYE = rs.Fields("seviye").Value.ToString + ""
                    Dim xSTÜR = rs.Fields("sınavtürü").Value.ToString + ""
                    For j As Integer = 0 To .Rows.Count - 1
                        ' Rows with the same ders, seviye and sınavtürü merge into one grid row
                        ' whose column 6 counts them. Three such rows give a single row with 6 =
                        ' 3.
                        If .Rows(j).Cells(2).Value = xDERS And .Rows(j).Cells(3).Value = xSVYE And .Rows(j).Cells(4).Value = xSTÜR Then
                            ÖgrSay = Val(.Rows(j).Cells(6).Value)
                            ÖgrSay = ÖgrSay + 1
                            .Rows(j).Cells(6).Value = ÖgrSay
                            ' Jumping to Atla skips adding a new row but still advances the
                            ' recordset.
                            GoTo Atla
                        End If
                    Next
                    Dim sat As Integer = .Rows.Count + 1
                    Dim f1() As String = {sat.ToString}
                    .Rows.Add(f1)
                    .Rows(sat - 1).Cells(2).Value = rs.Fields("ders").Value & ""
                    .Rows(sat - 1).Cells(3).Value = rs.Fields("seviye").Value & ""
                    .Rows(sat - 1).Cells(4).Value = rs.Fields("sınavtürü").Value & ""
                    ' sınavadı is taken from the first record of each group; later records with
                    ' other names do not change it.
                    .Rows(sat - 1).Cells(5).Value = rs.Fields("sınavadı").Value & ""
                    .Rows(sat - 1).Cells(6).Value = 1
                    BtnSaattekiGözcüSil.Enabled = True
Atla:
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
        ÖgrtRenkTarih()
        Me.Cursor = Cursors.Default
    End Sub
    Public Sub ÖgrtRenkTarih()
        ÖgrtRenkBeyaz()

        RnÜye = 0
        RnGöz = 0
        ' All assignments are read and filtered in code by the stored date and time.
        Dim xSQL = "select * from ÖgretmenGörevleri"
        rs = New ADODB.Recordset
        rs.Open(xSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                If SınavTarihi = rs.Fields("sınavtarihi").Value & "" And SınavSaati = rs.Fields("sınavsaati").Value & "" Then
                    Dim xAdSyd As String = rs.Fields("adsoyad").Value & ""
                    For i As Int32 = 0 To GridÖgretmen.Rows.Count - 1
                        ' A name matching several GridÖgretmen rows colors and counts each of
                        ' them.
                        If GridÖgretmen.Rows(i).Cells(3).Value = xAdSyd Then
                            BtnSaattekiGözcüSil.Enabled = True
                            ' Only the exact text "KOMİSYON ÜYESİ" gives light blue and RnÜye; any
                            ' other görevadı gives yellow and RnGöz.
                            If rs.Fields("görevadı").Value & "" = "KOMİSYON ÜYESİ" Then
                                GridÖgretmen.Rows(i).DefaultCellStyle.BackColor = Color.LightBlue
                                RnÜye += 1
                            Else
                                GridÖgretmen.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                                RnGöz += 1
                            End If
                        End If
                    Next
                End If
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing

    End Sub
    Public Sub ÖgrtRenkBeyaz()
        With GridÖgretmen
            For i As Integer = 0 To .Rows.Count() - 1
                .Rows(i).DefaultCellStyle.BackColor = Color.White
            Next
        End With
    End Sub

End Class
