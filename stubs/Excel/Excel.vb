' Stand-in for the Excel interop assembly (no Excel here): the types and members the program calls.
' SKELETON: bodies to be handed on to NPOI.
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
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Version As String
            Get
                Return "16.0"
            End Get
        End Property
        Public ReadOnly Property Workbooks As New Workbooks
        Public ReadOnly Property Worksheets As Sheets
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property CommandBars As New CommandBars
        Public Sub Quit()
        End Sub
    End Class
    Public Class CommandBars
        Public Sub ExecuteMso(idMso As String)
        End Sub
    End Class
    Public Class Workbooks
        Public Function Open(fileName As String) As Workbook
            Throw New NotImplementedException()
        End Function
    End Class
    Public Class Workbook
        Public ReadOnly Property Sheets As Sheets
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Sub SaveAs(fileName As String, fileFormat As XlFileFormat)
            Throw New NotImplementedException()
        End Sub
        Public Sub Close(Optional saveChanges As Boolean = False)
        End Sub
        Public Sub Activate()
        End Sub
        Public Sub ExportAsFixedFormat(type As XlFixedFormatType, fileName As String, Optional quality As Object = Nothing, Optional includeDocProperties As Object = Nothing, Optional ignorePrintAreas As Object = Nothing, Optional [from] As Object = Nothing, Optional [to] As Object = Nothing, Optional openAfterPublish As Object = Nothing)
            Throw New NotImplementedException()
        End Sub
    End Class
    Public Class Sheets
        Implements IEnumerable
        Default Public ReadOnly Property Item(index As Object) As Object
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Function Add() As Object
            Throw New NotImplementedException()
        End Function
        Public Sub [Select](Optional replace As Object = Nothing)
        End Sub
        Public Sub PrintPreview(Optional enableChanges As Object = Nothing)
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Throw New NotImplementedException()
        End Function
    End Class
    Public Interface _Worksheet
        Sub PrintOut()
    End Interface
    Public Class Worksheet
        Implements _Worksheet
        Public ReadOnly Property Name As String
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Sub Delete()
            Throw New NotImplementedException()
        End Sub
        Public Sub [Select](Optional replace As Object = Nothing)
        End Sub
        Public Sub Move(Optional before As Object = Nothing, Optional after As Object = Nothing)
            Throw New NotImplementedException()
        End Sub
        Public Sub PrintOut() Implements _Worksheet.PrintOut
        End Sub
        Public ReadOnly Property Cells As Range
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Range(address As String) As Range
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Rows(address As String) As Range
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Columns(address As String) As Range
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Shapes As Shapes
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property PageSetup As PageSetup
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property VPageBreaks As VPageBreaks
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Outline As Outline
            Get
                Throw New NotImplementedException()
            End Get
        End Property
    End Class
    Public Class Outline
        Public Sub ShowLevels(Optional rowLevels As Integer = 0, Optional columnLevels As Integer = 0)
            Throw New NotImplementedException()
        End Sub
    End Class
    Public Class PageSetup
        Public Property RightHeader As String
        Public Property CenterHeader As String
        Public Property RightFooter As String
        Public Property FirstPageNumber As Integer
    End Class
    Public Class VPageBreaks
        Public ReadOnly Property Count As Integer
            Get
                Throw New NotImplementedException()
            End Get
        End Property
    End Class
    Public Class Range
        Default Public ReadOnly Property Item(row As Object, Optional column As Object = Nothing) As Range
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Property Value As Object
            Get
                Throw New NotImplementedException()
            End Get
            Set(v As Object)
                Throw New NotImplementedException()
            End Set
        End Property
        Public ReadOnly Property Left As Double
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Top As Double
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Font As Font
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public ReadOnly Property Borders As Borders
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Property HorizontalAlignment As Object
        Public Property VerticalAlignment As Object
        Public Sub Merge()
            Throw New NotImplementedException()
        End Sub
        Public Sub ClearContents()
            Throw New NotImplementedException()
        End Sub
        Public Sub Copy()
            Throw New NotImplementedException()
        End Sub
        Public Sub PasteSpecial(Optional paste As XlPasteType = XlPasteType.xlPasteAll)
            Throw New NotImplementedException()
        End Sub
        Public Sub Group()
            Throw New NotImplementedException()
        End Sub
        Public Sub Delete()
            Throw New NotImplementedException()
        End Sub
    End Class
    Public Class Font
        Public Property Bold As Boolean
        Public Property Italic As Boolean
        Public Property Size As Double
        Public Property ColorIndex As Integer
        Public Property Underline As Object
    End Class
    Public Class Borders
        Default Public ReadOnly Property Item(index As Integer) As Border
            Get
                Throw New NotImplementedException()
            End Get
        End Property
        Public Property LineStyle As Object
        Public Property Weight As Object
    End Class
    Public Class Border
        Public Property LineStyle As Object
        Public Property Weight As Object
    End Class
    Public Class Shapes
        Public Function AddLine(beginX As Single, beginY As Single, endX As Single, endY As Single) As Shape
            Throw New NotImplementedException()
        End Function
        Public Function AddShape(type As Global.Microsoft.Office.Core.MsoAutoShapeType, left As Single, top As Single, width As Single, height As Single) As Shape
            Throw New NotImplementedException()
        End Function
    End Class
    Public Class Shape
    End Class
End Namespace

Namespace Microsoft.Office.Core
    Public Enum MsoAutoShapeType
        msoShapeRectangle = 1
        msoShapeOval = 9
    End Enum
End Namespace
