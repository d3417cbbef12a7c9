' Lets the user pick one distinct seviye/ders/sınavtürü combination found in the Ögrenciler table,
' list the students stored with it, tick some of them and rewrite their combination to new values.
' Load fills the new-value choices, and SınavYükle builds the distinct combinations in
' GridDersler. Selecting a row goes through DersSeç, which fills the old and new boxes and then
' calls ÖgrenciYükle to list the matching students in GridÖgrenciler. The ticks in column 1 of
' that grid decide, through SecimKontrol, whether BtnKaydet is enabled. KaydetDeğiştir sends one
' UPDATE per ticked student over the shared conn and rs0, then rebuilds the combination list.
Imports System.ComponentModel
Imports ADODB

Public Class Frm102TopluDersDegistir

    ''' <summary>
    ''' The Eski fields hold the combination currently selected and become the WHERE values of each
    ''' update. The Yeni fields hold the target values and are read from the editable boxes only at
    ''' save time.
    ''' </summary>
    Dim EskiSeviye As String = ""
    Dim EskiDers As String = ""
    Dim EskiTür As String = ""
    Dim YeniSeviye As String = ""
    Dim YeniDers As String = ""
    Dim YeniTür As String = ""
    ''' <summary>
    ''' Index of the GridDersler row whose students are currently listed.
    ''' </summary>
    Dim RowindDers As Integer
    ''' <summary>
    ''' ÖgrSınıf, ÖgrNo and ÖgrAd are copied from each ticked row inside the save loop. Together
    ''' with the old combination, they pick out that student's record in the UPDATE.
    ''' </summary>
    Dim ÖgrSınıf As String
    Dim ÖgrNo As String
    Dim ÖgrAd As String

    ''' <summary>
    ''' Sizes the form to five sixths of the primary screen height and offsets it one twelfth down.
    ''' For example, on a 1080-pixel screen the form is 900 high with its top at 90.
    ''' </summary>
    Private Sub Frm102TopluDersDegistir_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim xHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        Me.Size = New Size(Me.Width, xHeight - (xHeight / 6))
        Me.Location = New System.Drawing.Point(Me.Width / 2, (xHeight / 12))
        '
        BtnKaydet.Enabled = False
        '
        For x = 9 To 12
            ' Levels 9 to 12 are added as numbers, followed by two text levels. DersSeç later
            ' overwrites the shown text with the selected row's value.
            TxtYeniSeviye.Items.Add(x)
        Next
        TxtYeniSeviye.Items.Add("KALFALIK")
        TxtYeniSeviye.Items.Add("USTALIK")
        '
        With TxtYeniTür
            .Items.Clear()
            .Items.Add("YAZILI")
            .Items.Add("SÖZLÜ")
            .Items.Add("UYGULAMA")
            .Items.Add("DİNLEME")
            .Items.Add("KONUŞMA")
            .Items.Add("YAZILI-SÖZLÜ")
            .Items.Add("DİNLEME-KONUŞMA")
            .Items.Add("YAZILI-DİNLEME-KONUŞMA")
            ' Gives a default exam type. DersSeç replaces it as soon as the first combination is
            ' selected.
            .SelectedIndex = 0
        End With
        '
        SınavYükle()
        '
        CBoxSecimYerleştir()
    End Sub

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside the quoted SQL literals built in this
    ''' form; for example, a'b becomes a''b.
    ''' </summary>
    Private Function SqlMetin(ByVal xMetin As String) As String
        Return Replace(xMetin, "'", "''")
    End Function

    ''' <summary>
    ''' Reads every student row and keeps only the first row seen for each seviye/ders/sınavtürü
    ''' triple. Each record is checked against all rows kept so far, so the work grows with records
    ''' times distinct triples.
    ''' </summary>
    Sub SınavYükle()
        Dim xTable As New DataTable
        Dim i As Integer
        xTable.Columns.Add("SIRA NO", GetType(System.String))
        xTable.Columns.Add("SEVİYE", GetType(System.String))
        xTable.Columns.Add("DERS ADI", GetType(System.String))
        xTable.Columns.Add("SINAV TÜRÜ", GetType(System.String))
        Dim satır As Integer = 1
        '
        rs = New ADODB.Recordset
        rs.Open("select * from Ögrenciler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' When the table is empty, this jumps straight to closing the recordset, so the grid gets
        ' an empty table and no combination is selected.
        If rs.EOF And rs.BOF Then GoTo 1
        '
        rs.MoveFirst()
        Do While rs.EOF = False
            If Not xTable.Rows.Count = 0 Then
                For i = 0 To xTable.Rows.Count - 1
                    ' Null fields become empty strings through & "", so a missing value is grouped
                    ' with blank ones. A match jumps to label 2, skipping the add.
                    If xTable.Rows(i).Item(1) = rs.Fields("seviye").Value & "" And
                       xTable.Rows(i).Item(2) = rs.Fields("ders").Value & "" And
                      xTable.Rows(i).Item(3) = rs.Fields("sınavtürü").Value & "" Then
                        GoTo 2
                    End If
                Next i
            End If
            '
            xTable.Rows.Add(satır, rs.Fields("seviye").Value & "", rs.Fields("ders").Value & "", rs.Fields("sınavtürü").Value & "")
            ' This numbering follows the order in which rows are first met; it is replaced after
            ' sorting.
            satır = satır + 1
2:
            rs.MoveNext()
        Loop
1:
        rs.Close()
        rs = Nothing
        ' The sort is set on the default view, which is what the grid shows once the table is
        ' bound below.
        xTable.DefaultView.Sort = "DERS ADI Asc, SEVİYE Asc, SINAV TÜRÜ Asc"
        '
        With GridDersler
            ' Clearing the columns lets the grid regenerate them from the new table on each
            ' reload.
            .Columns.Clear()
            .DataSource = xTable
            For i = 0 To .Rows.Count - 1
                ' Rewrites the number column with the display position, so numbering follows the
                ' sorted order.
                .Rows(i).Cells(0).Value = i + 1
            Next i
            For i = 0 To .ColumnCount - 1
                ' The weights 22:44:144:44 give the course-name column about 57 percent of the
                ' width (144 of 254).
                If i = 0 Then .Columns(i).FillWeight = 22
                If i = 1 Then .Columns(i).FillWeight = 44
                If i = 2 Then .Columns(i).FillWeight = 144
                If i = 3 Then .Columns(i).FillWeight = 44
            Next i
            '
            If .Rows.Count > 0 Then
                ' Automatically selects the first combination, which loads its students. With no
                ' rows, the student grid keeps whatever it showed before.
                RowindDers = 0
                .CurrentCell = .Rows(RowindDers).Cells(1)
                DersSeç(RowindDers)
            End If
        End With
        ' Resets the cursor, which ÖgrenciYükle may have left at its default already.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lays the select-all checkbox over the header of column 1, the tick column of the student
    ''' grid. It is inset 2 pixels from the top and is 4 pixels shorter than the header.
    ''' </summary>
    Sub CBoxSecimYerleştir()
        With GridÖgrenciler
            Dim nColIndex As Integer
            Dim pnt As New System.Drawing.Point
            Dim sz As New Size
            nColIndex = 1
            ' The column rectangle is relative to the grid, so the grid's own Location is added to
            ' move the point into the grid's parent coordinates.
            pnt = .GetColumnDisplayRectangle(nColIndex, False).Location
            pnt.X += .Location.X
            pnt.Y += .Location.Y + 2
            sz.Height = .Columns.Item(nColIndex).HeaderCell.Size.Height - 4
            sz.Width = .Columns.Item(nColIndex).HeaderCell.Size.Width
            Me.CBoxSecim.Location = pnt
            Me.CBoxSecim.Size = sz
            Me.CBoxSecim.Visible = True
        End With
    End Sub

    Private Sub GridÖgrenciler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellContentClick

    End Sub

    ''' <summary>
    ''' Runs on every cell paint, so the checkbox follows the header when columns scroll or are
    ''' resized.
    ''' </summary>
    Private Sub GridÖgrenciler_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridÖgrenciler.CellPainting
        CBoxSecimYerleştir()
    End Sub

    Private Sub GridDersler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDersler.CellContentClick

    End Sub

    ''' <summary>
    ''' With full-row selection, the header's selection colour is set to the normal header colour,
    ''' so selected columns do not show a highlighted header.
    ''' </summary>
    Private Sub GridDersler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridDersler.ColumnStateChanged
        Dim cigrid As DataGridView = DirectCast(sender, DataGridView)
        If cigrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = cigrid.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Same header-colour rule for the student grid.
    ''' </summary>
    Private Sub GridÖgrenciler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenciler.ColumnStateChanged
        Dim cigrid As DataGridView = DirectCast(sender, DataGridView)
        If cigrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = cigrid.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Uses CurrentCell rather than the event's row index, so a header click reselects the current
    ''' row and reloads its students.
    ''' </summary>
    Private Sub GridDersler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDersler.CellClick
        With GridDersler
            If Not .Rows.Count > 0 Then Exit Sub
            RowindDers = .CurrentCell.RowIndex
            DersSeç(RowindDers)
        End With 'gridDersler
    End Sub

    ''' <summary>
    ''' Copies the row's triple into both the old and new boxes, so the new values start equal and
    ''' only the edited parts change on save.
    ''' </summary>
    Sub DersSeç(ByVal xRowind As Integer)
        With GridDersler
            EskiSeviye = .Rows(xRowind).Cells(1).Value
            EskiDers = .Rows(xRowind).Cells(2).Value
            EskiTür = .Rows(xRowind).Cells(3).Value
            '
            TxtEskiSeviye.Text = EskiSeviye
            TxtEskiDers.Text = EskiDers
            TxtEskiTür.Text = EskiTür
            '
            TxtYeniSeviye.Text = EskiSeviye
            TxtYeniDers.Text = EskiDers
            TxtYeniTür.Text = EskiTür
        End With 'gridDersler
        '
        ÖgrenciYükle(EskiSeviye, EskiDers, EskiTür)
    End Sub

    ''' <summary>
    ''' Rebuilds the student grid as an unbound list of every record matching the given triple
    ''' exactly.
    ''' </summary>
    Sub ÖgrenciYükle(ByVal xSeviye As String, ByVal xDers As String, ByVal xTür As String)
        Me.Cursor = Cursors.WaitCursor
        With GridÖgrenciler
            .Rows.Clear()
            '
            rs = New ADODB.Recordset
            Dim sc As String = "select * from Ögrenciler where seviye='" + SqlMetin(xSeviye) + "' and ders='" + SqlMetin(xDers) + "' and sınavtürü='" + SqlMetin(xTür) + "'"
            rs = New ADODB.Recordset
            rs.Open(sc, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' No match skips the loop but still closes, sorts and calls SecimKontrol, which leaves
            ' the save button disabled.
            If rs.EOF And rs.BOF Then GoTo 1
            If rs.EOF And rs.BOF Then GoTo 2
            '
            rs.MoveFirst()
            Dim x As Integer
            Do While rs.EOF = False
                ' x is the one-based number of the row about to be added; x - 1 is its index after
                ' Rows.Add.
                x = .Rows.Count + 1
                Dim satir() As String = {x.ToString}
                .Rows.Add(satir)
                '
                .Rows(x - 1).Cells(1).Value = False
                .Rows(x - 1).Cells(2).Value = rs.Fields("sınıf").Value & ""
                .Rows(x - 1).Cells(3).Value = rs.Fields("okulno").Value & ""
                .Rows(x - 1).Cells(4).Value = rs.Fields("adsoyad").Value & ""
                '
                rs.MoveNext()
            Loop
1:
2:
            rs.Close()
            rs = Nothing
            '
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next i
        End With 'gridÖgrenciler
        Me.Cursor = Cursors.Default
        ' Refreshes the save button state after the reload.
        SecimKontrol()
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        ' Closes with OK whether or not anything was saved.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        KaydetDeğiştir()
    End Sub

    ''' <summary>
    ''' Old values are read back from the read-only boxes and new values from the editable ones,
    ''' after a yes/no confirmation.
    ''' </summary>
    Sub KaydetDeğiştir()
        EskiSeviye = TxtEskiSeviye.Text
        EskiDers = TxtEskiDers.Text
        EskiTür = TxtEskiTür.Text
        '
        YeniSeviye = TxtYeniSeviye.Text
        YeniDers = TxtYeniDers.Text
        YeniTür = TxtYeniTür.Text
        '
        Dim xCevap As Integer = MsgBox("Seçili öğrencilerin ders bilgileri DEĞİŞTİRİLECEK. Devam edelim mi?", vbQuestion + vbYesNo, "ONAY")
        If xCevap = vbYes Then
            With GridÖgrenciler
                For i = 0 To .Rows.Count - 1
                    ' Only ticked rows are updated.
                    If .Rows(i).Cells(1).Value = True Then
                        ÖgrSınıf = .Rows(i).Cells(2).Value
                        ÖgrNo = .Rows(i).Cells(3).Value
                        ÖgrAd = .Rows(i).Cells(4).Value
                        '
                        Dim sc As String = "update Ögrenciler set " +
                                                                  "seviye='" + SqlMetin(YeniSeviye) + "', " +
                                                                  "ders='" + SqlMetin(YeniDers) + "', " +
                                                                  "sınavtürü='" + SqlMetin(YeniTür) + "' " +
                                                                  "where sınıf='" + SqlMetin(ÖgrSınıf) + "' and " +
                                                                        "okulno='" + SqlMetin(ÖgrNo) + "' and " +
                                                                        "adsoyad='" + SqlMetin(ÖgrAd) + "' and " +
                                                                        "seviye='" + SqlMetin(EskiSeviye) + "' and " +
                                                                        "ders='" + SqlMetin(EskiDers) + "' and " +
                                                                        "sınavtürü='" + SqlMetin(EskiTür) + "'"
                        ' Opening a recordset with an UPDATE statement runs it on the connection.
                        ' The WHERE clause matches class, number, name and the old triple, so the
                        ' student's records with other combinations stay as they are.
                        rs0 = New ADODB.Recordset
                        rs0.Open(sc, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        rs0 = Nothing
                    End If
                Next i
            End With 'gridÖgrenciler
            '
            SınavYükle()
            '
            Dim frm As New AutoMessage("BİLGİ", "Seçili öğrencilerin ders bilgileri DEĞİŞTİRİLDİ.", 0, 1)
            Dim xs As DialogResult = frm.ShowDialog
        End If
    End Sub

    ''' <summary>
    ''' Applies the same old-to-new triple rename to ÖgretmenGörevleri and SınavProgramı, matching
    ''' on dersseviye, dersadı and sınavtürü. The two updates are independent of each other.
    ''' </summary>
    Sub DersBilgiGüncelle(ByVal xSeviye As String, ByVal xDersAdı As String, ByVal xSınavTürü As String, ByVal xYeniSeviye As String, ByVal xYeniDersAdı As String, ByVal xYeniSınavTürü As String)
        Dim str As String = ""
        str = "update ÖgretmenGörevleri set " + _
                                  "dersseviye='" + SqlMetin(xYeniSeviye) + "', " + _
                                  "dersadı='" + SqlMetin(xYeniDersAdı) + "', " + _
                                  "sınavtürü='" + SqlMetin(xYeniSınavTürü) + "' " + _
                                  "where dersseviye='" + SqlMetin(xSeviye) + "' and " + _
                                        "dersadı='" + SqlMetin(xDersAdı) + "' and " + _
                                        "sınavtürü='" + SqlMetin(xSınavTürü) + "'"
        rs0 = New ADODB.Recordset
        rs0.Open(str, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs0 = Nothing
        '
        str = "update SınavProgramı set " + _
                                  "dersseviye='" + SqlMetin(xYeniSeviye) + "', " + _
                                  "dersadı='" + SqlMetin(xYeniDersAdı) + "', " + _
                                  "sınavtürü='" + SqlMetin(xYeniSınavTürü) + "' " + _
                                  "where dersseviye='" + SqlMetin(xSeviye) + "' and " + _
                                        "dersadı='" + SqlMetin(xDersAdı) + "' and " + _
                                        "sınavtürü='" + SqlMetin(xSınavTürü) + "'"
        rs0 = New ADODB.Recordset
        rs0.Open(str, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs0 = Nothing
    End Sub

    Private Sub GridÖgrenciler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick
        ' Ignores clicks when the grid is empty and header clicks, whose row index is -1.
        If Not GridÖgrenciler.Rows.Count > 0 Then Exit Sub
        '
        If (e.RowIndex < 0) Then
            Return
        End If
        ' Flips the tick in code on a click in column 1. It enables saving when the displayed
        ' value is now true; SecimKontrol then recomputes the state from every row.
        If e.ColumnIndex = 1 Then
            GridÖgrenciler.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(GridÖgrenciler.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            If Convert.ToBoolean(GridÖgrenciler.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then
                BtnKaydet.Enabled = True
            End If
        End If
        '
        SecimKontrol()

    End Sub

    ''' <summary>
    ''' Enables saving only while at least one row's tick holds True; an empty grid leaves it
    ''' disabled.
    ''' </summary>
    Sub SecimKontrol()
        BtnKaydet.Enabled = False
        Dim SeçenSayısı As Integer = 0
        With GridÖgrenciler
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    BtnKaydet.Enabled = True
                End If
            Next i
        End With 'gridÖgrenciler
    End Sub

    ''' <summary>
    ''' Sets every row's tick to the state of the header checkbox, then recomputes the save button
    ''' state.
    ''' </summary>
    Private Sub CBoxSecim_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxSecim.CheckedChanged
        Me.Cursor = Cursors.WaitCursor
        Dim SeçenSayısı As Integer = 0
        With GridÖgrenciler
            If CBoxSecim.Checked = True Then
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                    SeçenSayısı += 1
                Next i
            Else
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                    SeçenSayısı += 1
                Next i
            End If
        End With 'gridÖgrenciler
        Me.Cursor = Cursors.Default
        SecimKontrol()
    End Sub

End Class
