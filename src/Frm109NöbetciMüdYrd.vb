' Fills a grid of exam dates, each with its weekday and the assistant principal on duty, and
' writes the grid back as that table's whole content. On load, TarihYükle reads Tarihler, skips
' repeated dates and looks up each date's duty name through NöbetciMüdYrd. It then sorts the rows
' by a padded date key and renumbers them. Saving runs VeriSil before VeriKaydet, so the table is
' emptied and then refilled from the grid. The methods use the outer conn, rs and rs1 rather than
' their own connection or recordsets.
Imports System.ComponentModel
Imports ADODB

Public Class Frm109NöbetciMüdYrd
    Dim NöbetçiAdı, NöbetTarihi As String
    Private Sub Frm109NöbetciMüdYrd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Me.Icon = AnaFrm.Icon
        TarihYükle()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Builds the grid in five columns: row number, date text, day, duty name, and a yyyymmdd key
    ''' used only for sorting. The grid is cleared first, so calling it again reloads it.
    ''' </summary>
    Sub TarihYükle()

        With GridTarih

            .Rows.Clear()

            Dim sorgu As String = "select * from Tarihler"
            rs = New ADODB.Recordset
            rs.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF


                    'daha önceki tarihlerden var mı diye kontrol ediyor.
                    For say As Integer = 0 To .Rows.Count - 1
                        ' Dates are compared as text, so a date already in the grid is skipped by
                        ' jumping to ileri, which still advances the recordset.
                        If .Rows(say).Cells(1).Value = rs.Fields("tarih").Value & "" Then
                            GoTo ileri
                        End If
                    Next

                    'aksi halde yeni satır ekle
                    Dim loop1 As Integer = .Rows.Count + 1 : Dim row As String() = New String() {loop1.ToString}
                    ' This row number is provisional and is replaced once the rows are sorted.
                    .Rows.Add(row)

                    .Rows(loop1 - 1).Cells(1).Value = rs.Fields("tarih").Value & ""
                    .Rows(loop1 - 1).Cells(2).Value = rs.Fields("gün").Value & ""

                    ' An empty string comes back when the date has no assignment, so the duty cell
                    ' is blank rather than missing.
                    .Rows(loop1 - 1).Cells(3).Value = NöbetciMüdYrd(.Rows(loop1 - 1).Cells(1).Value)

                    If rs.Fields("tarih").Value & "" <> "" Then
                        Dim dtm As DateTime = Convert.ToDateTime(rs.Fields("tarih").Value & "")
                        Dim Yıl As String = dtm.Year.ToString
                        Dim Ay As String = dtm.Month.ToString : Dim Gün As String = dtm.Day.ToString
                        ' Zero-padding turns month 3 and day 7 into 03 and 07, so text order
                        ' matches date order; without it, month 10 would sort before month 9.
                        If Len(Ay) = 1 Then : Ay = "0" & Ay : End If
                        If Len(Gün) = 1 Then : Gün = "0" & Gün : End If
                        .Rows(loop1 - 1).Cells(4).Value = Yıl & Ay & Gün
                    End If
ileri:
                    rs.MoveNext()

                Loop
            End If
            rs.Close()
            rs = Nothing

            'tarihe göre sonradan yerleştir
            .Sort(.Columns(4), ListSortDirection.Ascending)
            ' Numbers the rows again from 1 in their sorted order.
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next

        End With


    End Sub

    ''' <summary>
    ''' Finds the duty name for one exam date, matched as a bound text parameter. If several rows
    ''' match, the last one read wins; if none match, the result is "".
    ''' </summary>
    Public Function NöbetciMüdYrd(xNöbetTarihi As String) As String

        NöbetciMüdYrd = ""

        Dim komut As New ADODB.Command
        komut.ActiveConnection = conn
        komut.CommandText = "select * from MüdürYardımcıları where sınavtarihi=?"
        komut.Parameters.Append(komut.CreateParameter("sınavtarihi", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, xNöbetTarihi & ""))
        rs1 = New ADODB.Recordset
        rs1.Open(komut, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        'nöbetçi müdür yardımcıları okunuyor
        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            Do While Not rs1.EOF
                NöbetciMüdYrd = rs1.Fields("nöbetci").Value & ""
                rs1.MoveNext()
            Loop
        End If
        rs1.Close()
        rs1 = Nothing

    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click

        On Error GoTo HataVar1
        ' Deleting comes first, so saving replaces the stored assignments instead of adding
        ' duplicates of them.
        VeriSil()
        VeriKaydet()
        Exit Sub
HataVar1:
        RealHata(Err.Number, Err.Description)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Inserts one record per grid row, in the grid's sorted order, with the date, the day and the
    ''' duty name (which may be empty). A message box then reports that the save is done.
    ''' </summary>
    Sub VeriKaydet()

        With GridTarih

            Dim sorgu As String = "select * from MüdürYardımcıları"
            rs = New ADODB.Recordset
            rs.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            For i As Integer = 0 To .Rows.Count - 1
                rs.AddNew()

                rs.Fields("sınavtarihi").Value = .Rows(i).Cells(1).Value & ""
                rs.Fields("sınavgünü").Value = .Rows(i).Cells(2).Value & ""
                rs.Fields("nöbetci").Value = .Rows(i).Cells(3).Value & ""

                rs.Update()
            Next
            rs.Close()
            rs = Nothing
        End With
        Dim dlgSonuc As DialogResult
        Dim Mesaj As AutoMessage = New AutoMessage("BİLGİ", "Kayıt tamamlandı.", 0, 2)
        dlgSonuc = Mesaj.ShowDialog()
    End Sub
    ''' <summary>
    ''' Empties MüdürYardımcıları and then runs the table check, before VeriKaydet refills it.
    ''' </summary>
    Sub VeriSil()

        TabloSil("MüdürYardımcıları")
        TablolarınKontrolü()

    End Sub
    Private Sub GridTarih_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridTarih.CellContentClick

    End Sub

    ''' <summary>
    ''' In full-row selection, gives a selected column header the same colour as the normal header
    ''' background, so the header does not look highlighted.
    ''' </summary>
    Private Sub GridTarih_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridTarih.ColumnStateChanged
        Dim dgw As DataGridView = DirectCast(sender, DataGridView)

        If dgw.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgw.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
End Class
