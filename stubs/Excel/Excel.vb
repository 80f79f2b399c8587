' Stand-in for the Excel interop assembly (no Excel here): the types and members the program calls,
' handed on to NPOI. Print, preview and Excel's window belong to a host screen and do nothing here.
Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports NPOI.HSSF.UserModel
Imports NPOI.XSSF.UserModel

Namespace Microsoft.Office.Interop.Excel
    Public Enum XlFileFormat
        xlExcel8 = 56
        xlOpenXMLWorkbook = 51
    End Enum
    Public Enum XlFixedFormatType
        xlTypePDF = 0
    End Enum
    Public Enum XlHAlign
        xlHAlignCenter = -4108
        xlHAlignLeft = -4131
        xlHAlignRight = -4152
    End Enum
    Public Enum XlVAlign
        xlVAlignCenter = -4108
    End Enum
    Public Enum XlUnderlineStyle
        xlUnderlineStyleSingle = 2
    End Enum
    Public Enum XlPasteType
        xlPasteAll = -4104
    End Enum

    Public Class Application
        ' No window is ever shown, so Visible always reads False (a preview wait loop ends at once).
        Public Property Visible As Boolean
            Get
                Return False
            End Get
            Set(v As Boolean)
            End Set
        End Property
        ''' <summary>
        ''' DisplayAlerts is only stored and nothing here reads it, whereas Excel uses it to silence
        ''' confirmations such as the one a sheet deletion raises.
        ''' </summary>
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Version As String
            Get
                ' A fixed string here, where Excel reports the version actually installed.
                Return "16.0"
            End Get
        End Property
        Public ReadOnly Property Workbooks As New Workbooks
        Public ReadOnly Property Worksheets As Sheets
            Get
                Return Workbooks.Active.Sheets
            End Get
        End Property
        Public ReadOnly Property CommandBars As New CommandBars
        ''' <summary>
        ''' Quit does nothing here; in Excel it closes the application.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class
    Public Class CommandBars
        ''' <summary>
        ''' The command is ignored here, while Excel runs the named ribbon command.
        ''' </summary>
        Public Sub ExecuteMso(idMso As String)
        End Sub
    End Class
    Public Class Workbooks
        Friend Active As Workbook
        Public Function Open(fileName As String) As Workbook
            Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read)
                Active = New Workbook(Me, WorkbookFactory.Create(fs))
            End Using
            Return Active
        End Function
    End Class
    Public Class Workbook
        Friend ReadOnly Owner As Workbooks
        Friend ReadOnly Book As IWorkbook
        Friend ReadOnly Wrappers As New Dictionary(Of ISheet, Worksheet)
        Friend Sub New(owner As Workbooks, book As IWorkbook)
            Me.Owner = owner
            Me.Book = book
        End Sub
        Public ReadOnly Property Sheets As Sheets
            Get
                Return New Sheets(Me)
            End Get
        End Property
        Friend Function Wrap(sh As ISheet) As Worksheet
            If Not Wrappers.ContainsKey(sh) Then Wrappers(sh) = New Worksheet(Me, sh)
            Return Wrappers(sh)
        End Function
        ' An .xltx opened here is saved as a plain workbook; a change of format copies the values.
        Public Sub SaveAs(fileName As String, fileFormat As XlFileFormat)
            Dim outBook As IWorkbook = Book
            If fileFormat = XlFileFormat.xlExcel8 Then
                If TypeOf Book Is XSSFWorkbook Then outBook = CopyValues(Book, New HSSFWorkbook)
            ElseIf TypeOf Book Is HSSFWorkbook Then
                outBook = CopyValues(Book, New XSSFWorkbook)
            Else
                CType(Book, XSSFWorkbook).WorkbookType = XSSFWorkbookType.XLSX
            End If
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                outBook.Write(fs)
            End Using
        End Sub
        Private Shared Function CopyValues(src As IWorkbook, dst As IWorkbook) As IWorkbook
            For i As Integer = 0 To src.NumberOfSheets - 1
                Dim s As ISheet = src.GetSheetAt(i)
                Dim d As ISheet = dst.CreateSheet(s.SheetName)
                For Each row As IRow In s
                    Dim dr As IRow = d.CreateRow(row.RowNum)
                    For Each c As ICell In row
                        Range.CopyValue(c, dr.CreateCell(c.ColumnIndex))
                    Next
                Next
            Next
            Return dst
        End Function
        ''' <summary>
        ''' Nothing is closed and saveChanges is ignored, unlike Excel, which closes the workbook
        ''' and saves it first when saveChanges is True.
        ''' </summary>
        Public Sub Close(Optional saveChanges As Boolean = False)
        End Sub
        Public Sub Activate()
            Owner.Active = Me
        End Sub
        ' The PDF is made by LibreOffice from a saved copy of the workbook.
        Public Sub ExportAsFixedFormat(type As XlFixedFormatType, fileName As String, Optional quality As Object = Nothing, Optional includeDocProperties As Object = Nothing, Optional ignorePrintAreas As Object = Nothing, Optional [from] As Object = Nothing, Optional [to] As Object = Nothing, Optional openAfterPublish As Object = Nothing)
            ' Quality, the from and to page range, and openAfterPublish are ignored here; Excel
            ' honours the page range and opens the PDF when openAfterPublish is True.
            Dim dir As String = Path.Combine(Path.GetTempPath(), "xlpdf" & Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(dir)
            SaveAs(Path.Combine(dir, "book.xlsx"), XlFileFormat.xlOpenXMLWorkbook)
            Dim psi As New ProcessStartInfo("soffice", "--headless --convert-to pdf --outdir """ & dir & """ """ & Path.Combine(dir, "book.xlsx") & """")
            psi.UseShellExecute = False
            Using p As Process = Process.Start(psi)
                p.WaitForExit()
            End Using
            If File.Exists(fileName) Then File.Delete(fileName)
            File.Move(Path.Combine(dir, "book.pdf"), fileName)
            Directory.Delete(dir, True)
        End Sub
    End Class
    Public Class Sheets
        Implements IEnumerable
        Private ReadOnly wb As Workbook
        Friend Sub New(wb As Workbook)
            Me.wb = wb
        End Sub
        ' By name, or by 1-based position as in Excel.
        Default Public ReadOnly Property Item(index As Object) As Object
            Get
                If TypeOf index Is String Then
                    Dim sh As ISheet = wb.Book.GetSheet(index)
                    ' A missing name or a position outside 1 to Count throws ArgumentException or
                    ' IndexOutOfRangeException here, where Excel raises a COMException.
                    If sh Is Nothing Then Throw New ArgumentException("No sheet named " & index)
                    Return wb.Wrap(sh)
                End If
                If CInt(index) < 1 OrElse CInt(index) > Count Then Throw New IndexOutOfRangeException("Sheet index " & index)
                Return wb.Wrap(wb.Book.GetSheetAt(CInt(index) - 1))
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return wb.Book.NumberOfSheets
            End Get
        End Property
        ' As in Excel, the new sheet goes before the active sheet and becomes active.
        Public Function Add() As Object
            Dim active As Integer = wb.Book.ActiveSheetIndex
            Dim n As Integer = Count + 1
            Do While wb.Book.GetSheet("Sheet" & n) IsNot Nothing
                n += 1
            Loop
            Dim sh As ISheet = wb.Book.CreateSheet("Sheet" & n)
            wb.Book.SetSheetOrder(sh.SheetName, active)
            wb.Book.SetActiveSheet(active)
            Return wb.Wrap(sh)
        End Function
        ''' <summary>
        ''' Select does nothing here; Excel selects the sheets.
        ''' </summary>
        Public Sub [Select](Optional replace As Object = Nothing)
        End Sub
        Public Sub PrintPreview(Optional enableChanges As Object = Nothing)
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim list As New List(Of Worksheet)
            For i As Integer = 0 To Count - 1
                list.Add(wb.Wrap(wb.Book.GetSheetAt(i)))
            Next
            Return list.GetEnumerator()
        End Function
    End Class
    Public Interface _Worksheet
        Sub PrintOut()
    End Interface
    Public Class Worksheet
        Implements _Worksheet
        Friend ReadOnly Book As Workbook
        Friend ReadOnly Sheet As ISheet
        Friend ReadOnly ColumnGroups As New List(Of Integer)
        Friend Sub New(book As Workbook, sheet As ISheet)
            Me.Book = book
            Me.Sheet = sheet
        End Sub
        Friend ReadOnly Property Index As Integer
            Get
                Return Book.Book.GetSheetIndex(Sheet)
            End Get
        End Property
        Friend ReadOnly Property MaxRow As Integer
            Get
                Return Book.Book.SpreadsheetVersion.MaxRows
            End Get
        End Property
        Friend ReadOnly Property MaxCol As Integer
            Get
                Return Book.Book.SpreadsheetVersion.MaxColumns
            End Get
        End Property
        Public ReadOnly Property Name As String
            Get
                Return Sheet.SheetName
            End Get
        End Property
        Public Sub Delete()
            ' The sheet goes at once here, while Excel first asks for confirmation unless
            ' DisplayAlerts is False.
            Book.Book.RemoveSheetAt(Index)
        End Sub
        Public Sub [Select](Optional replace As Object = Nothing)
            ' replace is ignored and the sheet only becomes active, whereas in Excel False adds
            ' the sheet to the current selection.
            Book.Book.SetActiveSheet(Index)
        End Sub
        Public Sub Move(Optional before As Object = Nothing, Optional after As Object = Nothing)
            ' With neither before nor after, the cast of Nothing leaves no index to read and a
            ' NullReferenceException follows, whereas Excel moves the sheet into a new workbook.
            Dim cur As Integer = Index
            Dim pos As Integer
            If after IsNot Nothing Then
                pos = CType(after, Worksheet).Index
                If cur > pos Then pos += 1
            Else
                pos = CType(before, Worksheet).Index
                If cur < pos Then pos -= 1
            End If
            Book.Book.SetSheetOrder(Name, pos)
        End Sub
        Public Sub PrintOut() Implements _Worksheet.PrintOut
        End Sub
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, MaxRow, MaxCol)
            End Get
        End Property
        Public ReadOnly Property Range(address As String) As Range
            Get
                Return Excel.Range.Parse(Me, address, False, False)
            End Get
        End Property
        Public ReadOnly Property Rows(address As String) As Range
            Get
                Return Excel.Range.Parse(Me, address, True, False)
            End Get
        End Property
        Public ReadOnly Property Columns(address As String) As Range
            Get
                Return Excel.Range.Parse(Me, address, False, True)
            End Get
        End Property
        Public ReadOnly Property Shapes As Shapes
            Get
                Return New Shapes(Me)
            End Get
        End Property
        Public ReadOnly Property PageSetup As PageSetup
            Get
                Return New PageSetup(Sheet)
            End Get
        End Property
        Public ReadOnly Property VPageBreaks As VPageBreaks
            Get
                Return New VPageBreaks(Sheet)
            End Get
        End Property
        Public ReadOnly Property Outline As Outline
            Get
                Return New Outline(Me)
            End Get
        End Property
        ' Sizes in points, as Excel's Left/Top/Width/Height.
        Friend Function ColWidth(col As Integer) As Double
            Return Sheet.GetColumnWidthInPixels(col) * 0.75
        End Function
        Friend Function RowHeight(row As Integer) As Double
            Dim r As IRow = Sheet.GetRow(row)
            If r Is Nothing Then Return Sheet.DefaultRowHeightInPoints
            Return r.HeightInPoints
        End Function
        ' Cell (0-based) and offset in EMU for a distance in points from the sheet's left or top edge.
        Friend Sub Locate(pt As Double, isCol As Boolean, ByRef cell As Integer, ByRef emu As Integer)
            cell = 0
            pt = Math.Max(pt, 0)
            Do
                Dim size As Double = If(isCol, ColWidth(cell), RowHeight(cell))
                If pt < size Then Exit Do
                pt -= size
                cell += 1
            Loop
            emu = CInt(pt * 12700)
        End Sub
        Friend Function Anchor(left As Double, top As Double, width As Double, height As Double) As XSSFClientAnchor
            Dim c1, c2, r1, r2, dx1, dx2, dy1, dy2 As Integer
            Locate(left, True, c1, dx1)
            Locate(top, False, r1, dy1)
            Locate(left + width, True, c2, dx2)
            Locate(top + height, False, r2, dy2)
            Return New XSSFClientAnchor(dx1, dy1, dx2, dy2, c1, r1, c2, r2)
        End Function
    End Class
    Public Class Outline
        Private ReadOnly ws As Worksheet
        Friend Sub New(ws As Worksheet)
            Me.ws = ws
        End Sub
        ' Level 1 shows the columns outside the groups only; higher levels open the groups again.
        Public Sub ShowLevels(Optional rowLevels As Integer = 0, Optional columnLevels As Integer = 0)
            If columnLevels = 0 Then Exit Sub
            For Each c As Integer In ws.ColumnGroups
                ws.Sheet.SetColumnGroupCollapsed(c, columnLevels = 1)
            Next
        End Sub
    End Class
    Public Class PageSetup
        Private ReadOnly sh As ISheet
        Friend Sub New(sh As ISheet)
            Me.sh = sh
        End Sub
        Public WriteOnly Property RightHeader As String
            Set(v As String)
                sh.Header.Right = v
            End Set
        End Property
        Public WriteOnly Property CenterHeader As String
            Set(v As String)
                sh.Header.Center = v
            End Set
        End Property
        Public WriteOnly Property RightFooter As String
            Set(v As String)
                sh.Footer.Right = v
            End Set
        End Property
        Public WriteOnly Property FirstPageNumber As Integer
            Set(v As Integer)
                sh.PrintSetup.PageStart = CShort(v)
                sh.PrintSetup.UsePage = True
            End Set
        End Property
    End Class
    Public Class VPageBreaks
        Private ReadOnly sh As ISheet
        Friend Sub New(sh As ISheet)
            Me.sh = sh
        End Sub
        Public ReadOnly Property Count As Integer
            Get
                Return sh.ColumnBreaks.Length
            End Get
        End Property
    End Class
    Public Class Range
        Friend ReadOnly ws As Worksheet
        Friend ReadOnly r1, c1, r2, c2 As Integer
        Private Shared clip As Range
        Friend Sub New(ws As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Me.ws = ws
            Me.r1 = Math.Min(r1, r2) : Me.r2 = Math.Max(r1, r2)
            Me.c1 = Math.Min(c1, c2) : Me.c2 = Math.Max(c1, c2)
        End Sub
        ' "A1:B2", "A9:L8", "3:5" or "B:D"; a missing row or column part means the whole column or row.
        Friend Shared Function Parse(ws As Worksheet, address As String, wholeRows As Boolean, wholeCols As Boolean) As Range
            ' Characters other than letters and digits, such as $, are skipped and no text is
            ' rejected, unlike Excel, which throws for an address it cannot read.
            Dim parts() As String = address.Split(":"c)
            Dim rc(3) As Integer
            For i As Integer = 0 To 1
                For Each ch As Char In parts(Math.Min(i, parts.Length - 1)).ToUpper()
                    If Char.IsLetter(ch) Then rc(i * 2 + 1) = rc(i * 2 + 1) * 26 + AscW(ch) - 64
                    If Char.IsDigit(ch) Then rc(i * 2) = rc(i * 2) * 10 + AscW(ch) - 48
                Next
            Next
            If wholeCols OrElse rc(0) = 0 Then rc(0) = 1 : rc(2) = ws.MaxRow
            If wholeRows OrElse rc(1) = 0 Then rc(1) = 1 : rc(3) = ws.MaxCol
            Return New Range(ws, rc(0), rc(1), rc(2), rc(3))
        End Function
        Default Public ReadOnly Property Item(row As Object, Optional column As Object = Nothing) As Range
            Get
                ' With one index this walks down the first column (Item(2) of A1:C3 is A2), while
                ' Excel walks across first (B1); a column given as a letter fails in CInt here,
                ' though Excel accepts it.
                If column Is Nothing Then column = 1
                Return New Range(ws, r1 + CInt(row) - 1, c1 + CInt(column) - 1, r1 + CInt(row) - 1, c1 + CInt(column) - 1)
            End Get
        End Property
        Friend Function GetCell(r As Integer, c As Integer, create As Boolean) As ICell
            Dim row As IRow = ws.Sheet.GetRow(r - 1)
            If row Is Nothing Then
                If Not create Then Return Nothing
                row = ws.Sheet.CreateRow(r - 1)
            End If
            Dim cell As ICell = row.GetCell(c - 1)
            If cell Is Nothing AndAlso create Then cell = row.CreateCell(c - 1)
            Return cell
        End Function
        ' Cells of the range; whole rows or columns stop at the used part of the sheet.
        Friend Function EachCell(create As Boolean) As List(Of ICell)
            Dim list As New List(Of ICell)
            Dim lastR As Integer = Math.Min(r2, ws.Sheet.LastRowNum + 1)
            If r2 < ws.MaxRow Then lastR = r2
            For r As Integer = r1 To lastR
                Dim lastC As Integer = c2
                If c2 >= ws.MaxCol Then
                    Dim row As IRow = ws.Sheet.GetRow(r - 1)
                    lastC = If(row Is Nothing, 0, row.LastCellNum)
                End If
                For c As Integer = c1 To lastC
                    Dim cell As ICell = GetCell(r, c, create)
                    If cell IsNot Nothing Then list.Add(cell)
                Next
            Next
            Return list
        End Function
        ' Numbers come back as Double, text as String, True/False as Boolean, dates as Date, empty as Nothing.
        Public Property Value As Object
            Get
                ' Only the top-left cell is read even for a larger range, where Excel returns a
                ' two-dimensional array of every cell.
                Dim cell As ICell = GetCell(r1, c1, False)
                If cell Is Nothing Then Return Nothing
                Dim t As CellType = cell.CellType
                If t = CellType.Formula Then t = cell.CachedFormulaResultType
                Select Case t
                    Case CellType.Numeric
                        If DateUtil.IsCellDateFormatted(cell) Then Return cell.DateCellValue
                        Return cell.NumericCellValue
                    Case CellType.String
                        Return cell.StringCellValue
                    Case CellType.Boolean
                        Return cell.BooleanCellValue
                    Case CellType.Error
                        Return cell.ErrorCellValue
                End Select
                Return Nothing
            End Get
            Set(v As Object)
                For Each cell As ICell In EachCell(True)
                    If v Is Nothing Then
                        cell.SetBlank()
                    ElseIf TypeOf v Is Boolean Then
                        cell.SetCellValue(CBool(v))
                    ElseIf TypeOf v Is Date Then
                        cell.SetCellValue(CDate(v))
                        CellUtil.SetCellStyleProperty(cell, CellUtil.DATA_FORMAT, ws.Book.Book.CreateDataFormat().GetFormat("yyyy/m/d"))
                    ElseIf TypeOf v Is String Then
                        ' Text is stored as given, so "=A1" or "12" stays a string, whereas Excel
                        ' turns such text into a formula or a number.
                        cell.SetCellValue(CStr(v))
                    Else
                        cell.SetCellValue(CDbl(v))
                    End If
                Next
            End Set
        End Property
        Public ReadOnly Property Left As Double
            Get
                Dim x As Double = 0
                For c As Integer = 0 To c1 - 2
                    x += ws.ColWidth(c)
                Next
                Return x
            End Get
        End Property
        Public ReadOnly Property Top As Double
            Get
                Dim y As Double = 0
                For r As Integer = 0 To r1 - 2
                    y += ws.RowHeight(r)
                Next
                Return y
            End Get
        End Property
        Public ReadOnly Property Font As Font
            Get
                Return New Font(AddressOf ApplyFont)
            End Get
        End Property
        Private Sub ApplyFont(f As Font)
            Dim wb As IWorkbook = ws.Book.Book
            For Each cell As ICell In EachCell(True)
                Dim cur As IFont = cell.CellStyle.GetFont(wb)
                Dim bold As Boolean = If(f.Has("Bold"), f.Values("Bold"), cur.IsBold)
                Dim italic As Boolean = If(f.Has("Italic"), f.Values("Italic"), cur.IsItalic)
                Dim height As Short = If(f.Has("Size"), CShort(f.Values("Size") * 20), CShort(cur.FontHeight))
                Dim color As Short = If(f.Has("ColorIndex"), CShort(f.Values("ColorIndex") + 7), cur.Color)
                ' Any Underline value, xlUnderlineStyleNone included, gives a single underline
                ' here; Excel removes the underline for none.
                Dim ul As FontUnderlineType = If(f.Has("Underline"), FontUnderlineType.Single, cur.Underline)
                Dim nf As IFont = wb.FindFont(bold, color, height, cur.FontName, italic, cur.IsStrikeout, cur.TypeOffset, ul)
                If nf Is Nothing Then
                    nf = wb.CreateFont()
                    nf.CloneStyleFrom(cur)
                    nf.IsBold = bold : nf.IsItalic = italic : nf.FontHeight = height : nf.Color = color : nf.Underline = ul
                End If
                CellUtil.SetFont(cell, nf)
            Next
        End Sub
        Public ReadOnly Property Borders As Borders
            Get
                Return New Borders(Me)
            End Get
        End Property
        Public WriteOnly Property HorizontalAlignment As Object
            Set(v As Object)
                ' Values other than left and right, such as justify or general, centre the text
                ' here, while Excel applies them as given.
                Dim a As NPOI.SS.UserModel.HorizontalAlignment = NPOI.SS.UserModel.HorizontalAlignment.Center
                If v = XlHAlign.xlHAlignLeft Then a = NPOI.SS.UserModel.HorizontalAlignment.Left
                If v = XlHAlign.xlHAlignRight Then a = NPOI.SS.UserModel.HorizontalAlignment.Right
                For Each cell As ICell In EachCell(True)
                    CellUtil.SetAlignment(cell, a)
                Next
            End Set
        End Property
        Public WriteOnly Property VerticalAlignment As Object
            Set(v As Object)
                For Each cell As ICell In EachCell(True)
                    ' The value is ignored and cells are always centred, unlike Excel, which
                    ' honours top and bottom.
                    CellUtil.SetVerticalAlignment(cell, NPOI.SS.UserModel.VerticalAlignment.Center)
                Next
            End Set
        End Property
        Public Sub Merge()
            If r1 = r2 AndAlso c1 = c2 Then Exit Sub
            ws.Sheet.AddMergedRegionUnsafe(New CellRangeAddress(r1 - 1, r2 - 1, c1 - 1, c2 - 1))
        End Sub
        Public Sub ClearContents()
            For Each cell As ICell In EachCell(False)
                cell.SetBlank()
            Next
        End Sub
        Public Sub Copy()
            clip = Me
        End Sub
        Public Sub PasteSpecial(Optional paste As XlPasteType = XlPasteType.xlPasteAll)
            ' The paste type is ignored, so value and style always go together, and formulas keep
            ' their text unchanged, whereas Excel can paste values or formats alone and shifts
            ' relative references.
            For r As Integer = 0 To clip.r2 - clip.r1
                For c As Integer = 0 To clip.c2 - clip.c1
                    Dim src As ICell = clip.GetCell(clip.r1 + r, clip.c1 + c, False)
                    Dim dst As ICell = GetCell(r1 + r, c1 + c, True)
                    If src Is Nothing Then
                        dst.SetBlank()
                    Else
                        dst.CellStyle = src.CellStyle
                        CopyValue(src, dst)
                    End If
                Next
            Next
        End Sub
        Friend Shared Sub CopyValue(src As ICell, dst As ICell)
            Select Case src.CellType
                Case CellType.Numeric
                    dst.SetCellValue(src.NumericCellValue)
                Case CellType.String
                    dst.SetCellValue(src.StringCellValue)
                Case CellType.Boolean
                    dst.SetCellValue(src.BooleanCellValue)
                Case CellType.Formula
                    dst.SetCellFormula(src.CellFormula)
                Case Else
                    dst.SetBlank()
            End Select
        End Sub
        ' Columns("B:D").Group
        Public Sub Group()
            ' On a Rows range this groups columns, and with c2 at MaxCol all of them, where Excel
            ' groups the rows.
            ws.Sheet.GroupColumn(c1 - 1, c2 - 1)
            ws.ColumnGroups.Add(c1 - 1)
        End Sub
        ' Rows("3:5").Delete: the rows go and the rows below move up.
        Public Sub Delete()
            ' Whole rows r1 to r2 go whatever the columns, so a Columns range, whose rows run to
            ' MaxRow, removes every row here, while Excel deletes the columns and shifts cells
            ' left.
            Dim sh As ISheet = ws.Sheet
            For i As Integer = sh.NumMergedRegions - 1 To 0 Step -1
                Dim m As CellRangeAddress = sh.GetMergedRegion(i)
                If m.FirstRow >= r1 - 1 AndAlso m.LastRow <= r2 - 1 Then sh.RemoveMergedRegion(i)
            Next
            For r As Integer = r1 To Math.Min(r2, sh.LastRowNum + 1)
                Dim row As IRow = sh.GetRow(r - 1)
                If row IsNot Nothing Then sh.RemoveRow(row)
            Next
            If r2 <= sh.LastRowNum Then sh.ShiftRows(r2, sh.LastRowNum, r1 - r2 - 1)
        End Sub
    End Class
    ' Font of a range or of a text box; each setting is applied at once by the owner.
    Public Class Font
        Private ReadOnly apply As Action(Of Font)
        Friend ReadOnly Values As New Dictionary(Of String, Object)
        Friend Sub New(apply As Action(Of Font))
            Me.apply = apply
        End Sub
        Friend Function Has(key As String) As Boolean
            Return Values.ContainsKey(key)
        End Function
        Private Sub Put(key As String, v As Object)
            Values(key) = v
            apply(Me)
        End Sub
        Public WriteOnly Property Bold As Boolean
            Set(v As Boolean)
                Put("Bold", v)
            End Set
        End Property
        Public WriteOnly Property Italic As Boolean
            Set(v As Boolean)
                Put("Italic", v)
            End Set
        End Property
        Public WriteOnly Property Size As Double
            Set(v As Double)
                Put("Size", v)
            End Set
        End Property
        Public WriteOnly Property ColorIndex As Integer
            Set(v As Integer)
                Put("ColorIndex", v)
            End Set
        End Property
        Public WriteOnly Property Underline As Object
            Set(v As Object)
                Put("Underline", v)
            End Set
        End Property
    End Class
    ' Borders of a range: the whole set, or one edge by Excel's index (7 left, 8 top, 9 bottom,
    ' 10 right, 11 inside vertical, 12 inside horizontal).
    Public Class Borders
        Private ReadOnly rg As Range
        Friend Sub New(rg As Range)
            Me.rg = rg
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Border
            Get
                Return New Border(rg, index)
            End Get
        End Property
        Public WriteOnly Property LineStyle As Object
            Set(v As Object)
                For i As Integer = 7 To 12
                    Item(i).LineStyle = v
                Next
            End Set
        End Property
        Public WriteOnly Property Weight As Object
            Set(v As Object)
                For i As Integer = 7 To 12
                    Item(i).Weight = v
                Next
            End Set
        End Property
    End Class
    Public Class Border
        Private ReadOnly rg As Range
        Private ReadOnly index As Integer
        Private ls As Integer = 1
        Private w As Integer = 2
        Friend Sub New(rg As Range, index As Integer)
            Me.rg = rg
            Me.index = index
        End Sub
        Public WriteOnly Property LineStyle As Object
            Set(v As Object)
                ls = v
                Apply()
            End Set
        End Property
        Public WriteOnly Property Weight As Object
            Set(v As Object)
                w = v
                Apply()
            End Set
        End Property
        ' xlLineStyleNone -4142, xlDash -4115, xlDot -4118, xlDouble -4119; weights xlHairline 1,
        ' xlThin 2, xlMedium -4138, xlThick 4.
        Private Sub Apply()
            Dim style As BorderStyle = BorderStyle.Thin
            Select Case ls
                Case -4142 : style = BorderStyle.None
                Case -4115 : style = If(w = -4138, BorderStyle.MediumDashed, BorderStyle.Dashed)
                Case -4118 : style = BorderStyle.Dotted
                Case -4119 : style = BorderStyle.Double
                Case Else
                    If w = 1 Then style = BorderStyle.Hair
                    If w = -4138 Then style = BorderStyle.Medium
                    If w = 4 Then style = BorderStyle.Thick
            End Select
            For r As Integer = rg.r1 To rg.r2
                For c As Integer = rg.c1 To rg.c2
                    Dim prop As String = Nothing
                    ' Indexes outside 7 to 12, such as the diagonals 5 and 6, set nothing here,
                    ' while Excel draws diagonal borders.
                    Select Case index
                        Case 7 : If c = rg.c1 Then prop = CellUtil.BORDER_LEFT
                        Case 8 : If r = rg.r1 Then prop = CellUtil.BORDER_TOP
                        Case 9 : If r = rg.r2 Then prop = CellUtil.BORDER_BOTTOM
                        Case 10 : If c = rg.c2 Then prop = CellUtil.BORDER_RIGHT
                        Case 11 : If c < rg.c2 Then prop = CellUtil.BORDER_RIGHT
                        Case 12 : If r < rg.r2 Then prop = CellUtil.BORDER_BOTTOM
                    End Select
                    If prop IsNot Nothing Then CellUtil.SetCellStyleProperty(rg.GetCell(r, c, True), prop, style)
                Next
            Next
        End Sub
    End Class

    ' Shapes are stored in the sheet's drawing, placed from positions in points.
    Public Class Shapes
        Private ReadOnly ws As Worksheet
        Friend Sub New(ws As Worksheet)
            Me.ws = ws
        End Sub
        Private ReadOnly Property Drawing As XSSFDrawing
            Get
                ' For a book opened from .xls the patriarch is not an XSSFDrawing, so the cast
                ' throws and shapes work only on .xlsx books here; Excel adds shapes to either.
                Return CType(ws.Sheet.CreateDrawingPatriarch(), XSSFDrawing)
            End Get
        End Property
        Public Function AddLine(beginX As Single, beginY As Single, endX As Single, endY As Single) As Shape
            Dim cn As XSSFConnector = Drawing.CreateConnector(ws.Anchor(Math.Min(beginX, endX), Math.Min(beginY, endY), Math.Abs(endX - beginX), Math.Abs(endY - beginY)))
            cn.ShapeType = ShapeTypes.Line
            If (endX < beginX) <> (endY < beginY) Then
                If cn.GetCTConnector().spPr.xfrm Is Nothing Then cn.GetCTConnector().spPr.xfrm = New NPOI.OpenXmlFormats.Dml.CT_Transform2D()
                cn.GetCTConnector().spPr.xfrm.flipV = True
            End If
            cn.SetLineStyleColor(0, 0, 0)
            cn.LineWidth = 0.75
            Return New Shape(cn)
        End Function
        Public Function AddShape(type As Global.Microsoft.Office.Core.MsoAutoShapeType, left As Single, top As Single, width As Single, height As Single) As Shape
            Dim sp As XSSFSimpleShape = Drawing.CreateSimpleShape(ws.Anchor(left, top, width, height))
            ' Every type other than an oval becomes a rectangle here; Excel draws the requested
            ' shape.
            sp.ShapeType = If(type = Global.Microsoft.Office.Core.MsoAutoShapeType.msoShapeOval, ShapeTypes.Ellipse, ShapeTypes.Rectangle)
            sp.SetFillColor(68, 114, 196)
            sp.SetLineStyleColor(47, 82, 143)
            sp.LineWidth = 0.75
            Return New Shape(sp)
        End Function
        Public Function AddTextbox(orientation As Global.Microsoft.Office.Core.MsoTextOrientation, left As Single, top As Single, width As Single, height As Single) As Shape
            Dim tb As XSSFTextBox = Drawing.CreateTextbox(ws.Anchor(left, top, width, height))
            tb.GetCTShape().style = Nothing
            tb.SetFillColor(255, 255, 255)
            tb.SetLineStyleColor(0, 0, 0)
            tb.LineWidth = 0.75
            ' Only upward turns the text; downward and the other orientations stay horizontal
            ' here, unlike Excel.
            If orientation = Global.Microsoft.Office.Core.MsoTextOrientation.msoTextOrientationUpward Then tb.TextDirection = TextDirection.VERTICAL_270
            Return New Shape(tb)
        End Function
    End Class
    Public Class Shape
        Friend ReadOnly sp As XSSFShape
        Friend Sub New(sp As XSSFShape)
            Me.sp = sp
        End Sub
        Public ReadOnly Property Line As LineFormat
            Get
                Return New LineFormat(sp)
            End Get
        End Property
        Public ReadOnly Property Fill As FillFormat
            Get
                Return New FillFormat(sp)
            End Get
        End Property
        Public ReadOnly Property TextFrame As TextFrame
            Get
                Return New TextFrame(CType(sp, XSSFSimpleShape))
            End Get
        End Property
    End Class
    Public Class LineFormat
        Private ReadOnly sp As XSSFShape
        Friend Sub New(sp As XSSFShape)
            Me.sp = sp
        End Sub
        Public WriteOnly Property Visible As Global.Microsoft.Office.Core.MsoTriState
            Set(v As Global.Microsoft.Office.Core.MsoTriState)
                ' Only msoFalse acts; msoTrue leaves the line as it is, where Excel shows it
                ' again.
                If v = Global.Microsoft.Office.Core.MsoTriState.msoFalse Then
                    Dim ln As NPOI.OpenXmlFormats.Dml.CT_LineProperties = CType(sp, XSSFSimpleShape).GetCTShape().spPr.ln
                    ln.solidFill = Nothing
                    ln.noFill = New NPOI.OpenXmlFormats.Dml.CT_NoFillProperties()
                End If
            End Set
        End Property
        Public WriteOnly Property Weight As Single
            Set(v As Single)
                sp.LineWidth = v
            End Set
        End Property
        Public WriteOnly Property DashStyle As Global.Microsoft.Office.Core.MsoLineDashStyle
            Set(v As Global.Microsoft.Office.Core.MsoLineDashStyle)
                ' Styles other than dash, such as dots, become solid here, while Excel draws each
                ' style.
                sp.LineStyle = If(v = Global.Microsoft.Office.Core.MsoLineDashStyle.msoLineDash, NPOI.SS.UserModel.LineStyle.DashSys, NPOI.SS.UserModel.LineStyle.Solid)
            End Set
        End Property
        Public ReadOnly Property ForeColor As ColorFormat
            Get
                Return New ColorFormat(AddressOf sp.SetLineStyleColor)
            End Get
        End Property
    End Class
    Public Class FillFormat
        Private ReadOnly sp As XSSFShape
        Friend Sub New(sp As XSSFShape)
            Me.sp = sp
        End Sub
        Public WriteOnly Property Visible As Global.Microsoft.Office.Core.MsoTriState
            Set(v As Global.Microsoft.Office.Core.MsoTriState)
                sp.IsNoFill = (v = Global.Microsoft.Office.Core.MsoTriState.msoFalse)
            End Set
        End Property
        Public ReadOnly Property ForeColor As ColorFormat
            Get
                Return New ColorFormat(AddressOf sp.SetFillColor)
            End Get
        End Property
    End Class
    Public Class ColorFormat
        Private ReadOnly setRgb As Action(Of Integer, Integer, Integer)
        Friend Sub New(setRgb As Action(Of Integer, Integer, Integer))
            Me.setRgb = setRgb
        End Sub
        ' Scheme colours 8 to 63 are the workbook palette (8 black, 10 red, 17 green...); 64 is automatic (black).
        Public WriteOnly Property SchemeColor As Integer
            Set(v As Integer)
                Dim rgb() As Byte = {0, 0, 0}
                If v <> 64 Then rgb = IndexedColors.ValueOf(v).RGB
                setRgb(rgb(0), rgb(1), rgb(2))
            End Set
        End Property
    End Class
    Public Class TextFrame
        Private ReadOnly sp As XSSFSimpleShape
        Friend Sub New(sp As XSSFSimpleShape)
            Me.sp = sp
        End Sub
        Public Function Characters() As Characters
            Return New Characters(sp)
        End Function
        Public WriteOnly Property HorizontalAlignment As XlHAlign
            Set(v As XlHAlign)
                For Each p As XSSFTextParagraph In sp.TextParagraphs
                    p.TextAlign = If(v = XlHAlign.xlHAlignLeft, TextAlign.LEFT, If(v = XlHAlign.xlHAlignRight, TextAlign.RIGHT, TextAlign.CENTER))
                Next
            End Set
        End Property
        Public WriteOnly Property VerticalAlignment As XlVAlign
            Set(v As XlVAlign)
                ' The value is ignored and text is always centred vertically, unlike Excel, which
                ' honours top and bottom.
                sp.VerticalAlignment = NPOI.SS.UserModel.VerticalAlignment.Center
            End Set
        End Property
        Public WriteOnly Property MarginLeft As Single
            Set(v As Single)
                sp.LeftInset = v
            End Set
        End Property
        Public WriteOnly Property MarginRight As Single
            Set(v As Single)
                sp.RightInset = v
            End Set
        End Property
        Public WriteOnly Property MarginTop As Single
            Set(v As Single)
                sp.TopInset = v
            End Set
        End Property
        Public WriteOnly Property MarginBottom As Single
            Set(v As Single)
                sp.BottomInset = v
            End Set
        End Property
    End Class
    Public Class Characters
        Private ReadOnly sp As XSSFSimpleShape
        Friend Sub New(sp As XSSFSimpleShape)
            Me.sp = sp
        End Sub
        Public WriteOnly Property Text As String
            Set(v As String)
                sp.SetText(v)
            End Set
        End Property
        Public ReadOnly Property Font As Font
            Get
                Return New Font(AddressOf ApplyFont)
            End Get
        End Property
        Private Sub ApplyFont(f As Font)
            For Each p As XSSFTextParagraph In sp.TextParagraphs
                For Each run As XSSFTextRun In p.TextRuns
                    ' Only Size and Bold reach the text; Italic, ColorIndex and Underline are kept
                    ' in Values but dropped, unlike Excel, which applies them too.
                    If f.Has("Size") Then run.FontSize = f.Values("Size")
                    If f.Has("Bold") Then run.IsBold = f.Values("Bold")
                Next
            Next
        End Sub
    End Class
End Namespace

Namespace Microsoft.Office.Core
    Public Enum MsoAutoShapeType
        msoShapeRectangle = 1
        msoShapeOval = 9
    End Enum
    Public Enum MsoTextOrientation
        msoTextOrientationHorizontal = 1
        msoTextOrientationUpward = 2
    End Enum
    Public Enum MsoTriState
        msoFalse = 0
        msoTrue = -1
    End Enum
    Public Enum MsoLineDashStyle
        msoLineSolid = 1
        msoLineDash = 4
    End Enum
End Namespace
