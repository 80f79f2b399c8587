' Reads wall, diagonal-wall, column, ground and degradation data from fixed cell positions of an
' Excel worksheet into DataTables and shared module state, and writes cover-sheet fields back to a
' sheet. Each table reader walks rows from a start row until its key column is blank or a fixed
' row limit is reached. The wall and column readers add their own columns with setWallDt or
' setCDt, while the diagonal reader expects the columns from setNwallSeiDt to be added first.
' getHashira_Data creates the column DataSets held in module fields, and getJibanTikei_Data and
' getRekka_Data fill jibanINFO, the degradation flags, the counts and ResRekka. Every routine
' catches its own exceptions and either shows a message or logs through C_Trace, and the Boolean
' functions then return False.
Imports Microsoft.Office.Interop

Partial Module M_Common

    ''' <summary>
    ''' Adds the wall schema to dt and reads at most 100 rows starting at stRow, one wall per row.
    ''' The key is in column 14, and the other fields sit at offsets from it (columns 15 to 30) or
    ''' at absolute columns 73 to 78. The extra fields are read only when cell (1,1) holds GEN_2012.
    ''' Otherwise rows carry just name, position and length, and the other columns stay DBNull. An
    ''' exception on any row stops the loop, keeps the rows already added and shows an error
    ''' message.
    ''' </summary>
    Private Sub setKabeDetail(ByVal dt As DataTable, ByVal stRow As Integer, ByVal xlSheet As Excel.Worksheet)
        Dim row As DataRow
        Dim Col As Integer

        Col =
            14
        Try
            ' dt must not already have these columns. A duplicate name makes setWallDt show its
            ' own error, and the loop below then still runs against the existing columns.
            Call setWallDt(dt)
            ' stRow to stRow + 99 is 100 rows, so rows past that limit are not read even if their
            ' key cell is filled.
            For I = stRow To stRow + 99
                '終端処理
                If getDatatoCell(xlSheet, I, Col, "") = "" Then
                    Exit For
                End If

                row = dt.NewRow

                ' Wname is an Int32 column, so a non-numeric name cell throws here and ends
                ' reading for all remaining rows.
                row("Wname") =
                    getDatatoCell(xlSheet, I, Col, "")          '壁名称

                ' Position and length pass the raw cell text to ketaMake with 3. The material
                ' values below use 1 instead.
                row("Wx") =
                    ketaMake(getDatatoCell(xlSheet, I, Col + 1, ""), 3)   'X軸位置

                row("Wy") =
                    ketaMake(getDatatoCell(xlSheet, I, Col + 2, ""), 3)   'Y軸位置

                row("Wlen") =
                    ketaMake(getDatatoCell(xlSheet, I, Col + 11, ""), 3) '壁長

                ''各性能表示レベルの場合データのセット
                If getDatatoCell(xlSheet, 1, 1, "") = "GEN_2012" Then
                    Dim sVal As WALL_LIST_G

                    ' Each material cell holds a code that getWallListGData looks up. Only the
                    ' looked-up name is stored here, and the raw codes are saved separately in the
                    ' Code columns further down.
                    sVal = getWallListGData(getDatatoCell(xlSheet, I, Col + 3, ""))
                    row("W1") = sVal.name             '下地
                    row("W1Val") =
                        ketaMake(getDatatoCell(xlSheet, I, Col + 4, ""), 1)

                    sVal = getWallListGData(getDatatoCell(xlSheet, I, Col + 5, ""))
                    row("Jiku") = sVal.name          '軸組み部材寸法
                    row("JikuVal") =
                        ketaMake(getDatatoCell(xlSheet, I, Col + 6, ""), 1)
                    ' The second-face member uses absolute columns 73 and 74 rather than an offset
                    ' from Col, so changing Col does not move them. JikuVal2 is stored as raw text
                    ' without ketaMake.
                    sVal = getWallListGData(getDatatoCell(xlSheet, I, 73, ""))
                    row("Jiku2") = sVal.name          '軸組み部材寸法(2面)
                    row("JikuVal2") = getDatatoCell(xlSheet, I, 74, "")

                    sVal = getWallListGData(getDatatoCell(xlSheet, I, Col + 7, ""))
                    row("Dokabe") = sVal.name         '土壁下地（掻き寸法）
                    row("DokabeVal") =
                        ketaMake(getDatatoCell(xlSheet, I, Col + 8, ""), 1)

                    sVal = getWallListGData(getDatatoCell(xlSheet, I, Col + 9, ""))
                    row("W2") = sVal.name             '仕上げ材
                    row("W2Val") =
                        ketaMake(getDatatoCell(xlSheet, I, Col + 10, ""), 1)

                    ' Total, foundation and floor values are copied as raw text.
                    row("SumC") =
                        getDatatoCell(xlSheet, I, Col + 12, "")   '合計
                    row("Kiso") =
                        getDatatoCell(xlSheet, I, Col + 13, "")   '基礎
                    row("Yuka") =
                        getDatatoCell(xlSheet, I, Col + 14, "")   '床

                    Dim fValtxt As String 'fVal桁合わせ
                    Dim fVal As Decimal

                    ' fVal has three outcomes. A numeric cell such as 2.3 becomes "2.30" through
                    ' the ##0.00 format, a non-numeric cell keeps its own text, and an empty cell
                    ' becomes "0.00".
                    If Len(getDatatoCell(xlSheet, I, Col + 15, "")) > 0 Then
                        If IsNumeric(getDatatoCell(xlSheet, I, Col + 15, "")) = True Then
                            fVal = Val(getDatatoCell(xlSheet, I, Col + 15, ""))
                            fValtxt = Format(fVal, "##0.00")
                            row("fVal") = fValtxt           'f値
                        Else
                            row("fVal") =
                                getDatatoCell(xlSheet, I, Col + 15, "")
                        End If
                    Else
                        row("fVal") = "0.00"
                    End If

                    Dim pwi As Decimal
                    Dim pwiTxt As String 'pwi桁合わせ

                    ' Val reads only a leading number, so text such as abc gives 0. Any value not
                    ' above zero, including negatives, is stored as "0.00", while 1.5 becomes
                    ' "1.50".
                    pwi =
                        Val(getDatatoCell(xlSheet,
                            I, Col + 16, ""))                 'pwi

                    If pwi > 0 Then
                        pwiTxt = Format(pwi, "##0.00")
                        row("pwi") = pwiTxt 'pwi
                    Else
                        row("pwi") = "0.00"
                    End If

                    ' These are the raw codes, read again from the same cells as W1, Jiku, Dokabe,
                    ' W2 and Jiku2 and kept beside the looked-up names.
                    row("dokabeCode") =
                        getDatatoCell(xlSheet, I, Col + 7, "")    '下地(壁内面)コード
                    row("jikuCode") = getDatatoCell(xlSheet, I, Col + 5, "")      '軸組み部材寸法コード(1面)
                    row("wall1Code") =
                        getDatatoCell(xlSheet, I, Col + 3, "")    '下地コード（壁外面)コード
                    row("wall2Code") = getDatatoCell(xlSheet, I, Col + 9, "")     '仕上げ材コード
                    row("jikuCode2") = getDatatoCell(xlSheet, I, 73, "")     '軸組み部材寸法コード(2面)
                    ' A blank rate is stored as 0, which the String column holds as "0".
                    If getDatatoCell(xlSheet, I, 75, "") = "" Then
                        row("KanaRate2") = 0
                    Else
                        row("KanaRate2") = getDatatoCell(xlSheet, I, 75, "")    '関与率(2面)
                    End If

                    ' Wtype is an Int32 column, so the cell text is converted on assignment and
                    ' then read back with CInt for kabeInfo_wType; a blank cell means type 0. Text
                    ' that does not convert throws and ends the loop.
                    If getDatatoCell(xlSheet, I, 77, "") = "" Then
                        row("Wtype") = 0
                        row("WtypeName") = kabeInfo_wType(0)
                    Else
                        row("Wtype") =
                            getDatatoCell(xlSheet, I, 77, "")   '壁種別
                        row("WtypeName") =
                            kabeInfo_wType(CInt(row("Wtype")))    '壁種別:文字列
                    End If
                    ' Ktype follows the same pattern with kabeInfo_kType, and a blank cell gives
                    ' 0.
                    If getDatatoCell(xlSheet, I, 78, "") = "" Then
                        row("Ktype") = 0
                        row("KtypeName") = kabeInfo_kType(0)
                    Else
                        row("Ktype") =
                            getDatatoCell(xlSheet, I, 78, "")       '壁仕様
                        row("KtypeName") =
                            kabeInfo_kType(CInt(row("Ktype")))        '壁仕様:文字列
                    End If

                    ' aw is set to 0 for every GEN_2012 row; nothing in this reader computes it.
                    row("aw") = 0
                End If

                ' Rows are added for both sheet formats; only the GEN_2012 branch fills the extra
                ' columns.
                dt.Rows.Add(row)
            Next
        Catch ex As Exception
            MsgBoxErr(
                "壁データ（画面）情報をセット時にエラーが発生しました。" + "エラー詳細：" +
                ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads up to 30 diagonal-wall rows from stRow, with the key column given by stCol and twelve
    ''' more fields at offsets 1 to 12. Unlike setKabeDetail it adds no columns, so dt must already
    ''' have the schema from setNwallSeiDt. A missing column throws, and the message box reports it.
    ''' Coordinates and lengths all pass through ketaMake with 3, while Sita is copied as raw text.
    ''' </summary>
    Private Sub setKabeDetail_N(ByVal dt As DataTable, ByVal stRow As Integer, ByVal xlSheet As Excel.Worksheet, ByVal stCol As Integer)
        Dim row As DataRow
        Dim Col As Integer

        Col =
            stCol
        Try
            For i = stRow To stRow + 29
                '終端処理
                If getDatatoCell(xlSheet, i, Col, "") = "" Then
                    Exit For
                End If

                row = dt.NewRow

                ' Nno is an Int32 column, so a non-numeric key throws and ends the loop, keeping
                ' the earlier rows.
                row("Nno") =
                    getDatatoCell(xlSheet, i, Col, "")          '壁名称

                row("Xs") =
                    ketaMake(getDatatoCell(xlSheet, i, Col + 1, ""), 3)   'X軸位置

                row("Ys") =
                    ketaMake(getDatatoCell(xlSheet, i, Col + 2, ""), 3)   'Y軸位置

                row("Xe") =
                    ketaMake(getDatatoCell(xlSheet, i, Col + 3, ""), 3)   'X軸位置
                row("Ye") =
                    ketaMake(getDatatoCell(xlSheet, i, Col + 4, ""), 3)   'Y軸位置

                row("Wlen") =
                    ketaMake(getDatatoCell(xlSheet, i, Col + 5, ""), 3) '壁長

                row("X_xs") =
                    ketaMake(getDatatoCell(xlSheet, i, Col + 6, ""), 3)   'X軸位置(X方向his)
                row("X_ys") =
                    ketaMake(getDatatoCell(xlSheet, i, Col + 7, ""), 3)   'Y軸位置(X方向his)
                row("X_Wlen") =
                    ketaMake(getDatatoCell(xlSheet, i, Col + 8, ""), 3) '壁長(X方向)

                row("Y_xs") =
                    ketaMake(getDatatoCell(xlSheet, i, Col + 9, ""), 3)   'X軸位置(Y方向his)
                row("Y_ys") =
                    ketaMake(getDatatoCell(xlSheet, i, Col + 10, ""),
                             3)   'Y軸位置(Y方向his)
                row("Y_Wlen") =
                    ketaMake(getDatatoCell(xlSheet, i, Col + 11, ""), 3) '壁長(Y方向)

                row("Sita") =
                    getDatatoCell(xlSheet, i, Col + 12, "")

                dt.Rows.Add(row)
            Next
        Catch ex As Exception
            MsgBoxErr(
                "各階の壁耐力データ設定時にエラーが発生しました。" + "エラー詳細：" +
                ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Defines the 30 columns that setKabeDetail fills. Wname, Wtype and Ktype are Int32 and every
    ''' other column is String, so numbers such as aw and KanaRate2 are held as text. A name that
    ''' already exists throws; the message is shown and columns added before the failing one stay in
    ''' place.
    ''' </summary>
    Public Sub setWallDt(ByVal dt As DataTable)
        Try
            dt.Columns.Add("Wname",
                           Type.GetType("System.Int32"))
            dt.Columns.Add("Wx",
                           Type.GetType("System.String"))
            dt.Columns.Add("Wy",
                           Type.GetType("System.String"))
            dt.Columns.Add("WtypeName",
                           Type.GetType("System.String"))
            dt.Columns.Add("W1",
                           Type.GetType("System.String"))
            dt.Columns.Add("W1Val",
                           Type.GetType("System.String"))
            dt.Columns.Add("Jiku",
                           Type.GetType("System.String"))
            dt.Columns.Add("JikuVal",
                           Type.GetType("System.String"))
            dt.Columns.Add("Jiku2",
                           Type.GetType("System.String"))
            dt.Columns.Add("JikuVal2",
                           Type.GetType("System.String"))
            dt.Columns.Add("Dokabe",
                           Type.GetType("System.String"))
            dt.Columns.Add("DokabeVal",
                           Type.GetType("System.String"))
            dt.Columns.Add("W2",
                           Type.GetType("System.String"))
            dt.Columns.Add("W2Val",
                           Type.GetType("System.String"))
            dt.Columns.Add("Wlen",
                           Type.GetType("System.String"))
            dt.Columns.Add("KtypeName",
                           Type.GetType("System.String"))
            dt.Columns.Add("aw",
                           Type.GetType("System.String"))
            dt.Columns.Add("SumC",
                           Type.GetType("System.String"))
            dt.Columns.Add("Kiso",
                           Type.GetType("System.String"))
            dt.Columns.Add("Yuka",
                           Type.GetType("System.String"))
            dt.Columns.Add("fVal",
                           Type.GetType("System.String"))
            dt.Columns.Add("pwi",
                           Type.GetType("System.String"))
            dt.Columns.Add("dokabeCode",
                           Type.GetType("System.String"))
            dt.Columns.Add("jikuCode",
                           Type.GetType("System.String"))
            dt.Columns.Add("wall1Code",
                           Type.GetType("System.String"))
            dt.Columns.Add("wall2Code",
                           Type.GetType("System.String"))
            dt.Columns.Add("KanaRate2",
                           Type.GetType("System.String"))
            dt.Columns.Add("jikuCode2",
                           Type.GetType("System.String"))
            dt.Columns.Add("Wtype",
                           Type.GetType("System.Int32"))
            dt.Columns.Add("Ktype",
                           Type.GetType("System.Int32"))

        Catch ex As Exception
            MsgBoxErr(
                "各階の壁耐力データ設定時にエラーが発生しました。" + "エラー詳細：" +
                ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Defines the 13 columns setKabeDetail_N expects, with Nno as Int32 and the rest as String. It
    ''' must run once on a fresh table before that reader, because a repeated name throws and only a
    ''' message is shown.
    ''' </summary>
    Public Sub setNwallSeiDt(ByVal dt As DataTable)
        Try
            dt.Columns.Add("Nno",
                           Type.GetType("System.Int32"))

            dt.Columns.Add("Xs",
                           Type.GetType("System.String"))

            dt.Columns.Add("Ys",
                           Type.GetType("System.String"))

            dt.Columns.Add("Xe",
                           Type.GetType("System.String"))

            dt.Columns.Add("Ye",
                           Type.GetType("System.String"))

            dt.Columns.Add("Wlen",
                           Type.GetType("System.String"))

            dt.Columns.Add("X_xs",
                           Type.GetType("System.String"))

            dt.Columns.Add("X_ys",
                           Type.GetType("System.String"))

            dt.Columns.Add("X_Wlen",
                           Type.GetType("System.String"))

            dt.Columns.Add("Y_xs",
                           Type.GetType("System.String"))

            dt.Columns.Add("Y_ys",
                           Type.GetType("System.String"))

            dt.Columns.Add("Y_Wlen",
                           Type.GetType("System.String"))

            dt.Columns.Add("Sita",
                           Type.GetType("System.String"))

        Catch ex As Exception
            MsgBoxErr(
                "各階の斜め壁データ設定時にエラーが発生しました。" + "エラー詳細：" +
                ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the column tables held in module fields: X1 from rows starting at 5 and Y1 from rows
    ''' starting at 108, then calls setFval. X2 and Y2 are added from rows 211 and 314 only when
    ''' tINFO.FlCnt equals 1. Each block holds up to 100 rows and the start rows are 103 apart, so
    ''' the blocks do not overlap. Errors inside setHashiraDetail are logged there and not rethrown,
    ''' so they do not make this function return False.
    ''' </summary>
    Private Function getHashira_Data(ByVal xlSheet As Excel.Worksheet) As Boolean

        getHashira_Data = True

        Try
            '-- 柱データの作成
            Cds_X1 =
                New DataSet("X1")                                                                         '　図心×X耐力用
            Cdt_X1 =
                Cds_X1.Tables.Add("X1")
            Cds_Y1 =
                New DataSet("Y1")                                                                         '図心×Y耐力用
            Cdt_Y1 =
                Cds_Y1.Tables.Add("Y1")
            setHashiraDetail(Cdt_X1, 5, xlSheet)                                                                                   '5行目から
            setHashiraDetail(Cdt_Y1, 108, xlSheet)                                                                                '108行目から
            ' setFval runs after X1 and Y1 are filled and before X2 and Y2 are built.
            Call setFval() 'f値を設定

            If tINFO.FlCnt = 1 Then                '１階建てのときは2F
                Cds_X2 =
                    New DataSet("X2")                                                                         '　図心×X耐力用
                Cdt_X2 =
                    Cds_X2.Tables.Add("X2")
                Cds_Y2 =
                    New DataSet("Y2")                                                                         '図心×Y耐力用
                Cdt_Y2 =
                    Cds_Y2.Tables.Add("Y2")
                setHashiraDetail(Cdt_X2, 211, xlSheet)                                                                          '211行目から
                setHashiraDetail(Cdt_Y2, 314, xlSheet)                                                                          '314行目から
            End If

        Catch ex As Exception
            Call C_Trace.LogOut("ER",
                        "柱情報取得時にエラーが発生しました。" + "詳細：" + ex.Message, True)
            getHashira_Data = False
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Adds the column schema to dt and reads up to 100 rows from stRow, with column 35 as the key
    ''' and columns 36 to 42 for the other fields. Reading ends at the first blank key. Positions
    ''' and pei pass through ketaMake with 2, and size, tw, Lw and Wtype are copied as raw text. A
    ''' failure is logged through C_Trace, and the rows read so far stay in the table.
    ''' </summary>
    Private Sub setHashiraDetail(ByVal dt As DataTable, ByVal stRow As Integer, ByVal xlSheet As Excel.Worksheet)
        Dim row As DataRow
        Dim Col As Integer

        Col =
            35
        Try
            Call setCDt(dt)
            For i = stRow To stRow + 99
                '終端処理
                If getDatatoCell(xlSheet, i, Col, "") = "" Then
                    Exit For
                End If

                row = dt.NewRow

                row("Cno") =
                    getDatatoCell(xlSheet, i, Col, "")    '柱名称
                row("Cx") =
                    ketaMake(getDatatoCell(xlSheet,
                        i, Col + 1, ""), 2)                  'X軸
                row("Cy") =
                    ketaMake(getDatatoCell(xlSheet,
                        i, Col + 2, ""), 2)                  'Y軸
                row("Csize") =
                    getDatatoCell(xlSheet, i, Col + 3, "")    '寸法
                row("tw") = getDatatoCell(xlSheet, i, Col + 4, "")    '下地
                row("Lw") = getDatatoCell(xlSheet, i, Col + 5, "")    '仕上げ材
                row("pei") =
                    ketaMake(getDatatoCell(xlSheet,
                        i, Col + 6, ""), 2)                  '脚数
                row("Wtype") =
                    getDatatoCell(xlSheet, i, Col + 7, "")   'Wtype

                Dim fHashi As Decimal
                fHashi =
                    Val(getDatatoCell(xlSheet, i, Col + 15,
                      ""))                 'f柱=P/C

                dt.Rows.Add(row)
            Next
        Catch ex As Exception

            Call C_Trace.LogOut("ER",
                        "列のグループ化時にエラーが発生しました。" + "詳細：" + ex.Message + vbCrLf,
                        True)
        End Try
    End Sub

    ''' <summary>
    ''' Defines the eight String columns that setHashiraDetail fills. Here Wtype is String, unlike
    ''' the Int32 Wtype of the wall table.
    ''' </summary>
    Public Sub setCDt(ByVal dt As DataTable)
        Try
            dt.Columns.Add("Cno",
                           Type.GetType("System.String"))
            dt.Columns.Add("Cx",
                           Type.GetType("System.String"))
            dt.Columns.Add("Cy",
                           Type.GetType("System.String"))
            dt.Columns.Add("Csize",
                           Type.GetType("System.String"))
            dt.Columns.Add("tw",
                           Type.GetType("System.String"))
            dt.Columns.Add("Lw",
                           Type.GetType("System.String"))
            dt.Columns.Add("pei",
                           Type.GetType("System.String"))
            dt.Columns.Add("Wtype",
                           Type.GetType("System.String"))
        Catch ex As Exception
            MsgBoxErr(
                "各階の柱耐力データ設定時にエラーが発生しました。" + "エラー詳細：" +
                ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Copies six consecutive cells in column 5, rows 37 to 42, into jibanINFO as name and text
    ''' pairs. Blank cells are stored as getDatatoCell returns them, and only an exception makes the
    ''' result False.
    ''' </summary>
    Private Function getJibanTikei_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        Dim Row As Integer
        Dim Col As Integer

        Row = 37 : Col = 5
        getJibanTikei_Data = True

        Try
            jibanINFO.jibanName = getDatatoCell(xlSheet, Row, Col, "")
            jibanINFO.jibanTxt = getDatatoCell(xlSheet, Row + 1, Col, "")
            jibanINFO.tikeiName = getDatatoCell(xlSheet, Row + 2, Col, "")
            jibanINFO.tikeiTxt = getDatatoCell(xlSheet, Row + 3, Col, "")
            jibanINFO.kisoName = getDatatoCell(xlSheet, Row + 4, Col, "")
            jibanINFO.kisoTxt = getDatatoCell(xlSheet, Row + 5, Col, "")

        Catch ex As Exception
            Call C_Trace.LogOut("ER",
                        "地盤・地形情報取得時にエラーが発生しました。" + "詳細：" + ex.Message, True)
            getJibanTikei_Data = False
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Reads 13 S flags from rows 4 to 16 and 13 R flags from rows 17 to 29 in column 5. Both sets
    ''' are weighted by the RekkaSdat table, and ResRekka is derived as 1 − R/S with a floor of
    ''' 0.70.
    ''' </summary>
    Private Function getRekka_Data(ByVal xlSheet As Excel.Worksheet) As Boolean
        Dim Row As Integer
        Dim Col As Integer
        Dim SdatCnt As Integer
        Dim RdatCnt As Integer

        Row = 4
        Col = 5
        getRekka_Data = True

        Try
            ' A blank first flag cell skips everything and returns True, leaving the flags, counts
            ' and ResRekka as they were.
            If getDatatoCell(xlSheet, Row, Col, "") = "" Then
                '空白の場合は何も処理なし
                getRekka_Data = True : Exit Function
            End If

            ' Each flag is later used as a condition, so its text must convert to Boolean, for
            ' example True, False or a number. A cell that does not convert sends control to the
            ' Catch, which logs the error and returns False.
            SdatFlag(0) =
                getDatatoCell(xlSheet, Row, Col, "") : SdatFlag(1) = getDatatoCell(xlSheet, Row + 1, Col, "") : SdatFlag(2) = getDatatoCell(xlSheet, Row + 2, Col, "") : SdatFlag(3) = getDatatoCell(xlSheet, Row + 3, Col, "") _
                : SdatFlag(4) = getDatatoCell(xlSheet, Row + 4, Col, "") : SdatFlag(5) = getDatatoCell(xlSheet, Row + 5, Col, "") : SdatFlag(6) = getDatatoCell(xlSheet, Row + 6, Col, "") : SdatFlag(7) = getDatatoCell(xlSheet, Row + 7, Col, "") _
                : SdatFlag(8) = getDatatoCell(xlSheet, Row + 8, Col, "") : SdatFlag(9) = getDatatoCell(xlSheet, Row + 9, Col, "") : SdatFlag(10) = getDatatoCell(xlSheet, Row + 10, Col, "") : SdatFlag(11) = getDatatoCell(xlSheet, Row + 11, Col, "") _
                : SdatFlag(12) = getDatatoCell(xlSheet, Row + 12, Col, "") : RdatFlag(0) = getDatatoCell(xlSheet, Row + 13, Col, "") : RdatFlag(1) = getDatatoCell(xlSheet, Row + 14, Col, "") : RdatFlag(2) = getDatatoCell(xlSheet, Row + 15, Col, "") _
                : RdatFlag(3) = getDatatoCell(xlSheet, Row + 16, Col, "") : RdatFlag(4) = getDatatoCell(xlSheet, Row + 17, Col, "") : RdatFlag(5) = getDatatoCell(xlSheet, Row + 18, Col, "") : RdatFlag(6) = getDatatoCell(xlSheet, Row + 19, Col, "") _
                : RdatFlag(7) = getDatatoCell(xlSheet, Row + 20, Col, "") : RdatFlag(8) = getDatatoCell(xlSheet, Row + 21, Col, "") : RdatFlag(9) = getDatatoCell(xlSheet, Row + 22, Col, "") : RdatFlag(10) = getDatatoCell(xlSheet, Row + 23, Col, "") _
                : RdatFlag(11) = getDatatoCell(xlSheet, Row + 24, Col, "") : RdatFlag(12) = getDatatoCell(xlSheet, Row + 25, Col, "")

            ' RekkaSdat supplies the weight for each index, so it has to be set before the sums
            ' below.
            Call setRekkaSdat()

            '#劣化度は１－(被災状況/想定被災)で算定
            For j = 0 To SdatFlag.Length - 1
                If SdatFlag(j) Then
                    SdatCnt += RekkaSdat(j)
                End If
                If RdatFlag(j) Then
                    RdatCnt += RekkaSdat(j)
                End If
            Next

            ' The locals share names with module fields, so the M_Common prefix is needed to reach
            ' the fields.
            M_Common.SdatCnt = SdatCnt
            M_Common.RdatCnt = RdatCnt
            ' When SdatCnt is 0, no ratio is taken and ResRekka keeps its earlier value. For
            ' example, S = 20 and R = 5 give 1 − 0.25 = 0.75, which is kept through Kirisute. R =
            ' 8 gives 0.6, which is below 0.7, so "0.70" is stored.
            If SdatCnt > 0 Then
                If Val(Kirisute(1 - (RdatCnt / SdatCnt))) < 0.7 Then
                    ResRekka = "0.70"
                Else
                    ResRekka = Kirisute(1 - (RdatCnt / SdatCnt))
                End If
            End If
        Catch ex As Exception
            Call C_Trace.LogOut("ER",
                        "劣化度情報取得時にエラーが発生しました。" + "詳細：" + ex.Message, True)
            getRekka_Data = False
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Writes the cover-sheet fields to fixed cells: the construction method chosen by sindan,
    ''' building name and place from tINFO, dates, names and numbers from sindanINFO, and a module
    ''' label. A sindan value other than 1, 2 or 3 leaves sType as Nothing, which is still written
    ''' to cell (35,13). On an exception the cells already written stay written and the function
    ''' returns False; otherwise it returns True.
    ''' </summary>
    Public Function outSurface_Data(ByVal xlSheet As Excel.Worksheet, ByVal sindan As Integer) As Boolean
        Try
            Dim sType As String = Nothing
            Dim job0 As String
            Dim job1 As String
            Dim sWord As String

            If sindan = 1 Then
                sType = "在来軸組構法"
            ElseIf sindan = 2 Then
                sType = "伝統構法"
            ElseIf sindan = 3 Then
                sType = "枠組壁構法"
            End If

            job0 = tINFO.Name '建物名
            job1 = tINFO.Place2

            setDatatoCell(xlSheet, 35, 13, sType, False)
            setDatatoCell(xlSheet, 41, 11, job0, False)
            setDatatoCell(xlSheet, 43, 11, job1, False)
            setDatatoCell(xlSheet, 45, 11, sindanINFO.houkokuDate, False) '年月日
            setDatatoCell(xlSheet, 47, 11, sindanINFO.genchouName, False)
            setDatatoCell(xlSheet, 47, 26, sindanINFO.genchouNo, False)
            setDatatoCell(xlSheet, 49, 11, sindanINFO.sindanDate, False) '年月日
            setDatatoCell(xlSheet, 51, 11, sindanINFO.sindanName, False)
            setDatatoCell(xlSheet, 51, 26, sindanINFO.soudanNo1, False)
            setDatatoCell(xlSheet, 53, 11, sindanINFO.kenshuName, False)
            setDatatoCell(xlSheet, 53, 26, sindanINFO.kenshuNo, False)

            ' The label written to (37,13) is fixed text followed by strVerInfo.
            sWord = "木造建物耐震診断" + strVerInfo

            setDatatoCell(xlSheet, 37, 13, sWord, False) '診断モジュール

        Catch ex As Exception
            Call C_Trace.LogOut("ER",
                        "表紙出力時にエラーが発生しました。" + "詳細：" + ex.Message, True)
            outSurface_Data = False
            Exit Function
        End Try
        Return True
    End Function

End Module
