' Imports student lists from a chosen Excel worksheet into the Ögrenciler table, in two stages.
' BtnExAc_Click opens a workbook only to list its sheet names in List1, and picking a sheet copies
' its name into Text2, which enables BtnGöster. BtnGöster_Click runs one of five readers according
' to the layout radio buttons; each opens its own Excel instance, walks rows from a
' layout-specific start row to the last used row, and fills GridÖgrenci with class, school number,
' name, level, course, exam type and exam name in cells 1 to 7. BtnDataAktar_Click, enabled once a
' reader has added rows, writes every grid row as a new record through an ADODB recordset and then
' closes the form. The student fields and the Okunuyor flag are shared scratch state across these
' methods, and Okunuyor blocks both action buttons while a reader runs, because the readers call
' Application.DoEvents.
Imports System.Data.SqlClient
Imports ADODB
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices

Public Class frm102ExÖgrencial1

    ''' <summary>
    ''' ExDosya and ExSayfa hold the workbook path and sheet name, copied from Text1 and Text2 at
    ''' the start of every reader.
    ''' </summary>
    Dim ExDosya As String
    Dim ExSayfa As String
    Dim Veri As String
    Dim myLastRow As Long
    Dim myLastColumn As Long
    Dim Sütun As Integer
    Dim Satır As Integer
    Dim SütunNo As Integer
    ''' <summary>
    ''' SınıfAdı through SınavAdı are per-row scratch values: the readers fill them before adding a
    ''' grid row, and BtnDataAktar_Click refills them from each grid row before writing a record.
    ''' eOkulListe does not clear them between rows, which is how the class name read from a heading
    ''' row carries over to the student rows below it, and any other blank cell there likewise keeps
    ''' the previous row's value.
    ''' </summary>
    Dim SınıfAdı As String
    Dim Okulno As String
    Dim AdSoyad As String
    Dim Seviye As String
    Dim DersAdı As String
    Dim SınavTürü As String
    Dim SınavAdı As String
    Dim Sayaç As Integer = 0
    ''' <summary>
    ''' True while a reader is running; BtnGöster_Click and BtnDataAktar_Click return at once while
    ''' it is set, because Application.DoEvents inside the readers lets further clicks be processed
    ''' mid-read.
    ''' </summary>
    Dim Okunuyor As Boolean = False
    ''' <summary>
    ''' The readers declare local xlApp and xlWorkbook variables, which hide these fields inside
    ''' them.
    ''' </summary>
    Private xlApp As Excel.Application
    Private xlWorkbook As Excel.Workbook
    Private xlSheet As Excel.Worksheet
    Private lvwColumnSorter As New ListViewColumnSorter()  'Çağırdığımız sınıf
    ''' <summary>
    ''' Shows the description dialog matching the same radio-button choice that BtnGöster_Click uses
    ''' to pick a reader, including the RBtnPedagoji split under RadioButton3.
    ''' </summary>
    Private Sub BtnAciklama_Click(sender As System.Object, e As System.EventArgs) Handles BtnAciklama.Click

        If RadioButton1.Checked = True Then
            Dim fr102 = New Frm102aciklama1()
            fr102.ShowDialog()
        ElseIf RadioButton2.Checked = True Then
            Dim FRM3 = New Frm102aciklama2()
            FRM3.ShowDialog()
        ElseIf RadioButton3.Checked = True Then
            If RBtnPedagoji.Checked = True Then
                Dim fr104 = New Frm102aciklama5()
                fr104.ShowDialog()
            Else
                Dim FRM4 = New Frm102aciklama3()
                FRM4.ShowDialog()
            End If
        ElseIf RadioButton4.Checked = True Then
            Dim fr103 = New Frm102aciklama4()
            fr103.ShowDialog()
        End If

    End Sub

    Private Sub Btniptal_Click(sender As System.Object, e As System.EventArgs) Handles Btniptal.Click
        Me.Close()
    End Sub

    Private Sub LVögrenci_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        Text2.Text = List1.SelectedItem
    End Sub

    Private Sub BtnGöster_Click(sender As System.Object, e As System.EventArgs) Handles BtnGöster.Click
        If Okunuyor Then Exit Sub
        KurumBilgileriYükleme()
        ' KurumSınavAdı is tested right after KurumBilgileriYükleme runs; every reader stamps it
        ' into SınavAdı on each row, so an empty or Nothing value (both equal "" in VB string
        ' comparison) stops the import before any workbook is opened.
        If KurumSınavAdı = "" Then
            MsgBox("Kurum Bilgi Girişi bölümünden kurum bilgilerini tamamlayın." & vbCrLf & vbCrLf & "SINAV ADI BELLİ DEĞİLDİ.", MsgBoxStyle.Critical, "İŞLEM İPTAL EDİLDİ...")
            Exit Sub
        End If

        ' The flag is set before the Try so that the Finally clears it even when a reader throws;
        ' otherwise both action buttons would stay locked for the rest of the form's life.
        Okunuyor = True
        Try
            ' If none of the four layout buttons is checked, no reader runs and the grid is left
            ' as it was.
            If RadioButton1.Checked = True Then
                eOkulListe()
            ElseIf RadioButton2.Checked = True Then
                SiraliListe()
            ElseIf RadioButton3.Checked = True Then
                If RBtnPedagoji.Checked = True Then
                    emesemListeiŞ()
                Else
                    emesemListe()
                End If
            ElseIf RadioButton4.Checked = True Then
                emesemListe2()
            End If
        Finally
            Okunuyor = False
        End Try

    End Sub

    ''' <summary>
    ''' Copying the chosen sheet name into Text2 raises Text2_TextChanged, which enables BtnGöster.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles List1.SelectedIndexChanged
        Text2.Text = List1.SelectedItem
    End Sub

    ''' <summary>
    ''' Lists the sheet names of a chosen workbook in List1 and selects the first, so a sheet name
    ''' reaches Text2 and BtnGöster becomes usable without an extra click.
    ''' </summary>
    Private Sub BtnExAc_Click(sender As System.Object, e As System.EventArgs) Handles BtnExAc.Click
        On Error GoTo HataVariable

        If ExcelVersiyonKontrol() = False Then
            Exit Sub
        End If

        OpenFileDialog1.Title = "EXCEL DOSYASI AÇ"
        OpenFileDialog1.Filter = "Excel Dosyası(*.xls;*.xls)|*.xl*|Tüm dosyalar|*.*"
        ' FileName is reset before the dialog is shown, so a cancelled dialog leaves it empty and
        ' the check below ends the method; the ShowDialog result itself is not read.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName = "" Then
            Exit Sub
        End If

        ' Clearing Text2 disables BtnGöster until a sheet of the new file is selected.
        List1.Items.Clear()
        Text2.Text = ""
        Text1.Text = OpenFileDialog1.FileName

        Dim XlsYolu As String = Text1.Text

        Dim excelApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application

        'excel nesnemizi kur
        Dim workbook As Microsoft.Office.Interop.Excel.Workbook
        Dim worksheet As Microsoft.Office.Interop.Excel.Worksheet

        ' The workbook is opened in a separate Excel instance that is quit again once the names
        ' are copied; the readers reopen the file by its path later.
        workbook = excelApp.Workbooks.Open(XlsYolu)

        Dim i As Integer = 0

        For Each worksheet In workbook.Worksheets
            List1.Items.Add(worksheet.Name)
            i = i + 1
        Next

        workbook.Close()
        workbook = Nothing
        excelApp.Quit()
        excelApp = Nothing

        ' Setting SelectedIndex raises List1_SelectedIndexChanged, which fills Text2; a workbook
        ' with no sheets leaves Text2 empty and BtnGöster disabled.
        If List1.Items.Count > 0 Then
            List1.SelectedIndex = 0
        End If

        Exit Sub

' On any error the message goes through RealHata and whichever Excel objects exist are closed
' without saving; workbook is procedure-scoped, so it is visible here even though it is declared
' after On Error.
HataVariable:
        RealHata(Err.Number, Err.Description)
        If workbook IsNot Nothing Then workbook.Close(False)
        If excelApp IsNot Nothing Then excelApp.Quit()
    End Sub

    ''' <summary>
    ''' Both action buttons start disabled: BtnGöster is enabled by Text2_TextChanged once a sheet
    ''' is chosen, BtnDataAktar by a reader that added at least one row.
    ''' </summary>
    Private Sub frm102ExÖgrencial1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Icon = My.Forms.AnaFrm.Icon
        BtnGöster.Enabled = False
        BtnDataAktar.Enabled = False
    End Sub

    ''' <summary>
    ''' BtnGöster is enabled only while Text2 holds a sheet name.
    ''' </summary>
    Private Sub Text2_TextChanged(sender As System.Object, e As System.EventArgs) Handles Text2.TextChanged
        BtnGöster.Enabled = False
        If Text2.Text <> "" Then
            BtnGöster.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Appends every GridÖgrenci row as a new record in Ögrenciler, mapping grid cells 1 to 7 onto
    ''' the fields sınıf, okulno, adsoyad, seviye, ders, sınavtürü and sınavadı, then closes the
    ''' form on success.
    ''' </summary>
    Private Sub BtnDataAktar_Click(sender As System.Object, e As System.EventArgs) Handles BtnDataAktar.Click
        On Error GoTo HataVariable
        If Okunuyor Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim dt As DataGridView = GridÖgrenci

        Dim F As AutoMessage
        Dim Dr As DialogResult

        rs = New Recordset
        ' The recordset is used here only through AddNew and Update, so no existing row is read or
        ' changed.
        rs.Open("Select * from Ögrenciler", conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        For i As Integer = 0 To dt.Rows.Count - 1

            ' Cell 0 holds the sequence number written by the readers and is not stored.
            SınıfAdı = dt.Rows(i).Cells(1).Value
            Okulno = dt.Rows(i).Cells(2).Value
            AdSoyad = dt.Rows(i).Cells(3).Value
            Seviye = dt.Rows(i).Cells(4).Value
            DersAdı = dt.Rows(i).Cells(5).Value
            SınavTürü = dt.Rows(i).Cells(6).Value
            SınavAdı = dt.Rows(i).Cells(7).Value

            rs.AddNew()

            rs.Fields("sınıf").Value = SınıfAdı
            rs.Fields("okulno").Value = Okulno
            rs.Fields("adsoyad").Value = AdSoyad
            rs.Fields("seviye").Value = Seviye
            rs.Fields("ders").Value = DersAdı
            rs.Fields("sınavtürü").Value = SınavTürü
            rs.Fields("sınavadı").Value = SınavAdı

            ' Each Update writes its row as the loop goes, so a failure part-way leaves the
            ' earlier rows in the table; the handler below cancels only the pending row.
            rs.Update()

        Next

        rs.Close()
        rs = Nothing
        dt = Nothing

        Me.Cursor = Cursors.Default

        F = New AutoMessage("BİLGİ", "Aktarma işlemi başarıyla tamamlandı...", 0, 1)
        Dr = F.ShowDialog()

        Me.Close()

        Exit Sub
' On error the message goes through RealHata; a record still in add mode is cancelled before the
' recordset is closed, and the form stays open with the grid intact.
HataVariable:
        RealHata(Err.Number, Err.Description)
        If rs IsNot Nothing Then
            If rs.State = ObjectStateEnum.adStateOpen Then
                If rs.EditMode = EditModeEnum.adEditAdd Then rs.CancelUpdate()
                rs.Close()
            End If
            rs = Nothing
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Reads a sheet laid out in class blocks from row 2 on: a row whose column 1 text is longer
    ''' than 3 characters is a class heading, and the student rows below it carry a short value in
    ''' column 1 and a level in column 9. Student rows take the school number from column 2, the
    ''' name from column 3, the level from column 9 and the course from column 10.
    ''' </summary>
    Sub eOkulListe()

        Dim DersAdı1 As String = ""

        ExDosya = Text1.Text
        ExSayfa = Text2.Text

        ' Each reader starts its own Excel instance, which is not made visible, and closes the
        ' workbook and quits Excel at its ExitSub label.
        Dim xlApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Open(ExDosya)
        Dim objWorksheet As Microsoft.Office.Interop.Excel.Worksheet = CType(xlWorkbook.Worksheets(ExSayfa), Microsoft.Office.Interop.Excel.Worksheet)
        Dim xlRange As Excel.Range = objWorksheet.UsedRange

        ' myLastRow is the last row number of UsedRange, counted from the row where it starts.
        myLastRow = xlRange.Row + xlRange.Rows.Count - 1
        myLastColumn = xlRange.Columns.Count
        Dim Say As Integer = 0

        Sütun = myLastColumn

        Me.Cursor = Cursors.WaitCursor

        CircleBar1.Value = 0
        ' Progress runs from 0 towards the last used row number; CircleBar1.Value is set to the
        ' current row number after each advance.
        CircleBar1.Maximum = myLastRow - 1

        Satır = 2

        With GridÖgrenci
            .Rows.Clear()
' Outer check, reached once per row: an empty column 1 skips the row, longer text sets the class
' name, and short text starts the inner student loop.
OgrenciDongu1:
            xlRange = objWorksheet.Cells(Satır, 1)
            If xlRange.Value2 Is Nothing Then

            Else
                ' Example: a 10-character class title is taken as a heading, while a value of 3
                ' characters or fewer, such as 12, starts the student loop.
                If xlRange.Value2.ToString.Length > 3 Then
                    ' After a heading the If ends and control falls through to OgrenciAtla, which
                    ' moves on to the next row.
                    xlRange = objWorksheet.Cells(Satır, 1)
                    If xlRange.Value2 IsNot Nothing Then
                        SınıfAdı = xlRange.Value2.ToString.Trim
                    End If
                Else
' Inner loop over one class block. It runs while column 9 is non-empty. On the first row where
' column 9 is empty it jumps back to the outer check without advancing Satır, so that same row is
' examined again as a possible heading, or skipped when its column 1 holds 3 characters or fewer.
OgrenciDongu:
                    xlRange = objWorksheet.Cells(Satır, 9)

                    If xlRange.Value2 Is Nothing Then
                        xlRange = objWorksheet.Cells(Satır, 1)
                        If xlRange.Value2 IsNot Nothing AndAlso xlRange.Value2.ToString.Length <= 3 Then
                            GoTo OgrenciAtla
                        End If
                        GoTo OgrenciDongu1
                    End If

                    xlRange = objWorksheet.Cells(Satır, 2)

                    If xlRange.Value2 IsNot Nothing Then
                        Okulno = xlRange.Value2.ToString.Trim
                    End If

                    xlRange = objWorksheet.Cells(Satır, 3)
                    If xlRange.Value2 IsNot Nothing Then
                        AdSoyad = xlRange.Value2.ToString.Trim
                    End If

                    xlRange = objWorksheet.Cells(Satır, 9)
                    If xlRange.Value2 IsNot Nothing Then
                        Seviye = xlRange.Value2.ToString.Trim
                    End If

                    xlRange = objWorksheet.Cells(Satır, 10)
                    If xlRange.Value2 IsNot Nothing Then
                        DersAdı = xlRange.Value2.ToString.Trim
                    End If

                    ' Every row of this layout is imported with exam type YAZILI and the exam name
                    ' from KurumSınavAdı.
                    SınavTürü = "YAZILI"
                    SınavAdı = KurumSınavAdı

                    DersAdı = GecersizKarakterleriDuzelt(DersAdı)

                    ' An empty school number becomes 0; Okulno is still Nothing only if no student
                    ' row has set it yet, and Nothing also equals "" here.
                    If Okulno = "" Then
                        Okulno = "0"
                    End If

                    ' Cell 0 gets a 1-based sequence number: with 4 rows already in the grid,
                    ' Index is 5, the new row shows 5 and is filled through Rows(4).
                    Dim Index = .Rows.Count + 1
                    Dim row As String() = New String() {Index.ToString()}

                    .Rows.Add(row)
                    .Rows(Index - 1).Cells(1).Value = SınıfAdı
                    .Rows(Index - 1).Cells(2).Value = Okulno
                    .Rows(Index - 1).Cells(3).Value = AdSoyad
                    .Rows(Index - 1).Cells(4).Value = Seviye
                    .Rows(Index - 1).Cells(5).Value = DersAdı
                    .Rows(Index - 1).Cells(6).Value = SınavTürü
                    .Rows(Index - 1).Cells(7).Value = SınavAdı

                    ' The student loop advances Satır itself and returns straight to OgrenciDongu,
                    ' re-entering the outer check only through the empty-column-9 exit.
                    Satır += 1

                    If Satır > myLastRow Then
                        GoTo ExitSub
                    End If

                    CircleBar1.Value = Satır

                    ' DoEvents lets the progress bar repaint and the form respond during long
                    ' sheets; Okunuyor keeps that from starting a second read or a transfer.
                    Application.DoEvents()
                    GoTo OgrenciDongu
                End If
            End If
OgrenciAtla:
            Satır += 1

            If Satır > myLastRow Then
                GoTo ExitSub
            End If

            GoTo OgrenciDongu1

        End With

' Common exit for every path: BtnDataAktar is enabled only if rows were added, then the workbook
' is closed without saving and Excel is quit.
ExitSub:

        If GridÖgrenci.Rows.Count > 0 Then
            BtnDataAktar.Enabled = True
        End If

        xlWorkbook.Close(False, Nothing, Nothing)
        xlApp.Quit()

        objWorksheet = Nothing
        xlWorkbook = Nothing
        xlApp = Nothing

        Me.Cursor = Cursors.Default

        Dim DersAdı0 As String = "DATAYA AKTAR butonuna tıklatarak verileri Dataya aktarınız."

        MsgBox("VERİLER ALINDI..." & vbCrLf & vbCrLf & DersAdı0, vbInformation, "BİLGİ")

        Exit Sub
    End Sub

    Private Sub Text1_TextChanged(sender As System.Object, e As System.EventArgs) Handles Text1.TextChanged
    End Sub

    ''' <summary>
    ''' Reads a flat list with no class blocks: every row whose column 1 is filled becomes one grid
    ''' row, with class, school number, name, level and course taken from columns 1 to 5.
    ''' </summary>
    Sub SiraliListe()

        ExDosya = Text1.Text
        ExSayfa = Text2.Text

        Dim xlApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Open(ExDosya)
        Dim objWorksheet As Microsoft.Office.Interop.Excel.Worksheet = CType(xlWorkbook.Worksheets(ExSayfa), Microsoft.Office.Interop.Excel.Worksheet)
        Dim xlRange As Excel.Range = objWorksheet.UsedRange

        ' Example: a used range of A3:E40 gives 3 + 38 - 1 = 40; rows 1 and 2 are still visited
        ' but skipped because their column 1 is empty.
        myLastRow = xlRange.Row + xlRange.Rows.Count - 1
        myLastColumn = xlRange.Columns.Count
        Dim Say As Integer = 0

        Me.Cursor = Cursors.WaitCursor

        CircleBar1.Value = 0
        CircleBar1.Maximum = myLastRow - 1

        Sütun = myLastColumn
        ' Reading starts at row 1, so a filled column 1 in the first row also becomes a grid row.
        Satır = 1

        With GridÖgrenci
            .Rows.Clear()
OgrenciDongu1:
            xlRange = objWorksheet.Cells(Satır, 1)
            ' Fields are cleared per row, so a blank cell gives an empty value rather than one
            ' carried over from the row above.
            Okulno = ""
            AdSoyad = ""
            DersAdı = ""
            SınıfAdı = ""
            Seviye = ""
            If xlRange.Value2 Is Nothing Then
                GoTo AtlaHadi
            Else
                xlRange = objWorksheet.Cells(Satır, 1)
                If xlRange.Value2 IsNot Nothing Then
                    SınıfAdı = xlRange.Value2.ToString.Trim
                End If
                xlRange = objWorksheet.Cells(Satır, 2)
                If xlRange.Value2 IsNot Nothing Then
                    Okulno = xlRange.Value2.ToString.Trim
                End If

                xlRange = objWorksheet.Cells(Satır, 3)
                If xlRange.Value2 IsNot Nothing Then
                    AdSoyad = xlRange.Value2.ToString.Trim
                End If

                xlRange = objWorksheet.Cells(Satır, 4)
                If xlRange.Value2 IsNot Nothing Then
                    Seviye = xlRange.Value2.ToString.Trim
                End If

                xlRange = objWorksheet.Cells(Satır, 5)
                If xlRange.Value2 IsNot Nothing Then
                    DersAdı = xlRange.Value2.ToString.Trim
                End If

                SınavTürü = "YAZILI"
                SınavAdı = KurumSınavAdı

                DersAdı = GecersizKarakterleriDuzelt(DersAdı)

                If Okulno = "" Then
                    Okulno = "0"
                End If

                Dim Index = .Rows.Count + 1
                Dim row As String() = New String() {Index.ToString()}

                .Rows.Add(row)
                .Rows(Index - 1).Cells(1).Value = SınıfAdı
                .Rows(Index - 1).Cells(2).Value = Okulno
                .Rows(Index - 1).Cells(3).Value = AdSoyad
                .Rows(Index - 1).Cells(4).Value = Seviye
                .Rows(Index - 1).Cells(5).Value = DersAdı
                .Rows(Index - 1).Cells(6).Value = SınavTürü
                .Rows(Index - 1).Cells(7).Value = SınavAdı
            End If

' Every row, used or skipped, passes here; the loop ends after the row numbered myLastRow.
AtlaHadi:

            Satır += 1

            If Satır > myLastRow Then
                GoTo ExitSub
            End If

            CircleBar1.Value = Satır

            Application.DoEvents()
            GoTo OgrenciDongu1

        End With

ExitSub:

        If GridÖgrenci.Rows.Count > 0 Then
            BtnDataAktar.Enabled = True
        End If

        xlWorkbook.Close(False, Nothing, Nothing)
        xlApp.Quit()

        objWorksheet = Nothing
        xlWorkbook = Nothing
        xlApp = Nothing

        Me.Cursor = Cursors.Default

        Dim DersAdı0 As String = "DATAYA AKTAR butonuna tıklatarak verileri Dataya aktarınız."

        MsgBox("VERİLER ALINDI..." & vbCrLf & vbCrLf & DersAdı0, vbInformation, "BİLGİ")

        Exit Sub
    End Sub

    ''' <summary>
    ''' CboxAynıDers is read only by emesemListe2, the RadioButton4 reader, so it is usable only
    ''' while that layout is chosen.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            CboxAynıDers.Enabled = True
        Else
            CboxAynıDers.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' GBox is enabled only while RadioButton3 is chosen, the layout whose readers consult
    ''' RBtnKalfalık, RBtnUstalık and RBtnPedagoji.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            GBox.Enabled = True
        Else
            GBox.Enabled = False
        End If
    End Sub

    Private Sub GridÖgrenci_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenci.CellContentClick

    End Sub
    ''' <summary>
    ''' Reads the layout used with RBtnPedagoji under RadioButton3: from row 4 on, each row with a
    ''' school number in column 2 gives one grid row, with the name from column 3, the course from
    ''' column 6 and exam type UYGULAMA.
    ''' </summary>
    Sub emesemListeiŞ()

        ExDosya = Text1.Text
        ExSayfa = Text2.Text

        Dim xlApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Open(ExDosya)
        Dim objWorksheet As Microsoft.Office.Interop.Excel.Worksheet = CType(xlWorkbook.Worksheets(ExSayfa), Microsoft.Office.Interop.Excel.Worksheet)
        Dim xlRange As Excel.Range = objWorksheet.UsedRange

        myLastRow = xlRange.Row + xlRange.Rows.Count - 1
        myLastColumn = xlRange.Columns.Count
        Dim Say As Integer = 0

        Sütun = myLastColumn

        Me.Cursor = Cursors.WaitCursor

        CircleBar1.Value = 0
        CircleBar1.Maximum = myLastRow - 1

        Satır = 4

        With GridÖgrenci
            .Rows.Clear()
OgrenciDongu1:
            xlRange = objWorksheet.Cells(Satır, 2)
            Okulno = ""
            AdSoyad = ""
            DersAdı = ""
            SınıfAdı = ""
            Seviye = ""
            If xlRange.Value2 Is Nothing Then
                GoTo AtlaHadi
            Else
                xlRange = objWorksheet.Cells(Satır, 2)
                If xlRange.Value2 IsNot Nothing Then
                    Okulno = xlRange.Value2.ToString.Trim
                End If

                xlRange = objWorksheet.Cells(Satır, 3)
                If xlRange.Value2 IsNot Nothing Then
                    AdSoyad = xlRange.Value2.ToString.Trim
                End If

                xlRange = objWorksheet.Cells(Satır, 6)
                If xlRange.Value2 IsNot Nothing Then
                    DersAdı = xlRange.Value2.ToString.Trim
                End If

                SınıfAdı = "İş Pedagojisi"

                ' The first checked of RBtnKalfalık, RBtnUstalık and RBtnPedagoji, tested in that
                ' order, sets Seviye; with none checked it stays empty.
                If RBtnKalfalık.Checked = True Then
                    Seviye = "KALFALIK"
                Else
                    If RBtnUstalık.Checked = True Then
                        Seviye = "USTALIK"
                    Else
                        If RBtnPedagoji.Checked = True Then
                            Seviye = "İŞ PEDAGOJİSİ"
                        End If
                    End If
                End If

                SınavTürü = "UYGULAMA"
                SınavAdı = KurumSınavAdı

                ' The class joins the fixed label and the level, for example İş Pedagojisi İŞ
                ' PEDAGOJİSİ when only RBtnPedagoji is checked, or İş Pedagojisi KALFALIK when
                ' RBtnKalfalık is checked.
                SınıfAdı += " " & Seviye

                DersAdı = GecersizKarakterleriDuzelt(DersAdı)

                If Okulno = "" Then
                    Okulno = "0"
                End If

                Dim Index = .Rows.Count + 1
                Dim row As String() = New String() {Index.ToString()}

                .Rows.Add(row)
                .Rows(Index - 1).Cells(1).Value = SınıfAdı
                .Rows(Index - 1).Cells(2).Value = Okulno
                .Rows(Index - 1).Cells(3).Value = AdSoyad
                .Rows(Index - 1).Cells(4).Value = Seviye
                .Rows(Index - 1).Cells(5).Value = DersAdı
                .Rows(Index - 1).Cells(6).Value = SınavTürü
                .Rows(Index - 1).Cells(7).Value = SınavAdı
            End If

AtlaHadi:

            Satır += 1

            If Satır > myLastRow Then
                GoTo ExitSub
            End If

            CircleBar1.Value = Satır

            Application.DoEvents()
            GoTo OgrenciDongu1

        End With

ExitSub:

        If GridÖgrenci.Rows.Count > 0 Then
            BtnDataAktar.Enabled = True
        End If

        xlWorkbook.Close(False, Nothing, Nothing)
        xlApp.Quit()

        objWorksheet = Nothing
        xlWorkbook = Nothing
        xlApp = Nothing

        Me.Cursor = Cursors.Default

        Dim DersAdı0 As String = "DATAYA AKTAR butonuna tıklatarak verileri Dataya aktarınız."

        MsgBox("VERİLER ALINDI..." & vbCrLf & vbCrLf & DersAdı0, vbInformation, "BİLGİ")

        Exit Sub
    End Sub
    ''' <summary>
    ''' Reads the RadioButton3 layout when RBtnPedagoji is not chosen; RBtnKalfalık and RBtnUstalık
    ''' select different column sets and start rows, and a row is skipped when its school-number
    ''' cell is empty.
    ''' </summary>
    Sub emesemListe()

        ExDosya = Text1.Text
        ExSayfa = Text2.Text

        Dim xlApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Open(ExDosya)
        Dim objWorksheet As Microsoft.Office.Interop.Excel.Worksheet = CType(xlWorkbook.Worksheets(ExSayfa), Microsoft.Office.Interop.Excel.Worksheet)
        Dim xlRange As Excel.Range = objWorksheet.UsedRange

        myLastRow = xlRange.Row + xlRange.Rows.Count - 1
        myLastColumn = xlRange.Columns.Count
        Dim Say As Integer = 0

        Sütun = myLastColumn

        Me.Cursor = Cursors.WaitCursor

        CircleBar1.Value = 0
        CircleBar1.Maximum = myLastRow - 1

        ' Data starts at row 4, or at row 2 when RBtnUstalık is checked.
        Satır = 4
        If RBtnUstalık.Checked = True Then
            Satır = 2
        End If

        With GridÖgrenci
            .Rows.Clear()
OgrenciDongu1:
            Okulno = ""
            AdSoyad = ""
            DersAdı = ""
            SınıfAdı = ""
            Seviye = ""
            ' KALFALIK columns: school number in 3 (also the row test), name in 4, course in 7,
            ' class in 9.
            If RBtnKalfalık.Checked = True Then
                Seviye = "KALFALIK"
                xlRange = objWorksheet.Cells(Satır, 3)
                If xlRange.Value2 Is Nothing Then
                    GoTo AtlaHadi
                Else
                    xlRange = objWorksheet.Cells(Satır, 3)
                    If xlRange.Value2 IsNot Nothing Then
                        Okulno = xlRange.Value2.ToString.Trim
                    End If

                    xlRange = objWorksheet.Cells(Satır, 4)
                    If xlRange.Value2 IsNot Nothing Then
                        AdSoyad = xlRange.Value2.ToString.Trim
                    End If

                    xlRange = objWorksheet.Cells(Satır, 7)
                    If xlRange.Value2 IsNot Nothing Then
                        DersAdı = xlRange.Value2.ToString.Trim
                    End If

                    xlRange = objWorksheet.Cells(Satır, 9)
                    If xlRange.Value2 IsNot Nothing Then
                        SınıfAdı = xlRange.Value2.ToString.Trim
                    End If
                    ' An empty class cell falls back to the level name.
                    If SınıfAdı = "" Then
                        SınıfAdı = "KALFALIK"
                    End If
                End If
            Else
                ' USTALIK columns: school number in 4 (also the row test), name in 5, course in 8,
                ' class in 9.
                If RBtnUstalık.Checked = True Then
                    Seviye = "USTALIK"
                    xlRange = objWorksheet.Cells(Satır, 4)
                    If xlRange.Value2 Is Nothing Then
                        GoTo AtlaHadi
                    Else
                        xlRange = objWorksheet.Cells(Satır, 4)
                        If xlRange.Value2 IsNot Nothing Then
                            Okulno = xlRange.Value2.ToString.Trim
                        End If

                        xlRange = objWorksheet.Cells(Satır, 5)
                        If xlRange.Value2 IsNot Nothing Then
                            AdSoyad = xlRange.Value2.ToString.Trim
                        End If

                        xlRange = objWorksheet.Cells(Satır, 8)
                        If xlRange.Value2 IsNot Nothing Then
                            DersAdı = xlRange.Value2.ToString.Trim
                        End If

                        xlRange = objWorksheet.Cells(Satır, 9)
                        If xlRange.Value2 IsNot Nothing Then
                            SınıfAdı = xlRange.Value2.ToString.Trim
                        End If
                        If SınıfAdı = "" Then
                            SınıfAdı = "USTALIK"
                        End If
                    End If
                End If
            End If

            SınavTürü = "UYGULAMA"
            SınavAdı = KurumSınavAdı

            ' The level is appended to the class: a class cell of 10-A under KALFALIK gives 10-A
            ' KALFALIK, and an empty class cell gives KALFALIK KALFALIK.
            SınıfAdı += " " & Seviye

            DersAdı = GecersizKarakterleriDuzelt(DersAdı)
            ' In this reader the class name is also passed through GecersizKarakterleriDuzelt,
            ' after the level has been appended.
            SınıfAdı = GecersizKarakterleriDuzelt(SınıfAdı)

            If Okulno = "" Then
                Okulno = "0"
            End If

            Dim Index = .Rows.Count + 1
            Dim row As String() = New String() {Index.ToString()}

            .Rows.Add(row)
            .Rows(Index - 1).Cells(1).Value = SınıfAdı
            .Rows(Index - 1).Cells(2).Value = Okulno
            .Rows(Index - 1).Cells(3).Value = AdSoyad
            .Rows(Index - 1).Cells(4).Value = Seviye
            .Rows(Index - 1).Cells(5).Value = DersAdı
            .Rows(Index - 1).Cells(6).Value = SınavTürü
            .Rows(Index - 1).Cells(7).Value = SınavAdı

AtlaHadi:

            Satır += 1

            If Satır > myLastRow Then
                GoTo ExitSub
            End If

            CircleBar1.Value = Satır

            Application.DoEvents()
            GoTo OgrenciDongu1
        End With

ExitSub:

        If GridÖgrenci.Rows.Count > 0 Then
            BtnDataAktar.Enabled = True
        End If

        xlWorkbook.Close(False, Nothing, Nothing)
        xlApp.Quit()

        objWorksheet = Nothing
        xlWorkbook = Nothing
        xlApp = Nothing

        Me.Cursor = Cursors.Default

        Dim DersAdı0 As String = "DATAYA AKTAR butonuna tıklatarak verileri Dataya aktarınız."

        MsgBox("VERİLER ALINDI..." & vbCrLf & vbCrLf & DersAdı0, vbInformation, "BİLGİ")

        Exit Sub
    End Sub

    ''' <summary>
    ''' Reads the RadioButton4 layout from row 3: a row is used only when both column 2 and column 1
    ''' are filled; the school number comes from column 3, the name from column 5, the course from
    ''' column 11, the class from columns 6 and 7, and the level from columns 9 and 10.
    ''' </summary>
    Sub emesemListe2()

        ExDosya = Text1.Text
        ExSayfa = Text2.Text

        Dim xlApp As Microsoft.Office.Interop.Excel.Application = New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Open(ExDosya)
        Dim objWorksheet As Microsoft.Office.Interop.Excel.Worksheet = CType(xlWorkbook.Worksheets(ExSayfa), Microsoft.Office.Interop.Excel.Worksheet)
        Dim xlRange As Excel.Range = objWorksheet.UsedRange

        myLastRow = xlRange.Row + xlRange.Rows.Count - 1
        myLastColumn = xlRange.Columns.Count
        Dim Say As Integer = 0

        Sütun = myLastColumn

        Me.Cursor = Cursors.WaitCursor

        CircleBar1.Value = 0
        CircleBar1.Maximum = myLastRow - 1

        Satır = 3

        With GridÖgrenci
            .Rows.Clear()
OgrenciDongu1:
            xlRange = objWorksheet.Cells(Satır, 2)
            Okulno = ""
            AdSoyad = ""
            DersAdı = ""
            SınıfAdı = ""
            Seviye = ""
            ' A row with an empty column 2 adds nothing and goes straight on to the next row.
            If xlRange.Value2 Is Nothing Then

            Else

                ' A row with column 2 filled but column 1 empty is skipped as well.
                If objWorksheet.Range(objWorksheet.Cells(Satır, 1), objWorksheet.Cells(Satır, 1)).Value = Nothing Then
                    GoTo AtlaHadi
                End If

                ' These raw reads give defaults for empty cells, since Nothing & "" yields ""; the
                ' trimmed Value2 reads below replace them whenever the cell holds a value.
                Okulno = objWorksheet.Range(objWorksheet.Cells(Satır, 3), objWorksheet.Cells(Satır, 3)).Value & ""
                AdSoyad = objWorksheet.Range(objWorksheet.Cells(Satır, 5), objWorksheet.Cells(Satır, 5)).Value & ""
                DersAdı = objWorksheet.Range(objWorksheet.Cells(Satır, 11), objWorksheet.Cells(Satır, 11)).Value & ""
                SınıfAdı = objWorksheet.Range(objWorksheet.Cells(Satır, 6), objWorksheet.Cells(Satır, 6)).Value & "-" & objWorksheet.Range(objWorksheet.Cells(Satır, 7), objWorksheet.Cells(Satır, 7)).Value & ""

                xlRange = objWorksheet.Cells(Satır, 3)
                If xlRange.Value2 IsNot Nothing Then
                    Okulno = xlRange.Value2.ToString.Trim
                End If

                xlRange = objWorksheet.Cells(Satır, 5)
                If xlRange.Value2 IsNot Nothing Then
                    AdSoyad = xlRange.Value2.ToString.Trim
                End If

                xlRange = objWorksheet.Cells(Satır, 11)
                If xlRange.Value2 IsNot Nothing Then
                    DersAdı = xlRange.Value2.ToString.Trim
                End If

                ' Class cases for columns 6 and 7: 10 and A give 10-A, only 10 gives 10, only A
                ' gives -A, and both empty keep the default of a single dash from the raw read
                ' above.
                xlRange = objWorksheet.Cells(Satır, 6)
                If xlRange.Value2 IsNot Nothing Then
                    SınıfAdı = xlRange.Value2.ToString.Trim
                End If

                xlRange = objWorksheet.Cells(Satır, 7)
                If xlRange.Value2 IsNot Nothing Then
                    ' When column 6 is empty the raw default is dropped first, so the result is
                    ' just a dash followed by column 7.
                    If CType(objWorksheet.Cells(Satır, 6), Excel.Range).Value2 Is Nothing Then SınıfAdı = ""
                    SınıfAdı &= "-" & xlRange.Value2.ToString.Trim
                End If

                ' With CboxAynıDers checked the level is column 9 alone; otherwise column 10 is
                ' appended after a dash, so 11 and 2 give 11-2, and an empty column 9 with 2 in
                ' column 10 gives -2.
                If CboxAynıDers.Checked = True Then
                    xlRange = objWorksheet.Cells(Satır, 9)
                    If xlRange.Value2 IsNot Nothing Then
                        Seviye = xlRange.Value2.ToString.Trim
                    End If
                Else
                    xlRange = objWorksheet.Cells(Satır, 9)
                    If xlRange.Value2 IsNot Nothing Then
                        Seviye = xlRange.Value2.ToString.Trim
                    End If

                    xlRange = objWorksheet.Cells(Satır, 10)
                    If xlRange.Value2 IsNot Nothing Then
                        Seviye &= "-" & xlRange.Value2.ToString.Trim
                    End If
                End If

                SınavTürü = "YAZILI"
                SınavAdı = KurumSınavAdı

                DersAdı = GecersizKarakterleriDuzelt(DersAdı)

                If Okulno = "" Then
                    Okulno = "0"
                End If

                Dim Index = .Rows.Count + 1
                Dim row As String() = New String() {Index.ToString()}

                .Rows.Add(row)
                .Rows(Index - 1).Cells(1).Value = SınıfAdı
                .Rows(Index - 1).Cells(2).Value = Okulno
                .Rows(Index - 1).Cells(3).Value = AdSoyad
                .Rows(Index - 1).Cells(4).Value = Seviye
                .Rows(Index - 1).Cells(5).Value = DersAdı
                .Rows(Index - 1).Cells(6).Value = SınavTürü
                .Rows(Index - 1).Cells(7).Value = SınavAdı

            End If

AtlaHadi:

            Satır += 1

            If Satır > myLastRow Then
                GoTo ExitSub
            End If

            CircleBar1.Value = Satır

            Application.DoEvents()
            GoTo OgrenciDongu1

        End With

ExitSub:

        If GridÖgrenci.Rows.Count > 0 Then
            BtnDataAktar.Enabled = True
        End If

        xlWorkbook.Close(False, Nothing, Nothing)
        xlApp.Quit()

        objWorksheet = Nothing
        xlWorkbook = Nothing
        xlApp = Nothing

        Me.Cursor = Cursors.Default

        Dim DersAdı0 As String = "DATAYA AKTAR butonuna tıklatarak verileri Dataya aktarınız."

        MsgBox("VERİLER ALINDI..." & vbCrLf & vbCrLf & DersAdı0, vbInformation, "BİLGİ")

        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns the sheet names of a workbook in workbook order, in an array sized to the sheet
    ''' count, using its own Excel instance that is quit before the names are returned.
    ''' </summary>
    Public Shared Function ExcelSafyaAdiAl(excelFile As String) As IEnumerable(Of String)
        Dim excelApp As New Microsoft.Office.Interop.Excel.Application
        Dim workBook As Microsoft.Office.Interop.Excel.Workbook = excelApp.Workbooks.Open(excelFile)
        Dim worksheets As String() = New String(workBook.Worksheets.Count - 1) {}
        Dim counter As Integer = 0
        For Each worksheet As Microsoft.Office.Interop.Excel.Worksheet In workBook.Worksheets
            worksheets(counter) = worksheet.Name
            counter += 1
        Next
        workBook.Close()
        excelApp.Quit()
        Return worksheets
    End Function

    ''' <summary>
    ''' Whenever a column's state changes in full-row select mode, its header's selection back color
    ''' is set to the normal header back color, so a selected column's header is drawn like the
    ''' others.
    ''' </summary>
    Private Sub GridÖgrenci_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenci.ColumnStateChanged

        Dim OBjGrid As DataGridView = CType(sender, DataGridView)

        If OBjGrid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then

            e.Column.HeaderCell.Style.SelectionBackColor = OBjGrid.ColumnHeadersDefaultCellStyle.BackColor

        End If

    End Sub
End Class
