' Splits the students of one course, level and exam type combination into numbered groups, or
' takes them out again, writing directly to the Ögrenciler table through ADODB. Each group is
' recorded twice on a student row: mesemgrup holds the group name, such as "2.GRUP", and ders gets
' a space plus that name appended. Because of that suffix, grouped students appear as their own
' combination in the LVdersler list. DersSeviyeYükle builds that list and loads its first entry,
' and DersÖgrenciAl fills the grid for the combination held in DersAdi, Seviye and SınavTürü.
' Every write handler then rebuilds both and reselects a combination, while SeçimKontrol ties the
' action buttons to how many grid rows are checked.
Imports ADODB
Public Class Frm102DersGruplari
    ''' <summary>
    ''' DersAdi, Seviye and SınavTürü name the combination DersÖgrenciAl loads; the save and remove
    ''' loops overwrite them row by row, and the reselect step after each loop reads their final
    ''' values.
    ''' </summary>
    Dim DersAdi As String
    Dim Seviye As String
    Dim SınavTürü As String
    Dim GrupAdi As String
    ''' <summary>
    ''' Set only by CellClick, to the last clicked row index.
    ''' </summary>
    Dim RowindDRS As Integer
    Dim Sınıfadi As String
    Dim OkulNo As String
    Dim GrupSayisi As Integer
    ''' <summary>
    ''' DersAdi plus a space plus the group name, the value written into ders when a student is
    ''' grouped.
    ''' </summary>
    Dim DersGrup As String
    ''' <summary>
    ''' Kept for the form's life so a second click on the same header can flip the order rather than
    ''' start again.
    ''' </summary>
    Private lvwColumnSorter As New ListViewColumnSorter()
    Private Sub Frm102DersGruplari_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon

        ' Width is three quarters of the screen and the left edge an eighth in, which centres the
        ' form; at 1920 pixels wide it becomes 1440 wide starting at 240.
        Dim Gen As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim Yuk As Integer = Screen.PrimaryScreen.Bounds.Height
        Me.Size = New Size(Gen - (Gen / 4), Yuk - (Yuk / 4))
        Me.Location = New Point(Gen / 8, Yuk / 8)
        GroupBox5.Width = Me.Size.Width / 3

        ' Group names run "1.GRUP" to "50.GRUP" and group counts 1 to 50; selecting index 0 gives
        ' both a value before any button reads them.
        ComboGrupAdi.Items.Clear()
        ComboGrupSayisi.Items.Clear()
        For x = 1 To 50
            ComboGrupAdi.Items.Add(CStr(x) & ".GRUP")
        Next
        ComboGrupAdi.SelectedIndex = 0

        For x = 1 To 50
            ComboGrupSayisi.Items.Add(x)
        Next
        ComboGrupSayisi.SelectedIndex = 0

        DersSeviyeYükle()
        SeçimKontrol()

    End Sub

    ''' <summary>
    ''' Lists each distinct ders, seviye and sınavtürü triple once, with a running number and its
    ''' student count, then selects the first entry and loads its students into the grid.
    ''' </summary>
    Sub DersSeviyeYükle()

        With LVdersler
            .Items.Clear()
            rs = New ADODB.Recordset
            TabloyaBaglan(conn, rs, "Ögrenciler")
            Dim s, x As Integer
            Dim lvi As ListViewItem
            Dim VarMi As Boolean
            If (rs.EOF And rs.BOF) Then
            Else
                rs.MoveFirst()
                s = 1
                Do While rs.EOF = False
                    VarMi = False
                    ' The duplicate check scans every item already added, so a triple shared by
                    ' many student rows is added only on its first row; the `& ""` turns null
                    ' fields into empty text so they compare as strings.
                    For x = 0 To .Items.Count - 1
                        If .Items(x).SubItems(1).Text = rs.Fields("ders").Value & "" And .Items(x).SubItems(2).Text = rs.Fields("seviye").Value & "" And .Items(x).SubItems(3).Text = rs.Fields("sınavtürü").Value & "" Then VarMi = True : Exit For
                    Next
                    If VarMi = False Then
                        lvi = New ListViewItem()
                        lvi.Text = s.ToString
                        lvi.SubItems.Add(rs.Fields("ders").Value & "")
                        lvi.SubItems.Add(rs.Fields("seviye").Value & "")
                        lvi.SubItems.Add(rs.Fields("sınavtürü").Value & "")
                        ' The count comes from a separate COUNT(*) query for each new triple.
                        lvi.SubItems.Add(DersÖgrenciSay(rs.Fields("ders").Value & "", rs.Fields("sınavtürü").Value & "", rs.Fields("seviye").Value & ""))
                        .Items.Add(lvi)
                        s += 1

                    End If
                    rs.MoveNext()
                Loop
            End If

            For Each col As ColumnHeader In .Columns
                ' -2 sizes each column to fit its content; column 2 is then capped at 66 pixels.
                col.Width = -2
            Next

            If .Columns(2).Width > 66 Then .Columns(2).Width = 66
            TabloKapat(rs)

        End With

        ' Selecting item 0 in code sets the three fields from it and reloads the grid, so after
        ' any reload with entries the first listed combination is shown; an empty table leaves
        ' grid and fields as they were.
        With LVdersler
            If LVdersler.Items.Count > 0 Then
                LVdersler.Items(0).Selected = True
                DersAdi = .SelectedItems(0).SubItems(1).Text
                Seviye = .SelectedItems(0).SubItems(2).Text
                SınavTürü = .SelectedItems(0).SubItems(3).Text
                DersÖgrenciAl()
            End If
        End With
        Cursor = Cursors.Default
    End Sub

    Private Sub ComboDersAdi_SelectedIndexChanged(sender As Object, e As EventArgs)

        DersÖgrenciAl()

    End Sub


    ''' <summary>
    ''' Returns how many Ögrenciler rows match the triple exactly, so a grouped name such as "MAT
    ''' 1.GRUP" counts only that group. Arguments go in the order ders, sınavtürü, seviye to match
    ''' the ? marks.
    ''' </summary>
    Function DersÖgrenciSay(xDersAdi As String, xSınavTürü As String, xSeviye As String) As Integer
        Dim SQL As String = ""
        DersÖgrenciSay = 0
        SQL = "SELECT COUNT(*) FROM Ögrenciler where ders=? and sınavtürü=? and seviye=?"
        rs0 = New ADODB.Recordset
        rs0.Open(SorguKomutu(SQL, xDersAdi, xSınavTürü, xSeviye), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Val turns the single COUNT(*) field into a number.
        DersÖgrenciSay = Val(rs0.Fields(0).Value)
        rs0.Close()
        rs0 = Nothing
    End Function

    ''' <summary>
    ''' Binds each value as a positional input parameter in argument order, so callers must pass
    ''' values in the same order as the ? marks in their SQL. Nothing becomes empty text, and the
    ''' declared size is kept at 1 or more.
    ''' </summary>
    Private Function SorguKomutu(SQL As String, ParamArray Degerler() As String) As ADODB.Command
        Dim Komut As New ADODB.Command
        Komut.ActiveConnection = conn
        Komut.CommandText = SQL
        For Each Deger As String In Degerler
            Dim Metin As String = If(Deger, "")
            Komut.Parameters.Append(Komut.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(Metin.Length, 1), Metin))
        Next
        Return Komut
    End Function

    ''' <summary>
    ''' Reloads the grid for the current triple: the row number goes in column 0, column 1 is the
    ''' check column and is left empty, and columns 2 to 8 get sınıf, okulno, adsoyad, ders, seviye,
    ''' sınavtürü and mesemgrup. Unchecking CheckBox1 first keeps the select-all box in step with
    ''' the fresh rows.
    ''' </summary>
    Sub DersÖgrenciAl()

        CheckBox1.Checked = False
        With GridÖgrenciler 'Tablo
            .Rows.Clear()
            Dim SQL As String
            SQL = "Select * from Ögrenciler where ders=? and sınavtürü=? and seviye=?"
            rs = New ADODB.Recordset
            rs.Open(SorguKomutu(SQL, DersAdi, SınavTürü, Seviye), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If (rs.EOF And rs.BOF) Then
            Else
                rs.MoveFirst()
                Dim I As Integer
                Do While rs.EOF = False
                    I = .Rows.Count + 1
                    Dim ArrProspect() As String = {I.ToString}
                    .Rows.Add(ArrProspect)
                    .Rows(I - 1).Cells(2).Value = rs.Fields("sınıf").Value & ""
                    .Rows(I - 1).Cells(3).Value = rs.Fields("okulno").Value & ""
                    .Rows(I - 1).Cells(4).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(I - 1).Cells(5).Value = rs.Fields("ders").Value & ""
                    .Rows(I - 1).Cells(6).Value = rs.Fields("seviye").Value & ""
                    .Rows(I - 1).Cells(7).Value = rs.Fields("sınavtürü").Value & ""
                    .Rows(I - 1).Cells(8).Value = rs.Fields("mesemgrup").Value & ""
                    Me.TxtToplamÖgr.Text = CStr(I)
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
        ' New rows carry no checks, so this disables the action buttons.
        SeçimKontrol()
    End Sub

    Private Sub ComboSeviye_SelectedIndexChanged(sender As Object, e As EventArgs)

        DersÖgrenciAl()

    End Sub

    ''' <summary>
    ''' Select-all: sets every row's check cell to the box's state, then recounts.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        With GridÖgrenciler
            If CheckBox1.Checked = True Then
                For I As Integer = 0 To .Rows.Count - 1
                    .Rows(I).Cells(1).Value = True
                Next
            Else
                For I As Integer = 0 To .Rows.Count - 1
                    .Rows(I).Cells(1).Value = False
                Next
            End If
        End With
        SeçimKontrol()
    End Sub

    ''' <summary>
    ''' Counts rows whose check cell is True, with an empty cell counted as unchecked. Save, group
    ''' and remove are enabled only when at least one row is checked, and the count is shown in
    ''' TxtSecilenÖgr.
    ''' </summary>
    Sub SeçimKontrol()
        Dim TopCom As Integer = 0
        With GridÖgrenciler
            BtnKaydet.Enabled = False
            BtnGruplandir.Enabled = False
            BtnGrupSil.Enabled = False
            For I As Integer = 0 To .Rows.Count - 1
                If (.Rows(I).Cells(1).Value = True) Then TopCom += 1
            Next
            If TopCom > 0 Then
                BtnKaydet.Enabled = True
                BtnGruplandir.Enabled = True
                BtnGrupSil.Enabled = True
            End If
        End With
        Me.TxtSecilenÖgr.Text = CStr(TopCom)
    End Sub

    Private Sub GridÖgrenciler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellContentClick

    End Sub

    Private Sub GridÖgrenciler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick
        With GridÖgrenciler

            If e.RowIndex < 0 Then Exit Sub
            RowindDRS = e.RowIndex

            ' Column 1 is toggled by hand; Convert.ToBoolean turns an empty cell into False, so
            ' the first click checks it.
            If e.ColumnIndex = 1 Then
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If
            End If
        End With
        SeçimKontrol()
    End Sub

    Private Sub ComboGrupAdi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboGrupAdi.SelectedIndexChanged
        GrupAdi = ComboGrupAdi.Text

    End Sub


    ''' <summary>
    ''' Moves each checked student into the group chosen in ComboGrupAdi, one student at a time,
    ''' each with its own recordset over the matching rows.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        GrupAdi = ComboGrupAdi.Text
        If MsgBox("Seçili Öğrenciler " & GrupAdi & "' a kaydedilecek." & vbCrLf & vbCrLf & "DEVAM EDELİM Mİ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ONAY") <> MsgBoxResult.Yes Then Exit Sub
        With GridÖgrenciler
            Dim I As Integer
            Dim SQL As String
            For I = 0 To .Rows.Count - 1
                If (.Rows(I).Cells(1).Value = True) Then
                    Sınıfadi = .Rows(I).Cells(2).Value
                    OkulNo = .Rows(I).Cells(3).Value
                    DersAdi = .Rows(I).Cells(5).Value
                    Seviye = .Rows(I).Cells(6).Value
                    SınavTürü = .Rows(I).Cells(7).Value
                    ' A student already in a group is first taken out of it, and cell 5 is cut
                    ' back to the base name. For example, ders "MAT 2.GRUP" with mesemgrup
                    ' "2.GRUP" becomes "MAT" in both table and cell, and the update below then
                    ' writes "MAT 3.GRUP".
                    If (.Rows(I).Cells(8).Value <> "") Then
                        DersGrupSil(DersAdi, Seviye, SınavTürü, Sınıfadi, OkulNo, .Rows(I).Cells(8).Value)
                        .Rows(I).Cells(5).Value = DersAdiAyır(DersAdi, .Rows(I).Cells(8).Value)
                    End If
                    DersAdi = .Rows(I).Cells(5).Value
                    Seviye = .Rows(I).Cells(6).Value
                    SınavTürü = .Rows(I).Cells(7).Value
                    DersGrup = DersAdi & " " & GrupAdi
                    ' Rows are matched on the full key from the grid, using the base ders name
                    ' just restored.
                    SQL = "Select * from Ögrenciler where ders=? and seviye=? and sınavtürü=? and sınıf=? and okulno=?"
                    rs = New ADODB.Recordset
                    rs.Open(SorguKomutu(SQL, DersAdi, Seviye, SınavTürü, Sınıfadi, OkulNo), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If (rs.EOF And rs.BOF) Then
                    Else
                        rs.MoveFirst()
                        Do While rs.EOF = False
                            rs.Fields("mesemgrup").Value = GrupAdi
                            rs.Fields("ders").Value = DersGrup
                            rs.Update()
                            rs.MoveNext()
                        Loop
                    End If
                    rs.Close()
                    rs = Nothing

                End If

            Next
        End With
        ' After the loop these hold the last checked row's values. The list is rebuilt, and that
        ' combination is selected and reloaded if it is still listed.
        Dim SDesDersAdi As String = DersAdi
        Dim SDesSeviye As String = Seviye
        Dim SDesSınavTürü As String = SınavTürü
        DersSeviyeYükle()
        For Ind As Integer = 0 To LVdersler.Items.Count - 1
            If (SDesDersAdi = LVdersler.Items(Ind).SubItems(1).Text) And (SDesSeviye = LVdersler.Items(Ind).SubItems(2).Text) And (SDesSınavTürü = LVdersler.Items(Ind).SubItems(3).Text) Then
                LVdersler.Items(Ind).Selected = True
                With LVdersler
                    DersAdi = .SelectedItems(0).SubItems(1).Text
                    Seviye = .SelectedItems(0).SubItems(2).Text
                    SınavTürü = .SelectedItems(0).SubItems(3).Text
                End With
                DersÖgrenciAl()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Takes each checked student out of the group named in that row's cell 8. A row with no group
    ''' passes empty text, which leaves ders unchanged and only clears mesemgrup.
    ''' </summary>
    Private Sub BtnGrupSil_Click(sender As Object, e As EventArgs) Handles BtnGrupSil.Click
        If MsgBox("Seçili Öğrenciler " & GrupAdi & "' tan çıkartılacak / silinecek." & vbCrLf & vbCrLf & "DEVAM EDELİM Mİ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ONAY") <> MsgBoxResult.Yes Then Exit Sub
        With GridÖgrenciler
            Dim I As Integer
            For I = 0 To .Rows.Count - 1
                If (.Rows(I).Cells(1).Value = True) Then
                    Sınıfadi = .Rows(I).Cells(2).Value
                    OkulNo = .Rows(I).Cells(3).Value
                    DersAdi = .Rows(I).Cells(5).Value
                    Seviye = .Rows(I).Cells(6).Value
                    SınavTürü = .Rows(I).Cells(7).Value
                    GrupAdi = .Rows(I).Cells(8).Value

                    If GrupAdi = "" Then DersGrup = "" Else DersGrup = DersAdi

                    DersGrupSil(DersAdi, Seviye, SınavTürü, Sınıfadi, OkulNo, GrupAdi)

                End If
            Next
        End With
        ' DersAdi still carries the group suffix read from the grid, so the reselect looks for the
        ' grouped combination.
        Dim SDesDersAdi As String = DersAdi
        Dim SDesSeviye As String = Seviye
        Dim SDesSınavTürü As String = SınavTürü
        DersSeviyeYükle()
        For Ind As Integer = 0 To LVdersler.Items.Count - 1
            If (SDesDersAdi = LVdersler.Items(Ind).SubItems(1).Text) And (SDesSeviye = LVdersler.Items(Ind).SubItems(2).Text) And (SDesSınavTürü = LVdersler.Items(Ind).SubItems(3).Text) Then
                LVdersler.Items(Ind).Selected = True
                With LVdersler
                    DersAdi = .SelectedItems(0).SubItems(1).Text
                    Seviye = .SelectedItems(0).SubItems(2).Text
                    SınavTürü = .SelectedItems(0).SubItems(3).Text
                End With
                DersÖgrenciAl()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Finds the student's rows by the full key, clears mesemgrup and strips the group suffix off
    ''' ders.
    ''' </summary>
    Sub DersGrupSil(xDersAdi As String, xSeviye As String, xSınavTürü As String, xSinifAdi As String, xOkulNo As String, xGrupAdi As String)
        Dim SQL2 As String
        SQL2 = "Select * from Ögrenciler where ders=? and seviye=? and sınavtürü=? and sınıf=? and okulno=?"
        rs = New ADODB.Recordset
        rs.Open(SorguKomutu(SQL2, xDersAdi, xSeviye, xSınavTürü, xSinifAdi, xOkulNo), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If (rs.EOF And rs.BOF) Then
        Else

            rs.MoveFirst()
            Do While rs.EOF = False
                rs.Fields("mesemgrup").Value = ""
                rs.Fields("ders").Value = DersAdiAyır(xDersAdi, xGrupAdi)
                rs.Update()
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Removes the group name and the space before it from the end of the name. For example, "MAT
    ''' 2.GRUP" with "2.GRUP" (6 characters) keeps the first 10 - 6 - 1 = 3 characters, "MAT". An
    ''' empty group returns the name unchanged; the name must be longer than the group name, and no
    ''' check is made that it really ends with it.
    ''' </summary>
    Function DersAdiAyır(xDersGrup As String, xGrupAdi As String) As String
        Dim X As Integer = xGrupAdi.Length
        Dim Dgr As String = ""
        If X = 0 Then Dgr = xDersGrup Else Dgr = Mid(xDersGrup, 1, xDersGrup.Length - X - 1)

        Return Dgr

    End Function
    ''' <summary>
    ''' Deals the checked, still ungrouped students round robin over GrupSayisi groups, in grid
    ''' order.
    ''' </summary>
    Private Sub BtnGruplandir_Click(sender As Object, e As EventArgs) Handles BtnGruplandir.Click
        GrupSayisi = Val(ComboGrupSayisi.Text)
        If MsgBox("Seçili Öğrenciler " & CStr(GrupSayisi) & "' a ayrılacak." & vbCrLf & "(Daha önce bir gruba yerleştirilen öğrenciler işleme dahil edilmez.)" & vbCrLf & vbCrLf & "DEVAM EDELİM Mİ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ONAY") <> MsgBoxResult.Yes Then Exit Sub
        Dim G As Integer = 1
        With GridÖgrenciler
            Dim I As Integer
            Dim SQL As String
            For I = 0 To .Rows.Count - 1
                ' Rows that already have a group are skipped and do not advance the counter.
                If (.Rows(I).Cells(1).Value = True And .Rows(I).Cells(8).Value = "") Then
                    Sınıfadi = .Rows(I).Cells(2).Value
                    OkulNo = .Rows(I).Cells(3).Value
                    DersAdi = .Rows(I).Cells(5).Value
                    Seviye = .Rows(I).Cells(6).Value
                    SınavTürü = .Rows(I).Cells(7).Value
                    GrupAdi = CStr(G) & ".GRUP"
                    DersGrup = DersAdi & " " & GrupAdi
                    SQL = "Select * from Ögrenciler where ders=? and seviye=? and sınavtürü=? and sınıf=? and okulno=?"
                    rs = New ADODB.Recordset
                    rs.Open(SorguKomutu(SQL, DersAdi, Seviye, SınavTürü, Sınıfadi, OkulNo), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If (rs.EOF And rs.BOF) Then
                    Else
                        rs.MoveFirst()
                        Do While rs.EOF = False
                            rs.Fields("mesemgrup").Value = GrupAdi
                            rs.Fields("ders").Value = DersGrup
                            rs.Update()
                            rs.MoveNext()
                        Loop
                    End If
                    rs.Close()
                    rs = Nothing
                    ' With 5 eligible students and GrupSayisi 2, G runs 1, 2, 1, 2, 1, giving
                    ' groups of 3 and 2.
                    G += 1
                    If G > GrupSayisi Then G = 1
                End If
            Next
        End With
        Dim SDesDersAdi As String = DersAdi
        Dim SDesSeviye As String = Seviye
        Dim SDesSınavTürü As String = SınavTürü
        DersSeviyeYükle()
        For Ind As Integer = 0 To LVdersler.Items.Count - 1
            If (SDesDersAdi = LVdersler.Items(Ind).SubItems(1).Text) And (SDesSeviye = LVdersler.Items(Ind).SubItems(2).Text) And (SDesSınavTürü = LVdersler.Items(Ind).SubItems(3).Text) Then
                LVdersler.Items(Ind).Selected = True
                With LVdersler
                    DersAdi = .SelectedItems(0).SubItems(1).Text
                    Seviye = .SelectedItems(0).SubItems(2).Text
                    SınavTürü = .SelectedItems(0).SubItems(3).Text
                End With
                DersÖgrenciAl()
            End If
        Next

    End Sub


    ''' <summary>
    ''' CInt of the item text; the items are the integers 1 to 50.
    ''' </summary>
    Private Sub ComboGrupSayisi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboGrupSayisi.SelectedIndexChanged
        GrupSayisi = CInt(ComboGrupSayisi.Text)
    End Sub

    Private Sub LVdersler_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LVdersler.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Clicking the same column again flips the order; a new column starts ascending.
    ''' </summary>
    Private Sub LVdersler_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles LVdersler.ColumnClick
        LVdersler.ListViewItemSorter = lvwColumnSorter

        If e.Column = lvwColumnSorter.SortColumn Then
            If lvwColumnSorter.Order = SortOrder.Ascending Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        LVdersler.Sort()
    End Sub

    ''' <summary>
    ''' Loads the clicked combination's students into the grid.
    ''' </summary>
    Private Sub LVdersler_Click(sender As Object, e As EventArgs) Handles LVdersler.Click
        With LVdersler
            DersAdi = .SelectedItems(0).SubItems(1).Text
            Seviye = .SelectedItems(0).SubItems(2).Text
            SınavTürü = .SelectedItems(0).SubItems(3).Text
            DersÖgrenciAl()
        End With

    End Sub

    ''' <summary>
    ''' Keeps GroupBox5 at a third of the form's width, as set on load.
    ''' </summary>
    Private Sub Frm102DersGruplari_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        GroupBox5.Width = Me.Size.Width / 3
    End Sub

    ''' <summary>
    ''' Clears every group in the whole table, not just the combination shown.
    ''' </summary>
    Private Sub BtnTümünüSil_Click(sender As Object, e As EventArgs) Handles BtnTümünüSil.Click
        If MsgBox("TÜM GRUPLAR SİLİNECEK..." & vbCrLf & vbCrLf & "EMİN MİSİNİZ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ONAY") <> MsgBoxResult.Yes Then Exit Sub
        Dim SQL As String
        SQL = "Select * from Ögrenciler"

        rs = New ADODB.Recordset
        rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If (rs.EOF And rs.BOF) Then
        Else
            rs.MoveFirst()
            Do While rs.EOF = False
                ' Only rows with a group are changed. ders is stripped before mesemgrup is
                ' cleared, because the strip needs the group name's length.
                If rs.Fields("mesemgrup").Value & "" <> "" Then
                    rs.Fields("ders").Value = DersAdiAyır(rs.Fields("ders").Value & "", rs.Fields("mesemgrup").Value & "")
                    rs.Fields("mesemgrup").Value = ""
                    rs.Update()
                End If
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing

        Dim SDesDersAdi As String = DersAdi
        Dim SDesSeviye As String = Seviye
        Dim SDesSınavTürü As String = SınavTürü

        DersSeviyeYükle()
        For Ind As Integer = 0 To LVdersler.Items.Count - 1
            If (SDesDersAdi = LVdersler.Items(Ind).SubItems(1).Text) And (SDesSeviye = LVdersler.Items(Ind).SubItems(2).Text) And (SDesSınavTürü = LVdersler.Items(Ind).SubItems(3).Text) Then
                LVdersler.Items(Ind).Selected = True
                With LVdersler
                    DersAdi = .SelectedItems(0).SubItems(1).Text
                    Seviye = .SelectedItems(0).SubItems(2).Text
                    SınavTürü = .SelectedItems(0).SubItems(3).Text
                End With
                DersÖgrenciAl()
            End If
        Next

    End Sub

    ''' <summary>
    ''' In full-row-select mode, sets the header's selection colour to the normal header back
    ''' colour, so a selected column header looks unselected.
    ''' </summary>
    Private Sub GridÖgrenciler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenciler.ColumnStateChanged

        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If

    End Sub
End Class
