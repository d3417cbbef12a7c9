''' <summary>
''' Lists every session stored in the Tarihler table in a grid, keeps their codes numbered in date
''' and time order, and lets the user add, edit, delete and bulk-change sessions. TarihYükle reads
''' all records into the grid, sorts them by a hidden date-time key in column 8, and then
''' SıralaKaydet rewrites each code as 11, 12, 13 and so on, passing it through TarihGüncelle to the
''' ögretmengörevleri, müdüryardımcıları, sınavprogramı and ögrenciler tables. Deleting, bulk edits
''' and the entry dialog all end by calling TarihYükle again, so codes are renumbered after every
''' change. Row values reach TarihSil and TarihGüncelle through the shared DT and ES fields, which
''' each caller sets just before the call. The grid columns are fixed: 0 row number, 1 check box, 2
''' code, 3 date, 4 day, 5 time, 6 automatic distribution flag, 7 exam count, 8 sort key.
''' </summary>
Public Class Frm104TarihGirisi
    '-------------alınan tarih------------------
    Dim Sql As String = ""
    ''' <summary>
    ''' The DT fields carry one grid row from a calling loop into TarihSil or TarihGüncelle, which
    ''' take no parameters. Each loop must set them for the row before every call.
    ''' </summary>
    Dim DTSınavKodu As String           'GrjSatır(1)  'önceki kod
    Dim DTsınavTarihi As String         'GrjSatır(3)  'önceki tarih
    Dim DTSınavGünü As String           'GrjSatır(4)  'önceki gün
    Dim DTSınavSaati As String          'GrjSatır(5)  'önceki saat
    Dim DTSınavOto As String            'GrjSatır(6)    'Sınav oto dağıt
    Dim DTSınavSay As String            'GrjSatır(7)    'Sınav sayısı
    '-------------alınan tarih------------------

    '-------------değiştirilecek yeni tarih------------------
    Dim ESsınavTarihi As String     'ES.YENİSS = önceki tarif; bulmak için tarih__saat farklı update
    Dim ESSınavSaati As String      'ES.YENİSS = önceki tarif; bulmak için tarih__saat farklı update
    '-------------değiştirilecek yeni tarih------------------

    Dim wd As Integer
    Dim hd As Integer

    ''' <summary>
    ''' Sizes the form to the screen and fills the two header combos. It then loads the grid, totals
    ''' the counts and places the combos over the header cells.
    ''' </summary>
    Private Sub Frm104TarihGirisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon

        Cursor = Cursors.WaitCursor
        ' Height is the screen height minus a fifth, and the top sits at a tenth. On a 1080-pixel
        ' screen the form is 864 high at y 108. On a 768-pixel screen it would be 614, which is
        ' below 640, so the form becomes 610 high and as wide as the main form minus 50.
        Dim wd As Integer = 770
        Dim hd As Integer = Screen.PrimaryScreen.Bounds.Height
        Me.Size = New Size(wd, hd - (hd / 5))
        Me.Location = New Point(Me.Location.X, hd / 10)
        If Me.Size.Height < 640 Then Me.Size = New Size(AnaFrm.Width - 50, 610)


        ComboOtoDgt.Items.Clear()
        ComboOtoDgt.Items.Add("EVET")
        ComboOtoDgt.Items.Add("HAYIR")
        ' Setting SelectedIndex raises SelectedIndexChanged. That handler returns at once when the
        ' grid has no rows, which is why both combos are filled before TarihYükle.
        ComboOtoDgt.SelectedIndex = 0

        ComboSinavSayisi.Items.Clear()
        ' Exam count choices run from 1 to 20, so index 0 selects 1.
        For im = 1 To 20
            ComboSinavSayisi.Items.Add(im)
        Next
        ComboSinavSayisi.SelectedIndex = 0

        TarihYükle()
        ToplamSınavSay()

        ComboYerlestir()

        Cursor = Cursors.Default
    End Sub

    '------------------------------SqlMetin-----------------------------
    Private Function SqlMetin(ByVal deger As String) As String
        ' Each apostrophe is doubled, so ab'c becomes ab''c and stays inside one quoted SQL
        ' literal.
        Return Replace(deger, "'", "''")
    End Function
    '------------------------------SqlMetin-----------------------------

    '------------------------------ComboYerlestir-----------------------------
    Sub ComboYerlestir()
        ' Moves each control over the header cell of its column: column 1 gets the select-all box,
        ' column 6 the distribution combo and column 7 the count combo.
        With GrdTarih
            Dim colIndex As Integer = 1
            Dim location As Point = New Point()
            Dim size As Size = New Size()
            colIndex = 1
            ' The display rectangle is relative to the grid, so the grid's own Location is added.
            ' The controls line up only if they share the grid's container. Moving them 2 pixels
            ' down and making them 4 pixels shorter leaves a margin inside the header.
            location = GrdTarih.GetColumnDisplayRectangle(colIndex, False).Location
            location.X = location.X + GrdTarih.Location.X
            location.Y = location.Y + GrdTarih.Location.Y + 2
            size.Height = GrdTarih.Columns(colIndex).HeaderCell.Size.Height - 4
            size.Width = GrdTarih.Columns(colIndex).HeaderCell.Size.Width
            CBoxSeç.Location = location
            CBoxSeç.Size = size
            CBoxSeç.Visible = True

            colIndex = 6
            location = .GetColumnDisplayRectangle(colIndex, False).Location
            location.X = location.X + GrdTarih.Location.X
            location.Y = location.Y + GrdTarih.Location.Y + 2
            size.Height = .Columns(colIndex).HeaderCell.Size.Height - 4
            size.Width = .Columns(colIndex).HeaderCell.Size.Width
            ComboOtoDgt.Location = location
            ComboOtoDgt.Size = size
            ComboOtoDgt.Visible = True

            colIndex = 7
            location = .GetColumnDisplayRectangle(colIndex, False).Location
            location.X = location.X + .Location.X
            location.Y = location.Y + .Location.Y + 2
            size.Height = .Columns(colIndex).HeaderCell.Size.Height - 4
            size.Width = .Columns(colIndex).HeaderCell.Size.Width
            ComboSinavSayisi.Location = location
            ComboSinavSayisi.Size = size
            ComboSinavSayisi.Visible = True
        End With
    End Sub
    '------------------------------ComboYerlestir-----------------------------

    '------------------------------TarihYükle-----------------------------
    Sub TarihYükle()
        Dim tarih() As String
        ' Counts from 1 for the column 0 number. The row index is therefore satırsayısı - 1.
        Dim satırsayısı As Integer = 1
        With GrdTarih
            ' Both buttons are disabled first, so an empty table leaves them off. BtnDüzenle is
            ' enabled again below only when rows exist.
            .Rows.Clear()
            BtnDüzenle.Enabled = False
            BtnSil.Enabled = False

            Sql = "select * from Tarihler"
            rs = New ADODB.Recordset
            rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                Dim x As DateTime
                Dim sy, sa, sg As String    ' sy yıl, sa ay, sg gün

                rs.MoveFirst()
                While Not rs.EOF
                    ' A one-element array fills only column 0 with the running number. The other
                    ' cells are set by index below.
                    tarih = New String() {satırsayısı.ToString}
                    .Rows.Add(tarih)
                    ' Every row starts unchecked, so any check marks are lost on each reload.
                    .Rows(satırsayısı - 1).Cells(1).Value = False
                    .Rows(satırsayısı - 1).Cells(2).Value = rs.Fields("kod").Value & ""  'SINAV KODU
                    .Rows(satırsayısı - 1).Cells(3).Value = rs.Fields("tarih").Value & "" 'SINAV TARİHİ
                    .Rows(satırsayısı - 1).Cells(4).Value = rs.Fields("gün").Value & ""  'SINAV GÜNÜ
                    .Rows(satırsayısı - 1).Cells(5).Value = rs.Fields("saat").Value & "" 'SINAV SAATİ
                    .Rows(satırsayısı - 1).Cells(6).Value = rs.Fields("otodgt").Value & "" 'SINAV otodgt
                    .Rows(satırsayısı - 1).Cells(7).Value = rs.Fields("kaçsınav").Value & "" 'SINAV kaçsınav

                    ' A record with an empty tarih gets no sort key, and its column 8 stays empty.
                    If rs.Fields("tarih").Value & "" <> "" Then
                        ' Convert.ToDateTime parses with the current culture, so the stored tarih
                        ' text must be in a form that culture reads.
                        x = Convert.ToDateTime(rs.Fields("tarih").Value & "")
                        sy = x.Year.ToString
                        sa = x.Month.ToString
                        sg = x.Day.ToString

                        If Len(sa) = 1 Then sa = "0" + sa
                        If Len(sg) = 1 Then sg = "0" + sg
                        Dim s1 = Mid(rs.Fields("saat").Value & "", 1, 2)
                        Dim s2 = Mid(rs.Fields("saat").Value & "", 4, 2)

                        ' The sort key is "yyyyMMdd-HHmm". It is fixed width, so string order
                        ' equals time order. Month 3 and day 7 become "03" and "07", and a saat of
                        ' "09:30" gives "0930". Saat is read as characters 1-2 and 4-5, so it
                        ' needs a two-digit hour and minute with one separator between them. Not a
                        ' comma: under Mono the grid sorts keys that read as numbers by their
                        ' difference cut to an integer, and with the Turkish decimal comma keys a day
                        ' apart can differ by less than one.
                        .Rows(satırsayısı - 1).Cells(8).Value = sy + sa + sg + "-" + s1 + s2
                    End If

                    satırsayısı = satırsayısı + 1
                    rs.MoveNext()
                End While
            End If

            rs.Close()
            rs = Nothing

            ' After sorting, column 0 is renumbered in displayed order. For example, if the third
            ' loaded record has the earliest key, it shows 1.
            .Sort(.Columns(8), ComponentModel.ListSortDirection.Ascending)

            For x = 0 To .Rows.Count - 1
                .Rows(x).Cells(0).Value = x + 1
            Next

            If .Rows.Count > 0 Then
                BtnDüzenle.Enabled = True
                ' Row 0 is selected and made current, so Düzenle has a current row right after
                ' loading.
                GrdTarih.Rows(0).Selected = True
                GrdTarih.CurrentCell = GrdTarih.Rows(0).Cells(1)
            End If

        End With

        ' Writes the renumbered codes back to the database. This runs on every reload, so every
        ' add, edit, delete or bulk change renumbers the codes.
        SıralaKaydet()
        ToplamSınavSay()

    End Sub
    '------------------------------TarihYükle-----------------------------

    '------------------------------ToplamSınavSay-----------------------------
    Sub ToplamSınavSay()
        ' Text1 sums column 7 over all rows. Text2 sums only the rows whose column 6 is exactly
        ' EVET. Rows (EVET, 2), (HAYIR, 3) and (EVET, 1) give 6 and 3. Val turns empty or
        ' non-numeric text into 0.
        Text1.Text = "0"
        Text2.Text = "0"
        Dim oto As Integer = 0
        With GrdTarih
            For i = 0 To .Rows.Count - 1
                Text1.Text = Val(Text1.Text) + Val(.Rows(i).Cells(7).Value)    ''sınav sayısını topla
                If .Rows(i).Cells(6).Value = "EVET" Then Text2.Text = Val(Text2.Text) + Val(.Rows(i).Cells(7).Value)
            Next
        End With

    End Sub
    '------------------------------ToplamSınavSay-----------------------------

    '------------------------------**Yeni tarih girişi-----------------------------
    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
' After each saved entry the new-entry dialog opens again, until it is closed without OK. The loop
' does not set Me.DialogResult, which would close this modal list.
YENİ:
        Dim frm As New Frm104YeniTarihGirisi("")
        Dim dr As DialogResult = frm.ShowDialog()
        If dr = DialogResult.OK Then
            ' The reload runs before the dialog reopens, so the saved session shows and codes are
            ' already renumbered.
            TarihYükle() '****
            GoTo YENİ
        Else
            Me.DialogResult = DialogResult.None
        End If

        If Me.DialogResult = System.Windows.Forms.DialogResult.Yes Then GoTo YENİ

    End Sub
    '------------------------------**Yeni tarih girişi-----------------------------

    '------------------------------kapat-----------------------------
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
    '------------------------------kapat-----------------------------

    '------------------------------sil-----------------------------
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        Dim not1 As String = "(Seçilen tarihlerdeki sınavlar sınav programından çıkartılır - silinir. Bu tarihteki öğretmen Görevleri de silinir.) "
        Dim cevap As Integer
        cevap = MsgBox("SEÇİLİ SINAV TARİHLERİ SİLİNECEK." + vbNewLine + vbNewLine + not1 + vbNewLine + vbNewLine + "EMİN MİSİNİZ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "UYARI")

        If cevap = vbYes Then

            Cursor = Cursors.WaitCursor

            With GrdTarih
                ' Deletes every checked row by its current code. TarihYükle runs only once, after
                ' the loop, because it clears the grid and with it the check marks.
                For i = 0 To .Rows.Count - 1
                    If .Rows(i).Cells(1).Value = True Then
                        DTSınavKodu = .Rows(i).Cells(2).Value 'GrjSatır(1)  'önceki kod
                        DTsınavTarihi = .Rows(i).Cells(3).Value 'GrjSatır(3)  'önceki tarih
                        DTSınavSaati = .Rows(i).Cells(5).Value
                        TarihSil()
                    End If
                Next
            End With

            TarihYükle()

            Cursor = Cursors.Default
            Dim Havalimanı As New AutoMessage("BİLGİ", "SEÇİLİ TARİHLER SİLİNDİ.", 1, 1)
            Dim dr As DialogResult = Havalimanı.ShowDialog()
        End If

    End Sub
    '------------------------------sil-----------------------------

    '------------------------------TarihSil-----------------------------
    Sub TarihSil()

        ' Uses only DTSınavKodu. The session is removed from Tarihler, ÖgretmenGörevleri and
        ' SınavProgramı. Student rows with that code are kept, but their four exam fields are
        ' blanked.
        Dim Sql As String = "delete from Tarihler where Kod='" & SqlMetin(DTSınavKodu) & "'"
        rs = New ADODB.Recordset
        rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Sql = "delete from ÖgretmenGörevleri where SınavKodu='" & SqlMetin(DTSınavKodu) & "'"
        rs = New ADODB.Recordset
        rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Sql = "delete from SınavProgramı where SınavKodu='" & SqlMetin(DTSınavKodu) & "'"
        rs = New ADODB.Recordset
        rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Sql = "select * from Ögrenciler where SınavKodu='" & SqlMetin(DTSınavKodu) & "'"
        rs = New ADODB.Recordset : rs.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The student rows are changed one by one through the updatable recordset, and each row is
        ' saved with Update before moving on.
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do Until rs.EOF
                rs.Fields("sınavkodu").Value = ""
                rs.Fields("sınavtarihi").Value = ""
                rs.Fields("sınavsaati").Value = ""
                rs.Fields("sınavgünü").Value = ""
                rs.Update()
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing

    End Sub
    '------------------------------TarihSil-----------------------------

    '------------------------------GrdTarih CellContentClick-----------------------------
    Private Sub GrdTarih_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdTarih.CellContentClick

    End Sub
    '------------------------------GrdTarih CellContentClick-----------------------------

    '------------------------------GrdTarih_CellClick-----------------------------
    Private Sub GrdTarih_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdTarih.CellClick
        ' Clicks on the header have RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 1 Then
            ' Column 1 is toggled by hand. Convert.ToBoolean reads Nothing as False, so a cell
            ' that was never set becomes True.
            GrdTarih.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(GrdTarih.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            If Convert.ToBoolean(GrdTarih.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                BtnSil.Enabled = True
            End If
        End If
        ' Runs after every click and recomputes BtnSil from all rows, so its result overrides the
        ' enable above.
        SecimKontrol()
    End Sub
    '------------------------------GrdTarih_CellClick-----------------------------

    '------------------------------SecimKontrol-----------------------------
    Sub SecimKontrol()
        ' BtnSil ends up enabled only if at least one row's column 1 is True. The scan stops at
        ' the first such row.
        BtnSil.Enabled = False
        With GrdTarih
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    BtnSil.Enabled = True
                    Exit For
                End If
            Next
        End With
    End Sub
    '------------------------------SecimKontrol-----------------------------

    '------------------------------SıralaKaydet-----------------------------
    Sub SıralaKaydet()
        ' Codes start at 11. On a whole number, the format "00.##" prints at least two digits and
        ' no decimal part, so 11 gives "11" and 110 gives "110".
        Dim ilknumara As Integer = 11
        Dim format As String = "00.##"
        Dim data As String
        Cursor = Cursors.WaitCursor
        With GrdTarih
            ' Sorting again here ties the code order to column 8, whatever order the grid was in.
            .Sort(.Columns(8), ComponentModel.ListSortDirection.Ascending)
            Application.DoEvents()

            For i = 0 To .Rows.Count - 1
                data = (i + ilknumara).ToString(format)
                .Rows(i).Cells(2).Value = data
                DTSınavKodu = .Rows(i).Cells(2).Value
                DTsınavTarihi = .Rows(i).Cells(3).Value
                DTSınavGünü = .Rows(i).Cells(4).Value
                DTSınavSaati = .Rows(i).Cells(5).Value
                DTSınavOto = .Rows(i).Cells(6).Value
                DTSınavSay = .Rows(i).Cells(7).Value

                ' The keys come from the same cells as the new values, so each update rewrites the
                ' code and other columns of the records at this date and time. If two Tarihler
                ' records share tarih and saat, both keep the code of whichever row is processed
                ' last.
                ESsınavTarihi = .Rows(i).Cells(3).Value
                ESSınavSaati = .Rows(i).Cells(5).Value
                TarihGüncelle()
            Next

        End With
        Cursor = Cursors.Default

    End Sub
    '------------------------------SıralaKaydet-----------------------------

    '------------------------------TarihGüncelle-----------------------------
    Sub TarihGüncelle()
        ' Five independent statements. Four of them match on tarih and saat. müdüryardımcıları is
        ' matched by date alone and gets only tarih and gün, so it carries neither code nor time.
        Sql = "update Tarihler set kod='" & SqlMetin(DTSınavKodu) & "', tarih='" & SqlMetin(DTsınavTarihi) & "', gün='" & SqlMetin(DTSınavGünü) & "', saat='" & SqlMetin(DTSınavSaati) & "', otodgt='" & SqlMetin(DTSınavOto) & "', kaçsınav='" & SqlMetin(DTSınavSay) & "' where tarih='" & SqlMetin(ESsınavTarihi) & "' and saat='" & SqlMetin(ESSınavSaati) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Sql = "update ögretmengörevleri set sınavkodu='" & SqlMetin(DTSınavKodu) & "', sınavtarihi='" & SqlMetin(DTsınavTarihi) & "', sınavgünü='" & SqlMetin(DTSınavGünü) & "', sınavsaati='" & SqlMetin(DTSınavSaati) & "' where sınavtarihi='" & SqlMetin(ESsınavTarihi) & "' and sınavsaati='" & SqlMetin(ESSınavSaati) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Sql = "update müdüryardımcıları set sınavtarihi='" & SqlMetin(DTsınavTarihi) & "', sınavgünü='" & SqlMetin(DTSınavGünü) & "' where sınavtarihi='" & SqlMetin(ESsınavTarihi) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Sql = "update sınavprogramı set sınavkodu='" & SqlMetin(DTSınavKodu) & "', sınavtarihi='" & SqlMetin(DTsınavTarihi) & "', sınavgünü='" & SqlMetin(DTSınavGünü) & "', sınavsaati='" & SqlMetin(DTSınavSaati) & "' where sınavtarihi='" & SqlMetin(ESsınavTarihi) & "' and sınavsaati='" & SqlMetin(ESSınavSaati) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Sql = "update ögrenciler set sınavkodu='" & SqlMetin(DTSınavKodu) & "', sınavtarihi ='" & SqlMetin(DTsınavTarihi) & "', sınavgünü='" & SqlMetin(DTSınavGünü) & "', sınavsaati='" & SqlMetin(DTSınavSaati) & "' where sınavtarihi='" & SqlMetin(ESsınavTarihi) & "' and sınavsaati='" & SqlMetin(ESSınavSaati) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub
    '------------------------------TarihGüncelle-----------------------------
    '------------------------------ComboSinavSayisi_SelectedIndexChanged-----------------------------
    Private Sub ComboSinavSayisi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboSinavSayisi.SelectedIndexChanged
        ' On Yes, every Tarihler record gets kaçsınav equal to the combo text, and the grid is
        ' then reloaded and its totals recomputed. On No, nothing is written and the combo keeps
        ' the chosen value.
        With GrdTarih
            If .Rows.Count <= 0 Then Exit Sub

            Dim uyarı As String = "" & "Tüm Oturumlardaki Sınav Sayısı " + ComboSinavSayisi.Text + " olarak uygulanacak. " & vbNewLine & vbNewLine & "" & "DEVAM EDELİM Mİ?"
            If MsgBox(uyarı, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ONAY") = vbYes Then

                For i = 0 To .Rows.Count - 1
                    DTSınavKodu = .Rows(i).Cells(2).Value 'GrjSatır(1)  'önceki kod
                    DTsınavTarihi = .Rows(i).Cells(3).Value 'GrjSatır(3)  'önceki tarih
                    DTSınavGünü = .Rows(i).Cells(4).Value
                    DTSınavSaati = .Rows(i).Cells(5).Value
                    DTSınavOto = .Rows(i).Cells(6).Value
                    DTSınavSay = ComboSinavSayisi.Text
                    ' The statement is keyed by kod. That value matches the database because each
                    ' TarihYükle wrote the grid codes back through SıralaKaydet.
                    Sql = "update Tarihler set kaçsınav='" & SqlMetin(DTSınavSay) & "' where kod='" & SqlMetin(DTSınavKodu) & "'"
                    rs0 = New ADODB.Recordset
                    rs0.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Next
                TarihYükle()
            End If

        End With
    End Sub
    '------------------------------ComboSinavSayisi_SelectedIndexChanged-----------------------------

    '------------------------------GrdTarih_CellDoubleClick-----------------------------
    Private Sub GrdTarih_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdTarih.CellDoubleClick
        Düzenle()
    End Sub
    '------------------------------GrdTarih_CellDoubleClick-----------------------------

    '------------------------------ComboOtoDgt_SelectedIndexChanged-----------------------------
    Private Sub ComboOtoDgt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboOtoDgt.SelectedIndexChanged

        ' Works like the count combo, but for otodgt. The new EVET or HAYIR values decide which
        ' rows ToplamSınavSay adds into Text2.
        With GrdTarih
            If .Rows.Count <= 0 Then Exit Sub

            Dim uyarı As String = "" & "Otomatik Dağıtım Tüm oturumlar için " + ComboOtoDgt.Text + " olarak uygulanacak. " & vbNewLine & vbNewLine & "" & "DEVAM EDELİM Mİ?"
            If MsgBox(uyarı, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ONAY") = vbYes Then

                For i = 0 To .Rows.Count - 1
                    DTSınavKodu = .Rows(i).Cells(2).Value 'GrjSatır(1)  'önceki kod
                    DTsınavTarihi = .Rows(i).Cells(3).Value 'GrjSatır(3)  'önceki tarih
                    DTSınavGünü = .Rows(i).Cells(4).Value
                    DTSınavSaati = .Rows(i).Cells(5).Value
                    DTSınavOto = ComboOtoDgt.Text
                    DTSınavSay = .Rows(i).Cells(7).Value

                    Sql = "update Tarihler set otodgt='" & SqlMetin(DTSınavOto) & "' where kod='" & SqlMetin(DTSınavKodu) & "'"
                    rs0 = New ADODB.Recordset
                    rs0.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Next
                TarihYükle()
            End If

        End With
    End Sub
    '------------------------------ComboOtoDgt_SelectedIndexChanged-----------------------------
    '------------------------------BtnDüzenle_Click-----------------------------
    Private Sub BtnDüzenle_Click(sender As Object, e As EventArgs) Handles BtnDüzenle.Click
        Düzenle()
    End Sub
    '------------------------------BtnDüzenle_Click-----------------------------

    '------------------------------Düzenle-----------------------------
    Sub Düzenle()
        ' Passes the code in column 2 of the current cell's row to the dialog and reloads only on
        ' OK. It uses the current row rather than the clicked one, so a header double-click edits
        ' the current row.
        With GrdTarih
            If .Rows.Count <= 0 Then Exit Sub

            Dim frm As Frm104YeniTarihGirisi = New Frm104YeniTarihGirisi(.Rows(.CurrentCell.RowIndex).Cells(2).Value.ToString())
            Dim dr As DialogResult = frm.ShowDialog()
            If dr = DialogResult.OK Then TarihYükle()

        End With
    End Sub
    '------------------------------Düzenle-----------------------------
    '------------------------------CBoxSeç_CheckedChanged-----------------------------
    Private Sub CBoxSeç_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxSeç.CheckedChanged
        With GrdTarih
            ' Sets column 1 on every row to the box's state. SecimKontrol then brings BtnSil in
            ' line with the result.
            If CBoxSeç.Checked = True Then
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next
            Else
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next
            End If
        End With
        SecimKontrol()
    End Sub
    '------------------------------CBoxSeç_CheckedChanged-----------------------------

    '------------------------------GrdTarih_ColumnStateChanged-----------------------------
    Private Sub GrdTarih_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GrdTarih.ColumnStateChanged
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        ' In full-row select mode, a column header's selection colour is set to the normal header
        ' colour, so a selected column's header does not change colour.
        If (dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect) Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If

    End Sub
    '------------------------------GrdTarih_ColumnStateChanged-----------------------------


End Class
