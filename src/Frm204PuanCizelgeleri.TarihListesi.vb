' Loads exam dates from the Tarihler table into GridTarih, where each row has a tick box, and
' sorts them by date and time. Choosing a date row fills GridDers with the distinct course and
' exam combinations for that date's code. Choosing a course row passes its details on to
' DersÖgrenciAl. The methods pass data through shared variables: the recordsets rs and rs1, the
' row indexes RowindTRH and RowindDRS, and the Sınav values. BtnYazdir is enabled only while at
' least one date row is ticked.
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Runtime.InteropServices.ComTypes
Imports System.IO.Path

Partial Public Class Frm204PuanCizelgeleri
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order matters. CboxTarihGöster does nothing on an empty grid, and SeçimKontrol counts
    ''' the ticked rows, so TarihYükle must fill GridTarih first.
    ''' </summary>
    Private Sub Frm204PuanCizelgeleri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Icon = AnaFrm.Icon
        TarihYükle()
        CboxTarihGöster()
        SeçimKontrol()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Places CBoxTarihSec over column 1's header cell so it works as a tick-all box. It adds the
    ''' grid's Location to the rectangle, which assumes the box sits in the same container as the
    ''' grid. It moves the box 2 pixels down and makes it 4 pixels shorter so it fits inside the
    ''' header.
    ''' </summary>
    Public Sub CboxTarihGöster()
        With GridTarih
            If .Rows.Count <= 0 Then Exit Sub
            Dim rect As Drawing.Point = New Drawing.Point
            Dim Ölcü As Drawing.Size = New Drawing.Size
            rect = .GetColumnDisplayRectangle(1, False).Location
            rect.X = rect.X + .Location.X
            rect.Y = rect.Y + .Location.Y + 2
            Ölcü.Height = .Columns(1).HeaderCell.Size.Height - 4
            Ölcü.Width = .Columns(1).HeaderCell.Size.Width
            CBoxTarihSec.Location = rect
            CBoxTarihSec.Size = Ölcü
            CBoxTarihSec.Visible = True
        End With
    End Sub
    ''' <summary>
    ''' Adds one row per Tarihler record. Column 0 holds the row number, column 1 the tick, columns
    ''' 2 to 5 the code, date, day and time, column 6 the exam count and column 7 the sort key.
    ''' </summary>
    Public Sub TarihYükle()
        BtnYazdir.Enabled = False
        With GridTarih
            rs = New ADODB.Recordset
            Dim ssql As String = "select * from Tarihler"
            rs.Open(ssql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    Dim i As Integer
                    ' i is the 1-based number of the new row. The row starts with that number in
                    ' column 0 and is then filled through index i - 1.
                    i = .Rows.Count + 1
                    Dim satir = New String() {i.ToString}
                    .Rows.Add(satir)
                    .Rows(i - 1).Cells(1).Value = True
                    .Rows(i - 1).Cells(2).Value = rs.Fields("kod").Value & ""
                    .Rows(i - 1).Cells(3).Value = rs.Fields("tarih").Value & ""
                    .Rows(i - 1).Cells(4).Value = rs.Fields("gün").Value & ""
                    .Rows(i - 1).Cells(5).Value = rs.Fields("saat").Value & ""
                    ' Runs one COUNT query for each date row.
                    .Rows(i - 1).Cells(6).Value = TarihSınavSay(rs.Fields("kod").Value & "")
                    ' The tarih text is converted to Date using the current culture; empty or
                    ' unparseable text raises an exception here.
                    Dim xTarih As Date = rs.Fields("tarih").Value & ""
                    Dim xYil, xAy, xGün, xSaa, xDak As String
                    xYil = xTarih.Year.ToString
                    xAy = xTarih.Month.ToString
                    xGün = xTarih.Day.ToString
                    If Len(xAy) = 1 Then xAy = "0" + xAy
                    If Len(xGün) = 1 Then xGün = "0" + xGün
                    xSaa = Mid(rs.Fields("saat").Value & "", 1, 2)
                    xDak = Mid(rs.Fields("saat").Value & "", 4, 2)
                    ' Builds a sort key of the form yyyyMMdd-HHmm. Month 3 and day 5 become "03"
                    ' and "05", and saat "09:30" gives "09" and "30", so sorting the text matches
                    ' time order. This assumes saat has two hour digits, one separator, then two
                    ' minute digits.
                    .Rows(i - 1).Cells(7).Value = xYil + xAy + xGün + "-" + xSaa + xDak
                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing
            ' Sorting by the column 7 key puts rows in time order. Column 0 is then renumbered,
            ' because the first numbers followed the order the rows were read.
            .Sort(.Columns(7), System.ComponentModel.ListSortDirection.Ascending)
            Dim y As Integer = .Rows.Count - 1
            For i As Integer = 0 To y
                .Rows(i).Cells(0).Value = i + 1
            Next
            ' Checked raises CheckedChanged only when its value actually changes. When it does,
            ' the handler ticks every row again and calls SeçimKontrol.
            CBoxTarihSec.Checked = True
            If .Rows.Count > 0 Then
                ' Makes the first row current and loads its courses through TarihSeçimi.
                RowindTRH = 0
                .CurrentCell = .Rows(RowindTRH).Cells(2)
                .Rows(RowindTRH).Selected = True
                TarihSeçimi()
                BtnYazdir.Enabled = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Counts the sınavprogramı rows for one exam code with a parameterised query. Val returns 0 if
    ''' the field is not numeric. This method replaces the shared rs1.
    ''' </summary>
    Public Function TarihSınavSay(ByVal xSinavKodu As String) As Integer
        TarihSınavSay = 0
        Dim sspx As String = "SELECT COUNT(*) FROM sınavprogramı where sınavkodu=?"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = sspx
        cmd.Parameters.Append(cmd.CreateParameter("sınavkodu", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, xSinavKodu & ""))
        rs1 = New ADODB.Recordset
        rs1.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        TarihSınavSay = Val(rs1.Fields(0).Value)
        rs1.Close() : rs1 = Nothing
    End Function

    ''' <summary>
    ''' Sets column 1 of every row to the box's state, then refreshes the print button.
    ''' </summary>
    Private Sub CBoxTarihSec_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxTarihSec.CheckedChanged
        With GridTarih
            If CBoxTarihSec.Checked Then
                Dim y As Integer = .Rows.Count - 1
                For i As Integer = 0 To y
                    .Rows(i).Cells(1).Value = True
                Next
            Else
                Dim y As Integer = .Rows.Count - 1
                For i As Integer = 0 To y
                    .Rows(i).Cells(1).Value = False
                Next
            End If
        End With
        SeçimKontrol()
    End Sub
    Public Sub SeçimKontrol()
        Dim Secili As Integer = 0
        With GridTarih
            BtnYazdir.Enabled = False
            Dim y As Integer = .Rows.Count - 1
            For i As Integer = 0 To y
                If .Rows(i).Cells(1).Value = True Then Secili += 1
            Next
            If Secili > 0 Then BtnYazdir.Enabled = True
        End With
    End Sub
    Private Sub GridTarih_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridTarih.CellContentClick
    End Sub
    Private Sub GridTarih_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTarih.CellClick
        With GridTarih
            ' Header clicks have RowIndex -1 and are ignored.
            If e.RowIndex < 0 Then Exit Sub
            RowindTRH = e.RowIndex
            If e.ColumnIndex = 1 Then
                ' Flips the stored value. Convert.ToBoolean treats an empty cell as False, so the
                ' first click on it gives True.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then
                End If
            End If
        End With
        SeçimKontrol()
        ' A click in any column, not only the tick column, makes that row the selected date and
        ' reloads GridDers.
        TarihSeçimi()
    End Sub
    ''' <summary>
    ''' Copies the date row at RowindTRH into the shared exam variables. DersYükle then reads
    ''' SınavKodu.
    ''' </summary>
    Public Sub TarihSeçimi()
        With GridTarih
            SınavKodu = .Rows(RowindTRH).Cells(2).Value
            SınavTarihi = .Rows(RowindTRH).Cells(3).Value
            SınavGünü = .Rows(RowindTRH).Cells(4).Value
            SınavSaati = .Rows(RowindTRH).Cells(5).Value
        End With
        DersYükle()
    End Sub


    ''' <summary>
    ''' Rebuilds GridDers with one row per distinct combination of ders, seviye, sınavtürü and
    ''' sınavadı among the Ögrenciler records for SınavKodu.
    ''' </summary>
    Public Sub DersYükle()
        Me.Cursor = Cursors.WaitCursor
        Dim i, Sec As Integer
        Sec = 0
        With GridDers
            .Rows.Clear()
            rs = New ADODB.Recordset
            Dim ssql As String = "select * from Ögrenciler where sınavkodu=?"
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = conn
            cmd.CommandText = ssql
            cmd.Parameters.Append(cmd.CreateParameter("sınavkodu", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, SınavKodu & ""))
            rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    ' Compares the record with each row already added; a match jumps to L1 and
                    ' skips it. For example, thirty students with the same ders, seviye, type and
                    ' exam name give a single row.
                    For c As Integer = 0 To .Rows.Count - 1
                        If .Rows(c).Cells(1).Value = rs.Fields("ders").Value & "" And .Rows(c).Cells(2).Value = rs.Fields("seviye").Value & "" And .Rows(c).Cells(3).Value = rs.Fields("sınavtürü").Value & "" And .Rows(c).Cells(4).Value = rs.Fields("sınavadı").Value & "" Then GoTo L1
                    Next
                    i = .Rows.Count + 1
                    Dim satir = New String() {i.ToString}
                    .Rows.Add(satir)
                    .Rows(i - 1).Cells(1).Value = rs.Fields("ders").Value & ""
                    .Rows(i - 1).Cells(2).Value = rs.Fields("seviye").Value & ""
                    .Rows(i - 1).Cells(3).Value = rs.Fields("sınavtürü").Value & ""
                    .Rows(i - 1).Cells(4).Value = rs.Fields("sınavadı").Value & ""
L1:                 rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing
            ' If no rows are found, RowindDRS and the SınavDers variables keep their earlier
            ' values.
            If .Rows.Count > 0 Then
                RowindDRS = 0
                .CurrentCell = .Rows(RowindDRS).Cells(1)
                .Rows(RowindDRS).Selected = True
                DersSecimi()
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub GridDers_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridDers.CellContentClick
    End Sub

    Private Sub GridDers_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridDers.CellClick
        ' A header click gives -1, which DersSecimi rejects.
        RowindDRS = e.RowIndex
        DersSecimi()
    End Sub
    ''' <summary>
    ''' Copies the course row at RowindDRS into shared variables. Only the first three are passed to
    ''' DersÖgrenciAl.
    ''' </summary>
    Public Sub DersSecimi()
        With GridDers
            If RowindDRS < 0 Then Exit Sub
            SınavDersAdı = .Rows(RowindDRS).Cells(1).Value
            SınavDersSeviye = .Rows(RowindDRS).Cells(2).Value
            SınavDersTürü = .Rows(RowindDRS).Cells(3).Value
            SınavDersSınavAdı = .Rows(RowindDRS).Cells(4).Value
        End With
        DersÖgrenciAl(SınavDersAdı, SınavDersSeviye, SınavDersTürü)
    End Sub

End Class
