Option Strict Off
Option Explicit On
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core

''' <summary>
''' 伏図の描画部品。位置と大きさはすべてシート上のポイント（Range.Left/Top と同じ単位）。
''' </summary>
Module M_Draw
    ''' <summary>
    ''' 文字列の追加。dir が "Y" なら縦書き（下から上）、それ以外は横書き。枠と塗りは付けない。
    ''' </summary>
    Public Sub AddTextBOX(ByVal sheet As Excel.Worksheet, ByVal left As Double, ByVal top As Double, ByVal width As Double, ByVal height As Double, ByVal text As String, ByVal dir As String)
        Dim shp As Excel.Shape
        If dir = "Y" Then
            ' The upward orientation turns the text within the box; left, top, width and height
            ' still place the box the same way as for horizontal text.
            shp = sheet.Shapes.AddTextbox(MsoTextOrientation.msoTextOrientationUpward, left, top, width, height)
        Else
            shp = sheet.Shapes.AddTextbox(MsoTextOrientation.msoTextOrientationHorizontal, left, top, width, height)
        End If
        shp.Line.Visible = MsoTriState.msoFalse
        shp.Fill.Visible = MsoTriState.msoFalse
        With shp.TextFrame
            ' With all four margins at zero, the centred text is placed against the full box and
            ' not an inset area, so the box bounds alone set where the label sits.
            .MarginLeft = 0
            .MarginRight = 0
            .MarginTop = 0
            .MarginBottom = 0
            .Characters.Text = text
            ' The size is set after the text is assigned, so it applies to the characters just
            ' written.
            .Characters.Font.Size = 8
            .HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
            .VerticalAlignment = Excel.XlVAlign.xlVAlignCenter
        End With
    End Sub

    ''' <summary>
    ''' 四角形の追加。filled が False なら床の外形（枠線のみ）、True なら壁端部の黒塗りの小さな印。
    ''' </summary>
    Public Sub AddRect(ByVal sheet As Excel.Worksheet, ByVal left As Double, ByVal top As Double, ByVal width As Double, ByVal height As Double, ByVal filled As Boolean)
        Dim shp As Excel.Shape
        shp = sheet.Shapes.AddShape(MsoAutoShapeType.msoShapeRectangle, left, top, width, height)
        ' Outline and fill use the same scheme colour, so a filled mark shows no border in another
        ' colour.
        shp.Line.ForeColor.SchemeColor = 8
        If filled Then
            shp.Fill.ForeColor.SchemeColor = 8
        Else
            ' Hiding the fill keeps the cells and shapes under the floor outline visible. Its
            ' 1.5-point line sits between the axis lines (1) and the walls (2.25).
            shp.Fill.Visible = MsoTriState.msoFalse
            shp.Line.Weight = 1.5
        End If
    End Sub

    ''' <summary>
    ''' 軸線の追加。color は線の色（SchemeColor）。dir は呼出し側の区分で、線の描き方は変わらない。
    ''' </summary>
    Public Sub AddLINES(ByVal sheet As Excel.Worksheet, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal color As Integer, ByVal dir As String)
        Dim shp As Excel.Shape
        shp = sheet.Shapes.AddLine(x1, y1, x2, y2)
        shp.Line.ForeColor.SchemeColor = color
        ' The fixed 1-point weight keeps axis lines the thinnest of the lines drawn here.
        shp.Line.Weight = 1
    End Sub

    ''' <summary>
    ''' 壁線の追加。solid が True（開口なし）なら実線、False なら破線。color は線の色（SchemeColor）。
    ''' </summary>
    Public Sub AddLINES_WALL(ByVal sheet As Excel.Worksheet, ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal color As Integer, ByVal solid As Boolean)
        Dim shp As Excel.Shape
        shp = sheet.Shapes.AddLine(x1, y1, x2, y2)
        shp.Line.ForeColor.SchemeColor = color
        shp.Line.Weight = 2.25
        ' DashStyle is set on every call, so a wall line never depends on the default style of a
        ' new line.
        If solid Then
            shp.Line.DashStyle = MsoLineDashStyle.msoLineSolid
        Else
            shp.Line.DashStyle = MsoLineDashStyle.msoLineDash
        End If
    End Sub
End Module
