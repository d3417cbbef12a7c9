' A Windows form that lists the students in the Ögrenciler table and shows the exams of the
' selected student, each with its room looked up in SınavProgramı. It also edits a numbered list
' of notes kept in programaçıklama and prints the exam schedule of each checked student as
' separate pages of one A4 PDF. Selecting a student happens on a click, after loading, and inside
' the print loop. Each of these sets RowindÖGR and calls ÖgrenciSecimi, which copies that grid row
' into SınıfAdı, Okulno and AdSoyad and refills GridDersler. The PDF is built from what the grids
' hold at that moment, so the schedule table, the notes and the set of students all come from the
' screen rather than from a fresh query.
Imports System.ComponentModel
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Public Class Frm206ÖgrenciElPrg

    ''' <summary>
    ''' The steps run in this order so the notes and the student list are filled before SeçimKontrol
    ''' runs. ÖgrenciYükle enables the print button whenever it finds students, and SeçimKontrol
    ''' then leaves it enabled only if at least one check box in column 1 is ticked.
    ''' </summary>
    Private Sub Frm206ÖgrenciElPrg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon
        CboxÖgrenciyerlestir()
        AçıklamaYükle()
        ÖgrenciYükle()
        SeçimKontrol()
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Lays the CboxÖgrenci check box over the header of column 1 so it acts as a "check all"
    ''' control for that column. It is called on load and whenever a column width changes, so it
    ''' follows the header when columns are resized.
    ''' </summary>
    Public Sub CboxÖgrenciyerlestir()
        With GridÖgrenci

            ' With no rows the check box is left where and as it is.
            If .Rows.Count <= 0 Then
            Else
                Dim HeaderLocation As Point = New Point
                Dim cboxsize As Size = New Size

                ' The display rectangle is in grid coordinates, while the check box sits in the
                ' grid's parent, so the grid's own Location is added to both X and Y.
                HeaderLocation = .GetColumnDisplayRectangle(1, False).Location

                'event handler pozisyonu alıyor, bunu (.location) kullanmazsak scroll bar kullanınca distance kayıyor
                '2 rakamı header daki çizgiyle alt çizgi çakışmasın. istersek 0 da yapabiliriz.

                HeaderLocation.X = HeaderLocation.X + .Location.X
                HeaderLocation.Y = HeaderLocation.Y + .Location.Y + 2
                ' Taking 4 off the header height together with the 2 pixel downward shift centres
                ' the box: a 24 pixel header gives a 20 pixel box with 2 pixels free above and 2
                ' below.
                cboxsize.Height = .Columns(1).HeaderCell.Size.Height - 4
                cboxsize.Width = .Columns(1).HeaderCell.Size.Width

                CboxÖgrenci.Location = HeaderLocation
                CboxÖgrenci.Size = cboxsize
                CboxÖgrenci.Visible = True

            End If
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the student grid from every Ögrenciler row, keeping one grid row per class and
    ''' school number. It then sorts by class, numbers the rows, and selects the first row so
    ''' GridDersler shows that student's exams.
    ''' </summary>
    Public Sub ÖgrenciYükle()
        ' From here on, any statement that raises an error is skipped and execution carries on
        ' with the next one.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        BtnYazdir.Enabled = False
        With GridÖgrenci
            .Rows.Clear()

            'ÖĞRENCİLER
            Dim sqlcümle As String = "select * from Ögrenciler"
            rs = New ADODB.Recordset
            rs.Open(sqlcümle, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                ' Ögrenciler holds a row for each exam, so a student appears many times. The inner
                ' loop keeps only the first record for each pair of class text and Val of okulno,
                ' and jumps to bos for later ones. Because okulno goes through Val, "0123" and
                ' "123" count as the same number.
                Do While Not rs.EOF

                    'Tekrar eden kayıt varsa almıyoruz.
                    For n = 0 To .Rows.Count - 1
                        If .Rows(n).Cells(2).Value = rs.Fields("sınıf").Value & "" And .Rows(n).Cells(3).Value = Val(rs.Fields("okulno").Value & "") Then GoTo bos
                    Next
                    ' a is the row count before Add, so the new row lands at index a. The value
                    ' put in cell 0 here is only temporary, because the rows are renumbered after
                    ' sorting.
                    Dim a = .Rows.Count : Dim row() As String = {a.ToString}
                    .Rows.Add(row)
                    .Rows(a).Cells(2).Value = rs.Fields("sınıf").Value & "" 'sınıf
                    .Rows(a).Cells(3).Value = Val(rs.Fields("okulno").Value & "") 'okulno
                    .Rows(a).Cells(4).Value = rs.Fields("adsoyad").Value & "" 'adsoyad
                    ' Column 5 gets the number of Ögrenciler records with this okulno and adsoyad.
                    ' For example, a student entered for three exams shows 3.
                    .Rows(a).Cells(5).Value = ÖgrenciDersSay(rs.Fields("okulno").Value & "", rs.Fields("adsoyad").Value & "")

' Target of the duplicate skip, so a repeated record goes straight to MoveNext.
bos:
50:                 rs.MoveNext()
                Loop
            End If
100:        rs.Close() : rs = Nothing

            '----------------------------------------

            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
            ' Sorting by class leaves the provisional numbers out of order, so column 0 is
            ' rewritten as 1, 2, 3 … in the new display order.
            For n = 0 To .Rows.Count - 1
                .Rows(n).Cells(0).Value = n + 1 ' 0.kolon sıra no
            Next

            ' Row 0 becomes the selected student. This runs after the student query has been
            ' closed, which matters because ÖgrenciSecimi opens its own query through the same rs
            ' variable.
            If .Rows.Count > 0 Then
                RowindÖGR = 0
                .CurrentCell = .Rows(RowindÖGR).Cells(2)
                GridÖgrenci.Rows(RowindÖGR).Selected = True

                ÖgrenciSecimi()
                BtnYazdir.Enabled = True
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Counts the Ögrenciler records that match both the school number and the name exactly as
    ''' text, with no Val conversion, and returns 0 when nothing matches.
    ''' </summary>
    Public Function ÖgrenciDersSay(xOkulNo As String, xAdSoyad As String) As Integer
        ÖgrenciDersSay = 0
        Dim sql As String = "SELECT COUNT(*) FROM Ögrenciler where okulno=? and adsoyad=?"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = sql
        ' The ? placeholders are bound by position, so the parameters must be appended in the same
        ' order as in the SQL. Math.Max keeps the declared size at least 1 even when the value is
        ' an empty string.
        cmd.Parameters.Append(cmd.CreateParameter("okulno", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(xOkulNo)), xOkulNo & ""))
        cmd.Parameters.Append(cmd.CreateParameter("adsoyad", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(xAdSoyad)), xAdSoyad & ""))
        rs1 = New ADODB.Recordset
        rs1.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ÖgrenciDersSay = CInt(Val(rs1.Fields(0).Value))
        rs1.Close() : rs1 = Nothing

    End Function
    ''' <summary>
    ''' Loads the saved notes into GridAciklama, with column 0 taken from sıra and column 1 from v1,
    ''' in the order the table returns them.
    ''' </summary>
    Public Sub AçıklamaYükle()
        With GridAciklama
            .Rows.Clear()

            Dim sqlcümle As String = "select * from programaçıklama"
            rs = New ADODB.Recordset
            rs.Open(sqlcümle, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                Do While Not rs.EOF
                    ' a is the row count plus one, so a - 1 is the index of the row just added.
                    Dim a = .Rows.Count + 1 : Dim row() As String = {a.ToString}
                    .Rows.Add(row)
                    .Rows(a - 1).Cells(0).Value = rs.Fields("sıra").Value & "" ' sıra
                    .Rows(a - 1).Cells(1).Value = rs.Fields("v1").Value & "" ' v1
                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing

        End With
    End Sub
    ''' <summary>
    ''' Appends an empty note whose number is the current row count plus one, so with 3 rows the new
    ''' one is numbered 4. The text cell gets focus so typing can start at once.
    ''' </summary>
    Private Sub BtnSatırEkle_Click(sender As Object, e As EventArgs) Handles BtnSatırEkle.Click
        With GridAciklama
            Dim a = .Rows.Count + 1 : Dim row() As String = {a.ToString}
            .Rows.Add(row)
            .Rows(a - 1).Cells(0).Value = a
            .Rows(a - 1).Selected = True
            .CurrentCell = .Rows(a - 1).Cells(1)
        End With
    End Sub
    ''' <summary>
    ''' Removes the row of the current cell after a Yes answer. The remaining numbers are not
    ''' recomputed, so deleting the second of four notes leaves 1, 3, 4, and these are saved and
    ''' printed as they are.
    ''' </summary>
    Private Sub BtnSatırSil_Click(sender As Object, e As EventArgs) Handles BtnSatırSil.Click
        With GridAciklama
            If .CurrentCell Is Nothing Then Exit Sub
            Dim mesaj As String = "Seçili satır silinecek. Emin misiniz?"
            Dim sonuc As MsgBoxResult = MsgBox(mesaj, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SİLME ONAYI")
            If sonuc = MsgBoxResult.Yes Then .Rows.RemoveAt(.CurrentCell.RowIndex)
        End With
    End Sub

    Private Sub BtnAciklamaKaydet_Click(sender As Object, e As EventArgs) Handles BtnAciklamaKaydet.Click
        AçkKaydet()
    End Sub
    ''' <summary>
    ''' Replaces the stored notes with the grid's content. The table is passed to TabloSil, created
    ''' again with a text sıra column if TabloKontrol reports it absent, given a v1 column, and then
    ''' refilled one record per grid row.
    ''' </summary>
    Public Sub AçkKaydet()
        TabloSil("programaçıklama")

        TblAd = "programaçıklama"
        TabloKontrol(TblAd)
        ' TblKontrol is read right after TabloKontrol(TblAd), so that call must come first.
        If TblKontrol = False Then conn.Execute("Create TABLE " & TblAd & " (sıra Text)")
        KolonKontrolEt_Ekle(conn, "programaçıklama", "v1") '-----------------

        With GridAciklama
            Dim sqlcümle As String = "select * from programaçıklama"
            rs = New ADODB.Recordset
            rs.Open(sqlcümle, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            For n = 0 To .Rows.Count - 1
                ' Rows whose text cell is empty are not written, so blank notes disappear on the
                ' next load.
                If (.Rows(n).Cells(1).Value <> "") Then
                    rs.AddNew() 'bilgi girişi hazırlanıyor
                    rs.Fields("sıra").Value = .Rows(n).Cells(0).Value & ""
                    rs.Fields("v1").Value = .Rows(n).Cells(1).Value & ""
                    rs.Update()
                End If
            Next
            rs.Close() : rs = Nothing
        End With
        MsgBox("Açıklamalar kaydedildi.", vbInformation, "BİLGİ")
    End Sub

    Private Sub GridÖgrenci_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellContentClick
    End Sub

    ''' <summary>
    ''' The header rectangle moves when any column width changes, so the check box is placed again.
    ''' </summary>
    Private Sub GridÖgrenci_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles GridÖgrenci.ColumnWidthChanged
        CboxÖgrenciyerlestir()
    End Sub


    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ticks or clears column 1 for every row to match the header check box, then lets SeçimKontrol
    ''' update the print button.
    ''' </summary>
    Private Sub CboxÖgrenci_CheckedChanged(sender As Object, e As EventArgs) Handles CboxÖgrenci.CheckedChanged
        With GridÖgrenci
            If CboxÖgrenci.Checked = True Then
                For n = 0 To .Rows.Count - 1
                    .Rows(n).Cells(1).Value = True
                Next
            Else
                For n = 0 To .Rows.Count - 1
                    .Rows(n).Cells(1).Value = False
                Next
            End If
        End With
        SeçimKontrol()
    End Sub

    ''' <summary>
    ''' Index of the student row that ÖgrenciSecimi reads. It is set by a cell click, to 0 by
    ''' ÖgrenciYükle, and to each checked row in turn while the PDF is built, so after printing it
    ''' points at the last checked student.
    ''' </summary>
    Dim RowindÖGR As Integer
    ''' <summary>
    ''' Enables the print button only when at least one row has True in the check column.
    ''' </summary>
    Public Sub SeçimKontrol()
        Dim say As Integer = 0
        With GridÖgrenci
            BtnYazdir.Enabled = False
            For n = 0 To .Rows.Count - 1
                If .Rows(n).Cells(1).Value = True Then say += 1
            Next
        End With
        If say > 0 Then BtnYazdir.Enabled = True
    End Sub

    ''' <summary>
    ''' A click on the header row gives RowindÖGR -1 and is ignored. Any other click selects that
    ''' student, and a click in column 1 also flips its check mark.
    ''' </summary>
    Private Sub GridÖgrenci_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellClick
        With GridÖgrenci
            If e.RowIndex < 0 Then Exit Sub

            RowindÖGR = e.RowIndex

            If e.ColumnIndex = 1 Then ' check kolonu değiştir
                ' The stored value is inverted directly, and Convert.ToBoolean treats an unset
                ' cell as False, so the first click on a new row ticks it.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If
            End If
        End With

        ' The button state is updated first, then the clicked student's exams are loaded into
        ' GridDersler.
        SeçimKontrol()
        ÖgrenciSecimi()
    End Sub
    ''' <summary>
    ''' The student currently shown: class, school number (as the Val number held in grid column 3)
    ''' and name. ÖgrenciSecimi sets them, ÖgrenciDersYükle filters with Okulno and AdSoyad, and
    ''' PDFElProgrami prints all three.
    ''' </summary>
    Dim SınıfAdı As String
    Dim Okulno As String
    Dim AdSoyad As String
    Dim DersSeviye As String
    Dim DersAdı As String
    Dim SınavTürü As String
    Dim SınavAdı As String
    Dim SınavSalonu As String
    ''' <summary>
    ''' RowindÖGR must be a valid row index here. The values are copied from columns 2 to 4, and
    ''' GridDersler is refilled for them.
    ''' </summary>
    Public Sub ÖgrenciSecimi()
        With GridÖgrenci
            SınıfAdı = .Rows(RowindÖGR).Cells(2).Value
            Okulno = .Rows(RowindÖGR).Cells(3).Value
            AdSoyad = .Rows(RowindÖGR).Cells(4).Value
            ÖgrenciDersYükle()
        End With
    End Sub
    ''' <summary>
    ''' Lists every Ögrenciler row for the current Okulno (matched by Val, as the grid holds it) and
    ''' AdSoyad, looking up the room for each row. Column 9 holds the hidden sort key.
    ''' </summary>
    Public Sub ÖgrenciDersYükle()
        With GridDersler
            .Rows.Clear()

            'ders
            Dim sqlcümle As String = "select * from Ögrenciler where adsoyad=?"
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = conn
            cmd.CommandText = sqlcümle
            ' Only the name goes into the SQL. The school number is compared in the loop below, so
            ' that it is matched through Val as in the student grid.
            cmd.Parameters.Append(cmd.CreateParameter("adsoyad", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(AdSoyad)), AdSoyad & ""))
            rs = New ADODB.Recordset
            ' This reuses rs, so it must not be called while another loop is still reading rs.
            ' ÖgrenciYükle closes its query before calling ÖgrenciSecimi.
            rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' A record for the same name but another number is skipped. For example,
                    ' "0045" and "45" match, while "46" does not.
                    If Val(rs.Fields("okulno").Value & "") <> Val(Okulno) Then GoTo bos
                    Dim a = .Rows.Count + 1 : Dim row() As String = {a.ToString}
                    .Rows.Add(row)
                    .Rows(a - 1).Cells(0).Value = a 'sıra no 
                    .Rows(a - 1).Cells(1).Value = rs.Fields("sınavtarihi").Value & "" 'SınavTarihi
                    .Rows(a - 1).Cells(2).Value = rs.Fields("sınavgünü").Value & "" 'SınavGünü
                    .Rows(a - 1).Cells(3).Value = rs.Fields("sınavsaati").Value & "" 'SınavSaati
                    .Rows(a - 1).Cells(4).Value = rs.Fields("seviye").Value & "" 'Seviye
                    .Rows(a - 1).Cells(5).Value = rs.Fields("ders").Value & "" 'DersAdı
                    .Rows(a - 1).Cells(6).Value = rs.Fields("sınavtürü").Value & "" ' SınavTürü
                    .Rows(a - 1).Cells(7).Value = rs.Fields("sınavadı").Value & "" 'SınavAdı
                    ' The room comes from SınavProgramı through rs1, which leaves this loop's rs
                    ' open and in place.
                    .Rows(a - 1).Cells(8).Value = SınavSalonuAl(rs.Fields("ders").Value & "", rs.Fields("seviye").Value & "", rs.Fields("sınavtürü").Value & "") 'sınav salonu
                    ' A row with no exam date is still listed but gets no sort key in column 9.
                    If rs.Fields("sınavtarihi").Value & "" = "" Then GoTo bos
                    ' The date text is converted with the current culture's date rules before the
                    ' year, month and day are taken out.
                    Dim tarih As Date = rs.Fields("sınavtarihi").Value & ""
                    Dim s1, s2, s3 As String 'yıl,ay,gün
                    s1 = Year(tarih).ToString : s2 = Month(tarih).ToString : s3 = DateAndTime.Day(tarih).ToString
                    If Len(s2) = 1 Then s2 = "0" & s2
                    If Len(s3) = 1 Then s3 = "0" & s3

                    Dim s4, s5 As String 'saat,dakika
                    ' Characters 1–2 and 4–5 are read as hours and minutes, so the text is
                    ' expected to have a one-character separator at position 3.
                    s4 = Microsoft.VisualBasic.Mid(rs.Fields("sınavsaati").Value & "", 1, 2)
                    s5 = Microsoft.VisualBasic.Mid(rs.Fields("sınavsaati").Value & "", 4, 2)
                    ' The sort key is yyyyMMdd-HHmm with month, day, hour and minute zero-padded
                    ' to a fixed width, so sorting the text gives time order. For example, month 3
                    ' day 5 becomes "0305" and time "09:30" becomes "0930".
                    .Rows(a - 1).Cells(9).Value = s1 & s2 & s3 & "-" & s4 & s5 'yıl,ay,gün,saat,dakika
bos:
                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing

            '----------------------------------------

            .Sort(.Columns(9), System.ComponentModel.ListSortDirection.Ascending)
            ' After sorting by the key, column 0 is renumbered so the list counts 1, 2, 3 … in
            ' time order.
            For n = 0 To .Rows.Count - 1
                .Rows(n).Cells(0).Value = n + 1 ' 0.kolon sıra no
            Next
        End With
    End Sub
    ''' <summary>
    ''' Returns the sınavsalonu of the first SınavProgramı row whose lesson name, level and exam
    ''' type all equal the given texts, or "" when there is none. It uses rs1 because
    ''' ÖgrenciDersYükle calls it while rs is open.
    ''' </summary>
    Public Function SınavSalonuAl(xDersAdı As String, xDersSeviye As String, xSınavtürü As String)
        SınavSalonuAl = ""
        Dim sql As String = "Select * from SınavProgramı where dersadı=? and dersseviye=? and sınavtürü=?"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = sql
        ' The three parameters are appended in the same order as the ? marks, because binding is
        ' by position.
        cmd.Parameters.Append(cmd.CreateParameter("dersadı", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(xDersAdı)), xDersAdı & ""))
        cmd.Parameters.Append(cmd.CreateParameter("dersseviye", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(xDersSeviye)), xDersSeviye & ""))
        cmd.Parameters.Append(cmd.CreateParameter("sınavtürü", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(xSınavtürü)), xSınavtürü & ""))
        rs1 = New ADODB.Recordset
        rs1.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
        Else
            SınavSalonuAl = rs1.Fields("sınavsalonu").Value & ""
        End If
        rs1.Close() : rs1 = Nothing

    End Function

    ''' <summary>
    ''' When DemoBoolean is False a warning is shown and nothing is printed; otherwise the PDF is
    ''' built and opened.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        If DemoBoolean = False Then MsgBox("Demo kullanımda raporları kullanamazsınız.", vbCritical, "UYARI") : Exit Sub
        PDFElProgrami()
    End Sub
    ''' <summary>
    ''' Writes one PDF next to the executable with a section for each checked student: the header
    ''' text, name, number and class, a seven-column exam table, the notes, and a signature block.
    ''' Each section ends with a new page. The file is then either stamped with a background image
    ''' or opened directly.
    ''' </summary>
    Sub PDFElProgrami()
        Cursor = Cursors.WaitCursor

        Dim dno As Integer = 0
        Dim sDosya As String = "ögrencielprogrami" 'dosya kullan ad
        Dim sPath As String
        ' Starts from ögrencielprogrami0.pdf and deletes any existing file of that name. If the
        ' delete throws, for example because the file is still open in a viewer, the number goes
        ' up and ögrencielprogrami1.pdf is tried, and so on until a name can be used.
        Do
            sPath = Application.StartupPath & "\" & sDosya & dno & ".pdf"
            Try
                If (System.IO.File.Exists(sPath)) Then
                    System.IO.File.Delete(sPath)
                End If
            Catch ex As Exception
                dno = dno + 1
                Continue Do
            End Try
            Exit Do
        Loop

        Dim nYaz As Integer = 6 ' her  sütundaki toplam öğrenci sayısı
        Dim document = New iTextSharp.text.Document(PageSize.A4, 20, 20, 20, 20)
        ' The chosen file has just been deleted or never existed, so OpenOrCreate creates a new,
        ' empty file here.
        Dim raporAkışı As New FileStream(sPath.ToString, System.IO.FileMode.OpenOrCreate)
        Dim writer = PdfWriter.GetInstance(document, raporAkışı)
        Dim Bf As iTextSharp.text.pdf.BaseFont

        ' Tahoma with IDENTITY_H and embedding, so Turkish letters such as Ğ, İ and Ş print. The
        ' file is taken from the system fonts folder.
        Bf = iTextSharp.text.pdf.BaseFont.CreateFont(Environment.GetFolderPath(Environment.SpecialFolder.Fonts) & "\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, iTextSharp.text.pdf.BaseFont.EMBEDDED)

        ' The third argument is the iTextSharp style, where 1 is bold, 2 is italic and 0 is
        ' normal. All the fonts share the same embedded base font.
        Dim FontHeader1 As New iTextSharp.text.Font(Bf, 16, 1) 'kalın
        Dim FontHeader2 As New iTextSharp.text.Font(Bf, 9, 1) 'kalın
        Dim FontTable1 As New iTextSharp.text.Font(Bf, 8, 1) 'kalın
        Dim FontTable2 As New iTextSharp.text.Font(Bf, 7, 1) 'kalın
        Dim Font1 As New iTextSharp.text.Font(Bf, 8, 0)
        Dim Font2 As New iTextSharp.text.Font(Bf, 8, 2)
        Dim Font3 As New iTextSharp.text.Font(Bf, 7, 0)
        Dim Font4 As New iTextSharp.text.Font(Bf, 6, 0)

        ' The document has to be open before any table is added to it.
        If document.IsOpen = False Then document.Open()

        ' Called once before the loop that reads KurumBaşlık, KurumÖgretimYılı, KurumDönem,
        ' KurumSınavAdı and KurumMüdür.
        KurumBilgileriYükleme()

        Dim impdfsatir As String = ""

        With GridÖgrenci
            ' Only rows ticked in column 1 are printed. Each one is made the selected student so
            ' that GridDersler and the three student fields hold its data before its section is
            ' written.
            For n = 0 To .Rows.Count - 1
                If .Rows(n).Cells(1).Value = True Then
                    RowindÖGR = n
                    ÖgrenciSecimi()
                    Dim width As Integer = 20

                    Dim datatable1 As iTextSharp.text.pdf.PdfPTable ' tablo 1 *******************************************
                    datatable1 = New iTextSharp.text.pdf.PdfPTable(1) 'aç tablo ve kolon sayısı
                    ' Every table is locked to the space between the margins: A4 is 595 points
                    ' wide, so with 20 on each side the tables are 555 points wide.
                    datatable1.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
                    datatable1.LockedWidth = True
                    ' The header has two lines, the institution heading and then the school year,
                    ' term and exam name, with a blank line between them.
                    impdfsatir = KurumBaşlık & vbNewLine & vbNewLine & KurumÖgretimYılı & " ÖĞRETİM YILI " & KurumDönem & " DÖNEMİ " & KurumSınavAdı & " SINAVLARI"
                    Dim cellhead As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir, FontHeader2)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cellhead.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cellhead.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cellhead.BorderWidth = 0 'kn çerçevesi yazı olmadan gözükür
                    datatable1.AddCell(cellhead)
                    document.Add(datatable1)

                    Dim datatable As iTextSharp.text.pdf.PdfPTable
                    Dim kolonsayi As Integer = 2
                    datatable = New iTextSharp.text.pdf.PdfPTable(kolonsayi) 'aç tablo ve kolon sayısı
                    datatable.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
                    datatable.SpacingBefore = 15
                    datatable.LockedWidth = True
                    Dim relativeWidths As Single()
                    ' The ratio 1:5 gives the label column one sixth of 555, about 92 points, and
                    ' the value column the rest.
                    relativeWidths = New Single() {1.0F, 5.0F} ' kolon genişlikleri
                    datatable.SetWidths(relativeWidths)

                    impdfsatir = "Öğrencinin Adı Soyadı :"
                    Dim cell As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    ' width is 20, so these borderless label and value rows are at least 10 points
                    ' high.
                    cell.MinimumHeight = width / 2
                    cell.BorderWidth = 0 'kn çerçevesi yazı olmadan gözükür
                    datatable.AddCell(cell)

                    impdfsatir = AdSoyad
                    Dim cell1 As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, FontTable1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell1.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cell1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell1.MinimumHeight = width / 2
                    cell1.BorderWidth = 0 'kn çerçevesi yazı olmadan gözükür
                    datatable.AddCell(cell1)

                    impdfsatir = "Okul No :"
                    Dim cell2 As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell2.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cell2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell2.MinimumHeight = width / 2
                    cell2.BorderWidth = 0 'kn çerçevesi yazı olmadan gözükür
                    datatable.AddCell(cell2)

                    impdfsatir = Okulno
                    Dim cell3 As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, FontTable1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell3.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell3.MinimumHeight = width / 2
                    cell3.BorderWidth = 0 'kn çerçevesi yazı olmadan gözükür
                    datatable.AddCell(cell3)

                    impdfsatir = "Sınıfı :"
                    Dim cell4 As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cell4.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell4.MinimumHeight = width / 2
                    cell4.BorderWidth = 0 'kn çerçevesi yazı olmadan gözükür
                    datatable.AddCell(cell4)

                    impdfsatir = SınıfAdı
                    Dim cell5 As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, FontTable1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell5.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cell5.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell5.MinimumHeight = width / 2
                    cell5.BorderWidth = 0 'kn çerçevesi yazı olmadan gözükür
                    datatable.AddCell(cell5)

                    document.Add(datatable) 'tabloyu ekle

                    datatable1 = New iTextSharp.text.pdf.PdfPTable(1) 'aç tablo ve kolon sayısı
                    datatable1.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
                    datatable1.SpacingBefore = 10
                    datatable1.LockedWidth = True
                    cellhead = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("ÖĞRENCİ SINAV PROGRAMI", FontHeader1))
                    cellhead.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cellhead.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cellhead.BorderWidth = 0.3
                    ' The title cell is at least 30 points high and is the only bordered cell
                    ' above the exam table.
                    cellhead.MinimumHeight = width * 3 / 2
                    datatable1.AddCell(cellhead)
                    document.Add(datatable1)

                    datatable = New iTextSharp.text.pdf.PdfPTable(7) 'aç tablo ve kolon sayısı
                    datatable.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
                    datatable.SpacingBefore = 0
                    datatable.LockedWidth = True
                    Dim relativeWidths2 As Single()
                    ' These seven ratios add up to 26, so the lesson column gets 8/26 of 555,
                    ' about 171 points. The header table and the body table share this array,
                    ' which keeps their columns lined up.
                    relativeWidths2 = New Single() {2, 3, 2, 8, 3, 4, 4} 'genişlikler
                    datatable.SetWidths(relativeWidths2)

                    impdfsatir = "SIRA NO"
                    cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, FontTable1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell.MinimumHeight = width
                    cell.BorderWidth = 0.3
                    datatable.AddCell(cell)

                    impdfsatir = "SINAV TARİHİ"
                    cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, FontTable1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell.MinimumHeight = width
                    cell.BorderWidth = 0.3
                    datatable.AddCell(cell)

                    impdfsatir = "SINAV SAATİ"
                    cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, FontTable1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell.MinimumHeight = width
                    cell.BorderWidth = 0.3
                    datatable.AddCell(cell)

                    impdfsatir = "DERS ADI"
                    cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, FontTable1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell.MinimumHeight = width
                    cell.BorderWidth = 0.3
                    datatable.AddCell(cell)

                    impdfsatir = "SINAV TÜRÜ"
                    cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, FontTable1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell.MinimumHeight = width
                    cell.BorderWidth = 0.3
                    datatable.AddCell(cell)

                    impdfsatir = "SINAV ADI"
                    cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, FontTable1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell.MinimumHeight = width
                    cell.BorderWidth = 0.3
                    datatable.AddCell(cell)

                    impdfsatir = "SINAV SALONU"
                    cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, FontTable1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell.MinimumHeight = width
                    cell.BorderWidth = 0.3
                    datatable.AddCell(cell)

                    document.Add(datatable) 'tabloyu ekle


                    ' The body is a separate table with the same widths, 3 points below the header
                    ' row. Seven cells are added for each GridDersler row, so each row fills
                    ' exactly one table row.
                    datatable = New iTextSharp.text.pdf.PdfPTable(7) 'aç tablo ve kolon sayısı
                    datatable.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
                    datatable.SpacingBefore = 3
                    datatable.LockedWidth = True
                    datatable.SetWidths(relativeWidths2)
                    For i = 0 To GridDersler.Rows.Count - 1
                        'sıranonu,tarih,saat,ders,sınävtürü,sınavadı,sınavsalonu
                        impdfsatir = GridDersler.Rows(i).Cells(0).Value & "" ' sıra no
                        cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                        cell.MinimumHeight = width
                        cell.BorderWidth = 0.3
                        datatable.AddCell(cell)

                        ' The date cell shows the exam date and, on a second line, the day name
                        ' taken from column 2.
                        impdfsatir = GridDersler.Rows(i).Cells(1).Value & vbNewLine & GridDersler.Rows(i).Cells(2).Value & "" 'sınav tarihi
                        cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                        cell.MinimumHeight = width
                        cell.BorderWidth = 0.3
                        datatable.AddCell(cell)

                        impdfsatir = GridDersler.Rows(i).Cells(3).Value & "" 'sınav saati
                        cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                        cell.MinimumHeight = width
                        cell.BorderWidth = 0.3
                        datatable.AddCell(cell)

                        ' Level and lesson name share one cell, for example "9 - Matematik", which
                        ' is why the table has seven columns for eight grid values.
                        impdfsatir = GridDersler.Rows(i).Cells(4).Value & " - " & GridDersler.Rows(i).Cells(5).Value & "" 'seviye 
                        cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                        cell.MinimumHeight = width
                        cell.BorderWidth = 0.3
                        datatable.AddCell(cell)

                        impdfsatir = GridDersler.Rows(i).Cells(6).Value & "" ' SÎNAVTÜRÜ 
                        cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                        cell.MinimumHeight = width
                        cell.BorderWidth = 0.3
                        datatable.AddCell(cell)

                        impdfsatir = GridDersler.Rows(i).Cells(7).Value & "" ' SINAVADI 
                        cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                        cell.MinimumHeight = width
                        cell.BorderWidth = 0.3
                        datatable.AddCell(cell)

                        impdfsatir = GridDersler.Rows(i).Cells(8).Value & "" ' SINAVsalonu 
                        cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                        cell.MinimumHeight = width
                        cell.BorderWidth = 0.3
                        datatable.AddCell(cell)
                    Next
                    document.Add(datatable) 'tabloyu ekle


                    ' Two empty borderless rows of at least 20 points each leave a gap before the
                    ' notes.
                    datatable = New iTextSharp.text.pdf.PdfPTable(1) 'aç tablo ve kolon sayısı
                    datatable.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
                    datatable.SpacingBefore = 3
                    datatable.LockedWidth = True

                    For i = 0 To 1 ' boşluklar
                        impdfsatir = ""
                        cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                        cell.MinimumHeight = width
                        cell.BorderWidth = 0
                        datatable.AddCell(cell)
                    Next
                    document.Add(datatable) 'tabloyu ekle


                    '------------------------------------------------------------------------------------------------------
                    Dim datatable2 As iTextSharp.text.pdf.PdfPTable
                    Dim kolonsayi2 As Integer = 1
                    datatable2 = New iTextSharp.text.pdf.PdfPTable(kolonsayi2) 'aç tablo ve kolon sayısı
                    datatable2.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
                    datatable2.LockedWidth = True
                    datatable2.SpacingAfter = 5
                    impdfsatir = "AÇIKLAMALAR:"
                    Dim cellded As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, FontTable2)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cellded.BorderWidth = 0 'kn çerçevesi yazı olmadan gözükür
                    datatable2.AddCell(cellded)

                    ' The notes are taken from GridAciklama as it is on screen, including unsaved
                    ' edits, and printed as "number) text".
                    For i = 0 To GridAciklama.Rows.Count - 1
                        impdfsatir = GridAciklama.Rows(i).Cells(0).Value & ") " & GridAciklama.Rows(i).Cells(1).Value & ""
                        Dim cellded2 As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                        cellded2.BorderWidth = 0 'kn çerçevesi yazı olmadan gözükür
                        datatable2.AddCell(cellded2)
                    Next
                    document.Add(datatable2)

                    '------------------------------------------------------------------------------------------------------
                    datatable2 = New iTextSharp.text.pdf.PdfPTable(1) 'aç tablo ve kolon sayısı
                    datatable2.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
                    datatable2.SpacingBefore = 3
                    datatable2.LockedWidth = True

                    impdfsatir = "" ' ilk
                    cell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell.MinimumHeight = width
                    cell.BorderWidth = 0
                    datatable2.AddCell(cell)
                    document.Add(datatable2)
                    'kurum bilgileri ***************************************

                    Dim datatable3 As iTextSharp.text.pdf.PdfPTable = New PdfPTable(3) 'kolonsayısı
                    datatable3.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
                    datatable3.LockedWidth = True
                    datatable3.SpacingAfter = 5
                    impdfsatir = ""
                    Dim cell12 As PdfPCell = New PdfPCell(New Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell12.BorderWidth = 0 'kn çerçevesi yazı olmadan gözükür
                    datatable3.AddCell(cell12)

                    impdfsatir = ""
                    cell12 = New PdfPCell(New Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell12.BorderWidth = 0 'kn çerçevesi yazı olmadan gözükür
                    datatable3.AddCell(cell12)

                    impdfsatir = "...../....../20......" & vbNewLine & vbNewLine & KurumMüdür & vbNewLine & "Müdür"
                    cell12 = New PdfPCell(New Phrase(impdfsatir.ToString, Font1)) 'tablonun girdi yeri, bunun içine tablo eklenemez
                    cell12.BorderWidth = 0 'kn çerçevesi yazı olmadan gözükür
                    cell12.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cell12.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    datatable3.AddCell(cell12)

                    document.Add(datatable3) ' kurum bilgileri ekleme

                    ' Each student starts on a new page. A section longer than one page simply
                    ' runs onto the next one.
                    document.NewPage()

                End If
            Next
        End With

        ' The document is closed before its stream, so the PDF is complete on disk before it is
        ' reopened or shown.
        document.Close()
        raporAkışı.Close()

        'demo ise raporu yine oluştur farklı isimle sonra raporsuz üretilen raporu sil ve raporlu indir

        If DemoBoolean = False Then

            ' This branch reads the finished file back and writes a second file in which img.jpg
            ' from the startup folder is placed under the content of every page. The first file is
            ' then deleted and the second one is opened.
            Dim reader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim img As iTextSharp.text.Image = Nothing
            Dim over As PdfContentByte = Nothing
            Dim pageRect As iTextSharp.text.Rectangle = Nothing
            Dim im_Width As Single = Nothing
            Dim im_Height As Single = Nothing
            Dim NumberPage As Integer = 0
            Dim spath2 As String = System.Windows.Forms.Application.StartupPath & "\img.jpg"
            Dim spath3 As String = System.Windows.Forms.Application.StartupPath & "\MERLİFdemorapor.pdf"
            reader = New PdfReader(sPath)
            pageRect = reader.GetPageSizeWithRotation(1)
            Dim demoAkışı As New FileStream(spath3, FileMode.Create)
            stamper = New PdfStamper(reader, demoAkışı)

            Dim Resim_Var As Boolean

            Resim_Var = System.IO.File.Exists(spath2)

            ' Without the image, a warning is shown and the generated file is deleted, so nothing
            ' is opened.
            If Resim_Var = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                System.IO.File.Delete(sPath)
            Else
                img = iTextSharp.text.Image.GetInstance(spath2)
                ' The image is centred on page 1's size. On A4 (595 × 842), a 400 × 300 image sits
                ' at (97.5, 271). A larger image is first scaled to fit, and its scaled size is
                ' used for centring.
                If img.Width > pageRect.Width OrElse img.Height > pageRect.Height Then
                    img.ScaleToFit(pageRect.Width, pageRect.Height)
                    im_Width = (pageRect.Width - img.ScaledWidth) / 2
                    im_Height = (pageRect.Height - img.ScaledHeight) / 2
                Else
                    im_Width = (pageRect.Width - img.Width) / 2
                    im_Height = (pageRect.Height - img.Height) / 2
                End If

                img.SetAbsolutePosition(im_Width, im_Height)
                NumberPage = reader.NumberOfPages
                For i As Integer = 1 To NumberPage
                    ' Under-content is drawn beneath the existing text, so the image acts as a
                    ' background and does not hide the schedule.
                    over = stamper.GetUnderContent(i)
                    over.AddImage(img)
                Next i
                stamper.Close()
                demoAkışı.Close()
                reader.Close()

                Resim_Var = System.IO.File.Exists(sPath)
                If Resim_Var = True Then System.IO.File.Delete(sPath)
                System.Diagnostics.Process.Start(spath3)
            End If

            '*********************************************************************
        Else
            ' The finished file is passed to Process.Start to open it.
            System.Diagnostics.Process.Start(sPath)
        End If

        Cursor = Cursors.Default

    End Sub
    Private Sub GridAciklama_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridAciklama.CellContentClick
    End Sub

    Private Sub GridAciklama_ColumnStateChanged(ByVal sender As Object, _
    ByVal e As DataGridViewColumnStateChangedEventArgs) Handles GridAciklama.ColumnStateChanged
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        ' With full-row selection the header keeps its normal back colour when its column changes
        ' state, so no header looks selected.
        If grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            ' kolon col select ise, header selection kapalı olsun.
            e.Column.HeaderCell.Style.SelectionBackColor = grid.ColumnHeadersDefaultCellStyle.BackColor
        End If

    End Sub
    Private Sub GridÖgrenci_ColumnStateChanged(ByVal sender As Object, _
    ByVal e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenci.ColumnStateChanged
        Dim grid As DataGridView = DirectCast(sender, DataGridView)
        If grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            ' kolon col select ise, header selection kapalı olsun.
            e.Column.HeaderCell.Style.SelectionBackColor = grid.ColumnHeadersDefaultCellStyle.BackColor
        End If

    End Sub

End Class
