Imports System.IO
Imports iTextSharp.text.pdf
Imports iTextSharp.text


''' <summary>
''' Form class that lists exam dates, the lessons held on the selected date and the commission
''' members for the selected lesson, and turns the checked dates into one of five PDF reports.
''' Selection flows one way: TarihSeçimi copies a date row into the slot fields and calls DersYükle,
''' which fills GridDers and calls DersSecimi for its first row, which sets the lesson fields and
''' calls DersÜyeAl to fill GridÜye. Every report walks this same chain row by row, so the grids and
''' fields on screen end at the last date and lesson printed. The recordset variable rs is shared by
''' TarihYükle, DersYükle and DersÜyeAl, and each closes it before the next one opens it.
''' </summary>
Public Class Frm202sinavTutanaklari
    ''' <summary>
    ''' Current exam slot and lesson. TarihSeçimi and DersSecimi fill these from the grids, and
    ''' every report page reads them, so each page must call those two first.
    ''' </summary>
    Dim SınavKodu, SınavTarihi, SınavGünü, SınavSaati As String
    ''' <summary>
    ''' The four lesson fields are also the filter values DersÜyeAl puts into its ÖgretmenGörevleri
    ''' query, and SınavTarihi and SınavSaati are the strings it compares each assignment against,
    ''' so a stale value here changes which members are listed.
    ''' </summary>
    Dim SınavDersAdı, SınavDersSeviye, SınavDersTürü, SınavDersSınavAdı As String
    ''' <summary>
    ''' Row indexes of the current date and lesson. The report loops overwrite them, so after
    ''' printing they point at the last row processed, not at the user's last click.
    ''' </summary>
    Dim RowindTRH As Integer
    ''' <summary>
    ''' TarihSeçimi uses RowindTRH without a range check. GridTarih_CellClick returns early on
    ''' header clicks before setting it, and TarihYükle and the reports only set it to existing
    ''' rows.
    ''' </summary>
    Dim RowindDRS As Integer
    ''' <summary>
    ''' Runs once when the form opens. It loads all dates, which in turn selects the first date, its
    ''' first lesson and that lesson's members, then places the select-all box and sets the print
    ''' button.
    ''' </summary>
    Private Sub Frm202sinavTutanaklari_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon

        ' Order matters. The dates must be loaded before the header check box is placed, because
        ' it is only shown when the grid has rows, and before SeçimKontrol counts the checked
        ' rows.
        TarihYükle()
        ' Also called from GridTarih_ColumnMinimumWidthChanged, so the box follows later changes
        ' to the column layout.
        CboxTarihGöster()

        ' TarihYükle has already enabled printing when rows exist. This recount gives the same
        ' answer here because every row starts checked, and it leaves printing off for an empty
        ' grid.
        SeçimKontrol()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Overlays the free-standing check box on the header of the SEÇ column so it acts as a
    ''' select-all box. On an empty grid it does nothing, so the box stays hidden.
    ''' </summary>
    Public Sub CboxTarihGöster()

        With GridTarih
            If .Rows.Count > 0 Then


                ' Location and Size are structures, so the position and size are built in these
                ' locals and then assigned whole. Changing a member of a structure that a property
                ' returns would not reach the control.
                Dim Lctn As New Point
                Dim Sz As New Size



                'BEGIN: TarihSeçCB YERLEŞTİRMEK
                Lctn = .GetColumnDisplayRectangle(1, False).Location
                ' The header rectangle is relative to the grid, while the check box sits in the
                ' same group box as the grid, so the grid's own position is added.
                Lctn.X = Lctn.X + .Location.X
                ' An inset of 2 px at the top and 4 px in height keeps the box inside the header
                ' border. With the 40 px header this gives a 36 px tall box starting 2 px down.
                Lctn.Y = Lctn.Y + .Location.Y + 2
                Sz.Height = .Columns(1).HeaderCell.Size.Height - 4
                ' The width is the full header cell width of column 1, so the box covers that
                ' header from edge to edge.
                Sz.Width = .Columns(1).HeaderCell.Size.Width
                CBoxTarihSec.Location = Lctn
                CBoxTarihSec.Size = Sz
                ' Visible is set last, after Location and Size, so the box first appears at its
                ' final place.
                CBoxTarihSec.Visible = True
                'END:  TarihSeçCB YERLEŞTİRMEK
            End If
        End With
    End Sub
    ''' <summary>
    ''' Fills the date grid from Tarihler, one row per record, then sorts by date and time and
    ''' selects the first row. Rows are appended to whatever the grid already holds; it is not
    ''' cleared here.
    ''' </summary>
    Public Sub TarihYükle()
        ' Printing stays off until at least one date row exists.
        BtnYazdir.Enabled = False
        With GridTarih
            ' rs is the recordset variable that DersYükle and DersÜyeAl also open. It is created
            ' fresh here and closed before TarihSeçimi triggers them.
            rs = New ADODB.Recordset
            ' Reads all columns of every Tarihler record with no ORDER BY. The display order comes
            ' only from the sort on the hidden key further down.
            Dim Sor As String = "select * from Tarihler"
            ' Opened with a dynamic cursor and optimistic locking, although the loop only reads
            ' and moves forward.
            rs.Open(Sor, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' An empty recordset has both EOF and BOF set. That case skips the loop and leaves the
            ' grid as it was, but the sort and renumbering below still run.
            If (rs.EOF = True) And (rs.BOF = True) Then
            Else
                rs.MoveFirst()
                ' Each pass adds exactly one grid row for the current record, so the date grid
                ' gains one row per Tarihler record, duplicates included.
                Do While rs.EOF = False

                    'SAYI KADAR SATIR EKLENİYOR
                    Dim RowInd As Integer = .Rows.Count + 1
                    ' The new row gets only its running number, and the other cells are set
                    ' through the index below. RowInd is one past the current count, so the new
                    ' row sits at RowInd - 1.
                    Dim row2() As String = {RowInd.ToString}
                    .Rows.Add(row2)

                    ' Every date starts checked for printing.
                    .Rows(RowInd - 1).Cells(1).Value = True
                    ' Appending an empty string turns a DBNull field into an empty string, so no
                    ' cell receives DBNull. Columns 2 to 5 hold kod, tarih, gün and saat in that
                    ' order, and TarihSeçimi reads them back by these same indexes.
                    .Rows(RowInd - 1).Cells(2).Value = rs.Fields.Item("kod").Value & ""
                    .Rows(RowInd - 1).Cells(3).Value = rs.Fields.Item("tarih").Value & ""
                    .Rows(RowInd - 1).Cells(4).Value = rs.Fields.Item("gün").Value & ""
                    ' saat is stored in the grid exactly as read. The sort key below and the
                    ' member match in DersÜyeAl both depend on this text.
                    .Rows(RowInd - 1).Cells(5).Value = rs.Fields.Item("saat").Value & ""
                    ' Runs one extra query per date. TarihSınavSay uses rs1, so it can run while
                    ' rs is still open on Tarihler.
                    .Rows(RowInd - 1).Cells(6).Value = TarihSınavSay(rs.Fields.Item("kod").Value & "")
                    ' Rows with an empty tarih get no sort key and keep an empty hidden column.
                    If (rs.Fields.Item("tarih").Value & "") <> "" Then
                        ' Parsed with the current culture, so tarih has to be in a form that
                        ' culture reads.
                        Dim strh As Date = Convert.ToDateTime(rs.Fields.Item("tarih").Value & "")
                        ' The year is not padded, so the text key sorts correctly only while every
                        ' year has the same number of digits.
                        Dim strhY As String = strh.Year.ToString
                        Dim strhA As String = strh.Month.ToString
                        Dim strhG As String = strh.Day.ToString
                        ' Month and day are zero-padded so the text key sorts in calendar order.
                        ' Month 3 must read 03, or 10 would sort before it.
                        If Len(strhA) = 1 Then strhA = "0" & strhA
                        If Len(strhG) = 1 Then strhG = "0" & strhG
                        ' Takes hours from characters 1-2 and minutes from 4-5, which assumes saat
                        ' is written as HH:mm. Example: day 5 of month 3 in year Y at 09:30 gives
                        ' the key Y0305,0930.
                        Dim slthS As String = Mid(rs.Fields.Item("saat").Value & "", 1, 2)
                        Dim slthD As String = Mid(rs.Fields.Item("saat").Value & "", 4, 2)
                        ' The key holds the year, the two-digit month, the two-digit day, a dash,
                        ' then the four time digits, so text order matches date-then-time order.
                        .Rows(RowInd - 1).Cells(7).Value = strhY & strhA & strhG & "-" & slthS & slthD
                    End If

                    ' Advancing here is what ends the loop. Without it the same record would be
                    ' read again on every pass.
                    rs.MoveNext()
                Loop
            End If
            ' rs must be closed and cleared before TarihSeçimi below, because DersYükle reuses the
            ' same recordset variable.
            rs.Close()
            rs = Nothing
            ' Sorts on the hidden yyyyMMdd-HHmm key, which compares correctly as text.
            .Sort(.Columns(7), System.ComponentModel.ListSortDirection.Ascending)
            ' The running numbers were given in load order. They are renumbered after the sort so
            ' SR runs 1, 2, 3 from top to bottom.
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
            ' Keeps the select-all box in step with the rows, which all start checked.
            CBoxTarihSec.Checked = True
            ' With no dates the first row cannot be selected and printing stays disabled.
            If .Rows.Count > 0 Then
                ' Setting CurrentCell and Selected in code does not raise CellClick, so the slot
                ' fields are filled by the direct TarihSeçimi call that follows.
                RowindTRH = 0
                .CurrentCell = .Rows(RowindTRH).Cells(1)
                .Rows(RowindTRH).Selected = True

                ' This cascades into DersYükle, DersSecimi and DersÜyeAl. When loading ends, the
                ' lesson and member grids show the first date's first lesson.
                TarihSeçimi()

                ' Reached only after TarihSeçimi returns, so an exception while loading the first
                ' date's lessons leaves printing disabled.
                BtnYazdir.Enabled = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Number of sınavprogramı rows for one exam code, shown in the SNV SAY column. COUNT(*) always
    ''' returns a row, so a code with no entries gives 0.
    ''' </summary>
    Public Function TarihSınavSay(ByVal xSinavKodu As String) As Integer
        ' Assigning to the function name sets the return value. It holds 0 only until the count is
        ' read below.
        TarihSınavSay = 0
        Dim sor As String
        ' Single quotes are doubled so a code containing an apostrophe stays inside the SQL string
        ' literal.
        sor = "SELECT COUNT(*) FROM sınavprogramı where sınavkodu='" & Replace(xSinavKodu, "'", "''") & "'"
        ' Uses rs1 rather than rs because the caller is still reading Tarihler through rs.
        rs1 = New ADODB.Recordset
        rs1.Open(sor, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Field 0 is the unnamed COUNT(*) column. Val parses it into a Double, which is narrowed
        ' to the Integer return value.
        TarihSınavSay = Val(rs1.Fields.Item(0).Value)
        ' The recordset is closed and released on every call, since the caller runs this once per
        ' date row.
        rs1.Close()
        rs1 = Nothing
    End Function
    ''' <summary>
    ''' Select-all box. It sets every row's SEÇ cell to the box's state, then checks again whether
    ''' printing is allowed.
    ''' </summary>
    Private Sub CBoxTarihSec_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxTarihSec.CheckedChanged
        With GridTarih
            ' CheckedChanged also fires when code sets Checked. TarihYükle's Checked = True
            ' therefore runs this loop as well when the box was unchecked; setting the value it
            ' already has raises no event.
            If CBoxTarihSec.Checked = True Then
                For i As Integer = 0 To .Rows.Count - 1
                    ' Writes True straight into the cell values. No CellClick fires, so the
                    ' current date and lesson stay as they were.
                    .Rows(i).Cells(1).Value = True
                Next
            Else
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next
            End If
        End With
        ' After clearing every box this leaves printing disabled. After checking them it enables
        ' printing whenever the grid has rows.
        SeçimKontrol()
    End Sub
    ''' <summary>
    ''' Enables printing only when at least one date row is checked. Called after any change to the
    ''' SEÇ cells.
    ''' </summary>
    Public Sub SeçimKontrol()
        ' CB counts the checked rows. Only whether it ends above zero is used.
        Dim CB As Integer = 0
        With GridTarih
            ' Disabled first, so an empty grid, or one with nothing checked, ends with the button
            ' off.
            BtnYazdir.Enabled = False
            For i As Integer = 0 To .Rows.Count - 1
                ' A cell that was never set holds Nothing, which compares as False here, so such
                ' rows count as unchecked.
                If .Rows(i).Cells(1).Value = True Then
                    CB += 1
                End If
            Next
        End With
        If CB > 0 Then
            BtnYazdir.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Has no body. The check-box toggle and the date change are handled in GridTarih_CellClick.
    ''' </summary>
    Private Sub GridTarih_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTarih.CellContentClick

    End Sub

    ''' <summary>
    ''' The grid is read-only, so clicking the SEÇ check box does not toggle it by itself; the value
    ''' is flipped here. Any click on a data row also makes that date current and reloads its
    ''' lessons.
    ''' </summary>
    Private Sub GridTarih_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTarih.CellClick
        With GridTarih
            ' Header clicks have row index -1 and change nothing.
            If e.RowIndex < 0 Then Exit Sub
            ' A click in any column of the row makes it the current date, not only a click in the
            ' SEÇ column.
            RowindTRH = e.RowIndex
            ' Column 1 is the SEÇ check-box column that TarihYükle fills with True.
            If e.ColumnIndex = 1 Then

                ' Convert.ToBoolean treats an empty cell as False, so an unset cell becomes True
                ' on the first click.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If
            End If
        End With
        ' Recounted after the toggle so the print button follows the new value.
        SeçimKontrol()
        ' Runs for every data-row click, including clicks that only toggle SEÇ, so the lesson and
        ' member grids are reloaded each time.
        TarihSeçimi()
    End Sub
    ''' <summary>
    ''' Copies the date row at RowindTRH into the slot fields and reloads the lessons for that exam
    ''' code. RowindTRH must be a valid row index.
    ''' </summary>
    Public Sub TarihSeçimi()
        With GridTarih
            ' Cell values are Objects converted to String on assignment. TarihYükle wrote them as
            ' strings, so no date or time is reformatted here.
            SınavKodu = .Rows(RowindTRH).Cells(2).Value
            SınavTarihi = .Rows(RowindTRH).Cells(3).Value
            SınavGünü = .Rows(RowindTRH).Cells(4).Value
            SınavSaati = .Rows(RowindTRH).Cells(5).Value

        End With
        ' DersYükle reads SınavKodu, so it must run after the four assignments above.
        DersYükle()
    End Sub

    ''' <summary>
    ''' Builds the lesson list for the current exam code from Ögrenciler. Each record is one
    ''' student, so records are merged into distinct lessons by name, level, type and exam name.
    ''' </summary>
    Public Sub DersYükle()
        Me.Cursor = Cursors.WaitCursor

        Dim Jo As Integer = 0
        Dim Jd As Integer = 0

        With GridDers
            ' A code with no students leaves the lesson grid empty, and the lesson fields and
            ' member grid then keep the previous lesson's values.
            .Rows.Clear()
            rs = New ADODB.Recordset
            ' Only students whose sınavkodu matches the current date row are read, so the lessons
            ' are listed per exam slot.
            Dim Sor As String = "select * from Ögrenciler where sınavkodu='" & Replace(SınavKodu, "'", "''") & "'"
            rs.Open(Sor, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' With no students the loop is skipped, and the grid stays empty after the Clear
            ' above.
            If (rs.EOF = True) And (rs.BOF = True) Then
            Else
                rs.MoveFirst()
                ' One pass per student record. Each record either adds a lesson row or merges into
                ' an existing one.
                Do While rs.EOF = False

                    'DERS OLUP OLMADIĞI?
                    For SatirInd As Integer = 0 To .Rows.Count - 1
                        ' The four compared cells are exactly the four fields written below. Two
                        ' students with the same ders, seviye, sınavtürü and sınavadı share one
                        ' row, while a difference in any one field, for example seviye, gives a
                        ' second row. The scan is linear over the rows added so far.
                        If (.Rows(SatirInd).Cells(1).Value = (rs.Fields.Item("ders").Value & "")) And (.Rows(SatirInd).Cells(2).Value = (rs.Fields.Item("seviye").Value & "")) And
                        (.Rows(SatirInd).Cells(3).Value = (rs.Fields.Item("sınavtürü").Value & "")) And (.Rows(SatirInd).Cells(4).Value = (rs.Fields.Item("sınavadı").Value & "")) Then
                            ' Jumps past the row creation to MoveNext, so a matching lesson adds
                            ' nothing.
                            GoTo DvmÖgr
                        End If
                    Next
                    'SAYI KADAR SATIR EKLENİYOR
                    Dim RowInd As Integer = .Rows.Count + 1
                    Dim row2() As String = {RowInd.ToString}
                    .Rows.Add(row2)

                    ' Cells 1 to 4 hold the lesson key in the order DersSecimi reads it back.
                    .Rows(RowInd - 1).Cells(1).Value = rs.Fields.Item("ders").Value & ""
                    .Rows(RowInd - 1).Cells(2).Value = rs.Fields.Item("seviye").Value & ""
                    .Rows(RowInd - 1).Cells(3).Value = rs.Fields.Item("sınavtürü").Value & ""
                    .Rows(RowInd - 1).Cells(4).Value = rs.Fields.Item("sınavadı").Value & ""
' Reached both after adding a row and through the GoTo for a duplicate lesson.
DvmÖgr:
                    rs.MoveNext()
                Loop
            End If
            ' rs must be closed before DersSecimi below, because DersÜyeAl opens a new recordset
            ' in the same variable.
            rs.Close()
            rs = Nothing
            ' Selects the first lesson so its members are loaded and the lesson fields are set.
            If .Rows.Count > 0 Then
                ' The first lesson is chosen in code. CellClick is not raised, so DersSecimi is
                ' called directly below.
                RowindDRS = 0
                .CurrentCell = .Rows(RowindDRS).Cells(1)
                .Rows(RowindDRS).Selected = True
                ' Sets the four lesson fields and rebuilds GridÜye for this lesson.
                DersSecimi()
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        ' Closes the form. Nothing from the grids is saved.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the report for whichever radio button is checked. The envelope cover is checked by
    ''' default.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        ' With DemoBoolean False no report is produced.
        If DemoBoolean = False Then MsgBox("Demo kullanımda raporları kullanamazsınız.", MsgBoxStyle.Critical, "UYARI") : Exit Sub

        ' Exactly one report runs, tested in this order. With no radio button checked, the click
        ' does nothing more.
        If RadioButton1.Checked = True Then
            PDFsinavTutanagi()


        ElseIf RadioButton2.Checked = True Then
            PDFzarfKapagi()


        ElseIf RadioButton3.Checked = True Then
            PDFüniteTutanagi()


        ElseIf RadioButton4.Checked = True Then
            PDFSoruTutanagi()


        ElseIf RadioButton5.Checked = True Then
            PDFcevapTutanagi()

        End If


    End Sub
    ''' <summary>
    ''' One page per lesson of every checked date. Each page has the exam definition, preparation
    ''' times, start and attendance, and the first review, each followed by the signature row.
    ''' </summary>
    Public Sub PDFsinavTutanagi()
        ' The wait cursor is set for the whole run and reset at the end. DersYükle, called for
        ' each checked date, sets the default cursor when it finishes, so the cursor changes
        ' during the run.
        Me.Cursor = Cursors.WaitCursor

        ' Numbering starts at 0, so the first candidate is sinavtutanagi0.pdf in the application
        ' folder.
        Dim FNo As Integer = 0
        Dim FNm As String = "sinavtutanagi"
        Dim PDF As String

        ' Picks the output name. An existing file is deleted; if that throws, as for a file still
        ' locked by a viewer, the next number is tried. Example: a locked sinavtutanagi0.pdf gives
        ' sinavtutanagi1.pdf.
        Do
10:         PDF = Application.StartupPath & "\" & FNm & FNo & ".pdf"
            ' Only the delete can throw here. A name with no existing file skips it and ends the
            ' loop at once.
            Try
                If System.IO.File.Exists(PDF) = True Then
                    IO.File.Delete(PDF)
                End If

            Catch ex As Exception
                ' The loop cannot stick on an undeletable file, because each retry moves to a new
                ' number. It ends at the first name that does not exist or can be deleted.
                FNo = FNo + 1
                Continue Do
            End Try

            ' Reached only when the name is free or the old file was deleted.
            Exit Do
        Loop

        Dim PrnFnt As Double = 30
        Dim PrnFont As Integer = 6

        ' A4 with 20 pt margins gives a usable width of 595 - 20 - 20 = 555 pt.
        Dim rapor As Document = New Document(iTextSharp.text.PageSize.A4, 20.0F, 20.0F, 20.0F, 20.0F)


        ' The writer gets the stream; closing the document leaves it open, so it is closed after it.
        Dim raporAkışı As New FileStream(PDF.ToString(), FileMode.OpenOrCreate)
        ' The writer instance is not kept, because this report draws nothing directly on the page.
        PdfWriter.GetInstance(rapor, raporAkışı)

        ' Identity-H with an embedded font is what lets Turkish letters such as İ, Ş and Ğ print.
        ' The font file must exist in the system fonts folder or CreateFont throws.
        Dim bf As iTextSharp.text.pdf.BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        ' All seven fonts share the embedded base font bf and differ only in size and style. Each
        ' name gives the point size, with b for bold.
        Dim font16b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim font09b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim font08b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim font07b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim font08 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim font07 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim font06 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)


        ' A newly created Document is never open, so Open always runs here.
        If rapor.IsOpen = False Then

            ' Content can only be added after Open.
            rapor.Open()
        End If

        ' Called once before the loop, so all pages share the same institution values.
        KurumBilgileriYükleme()

        ' metin is reused as the text of almost every cell below.
        Dim metin As String = ""

        With GridTarih

            ' Each checked date reloads the lesson grid, and each lesson reloads the member grid,
            ' so the visible grids change while printing.
            For i As Integer = 0 To .Rows.Count - 1



                ' A SEÇ cell that was never set holds Nothing and compares as False, so only rows
                ' checked at print time produce pages.
                If .Rows(i).Cells(1).Value = True Then

                    '___________________________________________OKUMA VE ZAMAN/YER GÖSTERME__________________________________

                    RowindTRH = i
                    ' Replaces GridDers with the lessons of date i and loads the members of its
                    ' first lesson.
                    TarihSeçimi()

                    ' A checked date with no lessons adds no page. If no checked date has lessons,
                    ' the document ends with no pages and iTextSharp throws on Close.
                    If GridDers.Rows.Count > 0 Then
                        ' DersSecimi only rebuilds GridÜye, so GridDers keeps the same rows
                        ' throughout this loop.
                        For DrsSy As Integer = 0 To GridDers.Rows.Count - 1

                            RowindDRS = DrsSy
                            ' Sets the lesson fields and refreshes the member grid before this
                            ' page is built.
                            DersSecimi()

                            '______________________________________________________KURUM BAŞLIĞI_____________________________________________

                            Dim KrmBsl As String
                            KrmBsl = KurumBaşlık

                            Dim table As PdfPTable = New PdfPTable(1)
                            ' LockedWidth makes iTextSharp use TotalWidth as a fixed width instead
                            ' of its default width percentage.
                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            table.LockedWidth = True

                            Dim cell As PdfPCell = New PdfPCell(New Phrase(KrmBsl, font08b))

                            ' iTextSharp alignment codes: 5 is middle and 1 is center. Elsewhere 6
                            ' is bottom and 0 is left.
                            cell.VerticalAlignment = 5
                            cell.HorizontalAlignment = 1
                            ' Zero borders make the heading read as plain centred text.
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            ' Title cell in 16 pt bold, at least 30 pt tall.
                            cell = New PdfPCell(New Phrase("SINAV TUTANAĞI", font16b))

                            cell.VerticalAlignment = 5
                            cell.HorizontalAlignment = 1
                            cell.MinimumHeight = 30
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            rapor.Add(table)

                            '_________________________________________________________________________________________________________

                            '______________________________________________________Tablo - 1____________________________________________

                            Dim ColmSayi As Integer = 4

                            ' Four equal columns: a full-width title row, four labels, then the
                            ' four values in the same order.
                            Dim tbl1l As PdfPTable = New PdfPTable(ColmSayi)

                            tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            ' SpacingBefore leaves 15 pt between the heading table and this one.
                            tbl1l.SpacingBefore = 15
                            tbl1l.LockedWidth = True
                            ' Equal relative widths split 555 pt into four columns of 138.75 pt.
                            Dim w As Single() = {1, 1, 1, 1}


                            tbl1l.SetWidths(w)

                            metin = "SINAVIN TANIMI"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            ' Colspan 4 makes this one cell fill the whole first row.
                            cell.Colspan = 4
                            ' A 0.3 pt border draws the thin grid lines of the table.
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            ' The four labels fill the second row from left to right, matching the
                            ' four value cells that follow in the same order.
                            metin = "ÖĞRETİM YILI / DÖNEMİ"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "SINAV ADI - DÖNEM"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "DERS ADI"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "SINAV TARİHİ"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            ' Two lines in one cell: the school year, then the term.
                            metin = KurumÖgretimYılı & vbNewLine & KurumDönem
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            ' Value cells are at least 50 pt tall, twice the height of the label
                            ' row.
                            cell.MinimumHeight = 50

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            ' The exam name followed by the term. For example, exam name A and
                            ' term B print as A - B.
                            metin = SınavDersSınavAdı & " - " & KurumDönem
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 50

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            ' DERS / ALAN/DAL TÜR GÖTÜR

                            metin = SınavDersSeviye & " - " & SınavDersAdı & " (" & SınavDersTürü & ")"
                            ' Example: seviye 9, ders X and türü Y print as 9 - X (Y).
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 50

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            ' Printed as the text stored in Tarihler, with no reformatting.
                            metin = SınavTarihi
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 50

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)
                            rapor.Add(tbl1l)
                            '______________________________________________________________________________________________________________

                            '______________________________________________________Tablo - 2____________________________________________

                            ColmSayi = 3

                            ' The same full width split 1:2:1 gives columns of 138.75, 277.5 and
                            ' 138.75 pt.
                            tbl1l = New PdfPTable(ColmSayi)

                            tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            tbl1l.SpacingBefore = 10
                            tbl1l.LockedWidth = True
                            Dim w2 As Single() = {1, 2, 1}


                            tbl1l.SetWidths(w2)

                            metin = "SINAVIN HAZIRLIĞI"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 50

                            ' The section label spans the two question rows to its right. The two
                            ' notes below span all three columns.
                            cell.Rowspan = 2  ' 2 satır Birleştirme
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "Sınav Komisyonunun toplandığı saat"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            ' The first question row is at least 30 pt tall, and the label's 50 pt
                            ' minimum covers both rows.
                            cell.MinimumHeight = 30

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            ' The answer cells are left blank to be filled in by hand.
                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)


                            metin = "Soruların ve Cavap Anahtarının hazırlanarak sınav başlama durumuna gelindiği saat"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)


                            ' Borderless notes spanning all three columns close the table.
                            metin = "1) Sınav Komisyonu, sınav saatinden 2 saat önce toplanarak ekteki soruları ve cevap anahtarını hazırlamıştır."
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.Colspan = 3
                            cell.BorderWidth = 0
                            tbl1l.AddCell(cell)

                            metin = "2) Sınav Soru ve Cevap Anahtarı imzalanıp onaylandıktan sonra birinci nüshaları sınav komisyon başkanlığına teslim edilmiştir."
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.Colspan = 3
                            cell.BorderWidth = 0
                            tbl1l.AddCell(cell)


                            rapor.Add(tbl1l)
                            '______________________________________________________________________________________________________________

                            '______________________________ üYELER_________________________________

                            ColmSayi = GridÜye.Rows.Count
                            ' DersÜyeAl always adds the chair first, so there is at least one row.
                            ' With fewer than three rows the table still gets three columns and
                            ' the missing ones get dotted placeholders; for example, the chair
                            ' plus one member gives two names and one placeholder. With four or
                            ' more rows there is one column per member.
                            If GridÜye.Rows.Count < 3 Then
                                ColmSayi = 3
                            End If

                            ' ColmSayi is at least 3 here, so this block always runs.
                            If ColmSayi > 0 Then

                                ' LockedWidth is not set, so TotalWidth does not fix this table's
                                ' width; iTextSharp lays it out by its width percentage.
                                tbl1l = New PdfPTable(ColmSayi)
                                tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                                tbl1l.SpacingBefore = 15

                                ' One cell per column in GridÜye order, so the chair's cell is
                                ' always leftmost.
                                For cld As Integer = 0 To ColmSayi - 1
                                    If cld > GridÜye.Rows.Count - 1 Then
                                        ' A dotted signature line above the KOMİSYON ÜYESİ
                                        ' caption.
                                        metin = "....................." & vbNewLine & "KOMİSYON ÜYESİ"
                                    Else
                                        ' Column 1 holds the name and column 2 the role. The
                                        ' chair's role carries a second line.
                                        metin = GridÜye.Rows(cld).Cells(1).Value & vbNewLine & GridÜye.Rows(cld).Cells(2).Value & ""
                                    End If
                                    cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                    cell.HorizontalAlignment = 1
                                    ' 6 aligns to the bottom, leaving space above the text for a
                                    ' signature.
                                    cell.VerticalAlignment = 6
                                    cell.MinimumHeight = 50
                                    cell.BorderWidth = 0
                                    tbl1l.AddCell(cell)
                                Next
                                rapor.Add(tbl1l)
                            End If
                            '_____________________________________________________________________


                            '_________ TABLO - 3_____________

                            ColmSayi = 3

                            ' Third table, with the same 1:2:1 split as the preparation table.
                            tbl1l = New PdfPTable(ColmSayi)

                            tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            tbl1l.SpacingBefore = 10
                            tbl1l.LockedWidth = True
                            Dim w3 As Single() = {1, 2, 1}


                            tbl1l.SetWidths(w3)

                            ' Three headings stacked with blank lines in one cell.
                            metin = "SINAVA BAŞLAMA" & vbNewLine & vbNewLine & "KATILMA" & vbNewLine & vbNewLine & "SINAV NOTU"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            ' The seven spanned rows are each at least 25 pt tall, so the merged
                            ' cell is at least 175 pt and its own 40 pt minimum does not set its
                            ' height.
                            cell.MinimumHeight = 40

                            ' Spans the seven label/value rows that follow.
                            cell.Rowspan = 7
                            cell.BorderWidth = 0.3
                            ' Seven label/value rows follow: start time, attendees, absentees,
                            ' total, sheets used, end time and first review date.
                            tbl1l.AddCell(cell)

                            metin = "Sınavın başladığı saat"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            ' The start time is the only value filled from data. The other six
                            ' values stay blank.
                            metin = SınavSaati
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "Sınava katılan öğrenci sayısı"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "Sınava katılmayan öğrenci sayısı"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "Toplam öğrenci sayısı"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "Kullanılan sınav kağıdı sayısı"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "Sınavın sona erdiği saat"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "Birinci incelemenin yapılacağı tarih"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            rapor.Add(tbl1l)


                            '_____________ ÜYELER __


                            ColmSayi = GridÜye.Rows.Count
                            ' Second copy of the signature row, under the start and attendance
                            ' table.
                            If GridÜye.Rows.Count < 3 Then
                                ColmSayi = 3
                            End If

                            If ColmSayi > 0 Then

                                tbl1l = New PdfPTable(ColmSayi)
                                tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                                tbl1l.SpacingBefore = 15

                                For cld As Integer = 0 To ColmSayi - 1
                                    If cld > GridÜye.Rows.Count - 1 Then
                                        metin = "....................." & vbNewLine & "KOMİSYON ÜYESİ"
                                    Else
                                        metin = GridÜye.Rows(cld).Cells(1).Value & vbNewLine & GridÜye.Rows(cld).Cells(2).Value & ""
                                    End If
                                    cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                    cell.HorizontalAlignment = 1
                                    cell.VerticalAlignment = 6
                                    cell.MinimumHeight = 50
                                    cell.BorderWidth = 0
                                    tbl1l.AddCell(cell)
                                Next
                                rapor.Add(tbl1l)
                            End If

                            '______________________________________ TABLO - 4
                            ColmSayi = 3

                            ' Fourth table, the first review block, with the same column split.
                            tbl1l = New PdfPTable(ColmSayi)

                            tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            tbl1l.SpacingBefore = 10
                            tbl1l.LockedWidth = True
                            Dim w4 As Single() = {1, 2, 1}


                            tbl1l.SetWidths(w4)

                            metin = "1. İNCELEME"

                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.Rowspan = 7
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            ' Five label/value rows follow: review date, passed, failed, total,
                            ' and the second review date and time.
                            metin = "1. İncelemenin yapıldığı tarih"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "1. İncelemede başarılı olan öğrenci sayısı"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "1. İncelemede başarısız olan öğrenci sayısı"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "TOPLAM"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "2. İncelemenin yapıldığı tarih - saat"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 0
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25

                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            rapor.Add(tbl1l)

                            '_____________ ÜYELER __

                            ColmSayi = GridÜye.Rows.Count
                            ' Third signature row, which closes the lesson's page.
                            If GridÜye.Rows.Count < 3 Then
                                ColmSayi = 3
                            End If

                            If ColmSayi > 0 Then

                                tbl1l = New PdfPTable(ColmSayi)
                                tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                                tbl1l.SpacingBefore = 15

                                For cld As Integer = 0 To ColmSayi - 1
                                    If cld > GridÜye.Rows.Count - 1 Then
                                        metin = "....................." & vbNewLine & "KOMİSYON ÜYESİ"
                                    Else
                                        metin = GridÜye.Rows(cld).Cells(1).Value & vbNewLine & GridÜye.Rows(cld).Cells(2).Value & ""
                                    End If
                                    cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                    cell.HorizontalAlignment = 1
                                    cell.VerticalAlignment = 6
                                    cell.MinimumHeight = 50
                                    cell.BorderWidth = 0
                                    tbl1l.AddCell(cell)
                                Next
                                rapor.Add(tbl1l)
                            End If

                            ' Each lesson starts on a new page.
                            rapor.NewPage()

                        Next
                    End If
                End If
            Next
        End With


        ' Closing writes the file and closing the stream frees it, so it can be read back or opened
        ' below.
        rapor.Close()
        raporAkışı.Close()


        '--------------------------------- DEMO PDF KODLARI-----------------------------
        If DemoBoolean = False Then
            ' Copies the report to a second file with img.jpg placed under the content of every
            ' page, then deletes the unstamped file.
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim pdfImage As Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim mediabox As Rectangle = Nothing
            Dim X As Single
            Dim Y As Single
            Dim pageCount As Integer = 0
            '_____________________________YAZI ___________________
            Dim imgLoc As String = Application.StartupPath & "\img.jpg"
            ' All five reports use this one output name, and FileMode.Create below overwrites any
            ' earlier copy.
            Dim dstPDF As String = Application.StartupPath & "\MERLİFdemorapor.pdf"

            ' Reads back the file that was just closed above.
            reader = New PdfReader(PDF)
            ' Page 1's size is used for every page; all pages here are A4.
            mediabox = reader.GetPageSizeWithRotation(1)
            'Here we get the PDF to write
            Dim demoAkışı As New FileStream(dstPDF, FileMode.Create)
            ' The stamper copies every page of reader into demoAkışı, together with whatever is
            ' placed on its content layers.
            stamper = New PdfStamper(reader, demoAkışı)
            'Here we create the image
            If IO.File.Exists(imgLoc) = False Then
                ' With no image file, the unstamped report is deleted and no PDF is opened.
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                IO.File.Delete(PDF)
            Else
                pdfImage = iTextSharp.text.Image.GetInstance(imgLoc)

                ' The image is only scaled down, never up, and then centred. Example on A4 (595 x
                ' 842): a 1000 x 500 image fits to 595 x 297.5 at X 0, Y 272.25, while a 300 x 200
                ' image stays as is at X 147.5, Y 321.
                If pdfImage.Width > mediabox.Width OrElse pdfImage.Height > mediabox.Height Then
                    ' ScaleToFit keeps the aspect ratio, so only one side reaches the page edge.
                    pdfImage.ScaleToFit(mediabox.Width, mediabox.Height)
                    ' Centring uses the scaled size, which differs from Width and Height after
                    ' ScaleToFit.
                    X = (mediabox.Width - pdfImage.ScaledWidth) / 2
                    Y = (mediabox.Height - pdfImage.ScaledHeight) / 2
                Else
                    ' Without scaling, the original width and height are the drawn size.
                    X = (mediabox.Width - pdfImage.Width) / 2
                    Y = (mediabox.Height - pdfImage.Height) / 2
                End If

                ' PdfContentByte.AddImage needs an absolute position, so it is set once here
                ' before the page loop.
                pdfImage.SetAbsolutePosition(X, Y)

                pageCount = reader.NumberOfPages
                ' Page numbers in the reader start at 1.
                For ic = 1 To pageCount
                    ' Under-content puts the image behind the text, so the report stays readable.
                    cb = stamper.GetUnderContent(ic)
                    cb.AddImage(pdfImage)

                Next ic
                ' The stamper is closed before the reader, which it still uses while writing.
                stamper.Close()
                demoAkışı.Close()
                reader.Close()
                ' The stamped copy is complete at this point, so the unstamped source is removed.
                If IO.File.Exists(PDF) = True Then
                    IO.File.Delete(PDF)
                End If
                ' Opens the stamped file with the program registered for PDF files.
                Process.Start(dstPDF)
            End If
        Else

            ' Opens the report in the default PDF viewer.
            Process.Start(PDF)

        End If
        '--------------------------------- DEMO PDF KODLARI-----------------------------

100:    Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Envelope cover, one page per lesson of every checked date. It holds the exam details, counts
    ''' to be filled in, a contents checklist and the signature row.
    ''' </summary>
    Public Sub PDFzarfKapagi()
        Me.Cursor = Cursors.WaitCursor

        Dim FNo As Integer = 0
        ' Files are named sinavzarfkapagi followed by the number found below.
        Dim FNm As String = "sinavzarfkapagi"
        Dim PDF As String

        ' Same free-name search as in PDFsinavTutanagi, with the sinavzarfkapagi prefix.
        Do
10:         PDF = Application.StartupPath & "\" & FNm & FNo & ".pdf"
            Try
                If System.IO.File.Exists(PDF) = True Then
                    IO.File.Delete(PDF)
                End If
            Catch ex As Exception
                FNo = FNo + 1
                Continue Do
            End Try
            Exit Do
        Loop

        Dim PrnFnt As Double = 30
        Dim PrnFont As Integer = 6

        Dim rapor As Document = New Document(iTextSharp.text.PageSize.A4, 20.0F, 20.0F, 20.0F, 20.0F)


        Dim raporAkışı As New FileStream(PDF.ToString(), FileMode.OpenOrCreate)
        PdfWriter.GetInstance(rapor, raporAkışı)

        ' Verdana here, while the other reports use Tahoma. The same fonts-folder rule applies.
        Dim bf As iTextSharp.text.pdf.BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\verdana.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        ' In this report font16b is created at 20 pt, so here its name does not give its size.
        Dim font16b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 20, iTextSharp.text.Font.BOLD)
        Dim font09b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim font08b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim font07b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        ' font09 is the regular 9 pt face used for the labels. The values use font09b.
        Dim font09 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.NORMAL)
        Dim font08 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim font07 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)

        If rapor.IsOpen = False Then

            rapor.Open()
        End If

        KurumBilgileriYükleme()


        Dim metin As String = ""

        With GridTarih

            For i As Integer = 0 To .Rows.Count - 1



                ' The same selection rule as the exam record: only rows whose SEÇ value is True at
                ' print time get pages.
                If .Rows(i).Cells(1).Value = True Then

                    '___________________________________________OKUMA VE ZAMAN/YER GÖSTERME__________________________________

                    RowindTRH = i
                    TarihSeçimi()

                    If GridDers.Rows.Count > 0 Then
                        For DrsSy As Integer = 0 To GridDers.Rows.Count - 1

                            RowindDRS = DrsSy
                            DersSecimi()

                            '______________________________________________________KURUM BAŞLIĞI_____________________________________________

                            Dim KrmBsl As String
                            KrmBsl = KurumBaşlık

                            Dim table As PdfPTable = New PdfPTable(1)
                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            table.LockedWidth = True

                            Dim cell As PdfPCell = New PdfPCell(New Phrase(KrmBsl, font08b))

                            cell.VerticalAlignment = 5
                            cell.HorizontalAlignment = 1
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            ' Title in 20 pt bold, at least 50 pt tall.
                            cell = New PdfPCell(New Phrase("SINAV EVRAK ZARFI", font16b))

                            cell.VerticalAlignment = 5
                            cell.HorizontalAlignment = 1
                            cell.MinimumHeight = 50
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            rapor.Add(table)

                            '_________________________________________________________________________________________________________

                            '______________________________________________________Tablo - 1____________________________________________

                            Dim ColmSayi As Integer = 4

                            Dim tbl1l As PdfPTable = New PdfPTable(ColmSayi)

                            ' 100 pt narrower than the usable width, so 555 - 100 = 455 pt.
                            ' Without HorizontalAlignment, iTextSharp centres the table.
                            tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin - 100

                            tbl1l.SpacingBefore = 25
                            tbl1l.LockedWidth = True
                            ' Label/value pairs, two per row. Eight pairs fill four rows, and
                            ' ALANI / DALI is left blank.
                            Dim w As Single() = {2, 3, 2, 3}


                            ' Over 455 pt, the 2:3:2:3 widths give 91, 136.5, 91 and 136.5 pt.
                            tbl1l.SetWidths(w)

                            ' Label cells set no horizontal alignment, so they use the iTextSharp
                            ' default of left alignment.
                            metin = "ÖĞRETİM YILI :"
                            cell = New PdfPCell(New Phrase(metin.ToString, font09))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            ' Values use the bold 9 pt font so they stand out from their labels.
                            metin = KurumÖgretimYılı
                            cell = New PdfPCell(New Phrase(metin.ToString, font09b))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "SINAV TARİHİ:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font09))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = SınavTarihi
                            cell = New PdfPCell(New Phrase(metin.ToString, font09b))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "SINAV DÖNEMİ:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font09))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = KurumDönem
                            cell = New PdfPCell(New Phrase(metin.ToString, font09b))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "SINAV SAATİ:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font09))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = SınavSaati
                            cell = New PdfPCell(New Phrase(metin.ToString, font09b))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "SINAVIN ADI:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font09))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = SınavDersSınavAdı
                            cell = New PdfPCell(New Phrase(metin.ToString, font09b))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "SINIF:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font09))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            ' The SINIF value is the lesson level.
                            metin = SınavDersSeviye
                            cell = New PdfPCell(New Phrase(metin.ToString, font09b))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "DERSİN ADI:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font09))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = SınavDersAdı
                            cell = New PdfPCell(New Phrase(metin.ToString, font09b))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "ALANI / DALI:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font09))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = ""
                            cell = New PdfPCell(New Phrase(metin.ToString, font09b))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            rapor.Add(tbl1l)

                            '__________________________________ TABLO - 2

                            ColmSayi = 2

                            tbl1l = New PdfPTable(ColmSayi)

                            ' 555 - 200 = 355 pt wide.
                            tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin - 200

                            tbl1l.SpacingBefore = 35
                            tbl1l.LockedWidth = True
                            Dim w2 As Single() = {3, 1}


                            ' Over 355 pt, the 3:1 widths give 266.25 and 88.75 pt.
                            tbl1l.SetWidths(w2)

                            ' Six label rows, each with a dotted blank. The last two get a date
                            ' template instead.
                            For i2 As Integer = 1 To 6


                                ' Each If is tested on its own. Exactly one matches for each i2
                                ' from 1 to 6.
                                If i2 = 1 Then metin = "SINAVA GİRMESİ GEREKEN ÖĞRENCİ SAYISI:"
                                If i2 = 2 Then metin = "SINAVA GİREN ÖĞRENCİ SAYISI:"
                                If i2 = 3 Then metin = "SINAVA GİRMEYEN ÖĞRENCİ SAYISI:"
                                If i2 = 4 Then metin = "SINAVDA KULLANILAN KAĞIT SAYISI:"
                                If i2 = 5 Then metin = "İNCELEME TARİHİ:"
                                If i2 = 6 Then metin = "SINAV EVRAKININ TESLİM TARİHİ:"

                                cell = New PdfPCell(New Phrase(metin.ToString, font09))
                                cell.VerticalAlignment = 5
                                cell.MinimumHeight = 25
                                cell.BorderWidth = 0
                                tbl1l.AddCell(cell)

                                metin = ".............."
                                ' Or evaluates both comparisons, and either match gives the date
                                ' template.
                                If i2 = 5 Or i2 = 6 Then
                                    metin = "...../....../20......"
                                End If
                                cell = New PdfPCell(New Phrase(metin.ToString, font09))
                                cell.VerticalAlignment = 5
                                cell.MinimumHeight = 25
                                cell.BorderWidth = 0
                                tbl1l.AddCell(cell)



                            Next

                            rapor.Add(tbl1l)
                            '______________________________________________ TABLO - 3

                            ColmSayi = 4

                            tbl1l = New PdfPTable(ColmSayi)

                            tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin - 100

                            tbl1l.SpacingBefore = 45
                            tbl1l.LockedWidth = True
                            Dim w3 As Single() = {2, 1, 2, 1}


                            ' Over 455 pt, the 2:1:2:1 widths give about 151.67, 75.83, 151.67 and
                            ' 75.83 pt.
                            tbl1l.SetWidths(w3)



                            ' The title spans all four columns. The six items below fill three
                            ' rows of two pairs.
                            metin = "İ Ç İ N D E K İ L E R"
                            cell = New PdfPCell(New Phrase(metin.ToString, font09b))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.Colspan = 4
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            ' Each item is a label cell followed by a centred bracket to be filled
                            ' in, two items per row.
                            metin = "Sınav Tutanağı:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "(..............)"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "Soru Kağıdı:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "(..............)"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "Sınav Kağıdı Sarf Tutanağı:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "(..............)"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "Cevap Anahtarı:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "(..............)"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "Sınav Kağıdı Sayısı:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "(..............)"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "Sınav giren öğrenci olmadığına dair tutanak:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "(..............)"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 35
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            rapor.Add(tbl1l)
                            '______________________________ üYELER_________________________________

                            ColmSayi = GridÜye.Rows.Count
                            If GridÜye.Rows.Count < 3 Then
                                ColmSayi = 3
                            End If

                            If ColmSayi > 0 Then

                                ' Same signature row as in PDFsinavTutanagi, with more space
                                ' above.
                                tbl1l = New PdfPTable(ColmSayi)
                                tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                                tbl1l.SpacingBefore = 35

                                For cld As Integer = 0 To ColmSayi - 1
                                    If cld > GridÜye.Rows.Count - 1 Then
                                        metin = "....................." & vbNewLine & "KOMİSYON ÜYESİ"
                                    Else
                                        metin = GridÜye.Rows(cld).Cells(1).Value & vbNewLine & GridÜye.Rows(cld).Cells(2).Value & ""
                                    End If
                                    cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                    cell.HorizontalAlignment = 1
                                    cell.VerticalAlignment = 6
                                    cell.MinimumHeight = 50
                                    cell.BorderWidth = 0
                                    tbl1l.AddCell(cell)
                                Next
                                rapor.Add(tbl1l)
                            End If
                            '_____________________________________________________________________
                            rapor.NewPage()

                        Next
                    End If
                End If
            Next
        End With


        rapor.Close()
        raporAkışı.Close()
        '--------------------------------- DEMO PDF KODLARI-----------------------------
        If DemoBoolean = False Then
            ' Same watermark step as in PDFsinavTutanagi.
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim pdfImage As Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim mediabox As Rectangle = Nothing
            Dim X As Single
            Dim Y As Single
            Dim pageCount As Integer = 0
            '_____________________________YAZI ___________________
            Dim imgLoc As String = Application.StartupPath & "\img.jpg"
            Dim dstPDF As String = Application.StartupPath & "\MERLİFdemorapor.pdf"

            reader = New PdfReader(PDF)
            mediabox = reader.GetPageSizeWithRotation(1)
            'Here we get the PDF to write
            Dim demoAkışı As New FileStream(dstPDF, FileMode.Create)
            stamper = New PdfStamper(reader, demoAkışı)
            'Here we create the image
            If IO.File.Exists(imgLoc) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                IO.File.Delete(PDF)
            Else
                pdfImage = iTextSharp.text.Image.GetInstance(imgLoc)

                If pdfImage.Width > mediabox.Width OrElse pdfImage.Height > mediabox.Height Then
                    pdfImage.ScaleToFit(mediabox.Width, mediabox.Height)
                    X = (mediabox.Width - pdfImage.ScaledWidth) / 2
                    Y = (mediabox.Height - pdfImage.ScaledHeight) / 2
                Else
                    X = (mediabox.Width - pdfImage.Width) / 2
                    Y = (mediabox.Height - pdfImage.Height) / 2
                End If

                pdfImage.SetAbsolutePosition(X, Y)

                pageCount = reader.NumberOfPages
                For ic = 1 To pageCount
                    cb = stamper.GetUnderContent(ic)
                    cb.AddImage(pdfImage)

                Next ic
                stamper.Close()
                demoAkışı.Close()
                reader.Close()
                If IO.File.Exists(PDF) = True Then
                    IO.File.Delete(PDF)
                End If
                Process.Start(dstPDF)
            End If
        Else

            Process.Start(PDF)

        End If
        '--------------------------------- DEMO PDF KODLARI-----------------------------

100:    Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Unit and duration minutes, one page per lesson: a decision paragraph, a ten-row unit table
    ''' with a total row, and the signature row.
    ''' </summary>
    Public Sub PDFüniteTutanagi()
        Me.Cursor = Cursors.WaitCursor

        Dim FNo As Integer = 0
        ' Files are named sinavhazirliktutanagi followed by the number chosen below.
        Dim FNm As String = "sinavhazirliktutanagi"
        Dim PDF As String

        Do
10:         PDF = Application.StartupPath & "\" & FNm & FNo & ".pdf"
            Try
                If System.IO.File.Exists(PDF) = True Then
                    IO.File.Delete(PDF)
                End If

            Catch ex As Exception
                FNo = FNo + 1
                Continue Do
            End Try

            Exit Do
        Loop

        Dim PrnFnt As Double = 30
        Dim PrnFont As Integer = 6

        Dim rapor As Document = New Document(iTextSharp.text.PageSize.A4, 20.0F, 20.0F, 20.0F, 20.0F)


        Dim raporAkışı As New FileStream(PDF.ToString(), FileMode.OpenOrCreate)
        PdfWriter.GetInstance(rapor, raporAkışı)

        Dim bf As iTextSharp.text.pdf.BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim font16b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim font09b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim font08b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim font07b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim font08 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim font07 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim font06 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)

        If rapor.IsOpen = False Then

            rapor.Open()
        End If

        KurumBilgileriYükleme()

        Dim metin As String = ""

        With GridTarih

            For i As Integer = 0 To .Rows.Count - 1



                If .Rows(i).Cells(1).Value = True Then

                    '___________________________________________OKUMA VE ZAMAN/YER GÖSTERME__________________________________

                    RowindTRH = i
                    TarihSeçimi()

                    If GridDers.Rows.Count > 0 Then
                        For DrsSy As Integer = 0 To GridDers.Rows.Count - 1

                            RowindDRS = DrsSy
                            DersSecimi()

                            '______________________________________________________KURUM BAŞLIĞI_____________________________________________

                            Dim KrmBsl As String
                            Dim KrmÖğrT As String
                            KrmBsl = KurumBaşlık
                            ' Second heading line with year, term and exam name from the
                            ' institution values.
                            KrmÖğrT = KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem & " DÖNEMİ " & KurumSınavAdı & " SINAVI "

                            Dim table As PdfPTable = New PdfPTable(1)
                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            table.LockedWidth = True

                            ' Both heading lines go into one bold 8 pt cell, separated by a blank
                            ' line.
                            Dim cell As PdfPCell = New PdfPCell(New Phrase(KrmBsl & vbNewLine & vbNewLine & KrmÖğrT, font08b))

                            cell.VerticalAlignment = 5
                            cell.HorizontalAlignment = 1
                            cell.BorderWidth = 0
                            table.AddCell(cell)


                            ' Title in 16 pt bold, at least 30 pt tall.
                            cell = New PdfPCell(New Phrase("TUTANAK", font16b))

                            cell.VerticalAlignment = 5
                            cell.HorizontalAlignment = 1
                            cell.MinimumHeight = 30
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            rapor.Add(table)

                            '_________________________________________________________________________________________________________

                            '______________________________________________________Tablo - 1____________________________________________

                            Dim ColmSayi As Integer = 1

                            ' One borderless full-width cell holds the whole decision text.
                            Dim tbl1l As PdfPTable = New PdfPTable(ColmSayi)

                            tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            tbl1l.SpacingBefore = 15
                            tbl1l.LockedWidth = True


                            ' Leading spaces indent the paragraphs, and the dotted parts are left
                            ' to be filled in by hand. SınavTarihi is printed as stored in
                            ' Tarihler.
                            metin = "               Aşağıdaki isimlerden oluşan " & SınavDersSeviye & ". sınıf " & SınavDersAdı & " (" & SınavDersTürü & ") dersi komisyonumuz " & SınavTarihi & " tarihinde saat .....:..... de toplanarak; " & vbNewLine & vbNewLine
                            ' Each appended paragraph ends in two line breaks, so the paragraphs
                            ' print with a blank line between them.
                            metin = metin & "               1.  20..... - 20 ......  Öğretim Yılı sonu ders kesim raporları ve müfredat programlarının incelenmesi sonucu aşağıda maddeler halinde belirtilen ünitelerden soruların sorulmasına," & vbNewLine & vbNewLine
                            metin = metin & "               2. Sınav Süresinin .......... (................................) dakika olmasına," & vbNewLine & vbNewLine
                            metin = metin & "               3. ..........................................................................................................................................................." & vbNewLine & vbNewLine
                            metin = metin & "               4. ..........................................................................................................................................................." & vbNewLine & vbNewLine
                            metin = metin & "Karar vermiştir." & vbNewLine & vbNewLine
                            metin = metin & "               İş bu tutanak tarafımızdan imza altına alınmıştır. ....../....../20......"

                            ' The cell grows to fit the text. The 25 pt minimum only matters for a
                            ' short text.
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0
                            tbl1l.AddCell(cell)

                            rapor.Add(tbl1l)

                            'ÜNİTE LİSTESİ tablo 1
                            ColmSayi = 3

                            tbl1l = New PdfPTable(ColmSayi)

                            ' 455 pt wide, split 1:9:2 between number, unit name and question
                            ' count.
                            tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin - 100
                            tbl1l.SpacingBefore = 10
                            tbl1l.LockedWidth = True
                            Dim w2 As Single() = {1, 9, 2}


                            ' Over 455 pt, the 1:9:2 widths give about 37.92, 341.25 and 75.83 pt.
                            tbl1l.SetWidths(w2)

                            ' A header row of three bold labels above the eleven body rows.
                            metin = "SIRA"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)


                            metin = "ÜNİTE ADI"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            metin = "SORU SAYISI"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.HorizontalAlignment = 1
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0.3
                            tbl1l.AddCell(cell)

                            ' Rows 1 to 10 are numbered and row 11 is the total. The other two
                            ' cells of each row stay blank.
                            For ihz As Integer = 1 To 11
                                ' The eleventh row carries TOPLAM in the number column.
                                If ihz = 11 Then
                                    metin = "TOPLAM"
                                Else
                                    ' The integer is converted to its text, so the cell shows 1, 2
                                    ' up to 10.
                                    metin = ihz
                                End If

                                cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                cell.HorizontalAlignment = 1
                                cell.VerticalAlignment = 5
                                cell.MinimumHeight = 25
                                cell.BorderWidth = 0.3
                                tbl1l.AddCell(cell)

                                ' The unit name and question count are left blank in every row.
                                metin = ""
                                cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                cell.HorizontalAlignment = 1
                                cell.VerticalAlignment = 5
                                cell.MinimumHeight = 25
                                cell.BorderWidth = 0.3
                                tbl1l.AddCell(cell)

                                metin = ""
                                cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                cell.HorizontalAlignment = 1
                                cell.VerticalAlignment = 5
                                cell.MinimumHeight = 25
                                cell.BorderWidth = 0.3
                                tbl1l.AddCell(cell)
                            Next

                            rapor.Add(tbl1l)


                            '_____________ ÜYELER __


                            ColmSayi = GridÜye.Rows.Count
                            If GridÜye.Rows.Count < 3 Then
                                ColmSayi = 3
                            End If

                            If ColmSayi > 0 Then

                                tbl1l = New PdfPTable(ColmSayi)
                                tbl1l.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                                tbl1l.SpacingBefore = 15

                                For cld As Integer = 0 To ColmSayi - 1
                                    If cld > GridÜye.Rows.Count - 1 Then
                                        metin = "....................." & vbNewLine & "KOMİSYON ÜYESİ"
                                    Else
                                        metin = GridÜye.Rows(cld).Cells(1).Value & vbNewLine & GridÜye.Rows(cld).Cells(2).Value & ""
                                    End If
                                    cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                    cell.HorizontalAlignment = 1
                                    cell.VerticalAlignment = 6
                                    cell.MinimumHeight = 50
                                    cell.BorderWidth = 0
                                    tbl1l.AddCell(cell)
                                Next
                                rapor.Add(tbl1l)
                            End If

                            rapor.NewPage()

                        Next
                    End If
                End If
            Next
        End With


        rapor.Close()
        raporAkışı.Close()


        '--------------------------------- DEMO PDF KODLARI-----------------------------
        If DemoBoolean = False Then
            ' Same watermark step as in PDFsinavTutanagi.
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim pdfImage As Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim mediabox As Rectangle = Nothing
            Dim X As Single
            Dim Y As Single
            Dim pageCount As Integer = 0
            '_____________________________YAZI ___________________
            Dim imgLoc As String = Application.StartupPath & "\img.jpg"
            Dim dstPDF As String = Application.StartupPath & "\MERLİFdemorapor.pdf"

            reader = New PdfReader(PDF)
            mediabox = reader.GetPageSizeWithRotation(1)
            'Here we get the PDF to write
            Dim demoAkışı As New FileStream(dstPDF, FileMode.Create)
            stamper = New PdfStamper(reader, demoAkışı)
            'Here we create the image
            If IO.File.Exists(imgLoc) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                IO.File.Delete(PDF)
            Else
                pdfImage = iTextSharp.text.Image.GetInstance(imgLoc)

                If pdfImage.Width > mediabox.Width OrElse pdfImage.Height > mediabox.Height Then
                    pdfImage.ScaleToFit(mediabox.Width, mediabox.Height)
                    X = (mediabox.Width - pdfImage.ScaledWidth) / 2
                    Y = (mediabox.Height - pdfImage.ScaledHeight) / 2
                Else
                    X = (mediabox.Width - pdfImage.Width) / 2
                    Y = (mediabox.Height - pdfImage.Height) / 2
                End If

                pdfImage.SetAbsolutePosition(X, Y)

                pageCount = reader.NumberOfPages
                For ic = 1 To pageCount
                    cb = stamper.GetUnderContent(ic)
                    cb.AddImage(pdfImage)

                Next ic
                stamper.Close()
                demoAkışı.Close()
                reader.Close()
                If IO.File.Exists(PDF) = True Then
                    IO.File.Delete(PDF)
                End If
                Process.Start(dstPDF)
            End If
        Else

            Process.Start(PDF)

        End If
        '--------------------------------- DEMO PDF KODLARI-----------------------------

100:    Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Question sheet with a heading, lesson details, a decision line, a scoring grid of ten
    ''' questions plus a total, the signature row and a ruled line before the question area.
    ''' </summary>
    Public Sub PDFSoruTutanagi()
        Me.Cursor = Cursors.WaitCursor

        Dim FNo As Integer = 0
        ' Files are named sorututanagi followed by the number chosen below.
        Dim FNm As String = "sorututanagi"
        Dim PDF As String

        Do
10:         PDF = Application.StartupPath & "\" & FNm & FNo & ".pdf"
            Try
                If System.IO.File.Exists(PDF) = True Then
                    IO.File.Delete(PDF)
                End If

            Catch ex As Exception
                FNo = FNo + 1
                Continue Do
            End Try

            Exit Do
        Loop

        Dim PrnFnt As Double = 30
        Dim PrnFont As Integer = 6

        Dim rapor As Document = New Document(iTextSharp.text.PageSize.A4, 20.0F, 20.0F, 20.0F, 20.0F)


        ' The writer is kept so a line can be drawn directly on the page.
        Dim raporAkışı As New FileStream(PDF.ToString(), FileMode.OpenOrCreate)
        Dim wrtr As PdfWriter = PdfWriter.GetInstance(rapor, raporAkışı)

        Dim bf As iTextSharp.text.pdf.BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim font16b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim font09b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim font08b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim font07b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim font08 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim font07 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim font06 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)

        If rapor.IsOpen = False Then

            rapor.Open()
        End If

        KurumBilgileriYükleme()

        Dim metin As String = ""

        With GridTarih

            For i As Integer = 0 To .Rows.Count - 1



                If .Rows(i).Cells(1).Value = True Then

                    '___________________________________________OKUMA VE ZAMAN/YER GÖSTERME__________________________________

                    RowindTRH = i
                    TarihSeçimi()

                    If GridDers.Rows.Count > 0 Then
                        For DrsSy As Integer = 0 To GridDers.Rows.Count - 1

                            RowindDRS = DrsSy
                            DersSecimi()

                            '______________________________________________________KURUM BAŞLIĞI_____________________________________________

                            Dim KrmBsl As String
                            ' Built from school name, year, term and exam name, in two lines.
                            KrmBsl = KurumOkulAdı & " " & KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem & " DÖNEMİ " & vbNewLine & KurumSınavAdı & " SINAVI SORU KAĞIDI TUTANAĞI"

                            Dim table As PdfPTable = New PdfPTable(1)
                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            table.LockedWidth = True


                            ' The heading is a single 9 pt bold cell. This report has no separate
                            ' title line.
                            Dim cell As PdfPCell = New PdfPCell(New Phrase(KrmBsl, font09b))
                            cell.VerticalAlignment = 5
                            cell.HorizontalAlignment = 1
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            rapor.Add(table)

                            '__________________________________________________________________________________________________

                            'SORU DERS ADI-SINIF TARİH Tablo

                            '_____________________________________________________________________

                            Dim cln As Integer = 4

                            ' Four columns of label/value pairs with widths 1:3:1:1. Four pairs
                            ' fill two rows.
                            table = New PdfPTable(cln)

                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            table.SpacingBefore = 10
                            table.LockedWidth = True

                            Dim widthsT As Single() = {1, 3, 1, 1} ' Sütun genişlikleri
                            ' Over 555 pt, the 1:3:1:1 widths give 92.5, 277.5, 92.5 and 92.5 pt.
                            table.SetWidths(widthsT)

                            ' These cells have no borders, so the pairs read as label lines rather
                            ' than a grid.
                            metin = "DERS ADI:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)
                            metin = SınavDersAdı
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            metin = "SINIF/SEVİYE:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)
                            metin = SınavDersSeviye
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)


                            metin = "SINAV SÜRESİ:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)
                            ' The duration is left as a dotted blank.
                            metin = "..............."
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            metin = "SINAV TARİHİ / SAATİ:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)
                            ' Date and time as stored, joined with a slash.
                            metin = SınavTarihi & " / " & SınavSaati
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            rapor.Add(table)

                            '_____________________________________________________________________

                            table = New PdfPTable(1)

                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            table.SpacingBefore = 10
                            table.LockedWidth = True

                            ' Decision sentence with dotted blanks for the meeting date, day and
                            ' time.
                            metin = "          Sınav Komisyonumuz ....../....../20......  ......................... günü saat .....:..... ' da toplanarak sınav sorularının ve puanlama bareminin aşağıdaki gibi olmasına karar vermiştir."
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            rapor.Add(table)
                            '_____________________________________________________________________

                            table = New PdfPTable(12)

                            ' Scoring grid of 12 columns over two rows. The first pass adds
                            ' PUANLAMA spanning both rows, then 1 to 10 and TOPLAM. The second
                            ' pass skips column 1, which the span already covers, and adds 11
                            ' blank score cells. 1 + 11 + 11 = 23 cells fill the 24 places.
                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            ' Without SetWidths the twelve columns are equal, each 555 / 12 =
                            ' 46.25 pt.
                            table.SpacingBefore = 10
                            table.LockedWidth = True

                            ' icln selects the pass, the first or second grid row, and irow
                            ' selects the column within it.
                            For icln As Integer = 1 To 2
                                For irow As Integer = 1 To 12


                                    If icln = 1 And irow = 1 Then
                                        metin = "PUANLAMA"
                                        cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                        cell.HorizontalAlignment = 1
                                        cell.VerticalAlignment = 5
                                        cell.MinimumHeight = 15
                                        cell.BorderWidth = 0.3
                                        ' PUANLAMA spans both rows of column 1.
                                        cell.Rowspan = 2
                                        table.AddCell(cell)

                                    ElseIf icln = 1 And irow > 1 Then
                                        ' Column 12 of the first row is TOPLAM, and columns 2 to
                                        ' 11 show 1 to 10.
                                        If irow = 12 Then
                                            metin = "TOPLAM"
                                        Else
                                            ' metin receives the number's text, so irow 2 gives 1.
                                            metin = irow - 1
                                        End If

                                        cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                        cell.HorizontalAlignment = 1
                                        cell.VerticalAlignment = 5
                                        cell.MinimumHeight = 15
                                        cell.BorderWidth = 0.3
                                        table.AddCell(cell)

                                    ElseIf icln = 2 And irow > 1 Then
                                        metin = ""
                                        cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                        cell.HorizontalAlignment = 1
                                        cell.VerticalAlignment = 5
                                        cell.MinimumHeight = 15
                                        cell.BorderWidth = 0.3
                                        table.AddCell(cell)

                                    End If
                                Next
                            Next
                            rapor.Add(table)

                            '_____________ ÜYELER __

                            Dim ColmSayi As Integer = GridÜye.Rows.Count
                            If GridÜye.Rows.Count < 3 Then
                                ColmSayi = 3
                            End If

                            If ColmSayi > 0 Then

                                table = New PdfPTable(ColmSayi)
                                table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                                table.SpacingBefore = 10

                                For cld As Integer = 0 To ColmSayi - 1
                                    If cld > GridÜye.Rows.Count - 1 Then
                                        metin = "....................." & vbNewLine & "KOMİSYON ÜYESİ"
                                    Else
                                        metin = GridÜye.Rows(cld).Cells(1).Value & vbNewLine & GridÜye.Rows(cld).Cells(2).Value & ""
                                    End If
                                    cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                    cell.HorizontalAlignment = 1
                                    cell.VerticalAlignment = 6
                                    ' Lower than in the other reports so the page keeps room for
                                    ' the questions.
                                    cell.MinimumHeight = 25
                                    cell.BorderWidth = 0
                                    table.AddCell(cell)
                                Next
                                rapor.Add(table)
                            End If

                            table = New PdfPTable(1)

                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            table.SpacingBefore = 10
                            table.LockedWidth = True

                            metin = "SORULAR:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)
                            rapor.Add(table)
                            ' Direct content is drawn at fixed page coordinates, independent of
                            ' where the tables above ended.
                            Dim cb As PdfContentByte = wrtr.DirectContent

                            ' y is measured from the bottom. On an 842 pt high A4 page, 630 lies
                            ' 212 pt below the top edge. The line runs from 20 to 575, the margin
                            ' edges.
                            cb.MoveTo(20, 630)
                            ' The right end is the page width less 20, the right margin.
                            cb.LineTo(rapor.PageSize.Width - 20, 630)
                            cb.SetLineWidth(2)
                            ' Stroke draws the path built by MoveTo and LineTo.
                            cb.Stroke()

                            ' NewPage comes after the line so it lands on this lesson's page.
                            rapor.NewPage()

                        Next
                    End If
                End If
            Next
        End With


        rapor.Close()
        raporAkışı.Close()


        '--------------------------------- DEMO PDF KODLARI-----------------------------
        If DemoBoolean = False Then
            ' Same watermark step as in PDFsinavTutanagi.
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim pdfImage As Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim mediabox As Rectangle = Nothing
            Dim X As Single
            Dim Y As Single
            Dim pageCount As Integer = 0
            '_____________________________YAZI ___________________
            Dim imgLoc As String = Application.StartupPath & "\img.jpg"
            Dim dstPDF As String = Application.StartupPath & "\MERLİFdemorapor.pdf"

            reader = New PdfReader(PDF)
            mediabox = reader.GetPageSizeWithRotation(1)
            'Here we get the PDF to write
            Dim demoAkışı As New FileStream(dstPDF, FileMode.Create)
            stamper = New PdfStamper(reader, demoAkışı)
            'Here we create the image
            If IO.File.Exists(imgLoc) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                IO.File.Delete(PDF)
            Else
                pdfImage = iTextSharp.text.Image.GetInstance(imgLoc)

                If pdfImage.Width > mediabox.Width OrElse pdfImage.Height > mediabox.Height Then
                    pdfImage.ScaleToFit(mediabox.Width, mediabox.Height)
                    X = (mediabox.Width - pdfImage.ScaledWidth) / 2
                    Y = (mediabox.Height - pdfImage.ScaledHeight) / 2
                Else
                    X = (mediabox.Width - pdfImage.Width) / 2
                    Y = (mediabox.Height - pdfImage.Height) / 2
                End If

                pdfImage.SetAbsolutePosition(X, Y)

                pageCount = reader.NumberOfPages
                For ic = 1 To pageCount
                    cb = stamper.GetUnderContent(ic)
                    cb.AddImage(pdfImage)

                Next ic
                stamper.Close()
                demoAkışı.Close()
                reader.Close()
                If IO.File.Exists(PDF) = True Then
                    IO.File.Delete(PDF)
                End If
                Process.Start(dstPDF)
            End If
        Else

            Process.Start(PDF)

        End If
        '--------------------------------- DEMO PDF KODLARI-----------------------------

100:    Me.Cursor = Cursors.Default
    End Sub

    '_____________________________________ CEVAP ANAHTARI ________________________________________________________________

    Public Sub PDFcevapTutanagi()
        ' Answer key sheet, laid out like the question sheet with answer wording and a CEVAPLAR
        ' heading.
        Me.Cursor = Cursors.WaitCursor

        Dim FNo As Integer = 0
        ' Files are named cevaptutanagi followed by the number chosen below.
        Dim FNm As String = "cevaptutanagi"
        Dim PDF As String

        Do
10:         PDF = Application.StartupPath & "\" & FNm & FNo & ".pdf"
            Try
                If System.IO.File.Exists(PDF) = True Then
                    IO.File.Delete(PDF)
                End If

            Catch ex As Exception
                FNo = FNo + 1
                Continue Do
            End Try

            Exit Do
        Loop

        Dim PrnFnt As Double = 30
        Dim PrnFont As Integer = 6

        Dim rapor As Document = New Document(iTextSharp.text.PageSize.A4, 20.0F, 20.0F, 20.0F, 20.0F)


        Dim raporAkışı As New FileStream(PDF.ToString(), FileMode.OpenOrCreate)
        ' Kept, as in PDFSoruTutanagi, for the line drawn on each page.
        Dim wrtr As PdfWriter = PdfWriter.GetInstance(rapor, raporAkışı)

        Dim bf As iTextSharp.text.pdf.BaseFont = BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim font16b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim font09b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim font08b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim font07b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim font08 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim font07 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim font06 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)

        If rapor.IsOpen = False Then

            rapor.Open()
        End If

        KurumBilgileriYükleme()

        '______________________________________________________________________________________________________________

        Dim metin As String = ""

        With GridTarih

            For i As Integer = 0 To .Rows.Count - 1



                If .Rows(i).Cells(1).Value = True Then

                    '___________________________________________OKUMA VE ZAMAN/YER GÖSTERME__________________________________

                    RowindTRH = i
                    TarihSeçimi()

                    If GridDers.Rows.Count > 0 Then
                        For DrsSy As Integer = 0 To GridDers.Rows.Count - 1

                            RowindDRS = DrsSy
                            DersSecimi()

                            '______________________________________________________KURUM BAŞLIĞI_____________________________________________

                            Dim KrmBsl As String
                            ' The same heading as the question sheet, ending in CEVAP ANAHTARI
                            ' TUTANAĞI.
                            KrmBsl = KurumOkulAdı & " " & KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem & " DÖNEMİ " & vbNewLine & KurumSınavAdı & " SINAVI CEVAP ANAHTARI TUTANAĞI"

                            Dim table As PdfPTable = New PdfPTable(1)
                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            table.LockedWidth = True


                            Dim cell As PdfPCell = New PdfPCell(New Phrase(KrmBsl, font09b))
                            cell.VerticalAlignment = 5
                            cell.HorizontalAlignment = 1
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            rapor.Add(table)

                            '__________________________________________________________________________________________________

                            'SORU DERS ADI-SINIF TARİH Tablo

                            '_____________________________________________________________________

                            Dim cln As Integer = 4

                            table = New PdfPTable(cln)

                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            table.SpacingBefore = 10
                            table.LockedWidth = True

                            Dim widthsT As Single() = {1, 3, 1, 1} ' Sütun genişlikleri
                            table.SetWidths(widthsT)

                            metin = "DERS ADI:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)
                            metin = SınavDersAdı
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            metin = "SINIF/SEVİYE:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)
                            metin = SınavDersSeviye
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)


                            metin = "SINAV SÜRESİ:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)
                            metin = "..............."
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            metin = "SINAV TARİHİ / SAATİ:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)
                            metin = SınavTarihi & " / " & SınavSaati
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            rapor.Add(table)

                            '_____________________________________________________________________

                            table = New PdfPTable(1)

                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            table.SpacingBefore = 10
                            table.LockedWidth = True

                            ' The same decision sentence as the question sheet, worded for the
                            ' answers.
                            metin = "          Sınav Komisyonumuz ....../....../20......  ......................... günü saat .....:..... ' da toplanarak sınav cevaplarının ve puanlama bareminin aşağıdaki gibi olmasına karar vermiştir."
                            cell = New PdfPCell(New Phrase(metin.ToString, font08))
                            cell.VerticalAlignment = 5
                            cell.MinimumHeight = 25
                            cell.BorderWidth = 0
                            table.AddCell(cell)

                            rapor.Add(table)
                            '_____________________________________________________________________

                            table = New PdfPTable(12)

                            ' The same two-row, twelve-column scoring grid as on the question
                            ' sheet.
                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            table.SpacingBefore = 10
                            table.LockedWidth = True

                            For icln As Integer = 1 To 2
                                For irow As Integer = 1 To 12


                                    If icln = 1 And irow = 1 Then
                                        metin = "PUANLAMA"
                                        cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                        cell.HorizontalAlignment = 1
                                        cell.VerticalAlignment = 5
                                        cell.MinimumHeight = 15
                                        cell.BorderWidth = 0.3
                                        cell.Rowspan = 2
                                        table.AddCell(cell)

                                    ElseIf icln = 1 And irow > 1 Then
                                        If irow = 12 Then
                                            metin = "TOPLAM"
                                        Else
                                            metin = irow - 1
                                        End If

                                        cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                        cell.HorizontalAlignment = 1
                                        cell.VerticalAlignment = 5
                                        cell.MinimumHeight = 15
                                        cell.BorderWidth = 0.3
                                        table.AddCell(cell)

                                    ElseIf icln = 2 And irow > 1 Then
                                        metin = ""
                                        cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                        cell.HorizontalAlignment = 1
                                        cell.VerticalAlignment = 5
                                        cell.MinimumHeight = 15
                                        cell.BorderWidth = 0.3
                                        table.AddCell(cell)

                                    End If
                                Next
                            Next
                            rapor.Add(table)

                            '_____________ ÜYELER __

                            Dim ColmSayi As Integer = GridÜye.Rows.Count
                            If GridÜye.Rows.Count < 3 Then
                                ColmSayi = 3
                            End If

                            If ColmSayi > 0 Then

                                table = New PdfPTable(ColmSayi)
                                table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                                table.SpacingBefore = 10

                                For cld As Integer = 0 To ColmSayi - 1
                                    If cld > GridÜye.Rows.Count - 1 Then
                                        metin = "....................." & vbNewLine & "KOMİSYON ÜYESİ"
                                    Else
                                        metin = GridÜye.Rows(cld).Cells(1).Value & vbNewLine & GridÜye.Rows(cld).Cells(2).Value & ""
                                    End If
                                    cell = New PdfPCell(New Phrase(metin.ToString, font08))
                                    cell.HorizontalAlignment = 1
                                    cell.VerticalAlignment = 6
                                    ' The same 25 pt signature height as on the question sheet.
                                    cell.MinimumHeight = 25
                                    cell.BorderWidth = 0
                                    table.AddCell(cell)
                                Next
                                rapor.Add(table)
                            End If

                            table = New PdfPTable(1)

                            table.TotalWidth = rapor.PageSize.Width - rapor.LeftMargin - rapor.RightMargin
                            table.SpacingBefore = 10
                            table.LockedWidth = True

                            metin = "CEVAPLAR:"
                            cell = New PdfPCell(New Phrase(metin.ToString, font08b))
                            cell.VerticalAlignment = 5
                            cell.BorderWidth = 0
                            table.AddCell(cell)
                            rapor.Add(table)
                            ' Same fixed line at y 630 as on the question sheet.
                            Dim cb As PdfContentByte = wrtr.DirectContent

                            cb.MoveTo(20, 630)
                            cb.LineTo(rapor.PageSize.Width - 20, 630)
                            cb.SetLineWidth(2)
                            cb.Stroke()

                            rapor.NewPage()

                        Next
                    End If
                End If
            Next
        End With


        rapor.Close()
        raporAkışı.Close()


        '--------------------------------- DEMO PDF KODLARI-----------------------------
        If DemoBoolean = False Then
            ' Same watermark step as in PDFsinavTutanagi.
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim pdfImage As Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim mediabox As Rectangle = Nothing
            Dim X As Single
            Dim Y As Single
            Dim pageCount As Integer = 0
            '_____________________________YAZI ___________________
            Dim imgLoc As String = Application.StartupPath & "\img.jpg"
            Dim dstPDF As String = Application.StartupPath & "\MERLİFdemorapor.pdf"

            reader = New PdfReader(PDF)
            mediabox = reader.GetPageSizeWithRotation(1)
            'Here we get the PDF to write
            Dim demoAkışı As New FileStream(dstPDF, FileMode.Create)
            stamper = New PdfStamper(reader, demoAkışı)
            'Here we create the image
            If IO.File.Exists(imgLoc) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                IO.File.Delete(PDF)
            Else
                pdfImage = iTextSharp.text.Image.GetInstance(imgLoc)

                If pdfImage.Width > mediabox.Width OrElse pdfImage.Height > mediabox.Height Then
                    pdfImage.ScaleToFit(mediabox.Width, mediabox.Height)
                    X = (mediabox.Width - pdfImage.ScaledWidth) / 2
                    Y = (mediabox.Height - pdfImage.ScaledHeight) / 2
                Else
                    X = (mediabox.Width - pdfImage.Width) / 2
                    Y = (mediabox.Height - pdfImage.Height) / 2
                End If

                pdfImage.SetAbsolutePosition(X, Y)

                pageCount = reader.NumberOfPages
                For ic = 1 To pageCount
                    cb = stamper.GetUnderContent(ic)
                    cb.AddImage(pdfImage)

                Next ic
                stamper.Close()
                demoAkışı.Close()
                reader.Close()
                If IO.File.Exists(PDF) = True Then
                    IO.File.Delete(PDF)
                End If
                Process.Start(dstPDF)
            End If
        Else

            Process.Start(PDF)

        End If
        '--------------------------------- DEMO PDF KODLARI-----------------------------

100:    Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Has no body. Lesson selection is handled in GridDers_CellClick.
    ''' </summary>
    Private Sub GridDers_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellContentClick

    End Sub

    ''' <summary>
    ''' Header clicks give -1, which DersSecimi rejects.
    ''' </summary>
    Private Sub GridDers_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridDers.CellClick
        ' The clicked column does not matter. Any cell of a data row selects that lesson.
        RowindDRS = e.RowIndex

        ' Called even for header clicks, where DersSecimi returns at once on the negative index.
        DersSecimi()
    End Sub
    ''' <summary>
    ''' Copies the lesson at RowindDRS into the lesson fields and reloads its members. A negative
    ''' index leaves everything as it was.
    ''' </summary>
    Public Sub DersSecimi()
        With GridDers
            If RowindDRS < 0 Then Exit Sub

            ' Cells 1 to 4 are read in the same order DersYükle wrote them.
            SınavDersAdı = .Rows(RowindDRS).Cells(1).Value
            SınavDersSeviye = .Rows(RowindDRS).Cells(2).Value
            SınavDersTürü = .Rows(RowindDRS).Cells(3).Value
            SınavDersSınavAdı = .Rows(RowindDRS).Cells(4).Value


        End With
        ' DersÜyeAl filters on the four fields just set, so it must come after them.
        DersÜyeAl()
    End Sub
    ''' <summary>
    ''' Member list for the current lesson. The commission chair always comes first, then every
    ''' KOMİSYON ÜYESİ assigned to the same lesson, level and exam type on the current date and
    ''' time.
    ''' </summary>
    Public Sub DersÜyeAl()
        With GridÜye
            ' Cleared on every lesson change, so the signature rows reflect only the current
            ' lesson.
            .Rows.Clear()
            Dim RowInd As Integer
            '______________KOMİSYON BAŞKANI AD SOYAD _____
            RowInd = .Rows.Count + 1
            ' The new row gets the running number 1 in column 0.
            Dim row2() As String = {RowInd.ToString}
            .Rows.Add(row2)
            ' Column 1 holds the name printed in the signature row.
            .Rows(RowInd - 1).Cells(1).Value = KurumKomBaşkanı
            ' Two lines go into the role cell, so the chair's signature cell prints three lines:
            ' the name, the fixed role text and KurumKomBaşkanıGörev.
            .Rows(RowInd - 1).Cells(2).Value = "SINAV KOMİSYON BAŞKANI" & vbNewLine & KurumKomBaşkanıGörev

            ' rs is reused here, so callers close their own use of it before this runs.
            rs = New ADODB.Recordset

            ' Lesson, level and type are filtered in SQL with single quotes doubled. Date and time
            ' are compared below as text.
            Dim sor As String = "select * from ÖgretmenGörevleri where dersadı='" & Replace(SınavDersAdı, "'", "''") & "' and dersseviye='" & Replace(SınavDersSeviye, "'", "''") & "' and sınavtürü='" & Replace(SınavDersTürü, "'", "''") & "'"
            rs.Open(sor, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' With no matching assignments only the chair row remains, and the reports then fill
            ' two placeholder columns.
            If ((rs.EOF = True) And (rs.BOF = True)) Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    ' Date and time must match the strings from Tarihler exactly, character for
                    ' character, or the member is skipped. A teacher listed twice for the slot
                    ' appears twice.
                    If (SınavTarihi = rs.Fields.Item("sınavtarihi").Value & "") And (SınavSaati = rs.Fields.Item("sınavsaati").Value & "") _
                        And (rs.Fields.Item("görevadı").Value = "KOMİSYON ÜYESİ") Then
                        ' Each matching member is appended after the chair, in recordset order.
                        RowInd = .Rows.Count + 1
                        Dim row3() As String = {RowInd.ToString}
                        .Rows.Add(row3)

                        ' Appending an empty string turns a DBNull name into an empty string.
                        .Rows(RowInd - 1).Cells(1).Value = rs.Fields.Item("adsoyad").Value & ""
                        ' The role cell holds görevadı, which is always KOMİSYON ÜYESİ here
                        ' because of the test above.
                        .Rows(RowInd - 1).Cells(2).Value = rs.Fields.Item("görevadı").Value & ""

                    End If
                    rs.MoveNext()
                Loop
            End If
            ' Closed before returning so the next DersYükle or DersÜyeAl can open rs again.
            rs.Close()
            rs = Nothing
        End With
    End Sub
    ''' <summary>
    ''' Places the select-all box over the SEÇ header again.
    ''' </summary>
    Private Sub GridTarih_ColumnMinimumWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles GridTarih.ColumnMinimumWidthChanged
        ' Recomputes position and size from the current column layout. While the grid is empty,
        ' CboxTarihGöster does nothing.
        CboxTarihGöster()
    End Sub

End Class
