' Shows every row of the Ögretmenler table in GridÖgretmenler and lets the user add, edit, delete
' and assign teachers through other dialogs. ÖgretmenYükle rebuilds the grid from the database,
' sorts it by column 2 (kod) and renumbers column 0. It runs at load and after any dialog that
' returns OK. Column 1 holds a tick per row, and the header checkbox CBoxSecim ticks or clears all
' of them. Deletion works only on ticked rows. A teacher is always identified by kod and adsoyad
' together, and the Ögrt fields carry one teacher's values between the grid, the SQL builders and
' the dialogs.
Imports vb = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D

Public Class Frm103OgretmenGiris
    ' **********   ÖĞRETMENLER    **************
    Private Sıralama As Boolean
    ''' <summary>
    ''' Shared values of one teacher; ÖgretmenSil and BtnGörevler_Click overwrite them from grid
    ''' rows, and YeniKayıt and Kayıtgüncelle read them, so they must be filled before either is
    ''' called.
    ''' </summary>
    Dim ÖgrtKod, ÖgrtAd, ÖgrtBranş, ÖgrtGörev, ÖgrtKadro As String
    Dim Sql As String = ""

    Private Sub Frm103OgretmenGiris_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error GoTo hatayakala
        Me.Icon = AnaFrm.Icon
        ' --- Ekran Büyüklüğü Saptanır
        Dim w, h As Integer : w = Screen.PrimaryScreen.Bounds.Width : h = Screen.PrimaryScreen.Bounds.Height
        ' Form is half the screen wide and four fifths high, offset a quarter of the width and a
        ' tenth of the height; for 1920x1080 that is 960x864 at (480,108).
        Me.Size = New Size(w - (w / 2), h - (h / 5)) : Me.Location = New Point(w / 4, h / 10)
        ' On short screens the height is raised to 610; with a height of 720 the computed 576
        ' triggers this, and the width becomes the main form's width minus 50.
        If Me.Size.Height < 610 Then Me.Size = New Size(AnaFrm.Width - 50, 610)

        Me.Cursor = Cursors.WaitCursor
        ' --- Butonlar
        BtnSil.Enabled = False
        ' --- Tablo Yüklenir
        ÖgretmenYükle()
        ' --- CheckBox Başlık Hücresine Yerleştirilir
        CBoxSecimYerleştir()

        Me.Cursor = Cursors.Default
        Exit Sub
hatayakala:
        ' Any error in the load steps jumps here, and its number and description go to
        ' merlifmodul.RealHata.
        merlifmodul.RealHata(Err.Number, Err.Description)
    End Sub

    ''' <summary>
    ''' Overlays CBoxSecim on the header cell of column 1. The column rectangle is relative to the
    ''' grid, so the grid's location is added to get parent coordinates, and the +2 and -4 leave a
    ''' 2-pixel margin above and below.
    ''' </summary>
    Sub CBoxSecimYerleştir()
        With GridÖgretmenler
            ' --- CheckBox Un Pozisyonu Tespit Edilerek Yerleştirilir
            Dim Col%
            Dim Pos As New Point, Siz As New Size
            Col = 1 ' 1.Kolon
            Pos = .GetColumnDisplayRectangle(Col, False).Location
            Pos.X = Pos.X + .Location.X
            Pos.Y = Pos.Y + .Location.Y + 2
            Siz.Height = .Columns.Item(Col).HeaderCell.Size.Height - 4
            Siz.Width = .Columns.Item(Col).HeaderCell.Size.Width
            CBoxSecim.Location = Pos
            CBoxSecim.Size = Siz
            CBoxSecim.Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Clears the grid and refills it from the whole Ögretmenler table; BtnDüzenle is re-enabled
    ''' only if at least one row was loaded.
    ''' </summary>
    Sub ÖgretmenYükle()
        With GridÖgretmenler
            ' --- Liste Temizlenir
            .Rows.Clear()
            BtnDüzenle.Enabled = False

            ' --- Kayıtlar Alınır
            rs = New ADODB.Recordset
            rs.Open("select * from Ögretmenler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Dim K As Integer
            ' EOF and BOF both true means the table is empty, so no rows are added.
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    ' K is the next 1-based row number; the row is added with only that text in
                    ' column 0, and its remaining cells are then filled at index K-1.
                    K = .Rows.Count + 1
                    Dim arrItems() As String = {K.ToString}
                    .Rows.Add(arrItems)
                    .Rows(K - 1).Cells(1).Value = False
                    ' Appending "" turns a DBNull field into an empty string before it reaches the
                    ' cell.
                    .Rows(K - 1).Cells(2).Value = rs.Fields("kod").Value & ""
                    .Rows(K - 1).Cells(3).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(K - 1).Cells(4).Value = rs.Fields("görev").Value & ""
                    .Rows(K - 1).Cells(5).Value = rs.Fields("kadro").Value & ""
                    .Rows(K - 1).Cells(6).Value = rs.Fields("branş").Value & ""
                    K = K + 1
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

            ' --- Tablolar Sıralanır
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
            ' --- Sıra Numaraları Yeniden Verilir
            For C As Integer = 0 To .Rows.Count - 1
                ' Sorting by kod scrambles the numbers given while loading, so column 0 is
                ' renumbered 1..n in display order.
                .Rows(C).Cells(0).Value = C + 1
            Next

            If GridÖgretmenler.Rows.Count > 0 Then
                ' Selects the first row so that Düzenle and BtnGörevler_Click, which read
                ' CurrentCell, have a row to use.
                GridÖgretmenler.CurrentCell = GridÖgretmenler.Rows(0).Cells(1)
                BtnDüzenle.Enabled = True
            End If
        End With
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub LVögretmenler_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
        ' --- Yeni Öğretmen Girilecek
        Dim OgrtFrm As New Frm103YeniÖgretmen("", "", "", "", "")
        ' Empty strings open the dialog for a new teacher; the grid is reloaded only when it
        ' returns OK.
        Dim DR As DialogResult : DR = OgrtFrm.ShowDialog
        ' --- Yeni Bir Öğretmen Eklendiyse
        If DR = Windows.Forms.DialogResult.OK Then ÖgretmenYükle()
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Appends one row built from the Ögrt fields, then reloads the grid and shows a confirmation
    ''' message.
    ''' </summary>
    Sub YeniKayıt()
        rs0 = New ADODB.Recordset
        rs0.Open("select * from Ögretmenler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs0.AddNew()
        rs0.Fields("kod").Value = ÖgrtKod
        rs0.Fields("adsoyad").Value = ÖgrtAd
        rs0.Fields("branş").Value = ÖgrtBranş
        rs0.Fields("görev").Value = ÖgrtGörev
        rs0.Fields("kadro").Value = ÖgrtKadro
        rs0.Update()
        rs0.Close()
        rs0 = Nothing

        ÖgretmenYükle()
        ' --- KAYIT EKLENDİ MESAJI
        Dim DR As DialogResult
        Dim msg As New AutoMessage("BİLGİ", "YENİ KAYIT EKLENDİ.", 0, 1)
        DR = msg.ShowDialog
    End Sub

    ''' <summary>
    ''' Doubles each apostrophe so a value stays inside a quoted SQL literal, e.g. a'b becomes a''b.
    ''' </summary>
    Private Function SqlMetin(ByVal Metin As String) As String
        ' --- Tek tırnaklar SQL için çiftlenir
        Return Replace(Metin, "'", "''")
    End Function

    ''' <summary>
    ''' Updates a teacher whose new values are in the Ögrt fields. The old key comes from the grid's
    ''' current row, or from the fields themselves if there is no current cell. Only a row matching
    ''' both the old kod and the old adsoyad changes.
    ''' </summary>
    Sub Kayıtgüncelle()
        ' --- Öğretmen güncellenir
        Dim EskiKod As String = ÖgrtKod, EskiAd As String = ÖgrtAd
        If GridÖgretmenler.CurrentCell IsNot Nothing Then
            EskiKod = GridÖgretmenler.Rows(GridÖgretmenler.CurrentCell.RowIndex).Cells(2).Value & ""
            EskiAd = GridÖgretmenler.Rows(GridÖgretmenler.CurrentCell.RowIndex).Cells(3).Value & ""
        End If
        Sql = "update Ögretmenler set kod='" + SqlMetin(ÖgrtKod) + "', adsoyad='" + SqlMetin(ÖgrtAd) + "', branş='" + SqlMetin(ÖgrtBranş) + "', görev='" + SqlMetin(ÖgrtGörev) + "', kadro='" + SqlMetin(ÖgrtKadro) + "' where kod='" + SqlMetin(EskiKod) + "' and adsoyad='" + SqlMetin(EskiAd) + "'"
        rs0 = New ADODB.Recordset
        ' Opening the recordset with the UPDATE text is what executes the statement.
        rs0.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ÖgretmenYükle()
        ' --- KAYIT GÜNCELLENDİ MESAJI
        Dim DR As DialogResult
        Dim msg As New AutoMessage("BİLGİ", "KAYIT GÜNCELLENDİ.", 0, 1)
        DR = msg.ShowDialog
    End Sub

    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        ' Deletion runs only after the user answers Yes.
        If MsgBox("Seçili Öğretmenler silinecek. Emin misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Silme Onayı") = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor

            ÖgretmenSil()
            ÖgretmenYükle()

            ' After the reload every tick is false, so Sil is disabled and the header box cleared.
            ' If it was checked, clearing it raises CheckedChanged, which clears the ticks again.
            BtnSil.Enabled = False
            CBoxSecim.Checked = False
            Me.Cursor = Cursors.Default

            ' --- SİLME İŞLEMİNİN BİTTİĞİNE DAİR MESAJ
            Dim DR2 As DialogResult
            Dim msg As New AutoMessage("BİLGİ", "Seçili Öğretmenler silindi.", 1, 1)
            DR2 = msg.ShowDialog
        End If
    End Sub

    ''' <summary>
    ''' For each ticked row, copies the row into the Ögrt fields. It then deletes that kod+adsoyad
    ''' from Ögretmenler, otoders and ÖgretmenGörevleri. The grid is not changed inside the loop, so
    ''' the row indexes stay valid, and the caller reloads afterwards.
    ''' </summary>
    Sub ÖgretmenSil()
        With GridÖgretmenler
            For C As Integer = 0 To .Rows.Count - 1
                If .Rows(C).Cells(1).Value = True Then
                    ÖgrtKod = .Rows(C).Cells(2).Value
                    ÖgrtAd = .Rows(C).Cells(3).Value
                    ÖgrtGörev = .Rows(C).Cells(4).Value
                    ÖgrtKadro = .Rows(C).Cells(5).Value
                    ÖgrtBranş = .Rows(C).Cells(6).Value

                    ' --- Bu öğretmen öğretmenlikten silinir
                    Sql = "delete from Ögretmenler where kod='" + SqlMetin(ÖgrtKod) + "' and adsoyad='" + SqlMetin(ÖgrtAd) + "'"
                    rs = New ADODB.Recordset
                    rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    ' --- Tüm üyelikten ve gözcülükten silinir
                    Sql = "delete from otoders where kod='" + SqlMetin(ÖgrtKod) + "' and adsoyad='" + SqlMetin(ÖgrtAd) + "'"
                    rs = New ADODB.Recordset
                    rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    ' --- Tüm Görevlendirmelerden silinir
                    Sql = "delete from ÖgretmenGörevleri where kod='" + SqlMetin(ÖgrtKod) + "' and adsoyad='" + SqlMetin(ÖgrtAd) + "'"
                    rs = New ADODB.Recordset
                    rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End If
            Next C
        End With
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        ' --- Excel' den Öğretmen Ad Soyad Branş Kadro Alınır
        Dim AlFrm As New Frm103ExcelögretmenAl
        Dim DR As DialogResult = AlFrm.ShowDialog
        If DR = Windows.Forms.DialogResult.OK Then
            ÖgretmenYükle()
            ' A reload may change the column width, so the header checkbox is placed again.
            CBoxSecimYerleştir()
        End If
    End Sub

    Private Sub BtnGörevAtama_Click(sender As Object, e As EventArgs) Handles BtnGörevAtama.Click
        ' --- Öğretmen Üyelik ve Gözcülük Görevlendirmeleri
        Dim DersAtamaFrm As New Frm103DersAtama
        Dim DR As DialogResult = DersAtamaFrm.ShowDialog
        If DR = Windows.Forms.DialogResult.OK Then
            ÖgretmenYükle()
            CBoxSecimYerleştir()
        End If
    End Sub

    Private Sub BtnGörevler_Click(sender As Object, e As EventArgs) Handles BtnGörevler.Click
        ' --- Öğretmen Görev Tanımlamaları
        With GridÖgretmenler
            If .Rows.Count <= 0 Then Exit Sub
            ÖgrtKod = .Rows(.CurrentCell.RowIndex).Cells(2).Value : ÖgrtAd = .Rows(.CurrentCell.RowIndex).Cells(3).Value
        End With
        ' Passes the current row's kod and adsoyad; the grid is rebuilt only when the dialog
        ' returns OK.
        Dim OgrGörevFrm As New Frm103OgretmenGörevleri(ÖgrtKod, ÖgrtAd)
        Dim DR As DialogResult = OgrGörevFrm.ShowDialog
        If DR = Windows.Forms.DialogResult.OK Then
            ÖgretmenYükle()
            CBoxSecimYerleştir()
        End If
    End Sub

    Private Sub GridÖgretmenler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgretmenler.CellContentClick
    End Sub

    Private Sub GridÖgretmenler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgretmenler.CellClick
        If GridÖgretmenler.Rows.Count <= 0 Then Exit Sub
        ' Clicks on the header row have RowIndex -1 and are ignored here.
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 1 Then
            ' The tick is flipped in code. Convert.ToBoolean reads an unset value as False, so the
            ' first click on such a cell sets it to True.
            GridÖgretmenler.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(GridÖgretmenler.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            If Convert.ToBoolean(GridÖgretmenler.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then
            End If
        End If

        ' Runs after every cell click, so the Sil button follows the current ticks.
        SecimKontrol()
    End Sub

    ''' <summary>
    ''' Enables Sil when at least one row in column 1 is ticked, and keeps it disabled when the grid
    ''' is empty.
    ''' </summary>
    Sub SecimKontrol()
        ' --- Sil düğmesi hangi şartlarda etkin olabilir?
        BtnSil.Enabled = False : Dim Sayı As Integer = 0
        With GridÖgretmenler
            For X As Integer = 0 To .Rows.Count - 1
                If .Rows(X).Cells(1).Value = True Then
                    BtnSil.Enabled = True
                    Sayı = Sayı + 1
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Sets every row's tick to the header box's state. Setting the values in code raises no
    ''' CellClick, so SecimKontrol is called at the end to update Sil.
    ''' </summary>
    Private Sub CBoxSecim_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxSecim.CheckedChanged
        Me.Cursor = Cursors.WaitCursor : Dim S As Integer = 0
        With GridÖgretmenler
            If CBoxSecim.Checked = True Then ' Hepsini Seç
                For X As Integer = 0 To .Rows.Count - 1
                    .Rows(X).Cells(1).Value = True : S = S + 1
                Next
            Else ' Hepsinin Seçimi Kaldır
                For X As Integer = 0 To .Rows.Count - 1
                    .Rows(X).Cells(1).Value = False : S = S + 1
                Next
            End If
        End With
        Me.Cursor = Cursors.Default
        SecimKontrol()
    End Sub

    Private Sub GridÖgretmenler_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgretmenler.CellDoubleClick
        Düzenle()
    End Sub

    Sub Düzenle()
        ' --- Kayıtı Düzenlenecek öğretmen seçilir
        With GridÖgretmenler
            If .Rows.Count <= 0 Then Exit Sub
            ' Opens the editor with cells 2 to 6 of the current row, in the order kod, adsoyad,
            ' görev, kadro, branş; the grid is reloaded on OK.
            Dim DüzenleFrm As New Frm103YeniÖgretmen(.Rows(.CurrentCell.RowIndex).Cells(2).Value, .Rows(.CurrentCell.RowIndex).Cells(3).Value, .Rows(.CurrentCell.RowIndex).Cells(4).Value, .Rows(.CurrentCell.RowIndex).Cells(5).Value, .Rows(.CurrentCell.RowIndex).Cells(6).Value)
            Dim DR As DialogResult = DüzenleFrm.ShowDialog
            ' --- Öğretmen Düzenlendiyse
            If DR = Windows.Forms.DialogResult.OK Then ÖgretmenYükle()
        End With
    End Sub

    Private Sub BtnDüzenle_Click(sender As Object, e As EventArgs) Handles BtnDüzenle.Click
        Düzenle()
    End Sub

    ''' <summary>
    ''' In full-row selection mode, a selected column's header keeps the normal header background
    ''' instead of the selection colour.
    ''' </summary>
    Private Sub GridÖgretmenler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgretmenler.ColumnStateChanged
        Dim dgv As DataGridView = CType(sender, DataGridView)
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
End Class
