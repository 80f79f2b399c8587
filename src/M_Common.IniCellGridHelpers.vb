' Shared helpers for a Windows Forms program that reads key=value settings files, lays out
' DataGrid columns, and writes, reads and formats cells in Excel worksheets through COM interop.
' The settings readers either fill the module-level sindanINFO structure or return a list of
' matches. The Excel helpers each fetch a Range, Borders or Border object, change it, and then
' pass it to the matching MRComObject_* routine, which releases it right after use. Every range
' helper builds its cell address with R1ToA1 from numeric row and column pairs, so these helpers
' work with 1-based columns that are at most two letters wide. Most helpers catch exceptions and
' log them through C_Trace.LogOut instead of throwing, while clearOldCells, InsertSheet and
' SetLine let exceptions reach the caller. SaveDataAsNew asks for a target path, opens the
' workbook named by srcFileName in a hidden Excel instance, and saves it under the chosen name and
' format.
Option Strict Off
Option Explicit On
Imports Microsoft.Office.Interop

Partial Module M_Common

    '保存用シート構造体

    '#########################################################################################
    '機能      :INIファイルの読込処理を行う（院情報）
    '返り値    :True(正常)/False（異常)
    'IN　　    :None
    'OUT       :院情報をバッファにセットする
    '備考      :
    'Histroy   :2007/01/05 作成
    '　　　　　:
    '#########################################################################################
    Public Function getIniDat() As Boolean

        ' fp is declared outside the Try so the Finally block can close it even when opening or
        ' reading fails; it stays Nothing if the constructor throws.
        Dim fp As System.IO.StreamReader = Nothing
        Dim buf As String
        Dim strW() As String
        ' strD holds eleven values (indexes 0 to 10), one per file line in file order; a twelfth
        ' line overflows the array, the exception is logged and the function returns False.
        Dim strD(10) As String
        Dim i As Integer = 0

        Try
            ' DRADETIX_IniFile is a module-level path; Encoding.Default is the system ANSI code
            ' page, so a Shift-JIS file reads correctly only on a system whose code page is
            ' Shift-JIS.
            fp = New System.IO.StreamReader(DRADETIX_IniFile, System.Text.Encoding.Default)

            'Shift-JISで読み込む

            'ヘッダー部なし
            buf = fp.ReadLine()

            While Not buf Is Nothing

                ' Only the text between the first and second "=" is kept, so "KEY=a=b" gives "a";
                ' a line without "=" makes strW(1) throw, which ends the read with False.
                strW = buf.Split(New Char() {"="c})
                ' Keys are ignored and meaning comes purely from line position, so reordering
                ' lines in the file changes which fields they fill.
                strD(i) = strW(1)
                i = i + 1
                '1行読み込む
                buf = fp.ReadLine
            End While

            ' Positions 0-3 and 6-10 are copied into the shared sindanINFO structure; if the file
            ' has fewer lines, the fields for missing positions receive Nothing.
            sindanINFO.sindanYuubin = strD(0)
            sindanINFO.sindanAddress = strD(1)
            sindanINFO.sindanTel = strD(2)
            sindanINFO.sindanCampany = strD(3)
            sindanINFO.genchouName = strD(6)
            sindanINFO.kenshuName = strD(7)
            sindanINFO.genchouNo = strD(8)
            sindanINFO.kenshuNo = strD(9)
            sindanINFO.soudanNo1 = strD(10)
        Catch ex As Exception
            C_Trace.LogOut("ER", "INIファイル取得時にエラーが発生しました" _
                & "。詳細：" & ex.Message, True)
            ' Fields are assigned only after the whole file is read, so a failure while reading
            ' leaves sindanINFO as it was.
            Return False
        Finally
            'ファイルを閉じる
            If Not fp Is Nothing Then fp.Close()
        End Try

        Return True
    End Function
    '#########################################################################################
    '機能      :INIファイルの読込処理を行う  共通・日付（名称）
    '返り値    :検索KEYに一致する値のリスト
    'IN　　    :検索KEY、INIファイル（省略時は名前リスト）
    'OUT       :日付
    '備考      :
    'Histroy   :2007/01/05 作成
    '　　　　　:
    '#########################################################################################
    Public Function getIniName(ByVal keyW As String, Optional ByVal iniFile As String = "") As ArrayList
        Dim fp As System.IO.StreamReader = Nothing
        Dim buf As String
        Dim strW() As String
        Dim i As Integer = 0
        Dim dList As New ArrayList()

        Try
            ' With no iniFile argument the module-level DRADETIX_NameFile is read.
            fp = New System.IO.StreamReader(If(iniFile = "", DRADETIX_NameFile, iniFile), System.Text.Encoding.Default)

            'Shift-JISで読み込む

            'ヘッダー部なし
            buf = fp.ReadLine()

            While Not buf Is Nothing

                strW = buf.Split(New Char() {"="c})
                ' The key match is exact, and every matching line is collected in file order, so a
                ' key that appears three times yields three entries.
                If strW(0) = keyW Then
                    dList.Add(strW(1))
                End If
                i = i + 1
                '1行読み込む
                buf = fp.ReadLine
            End While

        Catch ex As Exception
            ' The list gathered before the failing line is still returned: a line without "="
            ' midway returns only the earlier matches, and a file that cannot be opened returns an
            ' empty list.
            C_Trace.LogOut("ER", "INIファイル取得時にエラーが発生しました" _
                & "。詳細：" & ex.Message, True)
        Finally
            'ファイルを閉じる
            If Not fp Is Nothing Then fp.Close()
        End Try
        ' An empty list also means no line had the key.
        Return dList
    End Function
    '-----------------------------------------------------------------------------------------------------------------------
    '   セルへの出力係数
    ' 　　xlSheet:出力先シート名　rowNum:ROW番号　colNum:COLUMN番号　
    ' 　　datVal:出力ISTRING型データ  intFL:TRUE=データI型数量に転換
    '-------------------------------------------------------------------------------------------------------------------------
    Public Sub setDatatoCell(ByVal xlSheet As Excel.Worksheet, ByVal rowNum As Integer, ByVal colNum As Integer, ByVal datVal As String, Optional ByVal intFL As Boolean = False)

        Dim xlRange As Excel.Range

        Try
            xlRange = xlSheet.Cells(rowNum, colNum)

            If intFL Then
                ' Val parses the leading number and stops at the first non-numeric character, so
                ' "12kg" becomes 12 and "" becomes 0; the cell then holds a number rather than
                ' text.
                xlRange.Value = Val(datVal)
            Else
                xlRange.Value = datVal
            End If

            ' Releases the Range and clears xlRange through the ByRef parameter.
            Call MRComObject_Range(xlRange)

        Catch ex As Exception
            ' Errors are logged with the last argument False, and the caller receives no result to
            ' check.
            C_Trace.LogOut("ER", "Excel出力時にエラーが発生しました。詳細：" & ex.Message, False)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------
    '   セルからデータを取得する
    ' 　　xlSheet:出力先シート名　rowNum:ROW番号　colNum:COLUMN番号　initVal:初期値
    ' 　　戻り値 :STRING型データ
    '-------------------------------------------------------------------------------------------------------------------------
    Public Function getDatatoCell(ByVal xlSheet As Excel.Worksheet, ByVal rowNum As Integer, ByVal colNum As Integer, Optional ByVal initVal As String = "") As String

        Dim xlRange As Excel.Range
        Dim retStr As String = Nothing

        Try
            xlRange = xlSheet.Cells(rowNum, colNum)

            ' Value is late-bound under Option Strict Off; a numeric cell converts to its string
            ' form and an empty cell gives Nothing, which the next line turns into "".
            retStr = xlRange.Value()

            If retStr Is Nothing Then retStr = ""
            ' initVal replaces a blank result only when initVal is non-empty, e.g. an empty cell
            ' with initVal "0" returns "0".
            If retStr = "" And Len(initVal) > 0 Then retStr = initVal

            getDatatoCell = retStr

            Call MRComObject_Range(xlRange)

            ' The value handed back by Return comes from this second read through the sheet's
            ' Cells collection, and the same Nothing and initVal rules are applied to it; the
            ' explicit Return takes precedence over the getDatatoCell assignment above.
            xlRange = xlSheet.Cells

            Dim xlCell As Excel.Range = xlRange(rowNum, colNum)
            retStr = xlCell.Value
            Call MRComObject_Range(xlCell)
            Call MRComObject_Range(xlRange)
            If retStr Is Nothing Then retStr = ""
            If retStr = "" And Len(initVal) > 0 Then retStr = initVal

        Catch ex As Exception
            C_Trace.LogOut("ER", "Excelからデータ取得時にエラーが発生しました。詳細：" & ex.Message, False)
        End Try
        ' If an exception occurs, retStr holds whatever was read before it, or Nothing if the
        ' first read failed.
        Return retStr
    End Function
    '------------------------------------------------------------------------------------------------
    '機能      :DataGridの１つの列を定義する
    '返り値    :なし
    'IN        :dgts   : DataGridTableStyle  変更対象
    '           :dt     : DataTable           DataTable
    '           :dg     : DataGrid            DataGrid
    '          ：col_no : Integer             カラム番号
    '          ：name   : STRING              カラム名称を表示
    '          ：wid    : INTEGER             カラム幅
    '          : align  : INTEGER             カラムON印字位置(0:左寄せ 1：右寄せ 2：中央）
    'OUT       :DataGrid 1つの列
    '備考      :一つの列を定義する
    'Histroy   :2007/05/17 作成
    '
    '----------------------------------------------------------------------------------------------------
    Public Sub setDGCol(ByVal dgts As DataGridTableStyle, ByVal dt As DataTable, ByVal dg As DataGrid, ByVal col_no As Integer, _
             ByVal name As String, ByVal wid As Integer, Optional ByVal align As Integer = 0)
        Dim col As New System.Windows.Forms.DataGridTextBoxColumn
        Try
            ' The table style's MappingName is reset to dt.TableName on every call, so all columns
            ' added to one style should come from the same table.
            dgts.MappingName = dt.TableName
            ' col_no indexes dt.Columns from zero; an out-of-range number throws, is logged, and
            ' no column is added.
            col.MappingName = dt.Columns(col_no).ColumnName
            col.Alignment = HorizontalAlignment.Left
            col.HeaderText = name
            col.Width = wid
            ' Any align other than 0, 1 or 2 keeps the Left alignment set above.
            Select Case align
                Case 0
                    col.Alignment = HorizontalAlignment.Left
                Case 1
                    col.Alignment = HorizontalAlignment.Right
                Case 2
                    col.Alignment = HorizontalAlignment.Center
            End Select
            ' DBNull cells show as blank instead of the grid's default null text.
            col.NullText = ""
            ' Columns appear in the order setDGCol is called for the same table style.
            dgts.GridColumnStyles.Add(col)
        Catch ex As Exception
            C_Trace.LogOut("ER", "DataGridの列定義時にエラーが発生しました。詳細：" & ex.Message & vbCrLf, True)
        End Try
    End Sub

    '################################################################################################
    '機能      :DataGridに表示するcomboBoxに初期表示データと初期選択データをセットする
    '返り値    :なし
    'IN        :dgts  DataGridTableStyle  設定対象のDataGridの列のテーブル
    '           :mName DataTable名
    '           :cName 選択を行うカラム名
    '           :hName DataGridのカラム見出し
    '           :wid   DataGridのカラム幅
    '           :item  カラムに表示する初期表示データ群
    'OUT       :なし
    '備考      :
    'Histroy   :2007/07/12 作成
    '          :2007/09/11 1行しか表示されない不具合を改修
    '################################################################################################
    Public Sub setDGComboBox(ByVal dgts As DataGridTableStyle, ByVal mName As String, ByVal cName As String, _
                             ByVal hName As String, ByVal wid As Integer, ByVal ParamArray item() As String)
        Try
            dgts.MappingName = mName

            Dim dt As New Data.DataTable("tDgCombo")

            ' The lookup table pairs each display string with an integer value.
            dt.Columns.Add("DisplayMember", GetType(String))
            dt.Columns.Add("ValueMember", GetType(Integer))

            ' With no items, only MappingName is changed and no column is added. Exceptions in
            ' this method are logged.
            If item.Length = 0 Then
                Return
            End If

            For i As Integer = 0 To item.Length - 1
                ' Each item's value is its position, so setDGComboBox(..., "Yes", "No") stores
                ' Yes=0 and No=1, and the combo box links its text to 0-based indexes in the cName
                ' column.
                dt.Rows.Add(item(i), i)
            Next

            ' The column is built from the lookup view plus the names of its display and value
            ' columns.
            Dim dgcb As New GridCombo.Forms.DataGridComboBoxColumn(dt.DefaultView, "DisplayMember", "ValueMember")
            dgcb.MappingName = cName
            dgcb.HeaderText = hName
            dgcb.Width = wid
            dgts.GridColumnStyles.Add(dgcb)

        Catch ex As Exception
            C_Trace.LogOut("ER", "DataGridのコンボボックス列定義時にエラーが発生しました。詳細：" & ex.Message & vbCrLf, True)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------
    'DataGridの行番号（並べ替え後の表示順）を DataTable の行番号に変換する
    '------------------------------------------------------------------------------------------------------------
    Public Function viewToTableRow(ByVal dt As DataTable, ByVal viewRow As Integer) As Integer
        ' A null table or a row outside the view returns the input unchanged, e.g. -1 stays -1.
        If dt Is Nothing OrElse viewRow < 0 OrElse viewRow >= dt.DefaultView.Count Then
            Return viewRow
        End If
        ' Maps through the DataRow object: if three rows are sorted descending so the view shows
        ' table rows 2, 1, 0, view row 0 returns 2.
        Return dt.Rows.IndexOf(dt.DefaultView(viewRow).Row)
    End Function
    '------------------------------------------------------------------------------------------------------------
    'COM  OBJECT (Excel.Range) の開放処理
    'objCom   COM  OBJECT
    '------------------------------------------------------------------------------------------------------------
    Public Sub MRComObject_Range(ByRef objCom As Excel.Range)
        Try
            ' ReleaseComObject decrements the runtime-callable wrapper's reference count so Excel
            ' can drop the object; any exception, including one for a Nothing argument, is
            ' swallowed.
            Call System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
        Catch ex As Exception

        Finally
            ' objCom is ByRef, so the caller's own variable becomes Nothing after release.
            objCom = Nothing
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------
    'COM  OBJECT (Excel.Worksheet) の開放処理
    'objCom   COM  OBJECT
    '------------------------------------------------------------------------------------------------------------
    Public Sub MRComObject_Worksheet(ByRef objCom As Excel.Worksheet)
        Try
            ' Same pattern as MRComObject_Range for Worksheet objects: errors are ignored and the
            ' caller's variable is cleared.
            Call System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
        Catch ex As Exception

        Finally
            objCom = Nothing
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------
    'COM  OBJECT (Excel.Workbook) の開放処理
    'objCom   COM  OBJECT
    '------------------------------------------------------------------------------------------------------------
    Public Sub MRComObject_Workbook(ByRef objCom As Excel.Workbook)
        Try
            ' Same release-and-clear pattern for Workbook objects.
            Call System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
        Catch ex As Exception

        Finally
            objCom = Nothing
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------
    'COM  OBJECT (Excel.Borders) の開放処理
    'objCom   COM  OBJECT
    '------------------------------------------------------------------------------------------------------------
    Public Sub MRComObject_Borders(ByRef objCom As Excel.Borders)
        Try
            ' Same release-and-clear pattern for the Borders collection.
            Call System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
        Catch ex As Exception

        Finally
            objCom = Nothing
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------
    'COM  OBJECT (Excel.Border) の開放処理
    'objCom   COM  OBJECT
    '------------------------------------------------------------------------------------------------------------
    Public Sub MRComObject_Border(ByRef objCom As Excel.Border)
        Try
            ' Same release-and-clear pattern for a single Border.
            Call System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
        Catch ex As Exception

        Finally
            objCom = Nothing
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------
    'セルの消去
    ' 　　sheet:出力先シート　r1:開始ROW番号　c1:開始COLUMN番号 r2:終了ROW番号　c2:終了COLUMN番号
    'Date     : 2014/04/08
    '------------------------------------------------------------------------------------------------------------
    Public Sub clearOldCells(ByVal sheet As Excel.Worksheet, ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer)
        Dim xlRange As Excel.Range

        ' R1ToA1(2, 1, 5, 3) gives "A2:C5"; only contents are cleared, so formats and borders
        ' remain, and an Excel error here reaches the caller.
        xlRange = sheet.Range(R1ToA1(r1, c1, r2, c2))
        xlRange.ClearContents()
        Call MRComObject_Range(xlRange)
    End Sub

    Public Sub InsertSheet(ByVal sheets As Excel.Sheets, ByRef newSheet As Excel.Worksheet)
        ' Selecting the first sheet makes it active, and Sheets.Add inserts before the active
        ' sheet, so the new sheet lands at index 1 for the next line.
        sheets(1).Select()
        sheets.Add()
        newSheet = CType(sheets(1), Excel.Worksheet)
        ' sheets.Count already includes the new sheet, so this moves it to the end; newSheet is
        ' ByRef, so the caller receives that moved sheet.
        newSheet.Move(After:=sheets(sheets.Count))
    End Sub
    '------------------------------------------------------------------------------------------------------------
    '罫線の設定
    ' 　　sheet:出力先シート　r1:開始ROW番号　c1:開始COLUMN番号 r2:終了ROW番号　c2:終了COLUMN番号
    ' 　　ls:罫線種類　lw:罫線太さ　lps:罫線位置 (lpsは省略可)
    'Date     : 2013/11/08
    '------------------------------------------------------------------------------------------------------------
    Public Sub SetLine(ByVal sheet As Excel.Worksheet, ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer, _
                       ByVal ls As Integer, ByVal lw As Integer, Optional ByVal lps As Integer = 0)

        Dim xlRange As Excel.Range
        Dim xlBorders As Excel.Borders
        Dim xlBorder As Excel.Border
        Dim i As Integer

        xlRange = sheet.Range(R1ToA1(r1, c1, r2, c2))

        xlBorders = xlRange.Borders

        ' lps 0 applies the style and weight to the range's whole Borders collection at once.
        If lps = 0 Then
            xlBorders.LineStyle = ls
            xlBorders.Weight = lw
        Else
            If lps = 34 Then  '全罫線指定
                ' For the all-borders code, items 7 through 10 each receive the same style and
                ' weight, and each Border is released before the next one is fetched.
                For i = 7 To 10
                    xlBorder = xlBorders(i)
                    xlBorder.LineStyle = ls
                    xlBorder.Weight = lw
                    Call MRComObject_Border(xlBorder)
                Next i
            Else
                ' Any other lps value is used directly as an index into Borders.
                xlBorder = xlBorders(lps)
                xlBorder.LineStyle = ls
                xlBorder.Weight = lw
                Call MRComObject_Border(xlBorder)
            End If
        End If

        ' Borders is released before the Range it came from, in reverse of the order they were
        ' obtained.
        Call MRComObject_Borders(xlBorders)

        Call MRComObject_Range(xlRange)
    End Sub
    '------------------------------------------------------------------------------------------------------------
    'セルの結合
    ' 　　sheet:出力先シート　r1:開始ROW番号　c1:開始COLUMN番号 r2:終了ROW番号　c2:終了COLUMN番号
    ' 　　ha:  結合セルの表示位置（省略可）
    'Date     : 2013/11/08
    '------------------------------------------------------------------------------------------------------------
    Public Sub UniteCell(ByVal sheet As Excel.Worksheet, ByVal r1 As Integer, ByVal c1 As Integer, _
                         ByVal r2 As Integer, ByVal c2 As Integer, Optional ByVal ha As Integer = 0)
        Dim xlRange As Excel.Range

        Try
            xlRange = sheet.Range(R1ToA1(r1, c1, r2, c2))
            xlRange.Merge()
            ' Vertical alignment is always centered; ha 0 or omitted centers horizontally, 1
            ' aligns left, 2 aligns right, and any other value leaves the horizontal alignment as
            ' it was.
            xlRange.VerticalAlignment = Excel.XlVAlign.xlVAlignCenter
            Select Case ha
                Case 0
                    xlRange.HorizontalAlignment = Excel.XlHAlign.xlHAlignCenter
                Case 1
                    xlRange.HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                Case 2
                    xlRange.HorizontalAlignment = Excel.XlHAlign.xlHAlignRight
            End Select
            Call MRComObject_Range(xlRange)

        Catch ex As Exception
            C_Trace.LogOut("ER", "セルの結合時にエラーが発生しました。詳細：" & ex.Message & vbCrLf, True)
        End Try
    End Sub
    '------------------------------------------------------------------------------------------------------------
    '行のコピー・貼り付け（全て）
    ' 　　sheet:出力先シート　rCopy:コピー行　rPaste:貼付行　col:開始列から終了列
    'Date     : 2013/11/08
    '------------------------------------------------------------------------------------------------------------
    Public Sub CopyAndPaste(ByVal sheet As Excel.Worksheet, ByVal rCopy As Integer, ByVal rPaste As Integer, ByVal col As Integer)

        Dim xlRange As Excel.Range

        Try
            ' Columns always start at 1: rCopy 3, rPaste 7 and col 5 copy "A3:E3" to "A7:E7".
            xlRange = sheet.Range(R1ToA1(rCopy, 1, rCopy, col))

            ' Copy puts the range on the clipboard, which the PasteSpecial below reads.
            xlRange.Copy()

            ' The source Range is released before the variable is reused for the destination, so
            ' that reference is not left unreleased.
            Call MRComObject_Range(xlRange)

            xlRange = sheet.Range(R1ToA1(rPaste, 1, rPaste, col))

            ' xlPasteAll brings values, formulas and formatting together.
            xlRange.PasteSpecial(Paste:=Excel.XlPasteType.xlPasteAll)

            Call MRComObject_Range(xlRange)

        Catch ex As Exception
            C_Trace.LogOut("ER", "行のコピペ時にエラーが発生しました。詳細：" & ex.Message & vbCrLf, True)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------------
    '列のグループ化
    ' 　　sheet:出力先シート　st:開始列　en:　終了列　closeFlag:開閉フラグ
    'Date     : 2013/11/08
    '------------------------------------------------------------------------------------------------------------
    Public Sub ColumnGroup(ByVal sheet As Excel.Worksheet, ByVal st As Integer, ByVal en As Integer, ByVal closeFlag As Integer)
        Dim xlRange As Excel.Range


        Try
            ' seType 1 drops the row numbers, so st 2 and en 4 give "B:D", a whole-column range,
            ' and the row arguments of 0 play no part.
            xlRange = sheet.Columns(R1ToA1(0, st, 0, en, 1))
            xlRange.Group()
            Call MRComObject_Range(xlRange)
            ' A row level of 0 leaves the row outline alone, while closeFlag sets the visible
            ' column outline level; for example, 1 shows only the top level and collapses the new
            ' group.
            sheet.Outline.ShowLevels(0, closeFlag)
        Catch ex As Exception
            C_Trace.LogOut("ER", "列のグループ化時にエラーが発生しました。詳細：" & ex.Message & vbCrLf, True)
        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------------
    'フォントの設定
    ' 　　range:フォント設定セル　size:フォントサイズ　color:フォントカラー　style:フォント形状(IU)
    '------------------------------------------------------------------------------------------------------------
    Public Sub setFont(ByRef range As Excel.Range, ByVal size As Integer, ByVal color As Integer, ByVal style As String)

        Try
            range.Font.Size = size
            ' ColorIndex is an index into the workbook's color palette, not an RGB value.
            range.Font.ColorIndex = color
            ' Style letters combine in any order, e.g. "BU" gives bold and underline; a missing
            ' letter does not turn off formatting already on the range.
            If InStr(style, "B") > 0 Then
                range.Font.Bold = True
            End If
            If InStr(style, "I") > 0 Then
                range.Font.Italic = True
            End If
            If InStr(style, "U") > 0 Then
                range.Font.Underline = Excel.XlUnderlineStyle.xlUnderlineStyleSingle
            End If
        Catch ex As Exception
            C_Trace.LogOut("ER", "フォント設定時にエラーが発生しました。詳細：" & ex.Message & vbCrLf, True)
        Finally

        End Try

    End Sub
    '------------------------------------------------------------------------------------------------------------
    'E×CELシート上の(r１,c1)～(ｒ2,c2)をR1C1表記からA1表記に変換
    'Date     : 2013/11/08
    '------------------------------------------------------------------------------------------------------------
    Public Function R1ToA1(ByVal r1 As Integer, ByVal c1 As Integer, ByVal r2 As Integer, ByVal c2 As Integer, Optional ByVal seType As Integer = 0) As String
        Dim val As Integer
        Dim s1, s2 As String

        ' Int floors the division, so val counts the full 26-letter blocks before c1: c1 = 28
        ' gives Int(27/26) = 1. With at most two letters, columns 1 to 702 ("ZZ") are covered.
        val = Int((c1 - 1) / 26)

        ' A leading letter appears only past column 26, and Chr(64 + 1) is "A".
        If c1 > 26 Then
            s1 = Chr(64 + val)
        Else
            s1 = ""
        End If

        ' The remainder, from 1 to 26, picks the last letter: 28 - 26 = 2 gives "B", so column 28
        ' is "AB", while column 26 gives val 0 and remainder 26, just "Z".
        val = c1 - 26 * val
        s1 = s1 & Chr(64 + val)
        ' seType 0 appends the row number, and any other value yields a column-only address such
        ' as "B:D".
        If seType = 0 Then s1 = s1 & CStr(r1)

        ' The second corner is converted the same way.
        val = Int((c2 - 1) / 26)

        If c2 > 26 Then
            s2 = Chr(64 + val)
        Else
            s2 = ""
        End If

        val = c2 - 26 * val
        s2 = s2 & Chr(64 + val)
        If seType = 0 Then s2 = s2 & CStr(r2)

        ' The result always contains the colon, even for a single cell, e.g. (1, 1, 1, 1) gives
        ' "A1:A1".
        R1ToA1 = s1 & ":" & s2
    End Function
    '------------------------------------------------------------------------------------------------------------
    'E×CELシート上の列番号をA1表記に変換
    'In Nember
    'Out STRING
    'Date     : 2015/08/03
    '------------------------------------------------------------------------------------------------------------
    Public Function CtoA(ByVal c As Integer) As String
        Dim val As String
        Dim s1 As String

        ' val is a String under Option Strict Off, so Int's result is stored as text and converted
        ' back to a number in the arithmetic below; the letters come out as in R1ToA1, e.g. 27
        ' gives "AA".
        val = Int((c - 1) / 26)

        If c > 26 Then
            s1 = Chr(64 + val)
        Else
            s1 = ""
        End If

        val = c - 26 * val
        CtoA = s1 & Chr(64 + val)
    End Function

    ''' <summary>
    ''' Returns False on cancel, on a non-Excel extension, or on any error; returns True only after
    ''' SaveAs completes.
    ''' </summary>
    Public Function SaveDataAsNew(ByVal tmpDialog As SaveFileDialog) As Boolean

        '保存先をダイアログで聞くver.

        Dim xlApp As Excel.Application
        Dim xlBook As Excel.Workbook
        Dim oldBkster As Excel.Worksheet
        Dim vers As String() = Nothing  'ブック名入れる

        Try
            With tmpDialog
                .Title = "保存先ファイル名を指定して下さい"
                .Filter = "旧EXCELファイル(*.xls)|*.xls|新EXCELファイル(*.xlsx)|*.xlsx"
                .DefaultExt = "xlsx"
                .FilterIndex = 2   '既定は2.xlsxを選択出来る様になる

                If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    'OKボタンがクリックされた場合（画面IF処理終了、データ格納処理に入る事）
                    If InStr(LCase(.FileName), ".xlsx") > 0 Then
                        ' The .xlsx test comes first because ".xls" is also contained in ".xlsx",
                        ' and InStr matches anywhere in the name, not only at the end.
                        targetFileName = .FileName
                    ElseIf InStr(LCase(.FileName), ".xls") > 0 Then
                        targetFileName = .FileName
                    Else
                        ' Other extensions are rejected before Excel is started.
                        Call MsgBoxErr("指定できるのはEXCELファイル（*.xlsまたは.xlsx）です。正しいファイルを指定して下さい")
                        Return False
                    End If
                Else
                    Return False
                End If
            End With

            ' targetFileName is module-level state; the values "new" and "" are also refused here.
            If targetFileName = "new" Or targetFileName = "" Then
                Call MsgBoxErr("ファイル名が指定されていないか、「.xls」または「.xlsx」以外の拡張子のファイル名が指定されています")
                Return False
            End If

            'NEWシート作成
            xlApp = Nothing
            ' The variables are reset to Nothing so the Finally below can pass them to
            ' FinishProcesses even if Excel fails to start.
            xlBook = Nothing
            oldBkster = Nothing
            vers = Nothing

            Try
                'エクセルブックの情報を取得
                xlApp = New Excel.Application

                ' srcFileName, also module-level, names the source workbook; only a reference to
                ' its first sheet is kept.
                xlBook = xlApp.Workbooks.Open(srcFileName)

                oldBkster = xlBook.Sheets(1)

                xlApp.Visible = False
                ' With DisplayAlerts off, Excel shows no prompts, so SaveAs overwrites an existing
                ' target without asking.
                xlApp.DisplayAlerts = False

                '拡張子を除いたファイル名
                vers = New String() {System.IO.Path.ChangeExtension(targetFileName, Nothing)}

                If InStr(LCase(targetFileName), ".xlsx") > 0 Then
                    ' xlOpenXMLWorkbook writes the .xlsx format and xlExcel8 writes the .xls
                    ' format.
                    xlBook.SaveAs(vers(0) & ".xlsx", Excel.XlFileFormat.xlOpenXMLWorkbook)
                ElseIf InStr(LCase(targetFileName), ".xls") > 0 Then
                    xlBook.SaveAs(vers(0) & ".xls", Excel.XlFileFormat.xlExcel8)
                End If

                xlApp.DisplayAlerts = True

            Catch ex As Exception
                C_Trace.LogOut("ER", targetFileName & " 出力時にエラーが発生しました。詳細：" & ex.Message & vbCrLf & "ファイルを開いている場合は閉じてからやり直してください。", True)
                ' The Finally block still runs after this Return, so the Excel objects go to
                ' FinishProcesses on failure as well as success.
                Return False
            Finally

                FinishProcesses(xlApp, xlBook, oldBkster)
                ' The cursor is reset to the default in both outcomes.
                System.Windows.Forms.Cursor.Current = Cursors.Default

            End Try


        Catch ex As Exception
            ' This outer handler covers errors from the dialog, while Excel errors are handled by
            ' the inner one.
            C_Trace.LogOut("ER", "ファイル保存時にエラーが発生しました。詳細：" & ex.Message & vbCrLf, True)
            Return False
        End Try
        Return True
    End Function
End Module
