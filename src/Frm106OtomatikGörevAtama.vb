''' <summary>
''' Lets the user pick exam lessons and teachers, then runs an automatic pass over the checked
''' lessons to place committee members. On load, the lesson grid is built by grouping student
''' records by lesson, level and exam type and sorting the groups by exam date and time. The teacher
''' grid is built with each teacher's task total for the current year. The check box columns in both
''' grids, and the header check boxes, feed SeçimKontrol, which enables the distribution buttons
''' only when both sides have a selection. Selecting a lesson row copies its exam details into form
''' fields, which the conflict, colouring and saving routines then read, so DersSecimi has to run
''' before those routines.
''' </summary>
Public Class Frm106OtomatikGörevAtama

    Private Sıralama As Boolean
    Private ÇkşKontrol As Boolean
    Private OtoÇkşKontrol As Boolean
    Private SınavKodu As String
    Private SınavTarihi As String
    Private SınavGünü As String
    Private SınavSaati As String
    Private SınavDersAdı As String
    Private SınavDersSeviye As String
    Private SınavDersTürü As String
    Private SınavDersSınavAdı As String
    Private ÖgrSayısı As String
    Private ÖgretmenKod As String
    Private ÖgretmenAd As String
    Private GörevAdı As String
    Private Üyeler As String
    Private ÇkşText As String
    Private SnvSay As Integer
    Private GS As Integer
    Private ÜS As Integer
    Private TP As Integer
    Private DrsÜS As Integer
    Private RnÜye As Integer
    Private RnGöz As Integer
    Private RnDers As Integer
    Private MinÜye As Integer
    Private MaxÜye As Integer
    Private ÜyeSay As Integer
    Private OÜyeSayısı As Integer
    Private Deneme As Integer
    Private KilitRow As Double
    Private KayıtBoolean As Boolean
    Private RowindDRS As Integer
    Private RowindÖGR As Integer
    Private Yıl As String

    Private Sub Frm106OtomatikGörevAtama_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon


        Me.Left = 0
        Me.Top = 0
        Dim sw As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim sh As Integer = Screen.PrimaryScreen.Bounds.Height
        ' Width and height each lose a tenth, and the form is placed a twentieth in from the
        ' top-left, which centres it. For example, a 1920-wide screen gives a width of 1920 - 192
        ' = 1728 at X = 96, leaving 96 on the right as well.
        Me.Size = New Size(sw - sw / 10, sh - sh / 10)      ' formun boyutlarını küçült
        Me.Location = New Point(sw / 20, sh / 20)           ' forma o boyutlar yetecek

        ' This is the default member count per lesson; OtoÜyeDagıtımı reads it back with Val as
        ' MaxÜye.
        CBoxUyeSayisi.Text = 2
        GörevAdı = "KOMİSYON ÜYESİ"
        ' The current calendar year as text; it labels the teacher grid's count column and filters
        ' the yıllıkgörev query.
        Yıl = Year(Now)

        ' Both grids must be filled before the header check boxes are placed and the first row is
        ' read, since each of those steps does nothing when a grid has no rows.
        DersYükle()
        ÖgretmenYükle()
        CboxGösterDers()
        CboxGösterÖgrt()
        With GridDers
            ' Preselects the first (earliest) lesson so the exam fields hold a valid lesson before
            ' any click happens.
            If .Rows.Count > 0 Then
                RowindDRS = 0
                .CurrentCell = .Rows(RowindDRS).Cells(1)
                .Rows(RowindDRS).Selected = True
                SınavDersAdı = .Rows(RowindDRS).Cells(2).Value
                SınavDersSeviye = .Rows(RowindDRS).Cells(3).Value
                SınavDersTürü = .Rows(RowindDRS).Cells(4).Value
                ÖgrSayısı = .Rows(RowindDRS).Cells(5).Value
                SınavKodu = .Rows(RowindDRS).Cells(6).Value
                SınavTarihi = .Rows(RowindDRS).Cells(7).Value
                SınavGünü = .Rows(RowindDRS).Cells(8).Value
                SınavSaati = .Rows(RowindDRS).Cells(9).Value
            End If
        End With
        SeçimKontrol()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Frm106OtomatikGörevAtama_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Keeps the upper group box at half the form height on every resize.
        Me.GroupBox1.Height = Me.Height / 2
    End Sub


    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Overlays the header check box on column 1's header so it acts as a select-all for the lesson
    ''' grid. GetColumnDisplayRectangle is relative to the grid, so the grid's own location is
    ''' added. Height minus 4 with Y plus 2 leaves a 2-pixel margin above and below. With no rows
    ''' the box is left where it was.
    ''' </summary>
    Sub CboxGösterDers()
        With GridDers
            If .Rows.Count > 0 Then
                Dim cbötl As Point, cbösz As Size
                cbötl = New Point
                cbösz = New Size
                cbötl = .GetColumnDisplayRectangle(1, False).Location
                cbötl.X += .Location.X
                cbötl.Y += .Location.Y + 2
                cbösz.Height = .Columns(1).HeaderCell.Size.Height - 4
                cbösz.Width = .Columns(1).HeaderCell.Size.Width
                CBoxDersSeç.Location = cbötl
                CBoxDersSeç.Size = cbösz
                CBoxDersSeç.Visible = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same placement as CboxGösterDers, applied to the teacher grid and its select-all box.
    ''' </summary>
    Sub CboxGösterÖgrt()
        With GridÖgretmen
            If .Rows.Count > 0 Then
                Dim cbötl As Point, cbösz As Size
                cbötl = New Point
                cbösz = New Size
                cbötl = .GetColumnDisplayRectangle(1, False).Location
                cbötl.X += .Location.X
                cbötl.Y += .Location.Y + 2
                cbösz.Height = .Columns(1).HeaderCell.Size.Height - 4
                cbösz.Width = .Columns(1).HeaderCell.Size.Width
                CBoxÖgrtSeç.Location = cbötl
                CBoxÖgrtSeç.Size = cbösz
                CBoxÖgrtSeç.Visible = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Each record in Ögrenciler is one student entry, and one grid row is kept per distinct
    ''' lesson, level and exam-type triple, with column 5 counting students. For example, three
    ''' records with the same triple give one row whose count is 3. The exam code, date and time
    ''' come from the first record of each group.
    ''' </summary>
    Sub DersYükle()
        Dim Ogr2 As Integer = 0
        With GridDers
            .Rows.Clear()

            rs = New ADODB.Recordset
            rs.Open("select * from Ögrenciler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
                ' kayıt yoksa hiçbirşey yapma
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    Dim Drs, Svy, Tür As String
                    ' ToString on the field value plus "" gives text that can be compared against
                    ' the grid cells of earlier groups.
                    Drs = rs.Fields("ders").Value.ToString & ""
                    Svy = rs.Fields("seviye").Value.ToString & ""
                    Tür = rs.Fields("sınavtürü").Value.ToString & ""

                    ' A linear search over the rows built so far; a match only bumps the count,
                    ' then jumps past the row-creation code.
                    For c As Integer = 0 To .Rows.Count - 1
                        If .Rows(c).Cells(2).Value = Drs And .Rows(c).Cells(3).Value = Svy And .Rows(c).Cells(4).Value = Tür Then
                            Ogr2 = Val(.Rows(c).Cells(5).Value)
                            Ogr2 = Ogr2 + 1
                            .Rows(c).Cells(5).Value = Ogr2
                            GoTo devam1
                        End If
                    Next

                    ' Row1 is the 1-based number of the new row; Aoto seeds cell 0 with it, and
                    ' Row1 - 1 is its index.
                    Dim Row1 = .Rows.Count + 1
                    Dim Aoto(0) As String
                    Aoto(0) = Row1.ToString
                    .Rows.Add(Aoto)
                    .Rows(Row1 - 1).Cells(2).Value = rs.Fields("ders").Value & ""
                    .Rows(Row1 - 1).Cells(3).Value = rs.Fields("seviye").Value & ""
                    .Rows(Row1 - 1).Cells(4).Value = rs.Fields("sınavtürü").Value & ""
                    .Rows(Row1 - 1).Cells(5).Value = 1
                    .Rows(Row1 - 1).Cells(6).Value = rs.Fields("sınavkodu").Value & ""
                    .Rows(Row1 - 1).Cells(7).Value = rs.Fields("sınavtarihi").Value & ""
                    .Rows(Row1 - 1).Cells(8).Value = rs.Fields("sınavgünü").Value & ""
                    .Rows(Row1 - 1).Cells(9).Value = rs.Fields("sınavsaati").Value & ""

                    Dim G As Date
                    Dim G2, G3, G4 As String
                    Dim Sa1, Sa2 As String
                    Dim No As String
                    ' The sort key is written only when a date exists; rows without one leave
                    ' column 13 empty.
                    If rs.Fields("sınavtarihi").Value & "" <> "" Then
                        G = Convert.ToDateTime(rs.Fields("sınavtarihi").Value & "")
                        G2 = G.Year.ToString
                        G3 = G.Month.ToString
                        G4 = G.Day.ToString
                        ' Month and day are padded to two digits so the keys sort correctly as
                        ' text, for example month 3 becomes "03".
                        If Len(G3) = 1 Then G3 = "0" & G3
                        If Len(G4) = 1 Then G4 = "0" & G4
                        Sa1 = Mid(rs.Fields("sınavsaati").Value & "", 1, 2)
                        Sa2 = Mid(rs.Fields("sınavsaati").Value & "", 4, 2)
                        ' This builds a fixed-width sort key: year, then month and day padded to
                        ' two digits, a comma, then characters 1-2 and 4-5 of the exam time. For
                        ' example, month 3, day 7 and time "09:30" give "YYYY0307-0930".
                        No = G2 + G3 + G4 + "-" + Sa1 + Sa2
                        ' The key is year, month and day, a hyphen, then characters 1-2 and 4-5 of
                        ' the time. It is stored in column 13, which the sort below uses, so
                        ' lessons end up in chronological order.
                        .Rows(Row1 - 1).Cells(13).Value = No
                    End If
devam1:
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' Sorting changes row order, so column 0 is renumbered afterwards to keep the
            ' numbering sequential from 1.
            .Sort(.Columns(13), System.ComponentModel.ListSortDirection.Ascending)
            For S As Integer = 0 To .Rows.Count - 1
                .Rows(S).Cells(0).Value = S + 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Loads every teacher with code, name and branch, and fills column 5 with their task total for
    ''' Yıl.
    ''' </summary>
    Sub ÖgretmenYükle()
        With GridÖgretmen
            .Rows.Clear()
            .Columns(5).HeaderText = Yıl & vbNewLine & "AKTİF YIL GÖREV SAYISI"

            rs = New ADODB.Recordset
            rs.Open("select * from Ögretmenler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
                ' kayıt yoksa hiçbirşey yapma

            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    Dim Row1 = .Rows.Count + 1
                    Dim Aoto(0) As String
                    Aoto(0) = Row1.ToString
                    .Rows.Add(Aoto)
                    .Rows(Row1 - 1).Cells(2).Value = rs.Fields("kod").Value & ""
                    .Rows(Row1 - 1).Cells(3).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(Row1 - 1).Cells(4).Value = rs.Fields("branş").Value & ""
                    ' ÖgrtGörevSayısıAl opens its own recordset in rs0, because rs is still being
                    ' iterated here and reusing it would replace the open recordset.
                    .Rows(Row1 - 1).Cells(5).Value = Val(ÖgrtGörevSayısıAl(rs.Fields("kod").Value & "", rs.Fields("adsoyad").Value & "", Yıl))
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
    End Sub
    ''' <summary>
    ''' Sums, across every yıllıkgörev row matching year, code and name, all fields from index 4
    ''' onward. Val turns empty or non-numeric values into 0. For example, a row whose fields 4 to 6
    ''' hold 2, empty and 3 adds 5. The result is 0 when no row matches.
    ''' </summary>
    Function ÖgrtGörevSayısıAl(xÖgrtKod As String, xÖgrtAdSoyad As String, xYıl As String) As Integer
        Dim Toplam As Integer = 0
        Dim Sor As String
        With GridÖgretmen
            Sor = "select * from yıllıkgörev where yıl=? and kod=? and adsoyad=?"
            Dim Cmd As New ADODB.Command
            Cmd.ActiveConnection = conn
            Cmd.CommandText = Sor
            ' The ? placeholders are positional, so the parameters must be appended in the same
            ' order as they appear in the query: year, code, name.
            Cmd.Parameters.Append(Cmd.CreateParameter("yıl", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, xYıl))
            Cmd.Parameters.Append(Cmd.CreateParameter("kod", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, xÖgrtKod))
            Cmd.Parameters.Append(Cmd.CreateParameter("adsoyad", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, xÖgrtAdSoyad))
            rs0 = New ADODB.Recordset
            rs0.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs0.EOF And rs0.BOF Then
                ' kayıt yoksa hiçbirşey yapma

            Else
                rs0.MoveFirst()
                Do While Not rs0.EOF
                    For s As Integer = 4 To rs0.Fields.Count - 1
                        Toplam = Toplam + Val(rs0.Fields(s).Value & "")
                    Next
                    rs0.MoveNext()
                Loop
            End If
            rs0.Close()
            rs0 = Nothing
        End With
        Return Toplam
    End Function


    ''' <summary>
    ''' Sets every row's check cell to match the header box, then recounts so the buttons and labels
    ''' follow.
    ''' </summary>
    Private Sub CBoxDersSeç_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxDersSeç.CheckedChanged
        With GridDers
            If CBoxDersSeç.Checked = True Then
                For s As Integer = 0 To .Rows.Count - 1
                    .Rows(s).Cells(1).Value = True
                Next
            Else
                For s As Integer = 0 To .Rows.Count - 1
                    .Rows(s).Cells(1).Value = False
                Next
            End If
        End With
        SeçimKontrol()
    End Sub

    ''' <summary>
    ''' Same select-all behaviour for the teacher grid.
    ''' </summary>
    Private Sub CBoxÖgrtSeç_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxÖgrtSeç.CheckedChanged
        With GridÖgretmen
            If CBoxÖgrtSeç.Checked = True Then
                For s As Integer = 0 To .Rows.Count - 1
                    .Rows(s).Cells(1).Value = True
                Next
            Else
                For s As Integer = 0 To .Rows.Count - 1
                    .Rows(s).Cells(1).Value = False
                Next
            End If
        End With
        SeçimKontrol()
    End Sub
    ''' <summary>
    ''' Counts the checked rows in both grids, shows the counts, and enables both distribution
    ''' buttons only when each count is at least 1. The buttons are disabled first so that any other
    ''' result leaves them off.
    ''' </summary>
    Sub SeçimKontrol()
        Dim SecilenDRS, SecilenÖGRT As Integer
        SecilenDRS = 0
        SecilenÖGRT = 0

        BtnOtoDagitÜYE.Enabled = False
        BtnOtoDagitGÖZCÜ.Enabled = False
        With GridDers
            For sd As Integer = 0 To .Rows.Count - 1
                If .Rows(sd).Cells(1).Value = True Then SecilenDRS = SecilenDRS + 1
            Next
        End With
        With GridÖgretmen
            For sd As Integer = 0 To .Rows.Count - 1
                If .Rows(sd).Cells(1).Value = True Then SecilenÖGRT = SecilenÖGRT + 1
            Next
        End With
        If SecilenDRS > 0 And SecilenÖGRT > 0 Then
            BtnOtoDagitÜYE.Enabled = True
            BtnOtoDagitGÖZCÜ.Enabled = True
        End If
        LblSecilenDERS.Text = "SEÇİLEN: " & SecilenDRS
        LBLsecilenÖGRT.Text = "SEÇİLEN: " & SecilenÖGRT
    End Sub

    Private Sub GridDers_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellContentClick

    End Sub

    ''' <summary>
    ''' Clicking the check column toggles the value in code. Convert.ToBoolean turns an unset cell
    ''' into False, so the first click checks it. Clicking any cell of a row also makes that row the
    ''' current lesson.
    ''' </summary>
    Private Sub GridDers_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellClick
        With GridDers
            If e.RowIndex >= 0 Then
                RowindDRS = e.RowIndex
                If e.ColumnIndex = 1 Then
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                    If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                    Else
                    End If
                Else


                End If
                RowindDRS = e.RowIndex
                If e.ColumnIndex >= 0 Then .CurrentCell = .Rows(RowindDRS).Cells(e.ColumnIndex)
                .Rows(RowindDRS).Selected = True
                ' Loads the clicked row into the exam fields before the counts are refreshed.
                DersSecimi(RowindDRS)
                SeçimKontrol()
            End If
        End With
    End Sub
    Private Sub GridÖgretmen_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgretmen.CellContentClick

    End Sub

    ''' <summary>
    ''' Teacher-grid equivalent: toggles the check cell on column 1 and loads the clicked teacher's
    ''' code and name.
    ''' </summary>
    Private Sub GridÖgretmen_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgretmen.CellClick
        With GridÖgretmen
            If e.RowIndex >= 0 Then
                RowindÖGR = e.RowIndex
                If e.ColumnIndex = 1 Then
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                    If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                    Else
                    End If
                Else

                End If
                ÖgretmenSecimi(RowindÖGR)
                SeçimKontrol()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies grid columns 2 to 9 of the given row into the exam fields. ÜyeKaydet,
    ''' OturumGörevliGöster and ÖgrtRenkSaat all read these fields, so this sets which lesson they
    ''' act on.
    ''' </summary>
    Sub DersSecimi(xRowİnd As Integer)
        With GridDers
            SınavDersAdı = .Rows(xRowİnd).Cells(2).Value
            SınavDersSeviye = .Rows(xRowİnd).Cells(3).Value
            SınavDersTürü = .Rows(xRowİnd).Cells(4).Value
            ÖgrSayısı = .Rows(xRowİnd).Cells(5).Value
            SınavKodu = .Rows(xRowİnd).Cells(6).Value
            SınavTarihi = .Rows(xRowİnd).Cells(7).Value
            SınavGünü = .Rows(xRowİnd).Cells(8).Value
            SınavSaati = .Rows(xRowİnd).Cells(9).Value
        End With
    End Sub
    ''' <summary>
    ''' Loads code and name from columns 2 and 3; OtoÇakışmaKontrol and ÜyeKaydet also read these
    ''' same fields.
    ''' </summary>
    Sub ÖgretmenSecimi(xRowİnd As Integer)
        With GridÖgretmen
            ÖgretmenKod = .Rows(xRowİnd).Cells(2).Value
            ÖgretmenAd = .Rows(xRowİnd).Cells(3).Value
        End With
    End Sub

    Private Sub BtnOtoDagitÜYE_Click(sender As Object, e As EventArgs) Handles BtnOtoDagitÜYE.Click
        Dim MsgLn As String
        MsgLn = vbNewLine & vbNewLine
        MsgLn = MsgLn + "(Bu işlem sırasında hiç bir şeye dokunmayınız...)"
        ' The distribution runs only on a Yes answer; the note warns that the user should not
        ' touch anything while it runs.
        If MsgBox("Komisyon üyeleri otomatik olarak dağıtılacak. Devam edelim mi?" + MsgLn, vbQuestion + vbYesNo, "ONAYLA") = vbYes Then
            OtoÜyeDagıtımı()
        End If
    End Sub
    ''' <summary>
    ''' Builds the candidate list once, then visits each checked lesson in grid order. A lesson is
    ''' skipped when it has no exam code, or when its column 10 value is already at least MaxÜye;
    ''' Val gives 0 for an empty cell, so such rows go on. Otherwise the row becomes current, its
    ''' details are loaded, and the task conflicts for its exam slot are listed. The lesson is also
    ''' skipped if there are no candidates.
    ''' </summary>
    Sub OtoÜyeDagıtımı()
        Dim msj0 As String

        msj0 = ""
        ' Val of the combo text, for example "2" gives 2; non-numeric text gives 0.
        MaxÜye = Val(CBoxUyeSayisi.Text)

        OtoÖgretmenYükle()

        With GridDers
            For ds As Integer = 0 To .Rows.Count - 1
                If .Rows(ds).Cells(1).Value = True Then
                    Me.Cursor = Cursors.WaitCursor

                    ' seçili olan ders sıkıntılı ise işlem yapma
                    If .Rows(ds).Cells(6).Value = "" Then GoTo sonraki

                    ' seçili olan ders üye seçilmiş ise işlem yapma
                    If Val(.Rows(ds).Cells(10).Value) >= MaxÜye Then GoTo sonraki

                    ÜyeSay = 0
                    ' Selecting the row and calling DoEvents lets the grid repaint, so progress is
                    ' visible during the loop.
                    .Rows(ds).Selected = True
                    .CurrentCell = .Rows(ds).Cells(2)
                    Application.DoEvents()

                    ' dersin adını al,gelecekte kullanılmak üzere dursun
                    DersSecimi(ds)

                    ' oturumda görevlendirme var mı kontrol et
                    OturumGörevliGöster()

                    If GridOto.Rows.Count <= 0 Then GoTo sonraki

' Repeats with ÜyeSay counting up from 1 until it reaches MaxÜye; with MaxÜye 2 the label is
' passed twice.
AltYet:
                    Application.DoEvents()
                    ÜyeSay = ÜyeSay + 1

                    Me.Cursor = Cursors.WaitCursor
                    If ÜyeSay < MaxÜye Then GoTo AltYet
sonraki:
                End If
            Next
        End With
        ' The summary is shown after the loop whatever the number of lessons processed or skipped.
        msj0 = "OTOMATİK ÜYE DAĞITIMI TAMAMLANDI. " & vbNewLine & vbNewLine
        msj0 = msj0 & "[Ders listesinde beyaz ile gösterilen derslere öğretmen ataması yapılmadığından YA DA öğretmen sınav çakışması olduğundan görevlendirme yapılmadı. Bu sınavların komisyon üyelerini elle belirleyiniz...]"
        msj0 = msj0 + vbNewLine + vbNewLine + "ATANAN ÜYE SAYILARINI KONTROL EDİNİZ... "
        MsgBox(msj0, vbInformation + vbOKOnly, "BİLGİ")
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds one ÖgretmenGörevleri record for each checked teacher, carrying the current exam fields
    ''' and GörevAdı, which is set to "KOMİSYON ÜYESİ" at load. DersSecimi must have run for the
    ''' intended lesson first. No existing record is looked up, so a second call adds the rows
    ''' again. It also overwrites ÖgretmenKod and ÖgretmenAd with the last teacher saved.
    ''' </summary>
    Sub ÜyeKaydet()
        With GridÖgretmen
            Üyeler = ""

            rs = New ADODB.Recordset
            rs.Open("select * from ÖgretmenGörevleri", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            For d As Integer = 0 To .Rows.Count - 1
                If .Rows(d).Cells(1).Value = True Then
                    ÖgretmenKod = .Rows(d).Cells(2).Value
                    ÖgretmenAd = .Rows(d).Cells(3).Value
                    rs.AddNew()
                    rs.Fields("kod").Value = ÖgretmenKod
                    rs.Fields("adsoyad").Value = ÖgretmenAd
                    rs.Fields("dersadı").Value = SınavDersAdı
                    rs.Fields("dersseviye").Value = SınavDersSeviye
                    rs.Fields("sınavtürü").Value = SınavDersTürü
                    rs.Fields("ögrencisayısı").Value = ÖgrSayısı
                    rs.Fields("sınavkodu").Value = SınavKodu
                    rs.Fields("sınavtarihi").Value = SınavTarihi
                    rs.Fields("sınavgünü").Value = SınavGünü
                    rs.Fields("sınavsaati").Value = SınavSaati
                    rs.Fields("görevadı").Value = GörevAdı
                    rs.Update()

                End If
            Next
            rs.Close()
            rs = Nothing
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds GridÇakışma from every task whose date and time text exactly equal the current
    ''' exam's; this is a plain string comparison, so differently formatted times do not match. It
    ''' then recolours the teacher grid. rs is closed and released before ÖgrtRenkSaat reopens it.
    ''' </summary>
    Sub OturumGörevliGöster()
        With GridÇakışma
            .Rows.Clear()
            rs = New ADODB.Recordset
            rs.Open("select * from ÖgretmenGörevleri", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
                ' kayıt yoksa hiçbirşey yapma
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    If SınavTarihi = rs.Fields("sınavtarihi").Value & "" And SınavSaati = rs.Fields("sınavsaati").Value & "" Then
                        Dim Row1 = .Rows.Count + 1
                        Dim Aoto(0) As String
                        Aoto(0) = Row1.ToString
                        .Rows.Add(Aoto)
                        .Rows(Row1 - 1).Cells(1).Value = rs.Fields("kod").Value & ""
                        .Rows(Row1 - 1).Cells(2).Value = rs.Fields("adsoyad").Value & ""
                        .Rows(Row1 - 1).Cells(3).Value = rs.Fields("sınavtarihi").Value & ""
                        .Rows(Row1 - 1).Cells(4).Value = rs.Fields("sınavsaati").Value & ""
                        .Rows(Row1 - 1).Cells(5).Value = rs.Fields("görevadı").Value & ""
                        .Rows(Row1 - 1).Cells(6).Value = rs.Fields("sınavkodu").Value & ""
                    End If
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
        ÖgrtRenkSaat()
    End Sub
    ''' <summary>
    ''' Resets every teacher row to white, then scans every task on the current exam date at any
    ''' time and matches teachers by name only. A KOMİSYON ÜYESİ task gives light blue and a GÖZCÜ
    ''' task gives yellow. A committee task for the same lesson, level and type overrides both with
    ''' aqua. When a teacher has several tasks, the last matching record decides the colour, and
    ''' each matching pair adds to its counter.
    ''' </summary>
    Sub ÖgrtRenkSaat()
        ÖgrtRenkBeyaz()
        RnÜye = 0
        RnGöz = 0
        RnDers = 0
        ' aktif sınav tarihinde görevi olan öğretmenleri görev türüne göre renklendir
        ' renkleri her seferinde düzeltir
        rs = New ADODB.Recordset
        rs.Open("select * from ÖgretmenGörevleri", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
            ' kayıt yoksa hiçbirşey yapma
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                If SınavTarihi = rs.Fields("sınavtarihi").Value & "" Then
                    Dim AA As String
                    AA = rs.Fields("adsoyad").Value & ""
                    For ss As Integer = 0 To GridÖgretmen.Rows.Count - 1
                        If GridÖgretmen.Rows(ss).Cells(3).Value = AA Then
                            If rs.Fields("görevadı").Value & "" = "KOMİSYON ÜYESİ" Then
                                GridÖgretmen.Rows(ss).DefaultCellStyle.BackColor = Color.LightBlue
                                RnÜye = RnÜye + 1

                            ElseIf rs.Fields("görevadı").Value & "" = "GÖZCÜ" Then
                                GridÖgretmen.Rows(ss).DefaultCellStyle.BackColor = Color.Yellow
                                RnGöz = RnGöz + 1
                            End If
                            If rs.Fields("dersadı").Value & "" = SınavDersAdı And rs.Fields("dersseviye").Value & "" = SınavDersSeviye And rs.Fields("sınavtürü").Value & "" = SınavDersTürü And rs.Fields("görevadı").Value & "" = "KOMİSYON ÜYESİ" Then
                                GridÖgretmen.Rows(ss).DefaultCellStyle.BackColor = Color.Aqua
                                RnDers = RnDers + 1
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

    ''' <summary>
    ''' Copies the code and name of every checked teacher into GridOto columns 0 and 1; the row
    ''' number seeded by Aoto in cell 0 is overwritten by the code.
    ''' </summary>
    Sub OtoÖgretmenYükle()
        With GridOto
            .Rows.Clear()
            For s As Integer = 0 To GridÖgretmen.Rows.Count - 1
                If GridÖgretmen.Rows(s).Cells(1).Value = True Then
                    Dim Row1 = .Rows.Count + 1
                    Dim Aoto(0) As String
                    Aoto(0) = Row1.ToString
                    .Rows.Add(Aoto)
                    .Rows(Row1 - 1).Cells(0).Value = GridÖgretmen.Rows(s).Cells(2).Value
                    .Rows(Row1 - 1).Cells(1).Value = GridÖgretmen.Rows(s).Cells(3).Value
                End If
            Next s
        End With
    End Sub
    ''' <summary>
    ''' Tries the GridOto candidates in order after sorting by column 2, and stops at the first
    ''' whose code and name are not in GridÇakışma. If every candidate conflicts, the loop leaves
    ''' through the index check right after clearing the fields, so ÖgretmenKod and ÖgretmenAd end
    ''' up empty. With an empty GridOto the fields keep their previous values.
    ''' </summary>
    Sub OtoÖgretmenAl2()
        '1-)BİRİNİ AL OTURUMDA GÖREVLENDİRİLMİŞLERE BAK, ORADA VARSA
        '2-)DİĞERİNİ KOY

        Deneme = 0
        With GridOto
            If .Rows.Count > 0 Then

                ' kaçıncı öğretmeni deniyoruz
                Dim SayI As Integer
                SayI = 0
                Do
                    ÖgretmenKod = ""
                    ÖgretmenAd = ""

                    If SayI > .Rows.Count - 1 Then
                        Exit Do
                    Else
                        .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
                        ' Setting CurrentCell moves the visible selection to the candidate, so the
                        ' row read through CurrentCell.RowIndex is row SayI.
                        .CurrentCell = .Rows(SayI).Cells(1)
                        ÖgretmenKod = .Rows(.CurrentCell.RowIndex).Cells(0).Value
                        ÖgretmenAd = .Rows(.CurrentCell.RowIndex).Cells(1).Value
                        OtoÇakışmaKontrol()

                        If OtoÇkşKontrol = False Then
                            Exit Do
                        End If

                        SayI = SayI + 1
                    End If
                Loop
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sets OtoÇkşKontrol to True if any GridÇakışma row has both the current code and name,
    ''' meaning the teacher already has a task in this exam slot. It depends on OturumGörevliGöster
    ''' having filled GridÇakışma for the current exam.
    ''' </summary>
    Sub OtoÇakışmaKontrol()
        OtoÇkşKontrol = False
        With GridÇakışma
            For ç As Integer = 0 To .Rows.Count - 1
                If .Rows(ç).Cells(1).Value = ÖgretmenKod And .Rows(ç).Cells(2).Value = ÖgretmenAd Then
                    OtoÇkşKontrol = True
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Clears all highlighting so that colours from a previously viewed date do not persist.
    ''' </summary>
    Sub ÖgrtRenkBeyaz()
        With GridÖgretmen
            For s As Integer = 0 To .Rows.Count - 1
                .Rows(s).DefaultCellStyle.BackColor = Color.White
            Next
        End With
    End Sub

    Private Sub BtnTümGörevleriSil_Click(sender As Object, e As EventArgs) Handles BtnTümGörevleriSil.Click

    End Sub

    ''' <summary>
    ''' In full-row selection mode, gives a selected column's header the same colour as an
    ''' unselected header, so headers do not show as highlighted.
    ''' </summary>
    Private Sub GridDers_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridDers.ColumnStateChanged
        Dim dataGridView As DataGridView = CType(sender, DataGridView)
        If dataGridView.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dataGridView.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Same header-colour handling for the teacher grid.
    ''' </summary>
    Private Sub GridÖgretmen_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgretmen.ColumnStateChanged
        Dim dataGridView As DataGridView = CType(sender, DataGridView)
        If dataGridView.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dataGridView.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

End Class
