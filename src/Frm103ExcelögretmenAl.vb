' Loads teacher records from a chosen worksheet of an Excel workbook into GridÖgretmenler, then
' adds the ones not already stored to the Ögretmenler table. BtnExAc_Click lists the workbook's
' sheet names in List1. Selecting a sheet copies its name into Text2, which enables BtnGöster.
' BtnGöster_Click reads the sheet with one of two column layouts, chosen by the radio buttons,
' numbers the rows with codes counting up from 101, and enables BtnDataAktar once at least one row
' is read. Each reader opens its own Excel instance and closes the workbook without saving, on
' success and on error.
Imports Excel = Microsoft.Office.Interop.Excel

Public Class Frm103ExcelögretmenAl
    Dim ExDosya, ExSayfa As String
    Dim Veri As String
    ''' <summary>
    ''' Set by each reader to the absolute last row of the sheet's used range. The read loops stop
    ''' after this row.
    ''' </summary>
    Dim myLastRow As Long
    Dim myLastColumn As Long
    Dim Sütun As Integer
    Dim Satır As Integer
    Dim SütunNo As Integer
    Dim Sayaç As Integer = 0
    ''' <summary>
    ''' Per-row values carried between the labelled steps of the readers. ÖgrtKod is kept as text
    ''' but advanced numerically after each added row.
    ''' </summary>
    Dim ÖgrtKod, ÖgrtAd, ÖgrtGörev, ÖgrtKadro, ÖgrtBranş As String

    Dim xlApp As Excel.Application
    Dim xlWorkbook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet
    Dim lvwColumnSorter As ListViewColumnSorter = New ListViewColumnSorter

    Private Sub Btniptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btniptal.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' If neither radio button is checked, nothing is read.
    ''' </summary>
    Private Sub BtnGöster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGöster.Click
        If RBtneOkul.Checked = True Then
            GösterEokul()
        ElseIf RBtnMebbis.Checked = True Then
            GösterMebbis()
        End If
    End Sub
    ''' <summary>
    ''' Reads from row 2 down: the name from column 1, görev from column 7, kadro from column 9 and
    ''' branş from column 11. A blank name cell skips only that row. A row with a name but a blank
    ''' görev or kadro jumps to label 100, which ends the whole read, so later rows are not loaded.
    ''' </summary>
    Public Sub GösterEokul()
        On Error GoTo Hata
        ExDosya = Text1.Text
        ExSayfa = Text2.Text

        'e-okuldan personel listesine göre veriirilir...
        Dim xlApp As Excel.Application
        Dim xlWorkbook As Excel.Workbook
        Dim xlSheet As Excel.Worksheet
        Dim rg As Excel.Range

        xlApp = New Excel.Application
        xlWorkbook = xlApp.Workbooks.Open(ExDosya)
        xlSheet = xlWorkbook.Worksheets(ExSayfa)
        rg = xlSheet.UsedRange
        ' The last row number of UsedRange, counted from the row where it starts.
        myLastRow = rg.Row + rg.Rows.Count - 1
        myLastColumn = rg.Columns.Count

        Dim Sayaç As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        ÖgrtKod = "101"
        Sütun = myLastColumn
        ' Row 1 is passed over as a header. Codes go only to rows actually added: with valid rows
        ' 2, 4 and 5 and a blank row 3, the grid gets 101, 102 and 103.
        Satır = 2
        With GridÖgretmenler
            .Rows.Clear()
20:
            ' An empty cell compares equal to Nothing, so the jump to label 30 moves on to the
            ' next row instead of stopping.
            If xlSheet.Range(xlSheet.Cells(Satır, 1), xlSheet.Cells(Satır, 1)).Value = Nothing Then GoTo 30
            ÖgrtKod = ÖgrtKod
            ÖgrtAd = xlSheet.Range(xlSheet.Cells(Satır, 1), xlSheet.Cells(Satır, 1)).Value
            ÖgrtGörev = xlSheet.Range(xlSheet.Cells(Satır, 7), xlSheet.Cells(Satır, 7)).Value
            ÖgrtKadro = xlSheet.Range(xlSheet.Cells(Satır, 9), xlSheet.Cells(Satır, 9)).Value
            ÖgrtBranş = xlSheet.Range(xlSheet.Cells(Satır, 11), xlSheet.Cells(Satır, 11)).Value
            If ÖgrtAd = "" Or ÖgrtGörev = "" Or ÖgrtKadro = "" Then
                GoTo 100
            End If
            ' Column 0 gets the 1-based sequence number. The new row is expected at index SıraNo -
            ' 1, which is the row count before the add.
            Dim SıraNo As Integer = .Rows.Count + 1
            .Rows.Add(New String() {SıraNo.ToString})
            .Rows(SıraNo - 1).Cells(1).Value = ÖgrtKod
            .Rows(SıraNo - 1).Cells(2).Value = ÖgrtAd
            .Rows(SıraNo - 1).Cells(3).Value = ÖgrtGörev
            .Rows(SıraNo - 1).Cells(4).Value = ÖgrtKadro
            .Rows(SıraNo - 1).Cells(5).Value = ÖgrtBranş
            SıraNo += 1

            ÖgrtKod = Convert.ToInt32(ÖgrtKod) + 1
30:
            Satır += 1
            ' Without this bound the labelled loop would keep going past the used range.
            If Satır > myLastRow Then GoTo 100
            GoTo 20

100:
            ' The export button is only ever enabled here, never disabled.
            If .Rows.Count > 0 Then BtnDataAktar.Enabled = True
        End With

        ' SaveChanges is False, so the opened workbook is closed without being written back.
        xlWorkbook.Close(False, Nothing, Nothing)
        xlApp.Quit()
        xlSheet = Nothing
        xlWorkbook = Nothing
        xlApp = Nothing
        Me.Cursor = Cursors.Default
        Dim h As String = "DATAYA AKTAR butonuna tıklatarak verileri Dataya aktarınız."
        MsgBox("VERİLER ALINDI..." & vbCrLf & vbCrLf & h, vbInformation, "BİLGİ")
        Exit Sub

Hata:
        RealHata(Err.Number, Err.Description)
        Me.Cursor = Cursors.Default
        ' Each object is closed only if it was created before the failure, and the workbook is
        ' closed without saving.
        If xlWorkbook IsNot Nothing Then xlWorkbook.Close(False)
        If xlApp IsNot Nothing Then xlApp.Quit()
    End Sub

    ''' <summary>
    ''' Reads from row 3 down with a different layout: the name is parsed from column 6, görev and
    ''' kadro from column 10, and branş is taken from column 13.
    ''' </summary>
    Public Sub GösterMebbis()
        On Error GoTo Hata
        ExDosya = Text1.Text
        ExSayfa = Text2.Text

        'MEBBİS personel listesine göre veriirilir...
        Dim xlApp As Excel.Application
        Dim xlWorkbook As Excel.Workbook
        Dim xlSheet As Excel.Worksheet
        Dim rg As Excel.Range

        xlApp = New Excel.Application
        xlWorkbook = xlApp.Workbooks.Open(ExDosya)
        xlSheet = xlWorkbook.Worksheets(ExSayfa)
        rg = xlSheet.UsedRange
        myLastRow = rg.Row + rg.Rows.Count - 1
        myLastColumn = rg.Columns.Count

        Dim Sayaç As Integer = 0
        Me.Cursor = Cursors.WaitCursor
        ÖgrtKod = "101"
        Sütun = myLastColumn
        Satır = 3
        With GridÖgretmenler
            .Rows.Clear()
20:
            ' A blank name cell skips the row and goes to the step at label 50.
            If xlSheet.Range(xlSheet.Cells(Satır, 6), xlSheet.Cells(Satır, 6)).Value = Nothing Then GoTo 50
            Dim dl As String = xlSheet.Range(xlSheet.Cells(Satır, 6), xlSheet.Cells(Satır, 6)).Value
            Dim n As Int32 = dl.Length
            ' The name is the text before the first "(", without the space before the bracket, so
            ' "AD SOYAD (X)" gives "AD SOYAD". A cell with no "(" skips the whole row.
            For i As Integer = 1 To n
                If Mid(dl, i, 1) = "(" Then
                    ÖgrtAd = Trim(Mid(dl, 1, i - 1))
                    GoTo 25
                End If
            Next
            GoTo 50

25:
            ' A blank column 10 also skips the row. Görev and kadro are reset first, so a value
            ' from the previous row cannot carry over.
            If xlSheet.Range(xlSheet.Cells(Satır, 10), xlSheet.Cells(Satır, 10)).Value = Nothing Then GoTo 50
            Dim gr As String = xlSheet.Range(xlSheet.Cells(Satır, 10), xlSheet.Cells(Satır, 10)).Value
            Dim n1 As Int32 = gr.Length
            ÖgrtGörev = ""
            ÖgrtKadro = ""
            ' Every prefix length of the cell is tried. For "Öğretmen/Matematik", the 9-character
            ' prefix "Öğretmen/" matches at i = 9, giving görev "Matematik" and kadro KADROLU.
            ' Text starting with "Sözleşmeli Öğretmen" gets fixed values. Any other text leaves
            ' both values empty.
            For i As Integer = 1 To n1
                If Mid(gr, 1, i) = "Öğretmen/" Then
                    ÖgrtGörev = Mid(gr, i + 1, gr.Length)
                    ÖgrtKadro = "KADROLU"
                End If
                If Mid(gr, 1, i) = "Sözleşmeli Öğretmen" Then
                    ÖgrtGörev = "Sözleşmeli Öğretmen"
                    ÖgrtKadro = "SÖZLEŞMELİ"
                End If
            Next

            ÖgrtBranş = xlSheet.Range(xlSheet.Cells(Satır, 13), xlSheet.Cells(Satır, 13)).Value
            ' A role that matched neither prefix does not skip the row. It ends the whole read
            ' here.
            If ÖgrtAd = "" Or ÖgrtGörev = "" Or ÖgrtKadro = "" Then
                GoTo 100
            End If
            Dim SıraNo As Integer = .Rows.Count + 1
            .Rows.Add(New String() {SıraNo.ToString})
            .Rows(SıraNo - 1).Cells(1).Value = ÖgrtKod
            .Rows(SıraNo - 1).Cells(2).Value = ÖgrtAd
            .Rows(SıraNo - 1).Cells(3).Value = ÖgrtGörev
            .Rows(SıraNo - 1).Cells(4).Value = ÖgrtKadro
            .Rows(SıraNo - 1).Cells(5).Value = ÖgrtBranş
            SıraNo += 1

            ÖgrtKod = Convert.ToInt32(ÖgrtKod) + 1
50:

            Satır += 1
            If Satır > myLastRow Then GoTo 100
            GoTo 20

100:
            If .Rows.Count > 0 Then BtnDataAktar.Enabled = True
        End With

        xlWorkbook.Close(False, Nothing, Nothing)
        xlApp.Quit()
        xlSheet = Nothing
        xlWorkbook = Nothing
        xlApp = Nothing
        Me.Cursor = Cursors.Default
        Dim h As String = "DATAYA AKTAR butonuna tıklatarak verileri Dataya aktarınız."
        MsgBox("VERİLER ALINDI..." & vbCrLf & vbCrLf & h, vbInformation, "BİLGİ")
        Exit Sub

Hata:
        RealHata(Err.Number, Err.Description)
        Me.Cursor = Cursors.Default
        If xlWorkbook IsNot Nothing Then xlWorkbook.Close(False)
        If xlApp IsNot Nothing Then xlApp.Quit()
    End Sub

    ''' <summary>
    ''' Changing Text2 fires Text2_TextChanged, which enables or disables BtnGöster.
    ''' </summary>
    Private Sub List1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles List1.SelectedIndexChanged
        Text2.Text = List1.SelectedItem
    End Sub
    ''' <summary>
    ''' ExcelVersiyonKontrol must pass first. If the dialog is cancelled, the form is left
    ''' unchanged. Otherwise the old sheet list and sheet name are cleared, and the new workbook is
    ''' opened only to read its sheet names.
    ''' </summary>
    Private Sub BtnExAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExAc.Click
        On Error GoTo Hata
        If Not ExcelVersiyonKontrol() Then Exit Sub
        OpenFileDialog1.Title = "EXCEL DOSYASI AÇ"
        OpenFileDialog1.Filter = "Excel Dosyası(*.xls;*.xls)|*.xl*|Tüm dosyalar|*.*"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName = "" Then Exit Sub
        List1.Items.Clear()
        Text2.Text = ""
        Text1.Text = OpenFileDialog1.FileName
        Dim s As String = Text1.Text
        Dim xlApp As New Excel.Application
        Dim xlWorkBook As Excel.Workbook = xlApp.Workbooks.Open(s)

        Dim I As Integer = 0
        For Each xlSheet As Excel.Worksheet In xlWorkBook.Worksheets
            List1.Items.Add(xlSheet.Name)
            I += 1
        Next
        xlWorkBook.Close()

        xlApp.Quit()
        ' Selecting the first sheet fires List1_SelectedIndexChanged. That fills Text2, which in
        ' turn enables BtnGöster.
        If List1.Items.Count > 0 Then List1.SelectedIndex = 0
        Exit Sub
Hata:
        RealHata(Err.Number, Err.Description)
        If xlWorkBook IsNot Nothing Then xlWorkBook.Close(False)
        If xlApp IsNot Nothing Then xlApp.Quit()
    End Sub
    ''' <summary>
    ''' BtnGöster stays enabled only while a sheet name is present.
    ''' </summary>
    Private Sub Text2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text2.TextChanged
        BtnGöster.Enabled = False
        If Text2.Text <> "" Then BtnGöster.Enabled = True
    End Sub
    ''' <summary>
    ''' Looks up each grid row by adsoyad, with single quotes doubled inside the SQL literal. The
    ''' shared rs is reopened on conn for every row.
    ''' </summary>
    Private Sub BtnDataAktar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDataAktar.Click
        On Error GoTo Hata
        Me.Cursor = Cursors.WaitCursor
        With GridÖgretmenler
            For I As Integer = 0 To .Rows.Count - 1
                Dim s As String = "Select * from Ögretmenler WHERE adsoyad='" & Replace(CStr(.Rows(I).Cells(2).Value), "'", "''") & "'"
                rs = New ADODB.Recordset
                rs.Open(s, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' EOF and BOF are both true only when no record matched. Only then is a new record
                ' added from grid columns 1 to 5, so names already in the table are skipped, as
                ' the closing message says.
                If rs.EOF And rs.BOF Then
                    rs.AddNew()
                    rs.Fields("kod").Value = .Rows(I).Cells(1).Value
                    rs.Fields("adsoyad").Value = .Rows(I).Cells(2).Value
                    rs.Fields("görev").Value = .Rows(I).Cells(3).Value
                    rs.Fields("kadro").Value = .Rows(I).Cells(4).Value
                    rs.Fields("branş").Value = .Rows(I).Cells(5).Value
                    rs.Update()
                End If
                rs.Close()
                rs = Nothing
            Next
        End With
        Me.Cursor = Cursors.Default
        Dim mg As New AutoMessage("BİLGİ", "Aktarma işlemi tamamlandı..." & vbCrLf & vbCrLf & "KAYITLI OLAN ÖĞRETMENLER AKTARILMADI.", 1, 3)
        Dim ms As DialogResult = mg.ShowDialog
        Me.Close()
        Exit Sub

Hata:
        RealHata(Err.Number, Err.Description)
    End Sub
    Private Sub GridÖgretmenler_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgretmenler.CellContentClick

    End Sub
    ''' <summary>
    ''' Sizes the form to four fifths of the primary screen and places it a tenth in from the
    ''' top-left. For example, 1920×1080 gives a 1536×864 form at (192, 108).
    ''' </summary>
    Private Sub Frm103ExcelögretmenAl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Forms.AnaFrm.Icon
        BtnGöster.Enabled = False
        BtnDataAktar.Enabled = False

        Me.Icon = My.Forms.AnaFrm.Icon
        Dim mtry As Int32 = Screen.PrimaryScreen.Bounds.Width
        Dim myuk As Int32 = Screen.PrimaryScreen.Bounds.Height
        Me.Size = New Size(mtry - mtry / 5, myuk - myuk / 5)
        Me.Location = New Point(mtry / 10, myuk / 10)
        ' On short screens the height is raised to 600, and the width is taken from AnaFrm minus
        ' 100.
        If Me.Size.Height < 600 Then Me.Size = New Size(My.Forms.AnaFrm.Width - 100, 600)
    End Sub
    Private Sub Lview_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub BtnAciklama_Click(sender As Object, e As EventArgs) Handles BtnAciklama.Click
        If RBtneOkul.Checked Then
            Dim kys As New Frm103aciklama
            kys.ShowDialog()
        ElseIf RBtnMebbis.Checked Then
            Dim kys As New Frm103AciklamaMebbis
            kys.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Returns the sheet names in workbook order, in an array sized from Worksheets.Count. It uses
    ''' its own Excel instance and quits it before returning.
    ''' </summary>
    Public Shared Function ExcelSafyaAdiAl(ByVal excelFile As String) As IEnumerable(Of String)
        Dim xlApp As New Excel.Application
        Dim xlWorkbook As Excel.Workbook = xlApp.Workbooks.Open(excelFile)
        Dim excelSheets(xlWorkbook.Worksheets.Count - 1) As String
        Dim i As Integer = 0
        For Each xlWorksheet As Excel.Worksheet In xlWorkbook.Worksheets
            excelSheets(i) = xlWorksheet.Name
            i += 1
        Next

        xlWorkbook.Close()
        xlApp.Quit()

        Return excelSheets
    End Function
    ''' <summary>
    ''' In full-row selection mode, a column header is given its normal background colour as its
    ''' selection colour, so a selected column's header does not look highlighted.
    ''' </summary>
    Private Sub GridÖgretmenler_ColumnStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles GridÖgretmenler.ColumnStateChanged
        Dim cDGV As DataGridView = CType(sender, DataGridView)
        If cDGV.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = cDGV.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

End Class
