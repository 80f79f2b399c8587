Imports System.IO
Imports System.IO.Compression
Imports Microsoft.Office.Interop

''' <summary>
''' The floor plan (sheet DrawData): floors, a 1F-only triangle, walls with and without openings.
''' </summary>
Public Class DrawingTests
    ''' <summary>
    ''' Builds a table with the columns from setWallDt and adds one row per array, taking name, x,
    ''' y, length and type in that order. With no arrays it gives an empty table that still has the
    ''' columns.
    ''' </summary>
    Private Shared Function WallTable(ParamArray walls()() As Object) As DataTable
        Dim dt As New DataTable
        setWallDt(dt)
        For Each w In walls
            Dim r = dt.NewRow()
            r("Wname") = w(0) : r("Wx") = w(1) : r("Wy") = w(2) : r("Wlen") = w(3) : r("Wtype") = w(4)
            dt.Rows.Add(r)
        Next
        Return dt
    End Function

    <Fact>
    Public Sub FloorPlanDrawsFloorsWallsAndLabelsForTwoStoreysWithout2FTriangles()
        releaseGlobals()
        tINFO.Name = "図面邸"
        tINFO.FlCnt = 1
        tINFO.Bairitu = 25
        ' The first floor is 7.28 × 5.46 and the second 5.46 × 3.64. The triangle is given only
        ' for the first floor.
        flSINFO_1 = {New FLOOR_S With {.la = 7.28D, .lb = 5.46D, .lxe = 7.28D, .lye = 5.46D, .bal = ""}}
        flSINFO_2 = {New FLOOR_S With {.la = 5.46D, .lb = 3.64D, .lxe = 5.46D, .lye = 3.64D, .bal = ""}}
        flTRSINFO_1 = {New FLOOR_TR With {.x1 = 7.28D, .x2 = 9.1D, .x3 = 7.28D, .y3 = 1.82D, .la = 1.82D, .lb = 2.574D, .lc = 1.82D}}
        Wdt_X1 = WallTable({1, "0", "0", "3.64", 0}, {2, "0", "5.46", "1.82", 1})
        Wdt_Y1 = WallTable({3, "0", "0", "5.46", 0})
        Wdt_X2 = WallTable({1, "0", "0", "5.46", 0})
        Wdt_Y2 = WallTable()

        ' The drawing is made through Excel on the template's DrawData sheet and saved as .xlsx,
        ' so its shapes can be read from xl/drawings/drawing1.xml in the zip.
        Dim app As New Excel.Application
        Dim book = app.Workbooks.Open(drawTemplate)
        Assert.True(outDrawData(book.Sheets("DrawData")))
        Dim file = Path.Combine(Application.StartupPath, "drawing.xlsx")
        book.SaveAs(file, Excel.XlFileFormat.xlOpenXMLWorkbook)

        Dim xml As String
        Using zip = ZipFile.OpenRead(file), rd As New StreamReader(zip.GetEntry("xl/drawings/drawing1.xml").Open())
            xml = rd.ReadToEnd()
        End Using
        Assert.Contains(">原点<", xml)
        Assert.Contains("<a:prstDash val=""dot""/>", xml)
        Assert.Equal(2, CountOf(xml, ">X<"))
        Assert.Contains(">3<", xml)
        ' 4 axes + 3 triangle edges + 4 walls + their dimension ticks
        Assert.True(CountOf(xml, "<xdr:cxnSp") >= 11)
    End Sub

    ''' <summary>
    ''' Each occurrence that Replace removes shortens the text by part.Length, so the length lost
    ''' divided by it counts the occurrences without overlap. For example, "aXbX" with part "X"
    ''' gives (4 - 2) \ 1 = 2.
    ''' </summary>
    Private Shared Function CountOf(ByVal text As String, ByVal part As String) As Integer
        Return (text.Length - text.Replace(part, "").Length) \ part.Length
    End Function
End Class
