' Stand-in for the Excel object model (Microsoft.Office.Interop.Excel), written over NPOI. It has only the
' members this program calls. Workbooks are read from and written to real .xls (HSSF) and .xlsx (XSSF)
' files. There is no Excel window: making Excel visible leaves the saved file as the result.
Imports System.Collections
Imports System.Collections.Generic
Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports NPOI.HSSF.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlFileFormat
        xlExcel8 = 56
    End Enum

    Public Enum XlWindowState
        xlMaximized = -4137
    End Enum

    Public Enum XlPrintLocation
        xlPrintNoComments = -4142
    End Enum

    Public Enum XlPageOrientation
        xlLandscape = 2
    End Enum

    Public Enum XlPaperSize
        xlPaperA4 = 9
    End Enum

    Public Enum XlPrintErrors
        xlPrintErrorsDisplayed = 0
    End Enum

    Public Enum Constants
        xlCenter = -4108
        xlLeft = -4131
    End Enum

    Public Class Application
        Friend Etkin As Workbook
        Public ReadOnly Property Workbooks As Workbooks
        Public ReadOnly Property ActiveWindow As Window
        ' There is no window, so these two are only kept.
        Public Property Visible As Boolean
        Public Property WindowState As XlWindowState

        Public Sub New()
            Workbooks = New Workbooks(Me)
            ActiveWindow = New Window(Me)
        End Sub

        ''' <summary>
        ''' There is no Excel process, so Quit does nothing, and a workbook that was changed but not
        ''' saved is never written and no save prompt appears.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Window
        Private ReadOnly App As Application

        Friend Sub New(a As Application)
            App = a
        End Sub

        ' The zoom of the active workbook's active sheet, which is kept in the file.
        Public WriteOnly Property Zoom As Object
            Set(value As Object)
                If App.Etkin Is Nothing Then Exit Property
                Dim k As IWorkbook = App.Etkin.Kitap
                k.GetSheetAt(k.ActiveSheetIndex).SetZoom(CInt(value))
                App.Etkin.Degisti = True
            End Set
        End Property
    End Class

    Public Class Workbooks
        Private ReadOnly App As Application

        Friend Sub New(a As Application)
            App = a
        End Sub

        ' .xls and .xlsx are told apart by their content.
        Public Function Open(Filename As String) As Workbook
            Dim k As IWorkbook
            Using f As New FileStream(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                k = WorkbookFactory.Create(f)
            End Using
            App.Etkin = New Workbook(App, k, Filename)
            Return App.Etkin
        End Function

        ' A new workbook has one sheet and is an .xls (HSSF) workbook.
        Public Function Add() As Workbook
            ' A new workbook always has the single sheet Sayfa1, whatever number and names of new
            ' sheets Excel's settings would give.
            Dim k As New HSSFWorkbook
            k.CreateSheet("Sayfa1")
            App.Etkin = New Workbook(App, k, Nothing)
            Return App.Etkin
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Kitap As IWorkbook
        Friend Yol As String
        Friend Degisti As Boolean
        Friend ReadOnly Stiller As New Dictionary(Of String, ICellStyle)
        Public ReadOnly Property Application As Application
        Public ReadOnly Property Worksheets As Sheets

        Friend Sub New(a As Application, k As IWorkbook, dosya As String)
            Application = a
            Kitap = k
            Yol = dosya
            Worksheets = New Sheets(Me)
        End Sub

        ' As in Excel, SaveChanges saves the workbook to its file only if it was changed.
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
            ' Filename and RouteWorkbook are ignored, so a workbook made with Add and never saved
            ' is not written even when SaveChanges is True. With SaveChanges omitted nothing is
            ' saved, where Excel would ask.
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) AndAlso Degisti AndAlso Yol IsNot Nothing Then Yaz(Yol)
        End Sub

        ' The file name's extension gives the format: .xls is HSSF, any other XSSF. A workbook is not
        ' converted from one to the other, so xlExcel8 needs an .xls name.
        Public Sub SaveAs(Filename As Object, Optional FileFormat As Object = Nothing)
            ' FileFormat is ignored, and an existing file is overwritten without the prompt Excel
            ' can show.
            Dim dosya As String = CStr(Filename)
            Dim xls As Boolean = LCase(Path.GetExtension(dosya)) = ".xls"
            If xls <> (TypeOf Kitap Is HSSFWorkbook) Then Throw New NotSupportedException("Bu çalışma kitabı " & Path.GetExtension(dosya) & " olarak kaydedilemez.")
            Yaz(dosya)
            Yol = dosya
        End Sub

        Private Sub Yaz(dosya As String)
            Using f As New FileStream(dosya, FileMode.Create, FileAccess.Write)
                Kitap.Write(f)
            End Using
            Degisti = False
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable
        Private ReadOnly Liste As New List(Of Worksheet)

        Friend Sub New(wb As Workbook)
            For i As Integer = 0 To wb.Kitap.NumberOfSheets - 1
                Liste.Add(New Worksheet(wb, wb.Kitap.GetSheetAt(i)))
            Next
        End Sub

        ' Index is a sheet name or a number from 1.
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    For Each s As Worksheet In Liste
                        If String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return s
                    Next
                ElseIf IsNumeric(Index) AndAlso CInt(Index) >= 1 AndAlso CInt(Index) <= Liste.Count Then
                    Return Liste(CInt(Index) - 1)
                End If
                Throw New IndexOutOfRangeException("Geçersiz dizin.")
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Liste.GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly Kitap As Workbook
        Friend ReadOnly Sayfa As ISheet

        Friend Sub New(wb As Workbook, s As ISheet)
            Kitap = wb
            Sayfa = s
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return Sayfa.SheetName
            End Get
        End Property

        ' All cells of the sheet.
        Public ReadOnly Property Cells As Range
            Get
                Dim v = Kitap.Kitap.SpreadsheetVersion
                Return New Range(Me, 1, 1, v.MaxRows, v.MaxColumns)
            End Get
        End Property

        ' Cell1 is an address such as "A1" or a Range; with Cell2, the range that spans both.
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim a As Range = Kose(Cell1)
                Dim b As Range = If(Cell2 Is Nothing, a, Kose(Cell2))
                Return New Range(Me, Math.Min(a.R1, b.R1), Math.Min(a.C1, b.C1), Math.Max(a.R2, b.R2), Math.Max(a.C2, b.C2))
            End Get
        End Property

        Private Function Kose(c As Object) As Range
            If TypeOf c Is Range Then Return CType(c, Range)
            Dim a = CellRangeAddress.ValueOf(CStr(c))
            Return New Range(Me, a.FirstRow + 1, a.FirstColumn + 1, a.LastRow + 1, a.LastColumn + 1)
        End Function

        ' As in Excel, it runs from the first used row and column to the last, so Rows.Count is the last
        ' used row number only when row 1 is used.
        Public ReadOnly Property UsedRange As Range
            Get
                Dim ilkSatır As Integer = 0
                Dim sonSatır As Integer = 1
                Dim ilkSütun As Integer = Integer.MaxValue
                Dim sonSütun As Integer = 1
                For i As Integer = 0 To Sayfa.LastRowNum
                    Dim satır = Sayfa.GetRow(i)
                    If satır IsNot Nothing AndAlso satır.LastCellNum > 0 Then
                        If ilkSatır = 0 Then ilkSatır = i + 1
                        sonSatır = i + 1
                        ilkSütun = Math.Min(ilkSütun, satır.FirstCellNum + 1)
                        sonSütun = Math.Max(sonSütun, CInt(satır.LastCellNum))
                    End If
                Next
                If ilkSatır = 0 Then Return New Range(Me, 1, 1, 1, 1)
                Return New Range(Me, ilkSatır, ilkSütun, sonSatır, sonSütun)
            End Get
        End Property

        Public ReadOnly Property PageSetup As PageSetup
            Get
                Return New PageSetup(Me)
            End Get
        End Property

        ' The cell at row r and column c, both from 1; Nothing if it does not exist and olustur is False.
        Friend Function Hucre(r As Integer, c As Integer, olustur As Boolean) As ICell
            Dim satır = Sayfa.GetRow(r - 1)
            If satır Is Nothing Then
                If Not olustur Then Return Nothing
                satır = Sayfa.CreateRow(r - 1)
            End If
            Dim h = satır.GetCell(c - 1)
            If olustur Then
                If h Is Nothing Then h = satır.CreateCell(c - 1)
                Kitap.Degisti = True
            End If
            Return h
        End Function
    End Class

    Public Class Range
        Friend ReadOnly S As Worksheet
        Friend ReadOnly R1, C1, R2, C2 As Integer
        ' What Count counts: 0 cells, 1 rows, 2 columns.
        Private ReadOnly Tur As Integer

        Friend Sub New(sayfa As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, Optional tur As Integer = 0)
            S = sayfa
            Me.R1 = r1
            Me.C1 = c1
            Me.R2 = r2
            Me.C2 = c2
            Me.Tur = tur
        End Sub

        ' Cells(r, c): the cell r rows and c columns from this range's first cell, counted from 1.
        ' Setting it sets that cell's value.
        Default Public Property Item(RowIndex As Object, ColumnIndex As Object) As Object
            Get
                Dim r As Integer = R1 + CInt(RowIndex) - 1
                Dim c As Integer = C1 + CInt(ColumnIndex) - 1
                Return New Range(S, r, c, r, c)
            End Get
            Set(value As Object)
                CType(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        ' Both read the first cell: a number is a Double, text a String, an empty cell Nothing. Value
        ' gives a Date for a cell formatted as a date. Setting writes the first cell, which is what the
        ' callers need (single cells, and merged ranges, whose value Excel keeps in the first cell).
        Public Property Value As Object
            Get
                ' Excel returns a two-dimensional array for a range of more than one cell; here
                ' only the first cell's value comes back.
                Return Oku(True)
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value) = "") Then
                    Dim b = S.Hucre(R1, C1, False)
                    If b IsNot Nothing Then b.SetBlank() : S.Kitap.Degisti = True
                    Exit Property
                End If
                Dim h = S.Hucre(R1, C1, True)
                Select Case Type.GetTypeCode(value.GetType())
                    Case TypeCode.Boolean
                        h.SetCellValue(CBool(value))
                    Case TypeCode.SByte To TypeCode.Decimal
                        h.SetCellValue(CDbl(value))
                    ' A DateTime is stored as its text here, where Excel stores a date as a serial
                    ' number. Strings stay text too, so one that starts with "=" or looks like a
                    ' number does not become a formula or number as it would in Excel.
                    Case TypeCode.String, TypeCode.Char, TypeCode.DateTime
                        h.SetCellValue(CStr(value))
                    Case Else
                        h.SetCellValue(value.ToString())
                End Select
            End Set
        End Property

        Public ReadOnly Property Value2 As Object
            Get
                Return Oku(False)
            End Get
        End Property

        Private Function Oku(tarih As Boolean) As Object
            Dim h = S.Hucre(R1, C1, False)
            If h Is Nothing Then Return Nothing
            Dim tür As CellType = h.CellType
            If tür = CellType.Formula Then tür = h.CachedFormulaResultType
            Select Case tür
                Case CellType.Numeric
                    If tarih AndAlso DateUtil.IsCellDateFormatted(h) Then Return h.DateCellValue
                    Return h.NumericCellValue
                Case CellType.String
                    Return h.StringCellValue
                Case CellType.Boolean
                    Return h.BooleanCellValue
                Case Else
                    ' A blank cell, or a formula whose cached result is an error, gives Nothing,
                    ' where Excel returns an error code for the error.
                    Return Nothing
            End Select
        End Function

        ' The number of this range's first row.
        Public ReadOnly Property Row As Integer
            Get
                Return R1
            End Get
        End Property

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(S, R1, C1, R2, C2, 1)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(S, R1, C1, R2, C2, 2)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Select Case Tur
                    Case 1
                        Return R2 - R1 + 1
                    Case 2
                        Return C2 - C1 + 1
                    Case Else
                        Return (R2 - R1 + 1) * (C2 - C1 + 1)
                End Select
            End Get
        End Property

        Public Sub Merge()
            If R1 = R2 AndAlso C1 = C2 Then Exit Sub
            ' The other cells of the range keep their values after merging, while Excel keeps only
            ' the top-left value.
            S.Sayfa.AddMergedRegion(New CellRangeAddress(R1 - 1, R2 - 1, C1 - 1, C2 - 1))
            S.Kitap.Degisti = True
        End Sub

        ' There is no window, so selecting changes nothing.
        Public Sub [Select]()
        End Sub

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public WriteOnly Property WrapText As Object
            Set(value As Object)
                Bicimle(Sub(b) b.Sar = CBool(value))
            End Set
        End Property

        Public WriteOnly Property HorizontalAlignment As Object
            Set(value As Object)
                Dim y As NPOI.SS.UserModel.HorizontalAlignment = NPOI.SS.UserModel.HorizontalAlignment.General
                ' Only xlCenter and xlLeft are mapped; any other value, such as Excel's xlRight,
                ' sets the general alignment instead.
                If CInt(value) = Constants.xlCenter Then y = NPOI.SS.UserModel.HorizontalAlignment.Center
                If CInt(value) = Constants.xlLeft Then y = NPOI.SS.UserModel.HorizontalAlignment.Left
                Bicimle(Sub(b) b.Yatay = y)
            End Set
        End Property

        Public WriteOnly Property VerticalAlignment As Object
            Set(value As Object)
                ' Only xlCenter is mapped; any other value, xlTop among them, aligns the cells to
                ' the bottom.
                Dim d As NPOI.SS.UserModel.VerticalAlignment = NPOI.SS.UserModel.VerticalAlignment.Bottom
                If CInt(value) = Constants.xlCenter Then d = NPOI.SS.UserModel.VerticalAlignment.Center
                Bicimle(Sub(b) b.Dikey = d)
            End Set
        End Property

        ' Changes the look of every cell of the range. For the whole sheet (Cells) only the font is
        ' changed, as the workbook's default font.
        Friend Sub Bicimle(islem As Action(Of Bicim))
            Dim wb As IWorkbook = S.Kitap.Kitap
            Dim v = wb.SpreadsheetVersion
            S.Kitap.Degisti = True
            If R1 = 1 AndAlso C1 = 1 AndAlso R2 = v.MaxRows AndAlso C2 = v.MaxColumns Then
                Dim f0 As IFont = wb.GetFontAt(0)
                Dim b0 As New Bicim With {.Kalın = f0.IsBold, .Boyut = f0.FontHeightInPoints}
                islem(b0)
                f0.IsBold = b0.Kalın
                f0.FontHeightInPoints = b0.Boyut
                Exit Sub
            End If
            For r As Integer = R1 To R2
                For c As Integer = C1 To C2
                    Dim h = S.Hucre(r, c, True)
                    Dim st As ICellStyle = h.CellStyle
                    Dim f As IFont = wb.GetFontAt(st.FontIndex)
                    Dim b As New Bicim With {.Kalın = f.IsBold, .Boyut = f.FontHeightInPoints, .Sar = st.WrapText, .Yatay = st.Alignment, .Dikey = st.VerticalAlignment}
                    islem(b)
                    Dim anahtar As String = st.Index & "|" & b.Kalın & "|" & b.Boyut & "|" & b.Sar & "|" & b.Yatay & "|" & b.Dikey
                    Dim yeni As ICellStyle = Nothing
                    If Not S.Kitap.Stiller.TryGetValue(anahtar, yeni) Then
                        yeni = wb.CreateCellStyle()
                        yeni.CloneStyleFrom(st)
                        Dim yf As IFont = wb.CreateFont()
                        yf.FontName = f.FontName
                        yf.IsBold = b.Kalın
                        yf.FontHeightInPoints = b.Boyut
                        yeni.SetFont(yf)
                        yeni.WrapText = b.Sar
                        yeni.Alignment = b.Yatay
                        yeni.VerticalAlignment = b.Dikey
                        S.Kitap.Stiller(anahtar) = yeni
                    End If
                    h.CellStyle = yeni
                    If b.Sar Then SatırYüksekliği(h, b.Boyut)
                Next
            Next
        End Sub
        ' Excel fits the height of a row to the wrapped lines of its cells, except merged ones. Here the
        ' lines are counted at the line breaks and estimated from the column width.
        Private Sub SatırYüksekliği(h As ICell, boyut As Double)
            If h.CellType <> CellType.String Then Exit Sub
            For Each m As CellRangeAddress In S.Sayfa.MergedRegions
                If m.IsInRange(h.RowIndex, h.ColumnIndex) Then Exit Sub
            Next
            Dim sığan As Integer = Math.Max(1, CInt(Int(S.Sayfa.GetColumnWidth(h.ColumnIndex) / 256 * 8 / boyut)))
            Dim satırlar As Integer = 0
            For Each parça As String In h.StringCellValue.Split(ChrW(10))
                satırlar += Math.Max(1, CInt(Math.Ceiling(parça.Length / sığan)))
            Next
            Dim gerek As Single = CSng(satırlar * boyut * 1.4)
            ' The height only grows here, while Excel's fitting can also make a row lower.
            If h.Row.HeightInPoints < gerek Then h.Row.HeightInPoints = gerek
        End Sub
    End Class

    Friend Class Bicim
        Public Kalın As Boolean
        Public Boyut As Double
        Public Sar As Boolean
        Public Yatay As NPOI.SS.UserModel.HorizontalAlignment
        Public Dikey As NPOI.SS.UserModel.VerticalAlignment
    End Class

    Public Class Font
        Private ReadOnly R As Range

        Friend Sub New(alan As Range)
            R = alan
        End Sub

        Public WriteOnly Property Bold As Object
            Set(value As Object)
                R.Bicimle(Sub(b) b.Kalın = CBool(value))
            End Set
        End Property

        Public WriteOnly Property Size As Object
            Set(value As Object)
                R.Bicimle(Sub(b) b.Boyut = CDbl(value))
            End Set
        End Property
    End Class

    ' Margins are in points, as in Excel.
    Public Class PageSetup
        Private ReadOnly S As Worksheet

        Friend Sub New(sayfa As Worksheet)
            S = sayfa
        End Sub

        Private Function Sayfa() As ISheet
            S.Kitap.Degisti = True
            Return S.Sayfa
        End Function

        Public WriteOnly Property LeftHeader As String
            Set(value As String)
                Sayfa().Header.Left = value
            End Set
        End Property

        Public WriteOnly Property CenterHeader As String
            Set(value As String)
                Sayfa().Header.Center = value
            End Set
        End Property

        Public WriteOnly Property RightHeader As String
            Set(value As String)
                Sayfa().Header.Right = value
            End Set
        End Property

        Public WriteOnly Property LeftFooter As String
            Set(value As String)
                Sayfa().Footer.Left = value
            End Set
        End Property

        Public WriteOnly Property CenterFooter As String
            Set(value As String)
                Sayfa().Footer.Center = value
            End Set
        End Property

        Public WriteOnly Property RightFooter As String
            Set(value As String)
                Sayfa().Footer.Right = value
            End Set
        End Property

        Public WriteOnly Property LeftMargin As Double
            Set(value As Double)
                Sayfa().SetMargin(MarginType.LeftMargin, value / 72)
            End Set
        End Property

        Public WriteOnly Property RightMargin As Double
            Set(value As Double)
                Sayfa().SetMargin(MarginType.RightMargin, value / 72)
            End Set
        End Property

        Public WriteOnly Property TopMargin As Double
            Set(value As Double)
                Sayfa().SetMargin(MarginType.TopMargin, value / 72)
            End Set
        End Property

        Public WriteOnly Property BottomMargin As Double
            Set(value As Double)
                Sayfa().SetMargin(MarginType.BottomMargin, value / 72)
            End Set
        End Property

        Public WriteOnly Property HeaderMargin As Double
            Set(value As Double)
                Sayfa().PrintSetup.HeaderMargin = value / 72
            End Set
        End Property

        Public WriteOnly Property FooterMargin As Double
            Set(value As Double)
                Sayfa().PrintSetup.FooterMargin = value / 72
            End Set
        End Property

        Public WriteOnly Property PrintComments As XlPrintLocation
            Set(value As XlPrintLocation)
                ' Any value other than xlPrintNoComments only turns note printing on; whether
                ' comments print at the sheet end or as displayed is not set, unlike in Excel.
                Sayfa().PrintSetup.Notes = (value <> XlPrintLocation.xlPrintNoComments)
            End Set
        End Property

        Public WriteOnly Property Orientation As XlPageOrientation
            Set(value As XlPageOrientation)
                Sayfa().PrintSetup.Landscape = (value = XlPageOrientation.xlLandscape)
            End Set
        End Property

        Public WriteOnly Property PaperSize As XlPaperSize
            Set(value As XlPaperSize)
                Sayfa().PrintSetup.PaperSize = CShort(value)
            End Set
        End Property

        Public WriteOnly Property Zoom As Object
            Set(value As Object)
                Sayfa().PrintSetup.Scale = CShort(value)
            End Set
        End Property

        ' Errors are printed as displayed, which is the file's default; nothing is stored.
        Public WriteOnly Property PrintErrors As XlPrintErrors
            Set(value As XlPrintErrors)
            End Set
        End Property
    End Class

End Namespace
