Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' Excel helpers shared by the forms: the check both import buttons make first, the clean-up of
''' names read from Excel, and the export of a grid to a workbook.
''' </summary>
Module DisaAktarma

    ''' <summary>
    ''' True lets an Excel import go on. Workbooks are read by the Excel stand-in in the program's own
    ''' folder, so there is no installed Excel whose version could be checked.
    ''' </summary>
    Function ExcelVersiyonKontrol() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Cleans a course or class name read from Excel before it is saved. Line breaks, tabs, other
    ''' control characters and no-break spaces become spaces, runs of spaces become one, and the
    ''' ends are trimmed, so one name typed in different cells gives one value. Apostrophes are
    ''' kept: the SQL that uses these names doubles them.
    ''' </summary>
    Function GecersizKarakterleriDuzelt(s As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In s & ""
            If Char.IsControl(ch) OrElse ch = ChrW(160) Then ch = " "c
            If ch <> " "c OrElse (sb.Length > 0 AndAlso sb(sb.Length - 1) <> " "c) Then sb.Append(ch)
        Next
        Return sb.ToString.Trim
    End Function

    ''' <summary>
    ''' Writes the title (lines joined with CR LF) and the grid to DisaAktarma.xls in the program's
    ''' folder, as Frm305 ExcelAktar1 does: the title merged over rows 1–4, the visible column headers on row
    ''' 5 and the cell values below. An existing file is replaced only after the user confirms.
    ''' </summary>
    Sub Excel_Disa_Aktar(grid As DataGridView, title As String)
        Dim xdosyaadı As String = IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "DisaAktarma.xls")

        If IO.File.Exists(xdosyaadı) Then
            If MsgBox("Aynı isimde bir dosya var. DEĞİŞTİRİLSİN Mİ?", vbQuestion + vbYesNo, "SİLME ONAYI") = vbYes Then
                IO.File.Delete(xdosyaadı)
            Else
                MsgBox("İşlem iptal edildi.", vbCritical, "UYARI")
                Exit Sub
            End If
        End If

        Dim xlApp As New Excel.Application
        Dim xlKitap As Excel.Workbook = xlApp.Workbooks.Add
        Dim xlSayfa As Excel.Worksheet = CType(xlKitap.Worksheets.Item(1), Excel.Worksheet)
        xlSayfa.Cells.Font.Size = 8
        With xlSayfa.PageSetup
            .Orientation = Excel.XlPageOrientation.xlLandscape
            .PaperSize = Excel.XlPaperSize.xlPaperA4
        End With

        ' Excel breaks lines at LF, so the CRs are dropped from the title and from cell texts.
        Dim xColSayısı As Integer = Math.Max(grid.ColumnCount, 1)
        With xlSayfa.Range(xlSayfa.Cells(1, 1), xlSayfa.Cells(4, xColSayısı))
            .Merge()
            .Value = Replace(title, vbCr, "")
            .WrapText = True
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Font.Bold = True
            .Font.Size = 10
        End With

        For x As Integer = 0 To grid.Columns.Count - 1
            If grid.ColumnHeadersVisible Then xlSayfa.Cells(5, x + 1) = grid.Columns(x).HeaderText
        Next
        For i As Integer = 0 To grid.Rows.Count - 1
            For ii As Integer = 0 To grid.Columns.Count - 1
                Dim v As Object = grid.Rows(i).Cells(ii).Value
                If TypeOf v Is String Then v = Replace(v, vbCr, "")
                xlSayfa.Cells(i + 6, ii + 1) = v
            Next
        Next
        If grid.Rows.Count > 0 Then xlSayfa.Range(xlSayfa.Cells(6, 1), xlSayfa.Cells(grid.Rows.Count + 5, xColSayısı)).WrapText = True

        xlKitap.SaveAs(xdosyaadı)
        xlKitap.Application.Visible = True
    End Sub

End Module
